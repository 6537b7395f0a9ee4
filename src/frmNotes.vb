Public Class frmNotes
    ' The .pyr the notes came from, kept so they go back to the same manager's file even if the
    ' manager changes while the notepad is open.
    Private sNotesPath As String = ""

    Private Sub frmNotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set menu to top and above background
        Me.MdiParent = My.Forms.frmBackground

        ' Position form in center
        Me.Visible = False
        Me.Left = My.Forms.frmBackground.Left + Int((My.Forms.frmBackground.Width - Me.Width) / 2)
        Me.Top = My.Forms.frmBackground.Top + Int((My.Forms.frmBackground.Height - Me.Height) / 2)
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the loaded manager's notes from saves\&lt;user&gt;.pyr and shows the notepad.
    ''' </summary>
    Public Sub ShowNotes()
        Dim db As DAO.Database
        Dim NotesTable As DAO.Recordset

        ' Notes already open are written back before another manager's are read.
        If Me.Visible Then SaveNotes()

        sNotesPath = My.Application.Info.DirectoryPath & "\saves\" & PlayerList.Item(UserLoaded).GetUserName & ".pyr"
        labTitle.Text = "NOTES - " & UCase(PlayerList.Item(UserLoaded).GetUserName)

        db = DAODBEngine_definst.OpenDatabase(sNotesPath, True, False, ";pwd=DB_PASSWORD")
        NotesTable = db.OpenRecordset("Notes")
        If NotesTable.EOF Then
            txtNotes.Text = ""
        Else
            txtNotes.Text = NotesTable.Fields("Note").Value
        End If
        NotesTable.Close()
        db.Close()

        Me.Show()
        Me.BringToFront()
    End Sub

    ' Writes the text into the single row of the Notes table, adding the row the first time.
    Private Sub SaveNotes()
        Dim db As DAO.Database
        Dim NotesTable As DAO.Recordset

        ' Nothing to write back once the game's temporary .pyr files are gone.
        If sNotesPath = "" OrElse Not fileExists(sNotesPath) Then Exit Sub
        db = DAODBEngine_definst.OpenDatabase(sNotesPath, True, False, ";pwd=DB_PASSWORD")
        NotesTable = db.OpenRecordset("Notes")
        If NotesTable.EOF Then
            NotesTable.AddNew()
        Else
            NotesTable.Edit()
        End If
        NotesTable.Fields("Note").Value = txtNotes.Text
        NotesTable.Update()
        NotesTable.Close()
        db.Close()
    End Sub

    Private Sub frmNotes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveNotes()
        sNotesPath = ""
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Close()
    End Sub
End Class
