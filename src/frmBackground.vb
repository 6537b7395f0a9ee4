Public Class frmBackground
    Private Sub frmBackground_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window covers the screen before the splash measures it: with no window manager
        ' nothing maximizes it, and with one it is maximized only later.
        Me.Bounds = Screen.PrimaryScreen.WorkingArea
    End Sub

    Private Sub frmBackground_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Every other form is an MDI child of this one; the game starts with the splash. Under
        ' Mono the MDI area has its size only once the window is shown. Each start plays a new
        ' sequence of random numbers, so each new game is a different league.
        Randomize()
        frmSplash.Show()
    End Sub
End Class
