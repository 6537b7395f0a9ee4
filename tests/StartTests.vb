' The program's start, through the licence check, to the main menu in demo mode.
Public Class StartTests
    <Fact>
    Public Sub StartRefusesTheLicenceAndOpensTheDemo()
        UI.Run(Sub()
                   UI.Messages.Clear()
                   UI.Forms.frmBackground.Show()
                   Dim splash = UI.Forms.frmSplash
                   Assert.True(splash.Visible)
                   ' The window covers the screen before the splash measures it.
                   Assert.InRange(MaxW, Screen.PrimaryScreen.WorkingArea.Width - 20, Screen.PrimaryScreen.WorkingArea.Width)
                   ' After the splash delay the check finds no serial and shows the licence panel.
                   Assert.True(UI.WaitFor(Function() splash.fraLicense.Visible))
                   Assert.Contains("This is not a valid serial number for The Sports Market", UI.Messages)

                   UI.Messages.Clear()
                   splash.txtSerialNumber.Text = "RENTELIO-0000-0000"
                   UI.Click(splash, "butLicense_Click")
                   Assert.Contains("Invalid Serial Number Entered", UI.Messages)
                   Assert.True(splash.butDemo.Enabled)

                   UI.Click(splash, "butStore_Click")
                   UI.Click(splash, "butDemo_Click")
                   Assert.True(IsDemo)
                   Assert.True(UI.Forms.frmMainMenu.Visible)
                   Assert.Equal("DEMO VERSION", UI.Forms.frmMainMenu.labLicense.Text)

                   ' The demo cannot deactivate a licence.
                   UI.Click(UI.Forms.frmMainMenu, "labLicense_Click")
                   Assert.False(UI.Forms.frmMainMenu.butDeactivateGame.Enabled)
               End Sub)
    End Sub
End Class
