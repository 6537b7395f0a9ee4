''' <summary>
''' Lists the loaded player's transactions for the current turn in a one-column grid in the
''' lower-right corner of the office screen. Load binds the table to the grid through
''' TransactionGridSource, fills it, hides the form, attaches it to the background MDI parent and
''' lets SizeForm decide visibility. UpdateCurrentTransactions rebuilds the list whenever called.
''' </summary>
Public Class frmBottomR
    Private dtTransactions As New DataTable
    Private Sub frmBottomR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dtTransactions.Columns.Add("Transaction", GetType(String))
        TransactionGridSource.DataSource = dtTransactions
        TransactionGrid.DataSource = TransactionGridSource
        TransactionGrid.Columns(0).Width = 290

        UpdateCurrentTransactions()

        Me.Visible = False

        Me.MdiParent = frmBackground

        SizeForm()
    End Sub
    Private Sub SizeForm()
        ' The left edge sits 300 pixels short of frmOffice's width; the vertical position uses the
        ' same 962 height threshold as the lower-left form.
        Me.Left = frmOffice.Width - 300

        If MaxH < 962 Then
            Me.Top = frmOffice.fraBody.Height - Me.Height
        Else
            Me.Top = frmOffice.fraBody.Top + frmOffice.fraBody.Height + Gap + frmOffice.Top

        End If

        ' Shown, with BTF_BottomR set, only when MaxW is at least 1870 and MaxH at least 962;
        ' every other case hides it.
        If MaxW >= 1870 Then
            If MaxH >= 962 Then
                Me.Visible = True
                BTF_BottomR = True
            Else
                Me.Visible = False
                BTF_BottomR = False
            End If
        ElseIf MaxW >= 1570 Then
            Me.Visible = False
            BTF_BottomR = False
        Else
            Me.Visible = False
            BTF_BottomR = False
        End If


    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORs an extra extended style bit into the base parameters, which takes effect when
            ' the window handle is created.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub
    Public Sub UpdateCurrentTransactions()
        Dim i As Integer
        ' Rebuilds from empty, walking TransactionList from its last index down to 1 so the newest
        ' matching entries come first.
        dtTransactions.Clear()
        For i = TransactionList.Count To 1 Step -1
            If TransactionList.Item(i).PlayerID = UserLoaded And TransactionList.Item(i).Turn = GameInfo.Turn Then
                dtTransactions.Rows.Add(TransactionList.Item(i).GetAction)
            End If
        Next
    End Sub
End Class
