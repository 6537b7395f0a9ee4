Public Class frmExitGame
    Private Sub frmExitGame_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set menu to top and above background
        Me.MdiParent = My.Forms.frmBackground

        ' Position form in center
        Me.Visible = False
        ' Int rounds the half difference down; a 1024-wide background and this 553-wide form give
        ' an offset of 235.
        Me.Left = My.Forms.frmBackground.Left + Int((My.Forms.frmBackground.Width - Me.Width) / 2)
        Me.Top = My.Forms.frmBackground.Top + Int((My.Forms.frmBackground.Height - Me.Height) / 2)
        Me.Visible = True
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Close()
    End Sub

    Private Sub butContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butContinue.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        ' Stop the ticker
        My.Forms.frmMenuBottom.TickerTimer.Enabled = False

        ' Release resources
        UnloadActiveForms("frmMainMenu")

        ' Clear game data out of memory
        Config = Nothing
        PlayerList = Nothing
        StockList = Nothing
        GameInfo = Nothing
        TransactionList = Nothing
        TeamList = Nothing
        ' No office is open now, so the next login opens one (frmMenuTop.cmbUser).
        g_iPopUpState = 0

        ' Delete working file if it exists
        If fileExists(My.Application.Info.DirectoryPath & "\saves\working.rentelio") Then
            ' Kill raises an error when no file matches, so existence is checked first.
            Kill(My.Application.Info.DirectoryPath & "\saves\working.rentelio")
        End If

        ' Cleanup temp .pyr files
        If fileExists(My.Application.Info.DirectoryPath & "\saves\*.pyr") Then
            ' Kill takes the wildcard, so every .pyr file in the saves folder is deleted, not just
            ' one.
            Kill(My.Application.Info.DirectoryPath & "\saves\*.pyr")
        End If

        ' Set main menu to top of stack
        My.Forms.frmMainMenu.Visible = True
    End Sub
End Class
