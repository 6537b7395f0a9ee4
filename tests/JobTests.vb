' Load and log in, the office, email, trade, save and exit, sound.
Public Class JobTests

    ' Answers the next file dialog with the file, as a player types its name and clicks OK.
    Private Shared Sub AnswerFileDialog(ByVal file As String)
        ' A WinForms timer ticks on the UI thread, so it still fires while the modal file dialog
        ' runs its own message loop. The caller must arm it before the click that opens the
        ' dialog, because that click blocks until the dialog closes.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' Works on a copy of OpenForms, because clicking OK closes a form
                               ' while the loop is running.
                               For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
                                   ' The dialog's window is found by its type name. The timer is
                                   ' disposed first so the answer is given only once.
                                   If f.GetType().Name = "DialogForm" Then
                                       t.Dispose()
                                       ' Reflection reads the window's private owner field to
                                       ' reach the dialog object. The dialog's private fields are
                                       ' then read from its base type.
                                       Dim dlg = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                       Dim field = Function(n As String) dlg.GetType().BaseType.GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlg)
                                       ' Types the full path into the name box and presses the OK
                                       ' button, as a player would.
                                       CType(field("fileNameComboBox"), ComboBox).Text = file
                                       CType(field("openSaveButton"), Button).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ' A one-manager league, logged in as ann, whose office is open.
    Private Shared Sub InLeague(ByVal name As String, ByVal body As Action)
        ' Every test using this helper starts from a fresh league, with ann logged in.
        UI.Run(Sub()
                   Game.NewLeague(name)
                   Game.LogIn(1)
                   body()
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadAGameAndLogInWithThePassword()
        UI.Run(Sub()
                   ' A multiplayer league, so there is a second manager to log in as.
                   Game.NewLeague("Job Load", True)
                   ' Bob's cash is changed only in memory. After loading, it must read 100,000
                   ' again, which shows that the values came from the file.
                   PlayerList.Item(2).Cash = 1
                   UI.Forms.frmBackground.Dispose()
                   UI.Forms.frmBackground.Show()
                   UI.Forms.frmMainMenu.Show()
                   ' The answer is armed before butL2 is clicked, because the click opens the
                   ' dialog and waits for it.
                   AnswerFileDialog(Path.Combine(Saves, "Job Load.rentelio"))
                   UI.Click(UI.Forms.frmMainMenu, "butL2_Click")
                   Assert.Equal(100000, PlayerList.Item(2).Cash)
                   Assert.True(UI.Forms.frmLoadLeague.Visible)

                   UI.Messages.Clear()
                   ' Ann's password given for bob is refused; his own password then loads his
                   ' office.
                   Game.LogIn(2, "pa")
                   Assert.Contains("The password entered is incorrect!", UI.Messages)
                   Game.LogIn(2, "pb")
                   Assert.Equal(2, UserLoaded)
                   Assert.Contains("(BOB)", UI.Forms.frmOffice.labName.Text)

                   ' Picking ann in the manager box asks for her password.
                   UI.Forms.frmMenuTop.cmbUser.SelectedValue = 1S
                   ' Switching managers in the top box opens the login again rather than switching
                   ' straight away.
                   Assert.True(UI.Forms.frmLoadLeague.Visible)
                   Game.LogIn(1, "pa")
                   Assert.Equal(1, UserLoaded)
                   Assert.Contains("(ANN)", UI.Forms.frmOffice.labName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OfficeShowsFiguresAndTheLastQuartersNews()
        InLeague("Job Office",
                 Sub()
                     Dim office = UI.Forms.frmOffice
                     Assert.Equal("$100,000.00", office.labCash.Text)
                     ' The points label shows the points so far, the winning target, and the
                     ' percentage reached.
                     Assert.Equal("0.0 (of " & GetWinningPoints() & " 0.0%)", office.labPoints.Text)
                     Assert.Equal(0, office.PortfolioGrid.RowCount)
                     ' Ten shares of the first team's index, then a quarter.
                     PlayerList.Item(1).SetStocksHeld(1, 1)
                     PlayerList.Item(1).SetStockAmount(10, 1)
                     PlayerList.Item(1).SetStockCost(10 * StockList.Item(1).SharePrice, 1)
                     UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                     Assert.Equal(2, GameInfo.Turn)
                     Assert.Equal(1, office.PortfolioGrid.RowCount)
                     ' CLng rounds the holding to whole dollars before it is formatted. At a price
                     ' of 123.456, 10 shares give 1234.56, which rounds to 1235 and shows as
                     ' "$1,235.00".
                     Assert.Equal("$" & Format(CLng(10 * StockList.Item(1).SharePrice), "0,000.00"), office.labHoldings.Text)
                     Assert.True(office.NewsGrid.RowCount > 0)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EmailIsReadInTurnAndDeleted()
        InLeague("Job Email",
                 Sub()
                     ' A veteran's shares pay a dividend, and its email, every quarter.
                     Dim vet = Enumerable.Range(31, StockList.Count - 30).First(Function(i) StockList.Item(i).Experience > 5)
                     PlayerList.Item(1).SetStocksHeld(vet, 1)
                     PlayerList.Item(1).SetStockAmount(100, 1)
                     Dim office = UI.Forms.frmOffice
                     Dim advance = Sub() UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                     ' Two advances give two dividend emails.
                     advance()
                     advance()
                     ' The newest came in unread (bold) and is shown, which marks it read.
                     Assert.Equal(2, office.EmailGrid.RowCount)
                     Assert.True(office.EmailGrid.Rows(0).DefaultCellStyle.Font.Bold)
                     Assert.False(office.EmailGrid.Rows(1).DefaultCellStyle.Font.Bold)
                     Assert.Equal("Dividends Paid", office.labSubject.Text)
                     Assert.Contains(StockList.Item(vet).GetLastName, office.txtEmail.Text)
                     ' With two emails, Next moves to the older one and hides itself, and Last
                     ' moves back and hides itself.
                     Assert.True(office.butNext.Visible)
                     UI.Click(office, "butNext_Click")
                     Assert.True(office.butLast.Visible)
                     Assert.False(office.butNext.Visible)
                     UI.Click(office, "butLast_Click")
                     Assert.False(office.butLast.Visible)
                     ' Rebuilding the list shows that the shown email was saved as read.
                     office.CheckEmail()
                     Assert.False(office.EmailGrid.Rows(0).DefaultCellStyle.Font.Bold)

                     ' Delete removes the email being shown, leaving one.
                     UI.Click(office, "butDelete_Click")
                     Assert.Equal(1, office.EmailGrid.RowCount)
                     ' A third advance adds a new email, and the delete-all box then clears the
                     ' list, which hides the empty grid.
                     advance()
                     office.chkDeleteAll.Checked = True
                     UI.Click(office, "butDelete_Click")
                     Assert.Equal(0, office.EmailGrid.RowCount)
                     Assert.False(office.EmailGrid.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TradeBuysAndSellsWithinCashAndShares()
        InLeague("Job Trade",
                 Sub()
                     Dim trade = UI.Forms.frmTradeWindow
                     Dim ann = PlayerList.Item(1)
                     ' A player with only 150 shares left to buy.
                     Dim id = Enumerable.Range(31, StockList.Count - 30).First(Function(i) StockList.Item(i).Trading)
                     StockList.Item(id).SharesOutstanding = 150
                     Dim price = StockList.Item(id).SharePrice
                     Dim order = Sub(shares As Integer, handler As String)
                                     trade.cmbStock.SelectedValue = id
                                     trade.txtShares.Text = CStr(shares)
                                     UI.Click(trade, handler)
                                 End Sub
                     UI.Messages.Clear()
                     ' One share more than the cash covers. With 100,000 in cash and a price of
                     ' 37.50, CInt(2666.67) gives 2667, so 2668 shares are asked for; the order is
                     ' refused and leaves cash unchanged.
                     order(CInt(ann.Cash / price) + 1, "butOpen_Click")
                     Assert.Contains("You do not have enough cash to complete this transaction", UI.Messages)
                     ' 151 is one share more than the 150 available.
                     order(151, "butOpen_Click")
                     Assert.Contains("There are not that many shares available to purchase", UI.Messages)
                     ' A negative order leaves cash unchanged.
                     order(-10, "butOpen_Click")
                     Assert.Equal(100000, ann.Cash)

                     order(100, "butOpen_Click")
                     ' The cost comes out of cash, which is compared as a whole number. The 100
                     ' shares fill portfolio slot 1 and leave 150 − 100 = 50 shares to buy.
                     Assert.Equal(CInt(100000 - 100 * price), ann.Cash)
                     Assert.Equal(id, ann.GetStocksHeld(1))
                     Assert.Equal(100, ann.GetStockAmount(1))
                     Assert.Equal(50, StockList.Item(id).SharesOutstanding)
                     Assert.Equal(1, UI.Forms.frmOffice.PortfolioGrid.RowCount)

                     ' butClose sells. 101 is one share more than ann holds.
                     order(101, "butClose_Click")
                     Assert.Contains("You do not have this many shares to sell", UI.Messages)
                     order(-10, "butClose_Click")
                     order(100, "butClose_Click")
                     ' A range rather than an exact 100,000, because each trade rounds the cash.
                     Assert.InRange(ann.Cash, 99999, 100001)
                     Assert.Equal(0, ann.GetStocksHeld(1))
                     ' Selling returns the 100 shares to the pool and empties slot 1. The newest
                     ' transaction records the sale.
                     Assert.Equal(150, StockList.Item(id).SharesOutstanding)
                     Assert.StartsWith("Sold 100 shares of", TransactionList.Item(TransactionList.Count).GetAction)
                 End Sub)
    End Sub

    <Fact>
    Public Sub BottomBarsAreEmptyForAStatNotPlayed()
        InLeague("Job Bars",
                 Sub()
                     ' A player with no two-point attempts, in a league where no one has blocked.
                     Dim players = Enumerable.Range(31, StockList.Count - 30).Where(Function(i) StockList.Item(i).Trading).ToList()
                     ' Zero blocks for every player in quarter 1, and zero two-point attempts and
                     ' makes for the first player.
                     players.ForEach(Sub(i) StockList.Item(i).SetBLK(0, 1))
                     StockList.Item(players(0)).SetFG2A(0, 1)
                     StockList.Item(players(0)).SetFG2M(0, 1)
                     UI.Forms.frmTradeWindow.FindID(players(0))
                     ' The bars for these stats are drawn with zero width when the figures are
                     ' zero.
                     Assert.Equal(0, UI.Forms.frmBottom.PictureBox2.Width)
                     Assert.Equal(0, UI.Forms.frmBottom.PictureBox8.Width)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenExitToTheMainMenu()
        InLeague("Job Save",
                 Sub()
                     UI.Messages.Clear()
                     ' Leftovers from an earlier run are removed. File.Delete does nothing when
                     ' the file is absent.
                     If Directory.Exists(Path.Combine(Saves, "Job Saved")) Then Directory.Delete(Path.Combine(Saves, "Job Saved"), True)
                     File.Delete(Path.Combine(Saves, "Job Saved.rentelio"))
                     ' A marker value, so the reload can show that the new save holds it.
                     PlayerList.Item(1).Cash = 1234
                     AnswerFileDialog(Path.Combine(Saves, "Job Saved.rentelio"))
                     ' The file dialog is answered with a new name, which becomes the save name.
                     UI.Click(UI.Forms.frmMenuTop, "butSave_Click")
                     Assert.Contains("Your game was successfully saved!", UI.Messages)
                     Assert.Equal("Job Saved", GameInfo.GetSaveName)
                     Assert.True(File.Exists(Path.Combine(Saves, "Job Saved", "career.rentelio")))
                     ' The league's old save is copied under backups, in a folder named after the
                     ' league.
                     Assert.True(File.Exists(Path.Combine(Saves, "backups", "Job Save", "Job Save.rentelio")))
                     ' CleanStructure empties the in-memory game before the new save is loaded
                     ' back.
                     CleanStructure()
                     LoadGameBinary(Path.Combine(Saves, "Job Saved.rentelio"))
                     Assert.Equal(1234, PlayerList.Item(1).Cash)

                     ' Going back to the main menu asks for confirmation in frmExitGame first.
                     UI.Click(UI.Forms.frmMenuTop, "butMain_Click")
                     Assert.True(UI.Forms.frmExitGame.Visible)
                     UI.Click(UI.Forms.frmExitGame, "butContinue_Click")
                     ' Continuing drops the game from memory, removes the working save and ann's
                     ' email file, and shows the main menu.
                     Assert.Null(PlayerList)
                     Assert.False(File.Exists(Path.Combine(Saves, "working.rentelio")))
                     Assert.False(File.Exists(Path.Combine(Saves, "ann.pyr")))
                     Assert.True(UI.Forms.frmMainMenu.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SoundGoesOffAndOn()
        InLeague("Job Sound",
                 Sub()
                     Dim top = UI.Forms.frmMenuTop
                     ' Sound starts on. The Sound On button turns it off and hides itself, and the
                     ' Sound Off button turns it back on.
                     g_iSound = 1
                     UI.Click(top, "butSoundOn_Click")
                     Assert.Equal(0, g_iSound)
                     Assert.False(top.butSoundOn.Visible)
                     UI.Click(top, "butSoundOff_Click")
                     Assert.Equal(1, g_iSound)
                     Assert.True(top.butSoundOn.Visible)
                     ' The main menu reads the choice from soundoff.txt.
                     Dim off = Path.Combine(Saves, "..", "soundoff.txt")
                     File.WriteAllText(off, "")
                     ' The main menu reads the file when it is shown. Deleting the file straight
                     ' afterwards keeps it from affecting later tests.
                     UI.Forms.frmMainMenu.Show()
                     File.Delete(off)
                     Assert.Equal(0, g_iSound)
                 End Sub)
    End Sub
End Class
