' Stand-in for Microsoft DAO (the COM library over Jet databases): the members that RENTELIO
' calls, over SQLite files through Mono.Data.Sqlite. Writes to one file share one connection
' and one transaction, committed when the last Database on that file is closed.
Imports Mono.Data.Sqlite

Namespace Global.DAO

    Public Enum SetOptionEnum
        dbMaxLocksPerFile = 62
    End Enum

    Public Class DBEngine
        ' Jet's lock limit has no meaning in SQLite.
        Public Sub SetOption(ByVal [Option] As Integer, ByVal Value As Object)
        End Sub

        ' The connect string only carries Jet's password: SQLite files have none.
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = False,
                                     Optional ByVal [ReadOnly] As Object = False,
                                     Optional ByVal Connect As Object = "") As Database
            Dim path As String = IO.Path.GetFullPath(Name.Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' DAO's error 3024: a missing file is never created.
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & Name & "'.", Name)
            ' Options, which asks DAO for exclusive use, is ignored here. Read-only only blocks
            ' Update and Delete through this stub's recordsets, since the SQLite connection itself
            ' is opened for writing.
            Return New Database(path, CBool([ReadOnly]))
        End Function
    End Class

    Public Class Database
        Private Shared ReadOnly Open As New Dictionary(Of String, Database)
        Private ReadOnly mPath As String
        Private mUsers As Integer
        Private mShared As Database
        Friend Connection As SqliteConnection
        Friend Transaction As SqliteTransaction
        Friend ReadOnly IsReadOnly As Boolean

        Friend Sub New(ByVal path As String, ByVal [readOnly] As Boolean)
            mPath = path
            IsReadOnly = [readOnly]
            If Not Open.TryGetValue(path, mShared) Then
                mShared = Me
                Connection = New SqliteConnection("Data Source=" & path & ";Pooling=False;Journal Mode=Delete")
                Connection.Open()
                Transaction = Connection.BeginTransaction()
                Open(path) = Me
            End If
            mShared.mUsers += 1
            Connection = mShared.Connection
            Transaction = mShared.Transaction
        End Sub

        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing) As Recordset
            ' Type is ignored, so every recordset acts the same whatever kind DAO would open.
            Return New Recordset(Me, Name)
        End Function

        Public Sub Close()
            If mShared Is Nothing Then Exit Sub
            mShared.mUsers -= 1
            If mShared.mUsers = 0 Then
                ' Only here do the writes reach the file. DAO stores each Update as it is made,
                ' but in this stub every change on this path waits in the shared transaction until
                ' the last Database on it is closed.
                Transaction.Commit()
                Connection.Close()
                Connection.Dispose()
                Open.Remove(mPath)
            End If
            mShared = Nothing
        End Sub

        Friend Function Command(ByVal sql As String, ByVal ParamArray values() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, Connection, Transaction)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd
        End Function
    End Class

    Public Class Field
        Private ReadOnly mRow As Dictionary(Of String, Object)
        Private ReadOnly mName As String

        Friend Sub New(ByVal row As Dictionary(Of String, Object), ByVal name As String)
            mRow = row
            mName = name
        End Sub

        Public Property Value() As Object
            Get
                Return mRow(mName)
            End Get
            Set(ByVal v As Object)
                ' Setting a value without AddNew or Edit only changes this recordset's copy of the
                ' row and never reaches the file, where DAO raises an error.
                mRow(mName) = v
            End Set
        End Property
    End Class

    Public Class Recordset
        Private Const RowIdColumn As String = "rowid__"
        Private ReadOnly mDb As Database
        Private ReadOnly mTable As String
        Private ReadOnly mSql As String
        Private mColumns As List(Of String)
        Private mRows As List(Of Dictionary(Of String, Object))
        Private mPosition As Integer
        ' The row being added or edited, kept apart until Update.
        Private mBuffer As Dictionary(Of String, Object)
        Private mAdding As Boolean
        ' After Delete the position stays on the deleted row until MoveNext, as in DAO.
        Private mDeleted As Boolean

        Friend Sub New(ByVal db As Database, ByVal source As String)
            mDb = db
            source = source.Trim()
            If source.StartsWith("SELECT ", StringComparison.OrdinalIgnoreCase) Then
                mTable = Text.RegularExpressions.Regex.Match(source, "\bFROM\s+(\w+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
                mSql = "SELECT rowid AS " & RowIdColumn & ", " & source.Substring(7)
            Else
                mTable = source
                mSql = "SELECT rowid AS " & RowIdColumn & ", * FROM [" & source & "]"
            End If
        End Sub

        ' Rows are read on first use, so a recordset opened only to add rows reads nothing.
        Private Sub Load()
            If mRows IsNot Nothing Then Exit Sub
            mRows = New List(Of Dictionary(Of String, Object))
            Using reader = mDb.Command(mSql).ExecuteReader()
                mColumns = New List(Of String)
                For i As Integer = 0 To reader.FieldCount - 1
                    mColumns.Add(reader.GetName(i))
                Next
                While reader.Read()
                    Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To reader.FieldCount - 1
                        row(mColumns(i)) = reader.GetValue(i)
                    Next
                    mRows.Add(row)
                End While
            End Using
        End Sub

        Private Function Columns() As List(Of String)
            If mColumns Is Nothing Then
                mColumns = New List(Of String)
                Using reader = mDb.Command(mSql & " LIMIT 0").ExecuteReader()
                    For i As Integer = 0 To reader.FieldCount - 1
                        mColumns.Add(reader.GetName(i))
                    Next
                End Using
            End If
            Return mColumns
        End Function

        Private Function Current() As Dictionary(Of String, Object)
            If mBuffer IsNot Nothing Then Return mBuffer
            Load()
            If mDeleted OrElse mPosition >= mRows.Count Then Throw New InvalidOperationException("No current record.")
            Return mRows(mPosition)
        End Function

        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                Dim row = Current()
                If Not row.ContainsKey(Name) OrElse Name.Equals(RowIdColumn, StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("Item not found in this collection: " & Name)
                End If
                ' The Field stays bound to this row: after MoveNext it still reads the old row,
                ' whereas a DAO Field shows the current record.
                Return New Field(row, Name)
            End Get
        End Property

        Public ReadOnly Property EOF() As Boolean
            Get
                Load()
                Return mPosition >= mRows.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount() As Integer
            Get
                Load()
                ' Gives the full count at once; in DAO a dynaset or snapshot counts only the rows
                ' visited until MoveLast.
                Return mRows.Count
            End Get
        End Property

        Public Sub MoveNext()
            Load()
            If mPosition >= mRows.Count Then Throw New InvalidOperationException("No current record.")
            If mDeleted Then mDeleted = False Else mPosition += 1
        End Sub

        Public Sub AddNew()
            mBuffer = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each c In Columns()
                mBuffer(c) = Nothing
            Next
            mAdding = True
        End Sub

        Public Sub Edit()
            mBuffer = New Dictionary(Of String, Object)(Current(), StringComparer.OrdinalIgnoreCase)
            mAdding = False
        End Sub

        Public Sub Update()
            If mBuffer Is Nothing Then Throw New InvalidOperationException("Update without AddNew or Edit.")
            CheckWritable()
            Dim names As New List(Of String)
            Dim values As New List(Of Object)
            For Each pair In mBuffer
                ' Columns left unset on a new row take their defaults.
                If pair.Key <> RowIdColumn AndAlso Not (mAdding AndAlso pair.Value Is Nothing) Then
                    names.Add(pair.Key)
                    values.Add(pair.Value)
                End If
            Next
            Dim sql As String
            If mAdding Then
                Dim params As New List(Of String)
                For i As Integer = 0 To names.Count - 1
                    params.Add("@p" & i)
                Next
                sql = If(names.Count = 0, "INSERT INTO [" & mTable & "] DEFAULT VALUES",
                         "INSERT INTO [" & mTable & "] ([" & String.Join("], [", names) & "]) VALUES (" & String.Join(", ", params) & ")")
            Else
                Dim sets As New List(Of String)
                For i As Integer = 0 To names.Count - 1
                    sets.Add("[" & names(i) & "] = @p" & i)
                Next
                values.Add(mBuffer(RowIdColumn))
                sql = "UPDATE [" & mTable & "] SET " & String.Join(", ", sets) & " WHERE rowid = @p" & names.Count
                Dim row = mRows(mPosition)
                For Each pair In mBuffer
                    row(pair.Key) = pair.Value
                Next
            End If
            mDb.Command(sql, values.ToArray()).ExecuteNonQuery()
            mBuffer = Nothing
        End Sub

        Public Sub Delete()
            CheckWritable()
            Dim row = Current()
            mDb.Command("DELETE FROM [" & mTable & "] WHERE rowid = @p0", row(RowIdColumn)).ExecuteNonQuery()
            mRows.RemoveAt(mPosition)
            mDeleted = True
        End Sub

        ' Closing drops a row that AddNew started and Update never stored.
        Public Sub Close()
            mBuffer = Nothing
            mRows = Nothing
        End Sub

        Private Sub CheckWritable()
            If mDb.IsReadOnly Then Throw New InvalidOperationException("Database or object is read-only.")
        End Sub
    End Class

End Namespace
