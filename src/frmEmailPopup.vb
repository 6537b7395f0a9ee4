''' <summary>
''' Shows a fixed popup inside frmBackground. It is centred over that form as it loads and is
''' closed, after a beep, by its single button.
''' </summary>
Public Class frmEmailPopup
    Private Sub frmEmailPopup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set menu to top and above background
        Me.MdiParent = My.Forms.frmBackground

        ' Position form in center
        Me.Visible = False
        Me.Left = My.Forms.frmBackground.Left + Int((My.Forms.frmBackground.Width - Me.Width) / 2)
        ' With a background 800 high and a form 301 high, Int(499 / 2) = 249 puts the top 249
        ' below the background's top.
        Me.Top = My.Forms.frmBackground.Top + Int((My.Forms.frmBackground.Height - Me.Height) / 2)
        Me.Visible = True
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Close()
    End Sub
End Class
