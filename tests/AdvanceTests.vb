' Advancing a turn, the new season, and the screens that show the league's figures.
Public Class AdvanceTests

    ''' <summary>
    ''' Counts the rows that a FROM clause matches in a save under Saves. The sql argument is pasted
    ''' after FROM, so it can be a bare table ("StockPrices") or a table with a WHERE clause ("Stats
    ''' WHERE Quarter = 1"). The count is read into the function's result before the database is
    ''' closed.
    ''' </summary>
    Private Shared Function Count(ByVal file As String, ByVal sql As String) As Integer
        Dim db = DAODBEngine_definst.OpenDatabase(Path.Combine(Saves, file), True, True)
        Count = CInt(db.OpenRecordset("SELECT COUNT(*) AS n FROM " & sql).Fields("n").Value)
        db.Close()
    End Function

    ' Buys shares of a rostered veteran (Experience above 5 pays a dividend) in the trade window.
    Private Shared Function BuyVeteran(ByVal shares As Integer) As clsStock
        ' Stays Nothing unless a match is found, so the calling test needs a league holding at
        ' least one rostered veteran.
        Dim oStock As clsStock = Nothing
        ' The first TeamList.Count entries of StockList are the team index stocks, so the search
        ' starts just after them. With 30 teams it runs from 31 to StockList.Count; CShort is
        ' needed because the loop variable is Short.
        For i As Short = CShort(TeamList.Count + 1) To CShort(StockList.Count)
            ' A TeamID above 0 means the player is on a roster (free agents have 0). Exit For
            ' keeps the first match in list order.
            If StockList.Item(i).Experience > 5 AndAlso StockList.Item(i).TeamID > 0 Then oStock = StockList.Item(i) : Exit For
        Next i
        ' The purchase goes through the trade window: FindID selects the stock, the share count is
        ' typed in, and butOpen buys, as a player would do it.
        Dim trade = UI.Forms.frmTradeWindow
        trade.FindID(oStock.StockID)
        trade.txtShares.Text = CStr(shares)
        UI.Click(trade, "butOpen_Click")
        Return oStock
    End Function

    <Fact>
    Public Sub AdvancePricesPaysDividendsAndWritesNews()
        UI.Run(Sub()
                   Game.NewLeague("Advance League")
                   Game.LogIn(1)
                   Dim oStock = BuyVeteran(100)
                   Dim dCash = PlayerList.Item(1).Cash
                   Dim dPrice = oStock.SharePrice
                   ' Before the first advance the working save holds no price history.
                   Assert.Equal(0, Count("working.rentelio", "StockPrices"))
                   ' Advancing from turn 1 moves the quarter from 1 to 2, and the price from
                   ' before the advance becomes LastPrice.
                   UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                   Assert.Equal(2, GameInfo.Turn)
                   Assert.Equal(2, GameInfo.Quarter)
                   Assert.Equal(dPrice, oStock.LastPrice)
                   ' Counts the trading stocks, because each of them gets exactly one price row
                   ' and one stats row for the quarter just played.
                   Dim iTrading = 0
                   For i = 1 To StockList.Count
                       If StockList.Item(i).Trading Then iTrading += 1
                   Next i
                   ' Quarter 1 of 2014 is the new league's first quarter.
                   Assert.Equal(iTrading, Count("working.rentelio", "StockPrices WHERE Quarter = 1 AND Year = 2014"))
                   Assert.Equal(iTrading, Count("working.rentelio", "Stats WHERE Quarter = 1"))
                   Assert.True(Count("working.rentelio", "MediaNews") > 0)
                   ' The dividend is 1.25% of the new share price for each share held, added to
                   ' the cash left after the purchase. At a price of 20.00 and 100 shares, that is
                   ' 0.25 × 100 = 25 more dollars; CInt rounds the expected figure to the
                   ' whole-number cash.
                   Assert.Equal(CInt(dCash + oStock.SharePrice * 0.0125 * 100), PlayerList.Item(1).Cash)
                   ' The notice goes to ann's own email file, ann.pyr, and names the player whose
                   ' shares paid.
                   Assert.Equal(1, Count("ann.pyr", "Emails WHERE Subject = 'Dividends Paid' AND Message LIKE '%" & oStock.GetLastName & "%'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FourthQuarterStartsANewSeason()
        UI.Run(Sub()
                   Game.NewLeague("Season League")
                   Game.LogIn(1)
                   ' Forcing quarter 4 makes the next advance roll over into a new season.
                   GameInfo.Quarter = 4
                   ' The count from before the advance, so that any stock beyond it is a rookie
                   ' added by the new season.
                   Dim iStocks = StockList.Count
                   ' A young rostered player with two or more contract years left: he stays, one year less.
                   Dim oKept As clsStock = Nothing
                   ' Skips the 30 team index stocks. The oKept Is Nothing test keeps the first
                   ' young player who has two or more years left.
                   For i As Short = 31 To CShort(iStocks)
                       If oKept Is Nothing AndAlso StockList.Item(i).ContractYrs >= 2 AndAlso StockList.Item(i).Experience <= 1 Then oKept = StockList.Item(i)
                   Next i
                   ' Team and years are captured before the advance, because the advance changes
                   ' them in place.
                   Dim iTeam = oKept.TeamID, iYears = oKept.ContractYrs
                   UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                   Assert.Equal(1, GameInfo.Quarter)
                   Assert.Equal(2015, GameInfo.Year)
                   Assert.Equal(iTeam, oKept.TeamID)
                   Assert.Equal(iYears - 1, oKept.ContractYrs)
                   ' Retirements: off the rosters and named in the email.
                   Dim oRetired As clsStock = Nothing
                   ' Every stock that stopped trading must have left its roster (TeamID 0).
                   ' oRetired ends as the last such stock, so at least one retirement is needed
                   ' for the next assertion.
                   For i As Short = 31 To CShort(iStocks)
                       If Not StockList.Item(i).Trading Then oRetired = StockList.Item(i) : Assert.Equal(0S, oRetired.TeamID)
                   Next i
                   ' The pattern matches the last name followed by " (", as each retiree is listed
                   ' in the email.
                   Assert.Equal(1, Count("ann.pyr", "Emails WHERE Subject = '2015 Retirements' AND Message LIKE '%" & oRetired.GetLastName & " (%'"))
                   ' Rookies, priced; free agency fills every roster slot with a contract of 1 to 4 years.
                   Assert.True(StockList.Count > iStocks)
                   ' Rookies are appended after the old last stock. The first of them already has
                   ' a price and no experience.
                   Assert.True(StockList.Item(iStocks + 1).SharePrice > 0)
                   Assert.Equal(0S, StockList.Item(iStocks + 1).Experience)
                   ' All 10 slots of all 30 teams, after free agency has filled them.
                   For t As Short = 1 To 30
                       For j As Short = 1 To 10
                           Dim oStock = StockList.Item(TeamList.Item(t).GetPlayers(j))
                           Assert.True(oStock.Trading AndAlso oStock.TeamID = t)
                           Assert.InRange(oStock.ContractYrs, 1S, 4S)
                       Next j
                   Next t
                   ' Reports: the rookies' list.
                   Assert.Equal(0S, StockList.Item(GameInfo.GetReports(2, 1)).Experience)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScreensShowTheLeagueAfterAnAdvanceAndATrade()
        UI.Run(Sub()
                   Game.NewLeague("Screens League")
                   Game.LogIn(1)
                   Dim top = UI.Forms.frmMenuTop
                   ' Advancing first gives every stock a LastPrice and one quarter of history
                   ' before the chart and ticker are read.
                   UI.Click(top, "butAdvance_Click")
                   Dim oStock = BuyVeteran(100)
                   Dim sName = oStock.GetFirstName & " " & oStock.GetLastName
                   ' The small chart, drawn as the trade window picks the stock: last quarter, then now.
                   UI.Forms.frmTradeWindow.FindID(oStock.StockID)
                   ' FindID also redraws the small chart, which holds two points: last quarter's
                   ' price, then the current one.
                   Dim pts = UI.Forms.frmBottomL.QuickChart.Series(0).Points
                   Assert.Equal(2, pts.Count)
                   ' Compared to 2 decimal places, since the point may hold a rounded price.
                   Assert.Equal(oStock.LastPrice, pts(0).YValue, 2)
                   Assert.Equal(oStock.SharePrice, pts(1).YValue)
                   ' This turn's trade, and all of them.
                   Assert.StartsWith("Purchased 100 shares of " & sName, CStr(UI.Forms.frmBottomR.TransactionGrid.Item(0, 0).Value))
                   UI.Click(top, "butTransactions_Click")
                   Assert.StartsWith("Purchased 100 shares of " & sName, CStr(UI.Forms.frmTransactions.TransactionGrid.Item(0, 0).Value))
                   ' The grid keeps the one wide column that the Load sets.
                   Assert.Equal(1250, UI.Forms.frmTransactions.TransactionGrid.Columns(0).Width)

                   UI.Click(top, "butStandings_Click")
                   ' The league's only manager heads the standings.
                   Assert.Equal("ann", UI.Forms.frmStandings.StandingsGrid.Item(0, 0).Value)
                   ' The side panels stand in front of the screen just opened.
                   Dim mdi = UI.Forms.frmStandings.Parent
                   ' In a WinForms control collection a lower child index is nearer the front.
                   ' WaitFor polls because the reordering is applied on later messages.
                   Assert.True(UI.WaitFor(Function() mdi.Controls.GetChildIndex(UI.Forms.frmTradeWindow) < mdi.Controls.GetChildIndex(UI.Forms.frmStandings)))
                   UI.Click(top, "butReports_Click")
                   ' GetReports(1, 1) is the stock heading the first report, whose name the
                   ' Reports screen shows in labBlue1.
                   Dim oBest = StockList.Item(GameInfo.GetReports(1, 1))
                   Assert.Equal(oBest.GetFirstName & " " & oBest.GetLastName, UI.Forms.frmReports.labBlue1.Text)
                   UI.Click(top, "butCharts_Click")
                   ' Picking the stock redraws the big chart with the same two points as the small
                   ' one.
                   UI.Forms.frmCharts.cmbStock.SelectedValue = oStock.StockID
                   pts = UI.Forms.frmCharts.QuickChart.Series(0).Points
                   Assert.Equal(2, pts.Count)
                   Assert.Equal(oStock.SharePrice, pts(1).YValue)
                   UI.Click(top, "butIdeas_Click")
                   ' The combo's index is used as the team ID here, so this selects the bought
                   ' player's team.
                   UI.Forms.frmIdeas.cmbTeam.SelectedIndex = oStock.TeamID
                   UI.Click(UI.Forms.frmIdeas, "butSearch_Click")
                   ' The search results must include a row whose first cell begins with the bought
                   ' player's name.
                   Assert.Contains(UI.Forms.frmIdeas.IdeaGrid1.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(0).Value).StartsWith(sName))
                   UI.Click(top, "butTeams_Click")
                   UI.Forms.frmTeams.cmbTeams.SelectedIndex = oStock.TeamID
                   ' On the roster grid the full name sits in the second column.
                   Assert.Contains(UI.Forms.frmTeams.RosterGrid.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = sName)

                   ' The ticker starts at the first name, with its new price and change; the
                   ' greatest gainer heads frmBottom's list.
                   Dim oFirst As clsStock = StockList.Item(1), oGainer As clsStock = StockList.Item(31)
                   ' Finds the least full name by string comparison over all stocks, team indexes
                   ' included, and the largest price rise among players only (positions above 30).
                   ' Ties keep the earlier stock.
                   For i As Short = 1 To CShort(StockList.Count)
                       Dim o = StockList.Item(i)
                       If o.GetFirstName & " " & o.GetLastName < oFirst.GetFirstName & " " & oFirst.GetLastName Then oFirst = o
                       If i > 30 AndAlso o.SharePrice - o.LastPrice > oGainer.SharePrice - oGainer.LastPrice Then oGainer = o
                   Next i
                   ' A ticker entry reads "First Last $12.50 (2.50)": the price and its change
                   ' since last quarter, each with two decimals.
                   Assert.Equal(oFirst.GetFirstName & " " & oFirst.GetLastName & " $" & Format(oFirst.SharePrice, "0.00") & " (" & Format(oFirst.SharePrice - oFirst.LastPrice, "0.00") & ")", UI.Forms.frmMenuBottom.labTicker1.Text)
                   Assert.StartsWith(oGainer.GetFirstName & " " & oGainer.GetLastName & " $", UI.Forms.frmBottom.labGainers.Text)
               End Sub)
    End Sub
End Class
