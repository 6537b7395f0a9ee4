Public Class frmEndGame
    Private Sub frmEndGame_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set menu to top and above background
        Me.MdiParent = My.Forms.frmBackground

        ' Position form in center
        Me.Visible = False
        Me.Left = My.Forms.frmBackground.Left + Int((My.Forms.frmBackground.Width - Me.Width) / 2)
        Me.Top = My.Forms.frmBackground.Top + Int((My.Forms.frmBackground.Height - Me.Height) / 2)
        Me.Visible = True
    End Sub

    ' ShowDate shows this form after every action once the game is over, so the result is
    ' refilled each time it is shown or activated rather than once at Load.
    Private Sub frmEndGame_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.Activated
        If Me.Visible Then ShowResult()
    End Sub

    Private Sub ShowResult()
        Dim lngWinningPoints As Integer

        ' The Game Master (UserLoaded 0) has no points of his own.
        If UserLoaded <= 0 Then
            labResult.Text = "The game is over."
            labPoints.Text = ""
            Exit Sub
        End If

        lngWinningPoints = GetWinningPoints()
        With PlayerList.Item(UserLoaded)
            If .GamePointsTotal >= lngWinningPoints Then
                labResult.Text = "Congratulations, you won!"
            Else
                labResult.Text = "Sorry, you lost."
            End If
            labPoints.Text = .GetUserName & " finished with " & Format(.GamePointsTotal, "#,##0.0") & " points of the " & Format(lngWinningPoints, "#,##0") & " needed to win."
        End With
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Close()
    End Sub
End Class
