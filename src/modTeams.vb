''' <summary>
''' Builds the league's thirty teams, then fills their rosters from the shared StockList.
''' CreateTeams must run first. It replaces the global TeamList with thirty clsTeam objects,
''' numbered 1 to 30 in the order they are added, and sets ten roster slots on each to 0.
''' RunInitialDraft then runs three position groups: position 1 fills slots 1 to 4, position 2 fills
''' slots 5 to 8, and position 3 fills slots 9 and 10. Each group gets its own random pick order,
''' and on each pick a team takes the unsigned stock of that position with the highest
''' GetRetireValue. For each signed stock, its TeamID and ContractYrs are written back to StockList,
''' and its list index goes into the team's slot.
''' </summary>
Module modTeams
    ''' <summary>
    ''' Any teams held before are dropped, because TeamList is pointed at a new list before the
    ''' thirty Add calls. Nothing is read from StockList here; only team attributes and empty roster
    ''' slots are written.
    ''' </summary>
    Public Sub CreateTeams()
        Dim iID As Short

        'create player info for each team
        TeamList = New clsTeamList

        ' One variable serves all thirty teams. Each later block assigns a New clsTeam before
        ' filling it, so each Add gets its own instance instead of the first object being changed
        ' and added again.
        Dim Team As New clsTeam
        With Team
            ' Eight per-category factors follow. Across the league they all lie between 0.7122
            ' (Utah FG3) and 1.2315 (Toronto FG3). They are only stored here; nothing in this
            ' module reads them back.
            .AST = 0.9656
            .BLK = 0.9901
            .FG2 = 1.0029
            .FG3 = 0.9644
            .FT = 1.0081
            .REB = 1.0083
            .STL = 1.0263
            .TOV = 1.0046
            ' TeamID must match the Add position, 1 to 30. RunInitialDraft writes one number both
            ' into a stock's TeamID and into TeamList.Item as the index, so it treats Item(n) as
            ' the team whose TeamID is n.
            .TeamID = 1
            .SetCityName("Atlanta")
            .SetTeamName("Eagles")
            .SetTeamAbb("ATL")
            ' Colour is given as red, green and blue components from 0 to 255. The values need not
            ' be unique: Portland below repeats exactly 238, 24, 32.
            .R = 238
            .G = 24
            .B = 32
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.97
            .BLK = 1.0099
            .FG2 = 1.0188
            .FG3 = 0.9496
            .FT = 1.0158
            .REB = 1.0154
            .STL = 1.0138
            .TOV = 1.0176
            .TeamID = 2
            .SetCityName("Brooklyn")
            .SetTeamName("Hoops")
            .SetTeamAbb("BKL")
            .R = 0
            .G = 0
            .B = 0
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0406
            .BLK = 0.9703
            .FG2 = 1.0014
            .FG3 = 0.9866
            .FT = 0.9811
            .REB = 0.9917
            .STL = 1.0388
            .TOV = 1.011
            .TeamID = 3
            .SetCityName("Boston")
            .SetTeamName("Irish")
            .SetTeamAbb("BOS")
            .R = 1
            .G = 101
            .B = 49

        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0273
            .BLK = 0.9307
            .FG2 = 0.9971
            .FG3 = 0.957
            .FT = 0.9965
            .REB = 0.968
            .STL = 1.0013
            .TOV = 0.972
            .TeamID = 4
            .SetCityName("Charlotte")
            .SetTeamName("Wasps")
            .SetTeamAbb("CHA")
            .R = 0
            .G = 141
            .B = 168
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.045
            .BLK = 0.9901
            .FG2 = 1.0318
            .FG3 = 0.868
            .FT = 0.9579
            .REB = 1.0178
            .STL = 1.0138
            .TOV = 0.998
            .TeamID = 5
            .SetCityName("Chicago")
            .SetTeamName("Bison")
            .SetTeamAbb("CHI")
            .R = 212
            .G = 0
            .B = 38

        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0141
            .BLK = 1.0495
            .FG2 = 1.0
            .FG3 = 0.905
            .FT = 1.0081
            .REB = 0.9941
            .STL = 0.9762
            .TOV = 0.9915
            .TeamID = 6
            .SetCityName("Cleveland")
            .SetTeamName("Knights")
            .SetTeamAbb("CLE")
            .R = 182
            .G = 0
            .B = 23
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.97
            .BLK = 0.9901
            .FG2 = 1.0072
            .FG3 = 1.0757
            .FT = 0.9656
            .REB = 1.0107
            .STL = 0.9512
            .TOV = 0.9328
            .TeamID = 7
            .SetCityName("Dallas")
            .SetTeamName("Rangers")
            .SetTeamAbb("DAL")
            .R = 11
            .G = 71
            .B = 157
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0317
            .BLK = 1.1485
            .FG2 = 1.0607
            .FG3 = 0.9718
            .FT = 1.0622
            .REB = 1.0296
            .STL = 1.0638
            .TOV = 1.0176
            .TeamID = 8
            .SetCityName("Denver")
            .SetTeamName("Peaks")
            .SetTeamAbb("DEN")
            .R = 22
            .G = 86
            .B = 160
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9744
            .BLK = 0.9505
            .FG2 = 1.0101
            .FG3 = 0.905
            .FT = 0.9927
            .REB = 1.0036
            .STL = 0.9262
            .TOV = 0.9524
            .TeamID = 9
            .SetCityName("Detroit")
            .SetTeamName("Gears")
            .SetTeamAbb("DET")
            .R = 11
            .G = 71
            ' This is the same 11, 71, 157 colour as Dallas; nothing in this module requires teams
            ' to have different colours.
            .B = 157
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0097
            .BLK = 0.9901
            .FG2 = 1.0448
            .FG3 = 1.0682
            .FT = 1.0467
            .REB = 1.0225
            .STL = 1.0763
            .TOV = 1.0437
            .TeamID = 10
            .SetCityName("Golden State")
            .SetTeamName("Spartans")
            .SetTeamAbb("GSW")
            .R = 0
            .G = 104
            .B = 179
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0097
            .BLK = 1.0693
            .FG2 = 0.9595
            .FG3 = 1.2092
            .FT = 0.9888
            .REB = 1.0272
            .STL = 0.9887
            .TOV = 1.0372
            .TeamID = 11
            .SetCityName("Houston")
            .SetTeamName("Blast")
            .SetTeamAbb("HOU")
            .R = 212
            .G = 0
            .B = 38
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0053
            .BLK = 0.9703
            .FG2 = 0.9841
            .FG3 = 1.0015
            .FT = 1.0274
            .REB = 1.013
            .STL = 0.9512
            .TOV = 1.0307
            .TeamID = 12
            .SetCityName("Indiana")
            .SetTeamName("Racers")
            .SetTeamAbb("IND")
            .R = 7
            .G = 20
            .B = 64
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9832
            .BLK = 1.1089
            .FG2 = 1.0275
            .FG3 = 0.8754
            .FT = 1.0158
            .REB = 0.9917
            .STL = 1.0138
            .TOV = 1.0633
            .TeamID = 13
            .SetCityName("Los Angeles (C)")
            .SetTeamName("Riders")
            .SetTeamAbb("LAC")
            .R = 250
            .G = 0
            .B = 46
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0758
            .BLK = 1.0891
            .FG2 = 1.0029
            .FG3 = 1.0757
            .FT = 1.0545
            .REB = 1.0272
            .STL = 1.0138
            .TOV = 0.972
            .TeamID = 14
            .SetCityName("Los Angeles (L)")
            .SetTeamName("Waves")
            .SetTeamAbb("LAL")
            .R = 58
            .G = 0
            .B = 110
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9259
            .BLK = 1.0099
            .FG2 = 0.948
            .FG3 = 1.0608
            .FT = 0.9463
            .REB = 0.9633
            .STL = 1.0013
            .TOV = 1.0046
            .TeamID = 15
            .SetCityName("Memphis")
            .SetTeamName("Roar")
            .SetTeamAbb("MEM")
            .R = 94
            .G = 117
            .B = 169
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9347
            .BLK = 0.9901
            .FG2 = 0.935
            .FG3 = 1.1128
            .FT = 0.9695
            .REB = 0.9846
            .STL = 0.9637
            .TOV = 0.998
            .TeamID = 16
            .SetCityName("Miami")
            .SetTeamName("Burn")
            .SetTeamAbb("MIA")
            .R = 193
            .G = 19
            .B = 29
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0053
            .BLK = 0.8911
            .FG2 = 1.0101
            .FG3 = 0.9941
            .FT = 0.9849
            .REB = 0.9728
            .STL = 1.0388
            .TOV = 0.985
            .TeamID = 17
            .SetCityName("Milwaukee")
            .SetTeamName("Moose")
            .SetTeamAbb("MIL")
            .R = 51
            .G = 102
            .B = 0
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0097
            .BLK = 1.0099
            .FG2 = 1.0173
            .FG3 = 0.8976
            .FT = 0.9424
            .REB = 0.9846
            .STL = 0.9387
            .TOV = 0.9654
            .TeamID = 18
            .SetCityName("Minnesota")
            .SetTeamName("Coyotes")
            .SetTeamAbb("MIN")
            .R = 13
            .G = 56
            .B = 101
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9127
            .BLK = 0.8713
            .FG2 = 0.9277
            .FG3 = 1.2018
            .FT = 0.8729
            .REB = 0.9799
            .STL = 0.9262
            .TOV = 0.9067
            .TeamID = 19
            .SetCityName("New Orleans")
            .SetTeamName("Cranes")
            .SetTeamAbb("NOR")
            .R = 25
            .G = 46
            .B = 91
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9744
            .BLK = 0.8317
            .FG2 = 0.9725
            .FG3 = 1.0831
            .FT = 0.9656
            .REB = 0.987
            .STL = 0.9887
            .TOV = 1.0307
            .TeamID = 20
            .SetCityName("New York")
            .SetTeamName("Metros")
            .SetTeamAbb("NYK")
            .R = 254
            .G = 77
            .B = 1
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0053
            .BLK = 0.9703
            .FG2 = 0.9986
            .FG3 = 1.046
            .FT = 1.0236
            .REB = 0.9964
            .STL = 1.1139
            .TOV = 1.0176
            .TeamID = 21
            .SetCityName("Oklahoma City")
            .SetTeamName("Twisters")
            .SetTeamAbb("OKC")
            .R = 1
            .G = 125
            .B = 195
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.948
            .BLK = 0.9505
            .FG2 = 0.9436
            .FG3 = 1.224
            .FT = 1.0236
            .REB = 1.0059
            .STL = 0.9387
            .TOV = 1.0046
            .TeamID = 22
            .SetCityName("Orlando")
            .SetTeamName("Mystics")
            .SetTeamAbb("ORL")
            .R = 8
            .G = 96
            .B = 168
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9612
            .BLK = 1.0297
            .FG2 = 1.0275
            .FG3 = 0.8234
            .FT = 1.0545
            .REB = 1.0012
            .STL = 1.0763
            .TOV = 1.0241
            .TeamID = 23
            .SetCityName("Philadelphia")
            .SetTeamName("Freedom")
            .SetTeamAbb("PHI")
            .R = 250
            .G = 0
            .B = 46
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.1023
            .BLK = 1.0099
            .FG2 = 1.0159
            .FG3 = 1.0682
            .FT = 1.0081
            .REB = 1.0083
            .STL = 1.0138
            .TOV = 1.0111
            .TeamID = 24
            .SetCityName("Phoenix")
            .SetTeamName("Beams")
            .SetTeamAbb("PHX")
            .R = 35
            .G = 0
            .B = 105
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0229
            .BLK = 0.9703
            .FG2 = 1.0173
            .FG3 = 0.9866
            .FT = 1.0351
            .REB = 1.0201
            .STL = 1.0013
            .TOV = 1.0046
            .TeamID = 25
            .SetCityName("Portland")
            .SetTeamName("Pioneers")
            .SetTeamAbb("POR")
            .R = 238
            .G = 24
            .B = 32
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0229
            .BLK = 0.9307
            .FG2 = 1.0318
            .FG3 = 0.9792
            .FT = 1.0197
            .REB = 1.0036
            .STL = 0.9887
            .TOV = 1.0372
            .TeamID = 26
            .SetCityName("Sacramento")
            .SetTeamName("Royals")
            .SetTeamAbb("SAC")
            .R = 30
            .G = 11
            .B = 129

        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.0317
            .BLK = 1.1287
            .FG2 = 1.0
            .FG3 = 0.9273
            .FT = 1.0158
            .REB = 1.0201
            .STL = 0.9887
            .TOV = 0.998
            .TeamID = 27
            .SetCityName("San Antonio")
            .SetTeamName("Outlaws")
            .SetTeamAbb("SAS")
            .R = 0
            .G = 0
            .B = 0
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9524
            .BLK = 1.0099
            .FG2 = 0.935
            .FG3 = 1.2315
            .FT = 0.9154
            .REB = 0.9704
            .STL = 0.9387
            .TOV = 0.9393
            .TeamID = 28
            .SetCityName("Toronto")
            .SetTeamName("Dinos")
            .SetTeamAbb("TOR")
            .R = 214
            .G = 14
            .B = 66
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 1.1111
            .BLK = 1.1287
            .FG2 = 1.0202
            .FG3 = 0.7122
            .FT = 1.1085
            .REB = 0.9917
            .STL = 1.0388
            .TOV = 1.0372
            .TeamID = 29
            .SetCityName("Utah")
            .SetTeamName("Blues")
            .SetTeamAbb("UTA")
            .R = 4
            .G = 34
            .B = 68
        End With
        TeamList.Add(Team)

        Team = New clsTeam
        With Team
            .AST = 0.9612
            .BLK = 1.0099
            .FG2 = 1.0506
            .FG3 = 0.8383
            .FT = 0.9927
            .REB = 0.9917
            .STL = 0.9887
            .TOV = 0.998
            .TeamID = 30
            .SetCityName("Washington")
            .SetTeamName("Americans")
            .SetTeamAbb("WAS")
            .R = 13
            .G = 56
            .B = 101
        End With
        TeamList.Add(Team)

        'create players 
        For iID = 1 To TeamList.Count
            ' Ten slots per team, matching the slots RunInitialDraft fills: 1 to 4, 5 to 8, and 9
            ' to 10.
            For jers As Short = 1 To 10
                ' Zero marks an empty slot. RunInitialDraft overwrites a slot only when it finds a
                ' stock, so any slot it cannot fill keeps this 0.
                TeamList.Item(iID).SetPlayers(0, jers)
            Next jers
        Next iID

    End Sub
    ''' <summary>
    ''' Needs CreateTeams to have run and StockList to hold unsigned stocks (TeamID 0). Each of the
    ''' three position groups repeats the same steps: clear Rank, draw a fresh random order, then
    ''' fill the group's slots round by round. In every round each team picks once, in the same
    ''' order, so the team holding pick 1 gets first choice in all four point-guard rounds.
    ''' </summary>
    Public Sub RunInitialDraft()
        'using auction sys in stocklist, time to draft that mofo

        Dim Rank(30) As Short, Done As Boolean, Team As Short
        ' jers does two jobs. While the order is being drawn it counts the values 1 to 30 handed
        ' out; during picking it is the roster slot being filled.
        Dim jers As Short, i As Integer, BestStock As Integer

        Dim BestValue As Double, LastValue As Double

        ' Rank(0) is never used. Indexes 1 to 30 are reset to 0, which the draw below treats as
        ' not yet assigned.
        For i = 1 To 30
            Rank(i) = 0
        Next i

        'create draft order
        For jers = 1 To 30
            Done = False
            Do Until Done
                ' Draws a random index until it finds one still at 0, which leaves Rank holding a
                ' random permutation of 1 to 30. This only ends if Rand(1, 30) can return every
                ' value from 1 to 30. Late values retry often: for the 30th value, only 1 draw in
                ' 30 hits the one empty index.
                Team = Rand(1, 30)
                If Rank(Team) = 0 Then
                    ' Rank is read by pick position below, so pick k goes to team Rank(k). For
                    ' example, if the first draw lands on 7, then Rank(7) = 1 and team 1 makes the
                    ' seventh pick of each round.
                    Rank(Team) = jers
                    Done = True
                End If
            Loop
        Next jers

        'PGs
        For jers = 1 To 4
            ' Here Team is the pick position, not a team ID. Rank only has indexes up to 30, so
            ' this relies on TeamList.Count being 30, as CreateTeams leaves it.
            For Team = 1 To TeamList.Count
                BestStock = 0
                ' Starting at 0 with a strict comparison means only stocks whose GetRetireValue is
                ' above 0 can be chosen. On a tie, the stock earliest in StockList wins.
                BestValue = 0
                For i = 1 To StockList.Count
                    ' TeamID 0 is the free-agent test. Any stock signed earlier, in any round or
                    ' group, fails it.
                    If StockList.Item(i).Position = 1 And StockList.Item(i).TeamID = 0 Then

                        ' Every pick rescans the whole StockList and calls GetRetireValue for each
                        ' eligible stock, so the work grows with the number of picks times the
                        ' number of stocks.
                        LastValue = GetRetireValue(StockList.Item(i).StockID, 1)
                        If LastValue > BestValue Then
                            BestValue = LastValue
                            BestStock = i
                        End If
                    End If
                Next i

                'sign player
                If BestStock > 0 Then
                    ' Writing a nonzero TeamID is what removes this stock from later scans, so it
                    ' has to happen before the next pick.
                    StockList.Item(BestStock).TeamID = Rank(Team)
                    ' Contract length comes from Rand(1, 4) and does not depend on the stock's
                    ' value.
                    StockList.Item(BestStock).ContractYrs = Rand(1, 4)
                    ' The slot receives BestStock, which is the StockList index, not
                    ' StockList.Item(BestStock).StockID.
                    TeamList.Item(Rank(Team)).SetPlayers(BestStock, jers)
                End If
            Next Team
        Next jers


        'then Wings
        For i = 1 To 30
            ' A new order is drawn for each group, so holding first pick in the point-guard rounds
            ' gives no edge here.
            Rank(i) = 0
        Next i

        'create draft order
        For jers = 1 To 30
            Done = False
            Do Until Done
                Team = Rand(1, 30)
                If Rank(Team) = 0 Then
                    Rank(Team) = jers
                    Done = True
                End If
            Loop
        Next jers

        'SGs
        For jers = 5 To 8
            For Team = 1 To TeamList.Count
                BestStock = 0
                BestValue = 0
                For i = 1 To StockList.Count
                    ' Same selection as the point-guard rounds, limited to position 2 and filling
                    ' slots 5 to 8.
                    If StockList.Item(i).Position = 2 And StockList.Item(i).TeamID = 0 Then

                        LastValue = GetRetireValue(StockList.Item(i).StockID, 1)
                        If LastValue > BestValue Then
                            BestValue = LastValue
                            BestStock = i
                        End If
                    End If
                Next i

                'sign player
                If BestStock > 0 Then
                    StockList.Item(BestStock).TeamID = Rank(Team)
                    StockList.Item(BestStock).ContractYrs = Rand(1, 4)
                    TeamList.Item(Rank(Team)).SetPlayers(BestStock, jers)
                End If
            Next Team
        Next jers

        'bigs
        For i = 1 To 30
            Rank(i) = 0
        Next i

        'create draft order
        For jers = 1 To 30
            Done = False
            Do Until Done
                Team = Rand(1, 30)
                If Rank(Team) = 0 Then
                    Rank(Team) = jers
                    Done = True
                End If
            Loop
        Next jers

        ' Only two rounds for position 3, filling slots 9 and 10.
        For jers = 9 To 10
            For Team = 1 To TeamList.Count
                BestStock = 0
                BestValue = 0
                For i = 1 To StockList.Count
                    If StockList.Item(i).Position = 3 And StockList.Item(i).TeamID = 0 Then

                        LastValue = GetRetireValue(StockList.Item(i).StockID, 1)
                        If LastValue > BestValue Then
                            BestValue = LastValue
                            BestStock = i
                        End If
                    End If
                Next i

                'sign player
                If BestStock > 0 Then
                    StockList.Item(BestStock).TeamID = Rank(Team)
                    StockList.Item(BestStock).ContractYrs = Rand(1, 4)
                    ' If no position 3 stock with a value above 0 remains, BestStock stays 0 and
                    ' the slot keeps the 0 set by CreateTeams.
                    TeamList.Item(Rank(Team)).SetPlayers(BestStock, jers)
                End If
            Next Team
        Next jers

    End Sub
End Module
