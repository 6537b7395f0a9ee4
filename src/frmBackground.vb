Public Class frmBackground
    Private Sub frmBackground_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Every other form is an MDI child of this one; the game starts with the splash. Under
        ' Mono the MDI area has its size only once the window is shown.
        frmSplash.Show()
    End Sub
End Class
