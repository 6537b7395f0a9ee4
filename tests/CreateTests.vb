' A new game through frmCreate, up to the login.

Public Class CreateTests

    <Fact>
    Public Sub CreateBuildsTheLeagueAndOpensTheLogin()
        UI.Run(Sub()
                   ' A folder left by an earlier run is removed, so the league folder and its
                   ' files are made afresh.
                   If Directory.Exists(Path.Combine(Saves, "Test League")) Then Directory.Delete(Path.Combine(Saves, "Test League"), True)
                   ' The background window is opened first, as at program start.
                   UI.Forms.frmBackground.Show()
                   UI.Messages.Clear()
                   ' A full version is needed, because the demo refuses multiplayer.
                   IsDemo = False
                   Dim frm = UI.Forms.frmCreate
                   frm.Show()
                   ' The form's controls are filled only after its window handle exists.
                   Assert.True(UI.WaitFor(Function() frm.IsHandleCreated))
                   frm.txtLeague.Text = "Test League"
                   ' Index 1 of the length box gives a game of 20 turns, and index 2 of the
                   ' difficulty box gives level 3, as the assertions below check.
                   frm.cmbLength.SelectedIndex = 1
                   frm.cmbDifficulty.SelectedIndex = 2
                   frm.chkMultiplayer.Checked = True
                   frm.txtGMPassword.Text = "gm"
                   frm.txtUserName1.Text = "ann"
                   frm.txtPassword1.Text = "pa"
                   frm.txtUserName2.Text = "bob"
                   frm.txtFirstName2.Text = "Bob"
                   frm.txtPassword2.Text = "pb"
                   UI.Click(frm, "butCreate_Click")

                   ' The league as read back from its save.
                   Assert.Equal("Test League", GameInfo.GetSaveName)
                   ' Multiplayer was checked, so the league must be multiplayer.
                   Assert.True(GameInfo.IsMP)
                   Assert.Equal(20, GameInfo.GameLength)
                   Assert.Equal(3, GameInfo.DifficultyLevel)
                   ' A new league starts at turn 1 of 2014, and each manager begins with 100,000
                   ' in cash.
                   Assert.Equal(1, GameInfo.Turn)
                   Assert.Equal(2014, GameInfo.Year)
                   Assert.Equal(2, PlayerList.Count)
                   Assert.Equal("bob", PlayerList.Item(2).GetUserName)
                   Assert.Equal("pb", PlayerList.Item(2).GetPassword)
                   Assert.Equal(100000, PlayerList.Item(2).Cash)

                   ' Thirty full rosters: slots 1-4, 5-8 and 9-10 by position; each index stock is
                   ' priced at the sum of its roster.
                   Assert.Equal(30, TeamList.Count)
                   ' For each of the 30 teams the test adds up the prices of its 10 rostered
                   ' players and compares the sum with the price of the team's index stock, which
                   ' has the same position in StockList as the team's number.
                   For t As Short = 1 To 30
                       Dim dblSum As Double = 0
                       For j As Short = 1 To 10
                           Dim oStock = StockList.Item(TeamList.Item(t).GetPlayers(j))
                           ' Player stocks come after the 30 index stocks, so their IDs are above
                           ' 30.
                           Assert.True(oStock.StockID > 30)
                           Assert.Equal(t, oStock.TeamID)
                           ' Slots 1–4 map to position 1, slots 5–8 to position 2, and slots 9–10
                           ' to position 3.
                           Assert.Equal(CShort(If(j <= 4, 1, If(j <= 8, 2, 3))), oStock.Position)
                           ' Each player stock starts with 9000 shares available, and each index
                           ' stock with 1000.
                           Assert.Equal(9000, oStock.SharesOutstanding)
                           dblSum += oStock.SharePrice
                       Next j
                       Assert.Equal(TeamList.Item(t).GetCityName, StockList.Item(t).GetFirstName)
                       Assert.Equal(1000, StockList.Item(t).SharesOutstanding)
                       ' Checked to 6 decimal places, since the sum adds up floating-point prices.
                       Assert.Equal(dblSum, StockList.Item(t).SharePrice, 6)
                   Next t
                   Dim iFreeAgents As Integer = 0
                   ' A stock's ID equals its position in StockList. Every price is at least 1, and
                   ' LastPrice still equals SharePrice because no quarter has passed.
                   For s As Short = 1 To StockList.Count
                       Assert.Equal(s, StockList.Item(s).StockID)
                       Assert.True(StockList.Item(s).SharePrice >= 1)
                       Assert.Equal(StockList.Item(s).SharePrice, StockList.Item(s).LastPrice)
                       If StockList.Item(s).TeamID = 0 Then iFreeAgents += 1
                   Next s
                   ' Some players are left unsigned as free agents (TeamID 0).
                   Assert.True(iFreeAgents > 0)
                   ' The top of the first report is a player, not a team index.
                   Assert.True(GameInfo.GetReports(1, 1) > 30)

                   ' The files, and the login with both managers and the Game Master.
                   Assert.True(File.Exists(Path.Combine(Saves, "Test League.rentelio")))
                   Assert.True(File.Exists(Path.Combine(Saves, "working.rentelio")))
                   Assert.True(File.Exists(Path.Combine(Saves, "Test League", "career.rentelio")))
                   Assert.True(File.Exists(Path.Combine(Saves, "ann.pyr")))
                   Assert.True(File.Exists(Path.Combine(Saves, "Test League", "bob.pyr")))
                   ' The login list holds both managers and the Game Master.
                   Assert.Equal(3, UI.Forms.frmLoadLeague.cmbUsers.DataSource.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateRefusesAnEmptyNameAndMultiplayerInTheDemo()
        UI.Run(Sub()
                   UI.Forms.frmBackground.Show()
                   Dim frm = UI.Forms.frmCreate
                   frm.Show()
                   ' Under Mono the window comes up on the next messages; a message box shown before
                   ' that may go unseen.
                   Assert.True(UI.WaitFor(Function() frm.IsHandleCreated))
                   ' Clearing after the form is shown leaves only the messages raised by the
                   ' click.
                   UI.Messages.Clear()
                   IsDemo = False
                   ' A name of nothing but a space counts as empty.
                   frm.txtLeague.Text = " "
                   frm.txtUserName1.Text = "ann"
                   UI.Click(frm, "butCreate_Click")
                   Assert.Contains("Please enter a league name!", UI.Messages)

                   UI.Messages.Clear()
                   IsDemo = True
                   frm.txtLeague.Text = "Demo League"
                   frm.chkMultiplayer.Checked = True
                   UI.Click(frm, "butCreate_Click")
                   ' The flag is reset before the assertions, so a failing assertion does not
                   ' leave the demo mode on for later tests.
                   IsDemo = False
                   Assert.Contains("You cannot participate in the multiplayer version with the demo", UI.Messages)
                   ' The refused league leaves no save behind.
                   Assert.False(File.Exists(Path.Combine(Saves, "Demo League.rentelio")))
               End Sub)
    End Sub
End Class
