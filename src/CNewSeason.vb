' Rolls the league into a new season. Initialize ages every trading player stock and randomly
' retires veterans, paying out or wiping out holders' shares. It then counts down contracts,
' shrinks older players' stats and mails the retirement list into each active user's save. Next it
' adds 30 rookies from default.dat (scheduled ones first, random ones to fill), runs a free-agent
' draft through RunFA_Draft and reprices the market. StockList positions 1 to TeamList.Count are
' priced as team index stocks, so most player loops start after them. StockList, TeamList,
' PlayerList, TransactionList and GameInfo are changed in place, and roster slots hold list
' positions that are compared with StockID, so each stock's StockID must equal its StockList
' position, as NewPlayerStock arranges.
Imports DAO

''' <summary>
''' The class holds no fields; all state lives in the shared lists and GameInfo. A second call to
''' Initialize would age, retire and add rookies all over again.
''' </summary>
Public Class CNewSeason

    ''' <summary>
    ''' Order matters. Retirements run before contracts so a retiree is not counted down. Rookies
    ''' are priced before RunFA_Draft, and the whole market is repriced after it so the draft's team
    ''' assignments are in place for the final GetSharePrice and GetIndexSharePrice calls.
    ''' </summary>
    Public Sub Initialize()
        Dim inext As Short = TeamList.Count + 1
        ' Every stock on a team carries 1000 extra shares outstanding through the steps below; the
        ' loop before NewReports takes 1000 off each stock that is on a team at that later point.
        For i As Short = inext To StockList.Count
            If StockList.Item(i).TeamID > 0 Then
                StockList.Item(i).SharesOutstanding += 1000
            End If
        Next i
        'MARK experience up to 1 every season
        'MARK SHARE CONTRACTS
        '1- Calculate years of experience
        'MARK RETIREMENTS
        Dim strNews As String = ""
        Dim iTradingCount As Short = 0
        Dim dblRemainValue As Double = 0
        ' The average retire value over trading stocks is the bar a retiree must reach for holders
        ' to be paid. The division is Double, so with no trading stocks it is 0/0, but then the
        ' retirement loop has nobody to act on.
        For i As Short = inext To StockList.Count
            If StockList.Item(i).Trading Then
                iTradingCount += 1
                dblRemainValue += GetRetireValue(i, 1)
            End If
        Next i
        dblRemainValue /= iTradingCount
        Dim bRemainValue As Boolean
        For i As Short = inext To StockList.Count
            If StockList.Item(i).Trading Then
                With StockList.Item(i)
                    ' Experience rises before the retirement check, so a player who reaches his
                    ' threshold this season can retire at once.
                    .Experience = .Experience + 1
                    Dim iAvgExp As Short
                    ' Expected career length comes from last season's minutes: under 12 gives 2,
                    ' under 20 gives 5, under 25 gives 8, under 30 gives 9, else 11, plus 2 for a
                    ' player on a team. For example, 22 minutes on a team gives 10.
                    If StockList.Item(i).GetMIN(1) < 12 Then
                        iAvgExp = 2
                    ElseIf StockList.Item(i).GetMIN(1) < 20 Then
                        iAvgExp = 5
                    ElseIf StockList.Item(i).GetMIN(1) < 25 Then
                        iAvgExp = 8
                    ElseIf StockList.Item(i).GetMIN(1) < 30 Then
                        iAvgExp = 9
                    Else
                        iAvgExp = 11
                    End If
                    If StockList.Item(i).TeamID > 0 Then
                        iAvgExp += 2
                    End If
                    If StockList.Item(i).Experience >= iAvgExp Then
                        '2- Retire players
                        Dim iPercentChance As Short = 50 + StockList.Item(i).Experience - iAvgExp
                        ' The chance starts at 50% and rises one point per year past the
                        ' threshold. With iAvgExp 10 and Experience 12 it is 52, so a roll of 1 to
                        ' 52 retires him.
                        Dim iPercentile As Short = Rand(1, 100)
                        If iPercentile <= iPercentChance Then
                            'RETIRE PLAYER
                            '   a- reset stock
                            strNews = strNews & .GetFirstName & " " & .GetLastName & " (" & .Experience & " yrs. exp.)" & vbCrLf
                            ' Clears every roster slot holding this stock's ID, then drops the
                            ' team link. Roster slots store list positions, which match StockID.
                            If StockList.Item(i).TeamID > 0 Then
                                For j As Short = 1 To 10
                                    If TeamList.Item(.TeamID).GetPlayers(j) = StockList.Item(i).StockID Then
                                        TeamList.Item(.TeamID).SetPlayers(0, j)
                                    End If
                                Next j
                                StockList.Item(i).TeamID = 0
                            End If
                            ' Trading goes False here, so the contract and stat steps later in
                            ' this pass skip the retiree.
                            .Trading = False
                            '       c- If active, determine if percentile is above or below avg share price
                            If GetRetireValue(i, 1) < dblRemainValue Then
                                bRemainValue = False
                            Else
                                bRemainValue = True
                            End If
                            '   b- remove stock from portfolio
                            For j As Short = 1 To PlayerList.Count
                                Dim iSXRef As Short = 0
                                For k As Short = 1 To 500
                                    If PlayerList.Item(j).GetStocksHeld(k) = StockList.Item(i).StockID Then
                                        iSXRef = k
                                        ' Setting k to 500 ends the search at the first match, so
                                        ' only one slot per stock is handled.
                                        k = 500
                                    End If
                                Next k
                                If iSXRef > 0 Then
                                    If bRemainValue Then
                                        ' The payout is shares held times the current SharePrice,
                                        ' rounded by CInt. For example, cash 1000 plus 100 shares
                                        ' at 12.345 gives 2234.5, which CInt rounds to the even
                                        ' 2234.
                                        PlayerList.Item(j).Cash = CInt(PlayerList.Item(j).Cash + (PlayerList.Item(j).GetStockAmount(iSXRef) * StockList.Item(i).SharePrice))
                                    End If
                                    PlayerList.Item(j).SetStockAmount(0, iSXRef)
                                    PlayerList.Item(j).SetStockCost(0, iSXRef)
                                    ' Shifts every later slot up one so the table stays packed,
                                    ' then blanks slot 500, which has nothing after it to copy.
                                    For k As Short = iSXRef To 499
                                        PlayerList.Item(j).SetStocksHeld(PlayerList.Item(j).GetStocksHeld(k + 1), k)
                                        PlayerList.Item(j).SetStockAmount(PlayerList.Item(j).GetStockAmount(k + 1), k)
                                        PlayerList.Item(j).SetStockCost(PlayerList.Item(j).GetStockCost(k + 1), k)
                                    Next k
                                    PlayerList.Item(j).SetStocksHeld(0, 500)
                                    PlayerList.Item(j).SetStockAmount(0, 500)
                                    PlayerList.Item(j).SetStockCost(0, 500)
                                    Dim oTrans As New clsTransaction
                                    With oTrans
                                        Dim myAction As String
                                        If bRemainValue Then
                                            ' The transaction is labelled with GameInfo's quarter,
                                            ' year and turn, each minus one.
                                            myAction = "Retired shares of " & StockList.Item(i).GetFirstName & " " & StockList.Item(i).GetLastName & " at $" & Format(StockList.Item(i).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter - 1 & " YEAR " & GameInfo.Year - 1 & ")"
                                        Else
                                            myAction = "Retired shares of " & StockList.Item(i).GetFirstName & " " & StockList.Item(i).GetLastName & " with no value. (QUARTER " & GameInfo.Quarter - 1 & " YEAR " & GameInfo.Year - 1 & ")"
                                        End If
                                        .SetAction(myAction)
                                        .PlayerID = PlayerList.Item(j).PlayerID
                                        .StockID = StockList.Item(i).StockID
                                        .Turn = GameInfo.Turn - 1
                                        .Year = GameInfo.Year - 1
                                    End With
                                    TransactionList.Add(oTrans)
                                End If
                            Next j
                        End If
                    End If
                    ' Every player still trading, a veteran who stays on included, has a year less.
                    If .Trading Then
                        'MARK SHARE CONTRACTS
                        .ContractYrs -= 1
                        ' A free agent whose count is already 0 drops to -1 and never matches, so
                        ' only a contract counting down from 1 releases its player from the
                        ' roster.
                        If .ContractYrs = 0 Then
                            For j As Short = 1 To 10
                                If TeamList.Item(.TeamID).GetPlayers(j) = StockList.Item(i).StockID Then
                                    TeamList.Item(.TeamID).SetPlayers(0, j)
                                End If
                            Next j
                            .TeamID = 0
                        End If
                    End If
                    '5- Reduce stats of active retirees
                    If .Trading = True And .Experience >= 10 Then
                        Dim dblExpReduce As Double
                        If .Experience < 15 Then
                            dblExpReduce = 0.935
                        Else
                            dblExpReduce = 0.85
                        End If
                        .SetAST(.GetAST(1) * dblExpReduce, 1)
                        .SetBLK(.GetBLK(1) * dblExpReduce, 1)
                        .SetFG3A(.GetFG3A(1) * dblExpReduce, 1)
                        .SetFG3M(.GetFG3M(1) * dblExpReduce, 1)
                        .SetFG2A(.GetFG2A(1) * dblExpReduce, 1)
                        .SetFG2M(.GetFG2M(1) * dblExpReduce, 1)
                        .SetFTA(.GetFTA(1) * dblExpReduce, 1)
                        .SetFTM(.GetFTM(1) * dblExpReduce, 1)
                        .SetGP(.GetGP(1) * dblExpReduce, 1)
                        ' Minutes are multiplied by 1.0, so they are unchanged, and next season's
                        ' retirement thresholds still see unreduced minutes.
                        .SetMIN(.GetMIN(1) * (1.0), 1)
                        .SetPTS(.GetPTS(1) * dblExpReduce, 1)
                        .SetREB(.GetREB(1) * dblExpReduce, 1)
                        .SetSTL(.GetSTL(1) * dblExpReduce, 1)
                        .SetTOV(.GetTOV(1) * dblExpReduce, 1)
                    End If
                End With
            End If
        Next i
        'MARK SEND EMAIL
        Dim dbGame As Database
        Dim rGame As Recordset
        ' Each active user gets the same retirement list in the Emails table of their own save,
        ' saves\<user name>.pyr beside the program. With no retirements the message carries only
        ' its heading.
        For i As Short = 1 To PlayerList.Count
            If PlayerList.Item(i).Active Then
                Dim strDB As String = My.Application.Info.DirectoryPath & "\saves\" & PlayerList.Item(i).GetUserName & ".pyr"
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                ' The save is opened exclusive and not read-only, because a row is added to it.
                dbGame = DAODBEngine_definst.OpenDatabase(strDB, True, False, ";pwd=<db-password>")
                rGame = dbGame.OpenRecordset("Emails")
                With rGame
                    .AddNew()
                    .Fields("From").Value = "Market HQ"
                    .Fields("Subject").Value = GameInfo.Year & " Retirements"
                    .Fields("Message").Value = "The following players have retired" & vbCrLf & vbCrLf & strNews
                    .Fields("Day").Value = GameInfo.Turn
                    .Fields("UserID").Value = PlayerList.Item(i).PlayerID
                    .Fields("ActionNeeded").Value = 0
                    .Fields("ActionTaken").Value = 0
                    .Fields("Read").Value = 0
                    .Fields("Player").Value = 0
                    ' TeamID gets the user's PlayerID, the same value written to UserID.
                    .Fields("TeamID").Value = PlayerList.Item(i).PlayerID
                    .Fields("Type").Value = "retirement"
                    .Update()
                    .Close()
                End With
                dbGame.Close()
            End If
        Next i
        'NAME NEW ROOKIES AND ADD TO STOCKLIST
        Dim iNR As Short = 0
        ' default.dat is opened exclusive and read-only, and stays open through the random-rookie
        ' step until it is closed after it.
        Dim defaultDB As Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\default.dat", True, True)
        ' Rookies scheduled for this GameInfo.Year join first, in PlayerID order; iNR counts them.
        Dim rDefault As Recordset = defaultDB.OpenRecordset("SELECT * FROM Players WHERE RookieYr = " & GameInfo.Year & " ORDER BY PlayerID")
        While Not rDefault.EOF
            StockList.Add(NewPlayerStock(rDefault))
            iNR += 1
            rDefault.MoveNext()
        End While
        rDefault.Close()
        'GENERATE RANDOM ROOKIES  PER ROSTER REQ
        If iNR <= 30 Then
            Dim iU As Integer
            rDefault = defaultDB.OpenRecordset("USFirstName")
            ' The record counts bound the random IDs, so these name tables are taken to be
            ' numbered 1 to their count with no gaps.
            Dim iFirstName As Integer = rDefault.RecordCount
            rDefault.Close()
            rDefault = defaultDB.OpenRecordset("USLastName")
            Dim iLastName As Integer = rDefault.RecordCount
            rDefault.Close()
            rDefault = defaultDB.OpenRecordset("Players")
            Dim iPlayers As Integer = rDefault.RecordCount
            rDefault.Close()
            For u As Short = iNR + 1 To 30
                Dim oStock As New clsStock
                With oStock
                    iU = Rand(1, iFirstName)
                    rDefault = defaultDB.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & iU)
                    .SetFirstName(rDefault.Fields("FirstName").Value)
                    rDefault.Close()
                    iU = Rand(1, iLastName)
                    rDefault = defaultDB.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & iU)
                    .SetLastName(rDefault.Fields("LastName").Value)
                    rDefault.Close()
                    ' A random existing player's row supplies the position and stat line; only the
                    ' name is new.
                    iU = Rand(1, iPlayers)
                    rDefault = defaultDB.OpenRecordset("SELECT * FROM Players WHERE PLayerID = " & iU)
                    'PERCENT IMPROVEMENT
                    Dim iImp As Short
                    Dim dblPerImp As Double
                    ' 80 rolls in 100 keep the full stat line and pick a DevPath from a second
                    ' roll: 1 to 5 gives 1, 6 to 25 gives 2, 26 to 85 gives 3, 86 to 95 gives 4,
                    ' 96 to 100 gives 5. The other 20 get DevPath 0 and stats cut to 65 to 85%, so
                    ' a roll of 70 turns 10 rebounds into 7.
                    iImp = Rand(1, 100)
                    If iImp <= 80 Then
                        iImp = Rand(1, 100)
                        If iImp <= 5 Then
                            .DevPath = 1
                        ElseIf iImp <= 25 Then
                            .DevPath = 2
                        ElseIf iImp <= 85 Then
                            .DevPath = 3
                        ElseIf iImp <= 95 Then
                            .DevPath = 4
                        Else
                            .DevPath = 5
                        End If
                        dblPerImp = 100
                    Else
                        .DevPath = 0
                        dblPerImp = Rand(65, 85)
                    End If
                    .ContractYrs = 0
                    .SportID = 1
                    .Experience = 0
                    .LastPrice = 0
                    .TeamID = 0
                    .Position = rDefault.Fields("Position").Value
                    .SetAST(rDefault.Fields("AST").Value * (dblPerImp / 100), 1)
                    .SetBLK(rDefault.Fields("BLK").Value * (dblPerImp / 100), 1)
                    .SetFG3A(rDefault.Fields("3PA").Value * (dblPerImp / 100), 1)
                    .SetFG3M(rDefault.Fields("3P").Value * (dblPerImp / 100), 1)
                    .SetFG2A(rDefault.Fields("2PA").Value * (dblPerImp / 100), 1)
                    .SetFG2M(rDefault.Fields("2P").Value * (dblPerImp / 100), 1)
                    .SetFTA(rDefault.Fields("FTA").Value * (dblPerImp / 100), 1)
                    .SetFTM(rDefault.Fields("FT").Value * (dblPerImp / 100), 1)
                    ' Unlike NewPlayerStock, minutes here are scaled along with the other stats.
                    .SetMIN(rDefault.Fields("MP").Value * (dblPerImp / 100), 1)
                    .SetPhoto(LCase(.GetFirstName) & "_" & LCase(.GetLastName) & ".jpg")
                    .SetREB(rDefault.Fields("TRB").Value * (dblPerImp / 100), 1)
                    .SetSTL(rDefault.Fields("STL").Value * (dblPerImp / 100), 1)
                    .SetTOV(rDefault.Fields("TOV").Value * (dblPerImp / 100), 1)
                    .SetPTS(rDefault.Fields("PTS").Value * (dblPerImp / 100), 1)
                    .SharePrice = 0
                    .SharesOutstanding = 10000
                    ' StockID is the count before Add plus one, the position the stock takes when
                    ' appended on the next line.
                    .StockID = StockList.Count + 1
                    .Streak = Rand(-8, 8)
                    .Trading = True
                    rDefault.Close()
                End With
                StockList.Add(oStock)
            Next u
        End If
        defaultDB.Close()
        ' First pricing of this season's rookies, marked by Experience 0, done before the draft.
        For i As Short = inext To StockList.Count
            If StockList.Item(i).Trading And StockList.Item(i).Experience = 0 Then
                StockList.Item(i).SharePrice = GetSharePrice(i, 1)
            End If
        Next i
        For i As Short = 1 To PlayerList.Count
            ' Every user's year-to-date game points start again at zero.
            PlayerList.Item(i).GamePointsYTD = 0
        Next i
        'DO FA AND DRAFT
        RunFA_Draft()
        ' After the draft every player stock is priced again: rookies with mode 1, and all others,
        ' retired stocks included, with mode 2.
        For i As Short = inext To StockList.Count
            If StockList.Item(i).Trading And StockList.Item(i).Experience = 0 Then
                StockList.Item(i).SharePrice = GetSharePrice(i, 1)
            Else
                StockList.Item(i).SharePrice = GetSharePrice(i, 2)
            End If
        Next i
        ' The index stocks in the first TeamList.Count positions are priced only after the player
        ' loop above.
        For i As Short = 1 To TeamList.Count
            StockList.Item(i).SharePrice = GetIndexSharePrice(i)
        Next i
        ' Takes back the 1000 shares added at the start from stocks on a team now. After
        ' retirements, expired contracts and the draft, this need not be the same set as at the
        ' start.
        For i As Short = inext To StockList.Count
            If StockList.Item(i).TeamID > 0 Then
                StockList.Item(i).SharesOutstanding -= 1000
            End If
        Next i
        'CREATE NEWS ITEMS
        NewReports()
        frmMenuBottom.LoadTickerStocks()
        frmTradeWindow.LoadStocks()
    End Sub
    ''' <summary>
    ''' Fills empty roster slots from free agents in three passes: slots 1 to 4 from Position 1,
    ''' slots 5 to 8 from Position 2, and slots 9 and 10 from Position 3. Each pass draws a fresh
    ''' random team order. Round by round, each team in that order with an empty slot takes the
    ''' free, trading stock of that position with the highest retire value, on a 1 to 4 year
    ''' contract.
    ''' </summary>
    Private Sub RunFA_Draft()
        Dim bFound As Boolean
        ' Only indexes 1 to 30 are used, and iTeam(i) is the team picking i-th, so the loops over
        ' TeamList.Count expect 30 teams.
        Dim iTeam(30) As Short
        For i As Short = 1 To 30
            iTeam(i) = 0
        Next i
        'FA - C, DO ALL TEAMS
        For i As Short = 1 To 30
            bFound = False
            Dim iSelectedTeam As Short
            ' Keeps drawing until an unused slot turns up, so the 30 slots end up holding each
            ' team number 1 to 30 once, in random order. Later draws retry more often as slots
            ' fill.
            While Not bFound
                iSelectedTeam = Rand(1, 30)
                If iTeam(iSelectedTeam) = 0 Then
                    iTeam(iSelectedTeam) = i
                    bFound = True
                End If
            End While
        Next i
        ' Round j fills slot j for every team before the next round starts, so a team gets at most
        ' one pick per round.
        For j As Short = 1 To 4
            For i As Short = 1 To TeamList.Count
                Dim iHighID As Integer = 0
                Dim dblHighPrice As Double = 0
                ' A team whose slot is already filled skips this round.
                If TeamList.Item(iTeam(i)).GetPlayers(j) = 0 Then
                    For k As Integer = 1 To StockList.Count
                        If StockList.Item(k).Position = 1 And StockList.Item(k).TeamID = 0 And StockList.Item(k).Trading Then
                            ' Passes StockID where Initialize passes the list position; the two
                            ' agree while IDs match positions.
                            Dim dblPrice As Double = GetRetireValue(StockList.Item(k).StockID, 1)
                            ' The test is strictly greater than a start of 0, so a stock with
                            ' retire value 0 or less is never picked, and on a tie the earlier
                            ' stock wins.
                            If dblPrice > dblHighPrice Then
                                dblHighPrice = dblPrice
                                iHighID = k
                            End If
                        End If
                    Next k
                    If iHighID > 0 Then
                        ' The roster slot stores k, the list position; Initialize compares slots
                        ' with StockID, which works only because the two match.
                        StockList.Item(iHighID).TeamID = iTeam(i)
                        StockList.Item(iHighID).ContractYrs = Rand(1, 4)
                        TeamList.Item(iTeam(i)).SetPlayers(iHighID, j)
                    End If
                End If
            Next i
        Next j
        'FA - PG, DO ALL TEAMS
        For j As Short = 1 To 30
            iTeam(j) = 0
        Next j
        For i As Short = 1 To 30
            bFound = False
            Dim iSelectedTeam As Short
            While Not bFound
                iSelectedTeam = Rand(1, 30)
                If iTeam(iSelectedTeam) = 0 Then
                    iTeam(iSelectedTeam) = i
                    bFound = True
                End If
            End While
        Next i
        For j As Short = 5 To 8
            For i As Short = 1 To TeamList.Count
                Dim iHighID As Integer = 0
                Dim dblHighPrice As Double = 0
                If TeamList.Item(iTeam(i)).GetPlayers(j) = 0 Then
                    For k As Integer = 1 To StockList.Count
                        If StockList.Item(k).Position = 2 And StockList.Item(k).TeamID = 0 And StockList.Item(k).Trading Then
                            Dim dblPrice As Double = GetRetireValue(StockList.Item(k).StockID, 1)
                            If dblPrice > dblHighPrice Then
                                dblHighPrice = dblPrice
                                iHighID = k
                            End If
                        End If
                    Next k
                    If iHighID > 0 Then
                        StockList.Item(iHighID).TeamID = iTeam(i)
                        StockList.Item(iHighID).ContractYrs = Rand(1, 4)
                        TeamList.Item(iTeam(i)).SetPlayers(iHighID, j)
                    End If
                End If
            Next i
        Next j
        'FA - SF, DO ALL TEAMS
        For j As Short = 1 To 30
            iTeam(j) = 0
        Next j
        For i As Short = 1 To 30
            bFound = False
            Dim iSelectedTeam As Short
            While Not bFound
                iSelectedTeam = Rand(1, 30)
                If iTeam(iSelectedTeam) = 0 Then
                    iTeam(iSelectedTeam) = i
                    bFound = True
                End If
            End While
        Next i
        ' Position 3 fills only two slots, 9 and 10.
        For j As Short = 9 To 10
            For i As Short = 1 To TeamList.Count
                Dim iHighID As Integer = 0
                Dim dblHighPrice As Double = 0
                If TeamList.Item(iTeam(i)).GetPlayers(j) = 0 Then
                    For k As Integer = 1 To StockList.Count
                        If StockList.Item(k).Position = 3 And StockList.Item(k).TeamID = 0 And StockList.Item(k).Trading Then
                            Dim dblPrice As Double = GetRetireValue(StockList.Item(k).StockID, 1)
                            If dblPrice > dblHighPrice Then
                                dblHighPrice = dblPrice
                                iHighID = k
                            End If
                        End If
                    Next k
                    If iHighID > 0 Then
                        StockList.Item(iHighID).TeamID = iTeam(i)
                        StockList.Item(iHighID).ContractYrs = Rand(1, 4)
                        TeamList.Item(iTeam(i)).SetPlayers(iHighID, j)
                    End If
                End If
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' A stock for a player of default.dat, made as a rookie joins the league. frmCreate makes a
    ''' new league's players the same way.
    ''' </summary>
    Friend Shared Function NewPlayerStock(ByVal rDefault As Recordset) As clsStock
        ' Uses the same DevPath and stat-scaling rolls as the random rookies in Initialize, but
        ' the name and photo come from the record, and minutes are multiplied by 1.0, so they are
        ' never scaled.
        Dim oStock As New clsStock
        With oStock
            'PERCENT IMPROVEMENT
            Dim iImp As Short
            Dim dblPerImp As Double
            iImp = Rand(1, 100)
            If iImp <= 80 Then
                iImp = Rand(1, 100)
                If iImp <= 5 Then
                    .DevPath = 1
                ElseIf iImp <= 25 Then
                    .DevPath = 2
                ElseIf iImp <= 85 Then
                    .DevPath = 3
                ElseIf iImp <= 95 Then
                    .DevPath = 4
                Else
                    .DevPath = 5
                End If
                dblPerImp = 100
            Else
                .DevPath = 0
                dblPerImp = Rand(65, 85)
            End If
            .ContractYrs = 0
            .SportID = 1
            .Experience = 0
            .LastPrice = 0
            .TeamID = 0
            .Position = rDefault.Fields("Position").Value
            .SetAST(rDefault.Fields("AST").Value * (dblPerImp / 100), 1)
            .SetBLK(rDefault.Fields("BLK").Value * (dblPerImp / 100), 1)
            .SetFG3A(rDefault.Fields("3PA").Value * (dblPerImp / 100), 1)
            .SetFG3M(rDefault.Fields("3P").Value * (dblPerImp / 100), 1)
            .SetFG2A(rDefault.Fields("2PA").Value * (dblPerImp / 100), 1)
            .SetFG2M(rDefault.Fields("2P").Value * (dblPerImp / 100), 1)
            .SetFirstName(rDefault.Fields("FirstName").Value)
            .SetFTA(rDefault.Fields("FTA").Value * (dblPerImp / 100), 1)
            .SetFTM(rDefault.Fields("FT").Value * (dblPerImp / 100), 1)
            .SetLastName(rDefault.Fields("LastName").Value)
            .SetMIN(rDefault.Fields("MP").Value * (1.0), 1)
            .SetPhoto(LCase(rDefault.Fields("FirstName").Value) & "_" & LCase(rDefault.Fields("LastName").Value) & ".jpg")
            .SetREB(rDefault.Fields("TRB").Value * (dblPerImp / 100), 1)
            .SetSTL(rDefault.Fields("STL").Value * (dblPerImp / 100), 1)
            .SetTOV(rDefault.Fields("TOV").Value * (dblPerImp / 100), 1)
            .SetPTS(rDefault.Fields("PTS").Value * (dblPerImp / 100), 1)
            .SharePrice = 0
            .SharesOutstanding = 10000
            ' The ID is taken from StockList.Count at call time, so each stock must be added
            ' before the next is built, or two will share an ID.
            .StockID = StockList.Count + 1
            .Streak = Rand(-8, 8)
            .Trading = True
        End With
        Return oStock
    End Function

End Class
