Public Class frmBackground
    Private Sub frmBackground_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every other form is an MDI child of this one; the game starts with the splash.
        frmSplash.Show()
    End Sub
End Class
