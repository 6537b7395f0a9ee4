' Makes a league through the program's own New game screen, and logs a manager in, as a player
' does from the main menu.
Friend Module Game
    ' The program's saves folder, beside the program in the test output.
    Public ReadOnly Saves As String = Path.Combine(Path.GetDirectoryName(GetType(RENTELIO.frmCreate).Assembly.Location), "saves")

    ' Managers: ann (password "pa"), and in multiplayer also bob ("pb"); the Game Master's is "gm".
    Public Sub NewLeague(ByVal name As String, Optional ByVal multiplayer As Boolean = False)
        ' As the program starts: full version, no office open yet.
        IsDemo = False
        g_iPopUpState = 0
        UI.Forms.frmBackground.Show()
        Dim frm = UI.Forms.frmCreate
        frm.Show()
        UI.WaitFor(Function() frm.IsHandleCreated)
        frm.txtLeague.Text = name
        frm.cmbLength.SelectedIndex = 0
        frm.cmbDifficulty.SelectedIndex = 0
        frm.chkMultiplayer.Checked = multiplayer
        frm.txtGMPassword.Text = "gm"
        frm.txtUserName1.Text = "ann"
        frm.txtPassword1.Text = "pa"
        If multiplayer Then
            frm.txtUserName2.Text = "bob"
            frm.txtPassword2.Text = "pb"
        End If
        UI.Click(frm, "butCreate_Click")
    End Sub

    ' user is the PlayerID, or 0 for the Game Master.
    Public Sub LogIn(ByVal user As Short, Optional ByVal password As String = "")
        Dim login = UI.Forms.frmLoadLeague
        UI.WaitFor(Function() login.IsHandleCreated)
        login.cmbUsers.SelectedValue = user
        login.txtPassword.Text = password
        UI.Click(login, "butContinue_Click")
    End Sub
End Module
