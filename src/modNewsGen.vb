''' <summary>
''' Generates player news for a turn. MakeNews walks the player entries of StockList and rolls a
''' chance weighted by star rating. On a hit it passes the stock ID to PrintStory, which picks a
''' canned sentence from the player's streak, a roll that depends on difficulty, and a random choice
''' among five wordings. PrintStory appends that sentence as a MediaNews row in the working save
''' database, opening and closing the database for each story. MakeNews shrinks any streak beyond ±8
''' only after the story decision, so PrintStory sees the streak before it is cut.
''' </summary>
Module modNewsGen
    Public Sub MakeNews()
        Dim iRoll As Short
        Dim iFirstPlayer As Short
        Dim i As Short
        'game story chance - chance is based on star rating of the player, higher rated players listed more
        'players with large hot/cold streaks more likely to get stories as well
        iFirstPlayer = TeamList.Count + 1
        For i = iFirstPlayer To StockList.Count
            ' Only trading stocks are rolled for a story or have their streak cut; non-trading
            ' entries are left as they are.
            If StockList.Item(i).Trading = True Then
                'do we get a story on this stock?
                iRoll = Rand(1, 100)
                ' The pass threshold grows by 2.5 per star, and the comparison keeps the fraction.
                ' A rating of 4 gives 10 + 10 = 20, so rolls up to 20 print a story. A rating of 3
                ' gives 17.5, so 17 passes and 18 does not. PrintStory gets StockID, not the loop
                ' index, and uses it as a StockList index itself.
                If iRoll <= 10 + (GetStarRating(StockList.Item(i).StockID) * 2.5) Then PrintStory(StockList.Item(i).StockID)
                'deal with the big streaks
                If StockList.Item(i).Streak > 8 Or StockList.Item(i).Streak < -8 Then
                    ' Dividing by 10 and converting with CShort uses banker's rounding: 12 becomes
                    ' 1, 15 becomes 2, 25 becomes 2 and -15 becomes -2. Because this runs after
                    ' the story roll, a streak beyond ±8 can still reach PrintStory's long-streak
                    ' branch in the same turn.
                    StockList.Item(i).Streak = CShort(StockList.Item(i).Streak / 10)
                End If
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Builds one story for the stock whose ID is iStock and stores it in MediaNews. The text comes
    ''' from a tree on Streak: beyond ±8, exactly 0, or in between. In the first and last cases a
    ''' roll decides whether the story says the streak goes on or turns around.
    ''' </summary>
    Private Sub PrintStory(ByVal iStock As Integer)
        Dim DB As DAO.Database
        Dim iRoll As Short
        Dim sText As String = ""
        Dim iShares As Integer
        Dim iBoon As Short
        Dim i As Short
        Dim RS As DAO.Recordset

        'if player is unemployed, don't do anything
        If StockList.Item(iStock).TeamID = 0 Then Exit Sub

        ' iBoon selects one of five wordings in every branch below; sText stays empty only if
        ' iBoon falls outside 1 to 5.
        iBoon = Rand(1, 5)
        With StockList.Item(iStock)
            ' Streaks above 8 or below -8 take this branch and get their own roll.
            If .Streak > 8 Or .Streak < -8 Then
                'bigger streaks - story chances are bigger
                iRoll = Rand(1, 100)
                ' The threshold drops by 5 per difficulty level: difficulty 2 gives 30 - 10 = 20,
                ' so rolls of 1 to 20 pass. Passing here gives a reversal story: a long cold
                ' streak gets upbeat news and a long hot streak gets warning news.
                If iRoll <= 30 - (GameInfo.DifficultyLevel * 5) Then
                    If .Streak < 0 Then
                        ' Streak below -8 with a passed roll: each wording forecasts a turnaround.
                        If iBoon = 1 Then
                            sText = "Reports state that " & .GetFirstName & " " & .GetLastName & " has been looking much better lately and could be getting ready to go on a nice run of production."
                        ElseIf iBoon = 2 Then
                            sText = .GetFirstName & " " & .GetLastName & " says that he is feeling much better recently and is ready to start producing some big numbers."
                        ElseIf iBoon = 3 Then
                            sText = "Team sources say " & .GetFirstName & " " & .GetLastName & " has really been putting in some practice time lately and they expect big things from him."
                        ElseIf iBoon = 4 Then
                            sText = "Reports are that " & .GetFirstName & " " & .GetLastName & " has rededicated himself and expectations are very high for him now."
                        ElseIf iBoon = 5 Then
                            sText = .GetFirstName & " " & .GetLastName & " is one of the players most liked from a production standpoint right now. He could be a good buy."
                        End If
                    ' Streak above 8 with a passed roll: each wording forecasts a drop in
                    ' production.
                    ElseIf .Streak > 0 Then
                        If iBoon = 1 Then
                            sText = "There have been numerous poor reports about " & .GetFirstName & " " & .GetLastName & " lately and the smart money thinks he's in for some struggles."
                        ElseIf iBoon = 2 Then
                            sText = "The majority of reports seem to be down on " & .GetFirstName & " " & .GetLastName & " right now. Experts seem to expect a drop off in production."
                        ElseIf iBoon = 3 Then
                            sText = .GetFirstName & " " & .GetLastName & " has been a name recently that has surfaced with some potential struggles on the horizon."
                        ElseIf iBoon = 4 Then
                            sText = "A team source says " & .GetFirstName & " " & .GetLastName & " has not been putting in much work lately and wouldn't be surprised to see a drop in production from him."
                        ElseIf iBoon = 5 Then
                            sText = "Recent reports are not optimistic about " & .GetFirstName & " " & .GetLastName & ". The majority of reports seem to indicate he's experiencing a drop in play and production."
                        End If

                    End If

                Else
                    'news story is at experts expecting a return
                    If .Streak > 0 Then
                        ' A failed roll keeps the streak's direction. A hot streak above 8 gets
                        ' upbeat wordings that closely match the reversal texts used for cold
                        ' streaks above.
                        If iBoon = 1 Then
                            sText = "Reports state that " & .GetFirstName & " " & .GetLastName & " has been looking much better lately and could be getting ready to go on a nice run of production"
                        ElseIf iBoon = 2 Then
                            sText = .GetFirstName & " " & .GetLastName & " says that he is feeling much better recently and is ready to start producing some big numbers"
                        ElseIf iBoon = 3 Then
                            sText = "Team sources say " & .GetFirstName & " " & .GetLastName & " has really been putting in some practice time lately and they expect big things from him"
                        ElseIf iBoon = 4 Then
                            sText = "Reports are that " & .GetFirstName & " " & .GetLastName & " has rededicated himself and expectations are very high for him now"
                        ElseIf iBoon = 5 Then
                            sText = .GetFirstName & " " & .GetLastName & " is one of the players most liked from a production standpoint right now. He could be a good buy"
                        End If

                    ' A cold streak below -8 with a failed roll gets the same pessimistic
                    ' sentences as the hot-streak reversal above, so the story matches the slump.
                    ElseIf .Streak < 0 Then
                        If iBoon = 1 Then
                            sText = "There have been numerous poor reports about " & .GetFirstName & " " & .GetLastName & " lately and the smart money thinks he's in for some struggles."
                        ElseIf iBoon = 2 Then
                            sText = "The majority of reports seem to be down on " & .GetFirstName & " " & .GetLastName & " right now. Experts seem to expect a drop off in production."
                        ElseIf iBoon = 3 Then
                            sText = .GetFirstName & " " & .GetLastName & " has been a name recently that has surfaced with some potential struggles on the horizon."
                        ElseIf iBoon = 4 Then
                            sText = "A team source says " & .GetFirstName & " " & .GetLastName & " has not been putting in much work lately and wouldn't be surprised to see a drop in production from him."
                        ElseIf iBoon = 5 Then
                            sText = "Recent reports are not optimistic about " & .GetFirstName & " " & .GetLastName & ". The majority of reports seem to indicate he's experiencing a drop in play and production."
                        End If

                    End If

                End If

            ' A streak of exactly 0 takes no roll; it gets one of the inconsistent-play wordings
            ' whenever iBoon is 1 to 5.
            ElseIf .Streak = 0 Then
                'set text to no hot/cold streak
                If iBoon = 1 Then
                    sText = .GetFirstName & " " & .GetLastName & " has been pretty inconsistent lately and seems to be unable to maintain any sort of streak hot or cold."
                ElseIf iBoon = 2 Then
                    sText = "The only thing that can be said recently for " & .GetFirstName & " " & .GetLastName & "'s play is that it has been highly inconsistent."
                ElseIf iBoon = 3 Then
                    sText = "Reports are struggling to peg " & .GetFirstName & " " & .GetLastName & " recently. He has been up and down and it has been very difficult to see a trend in his production."
                ElseIf iBoon = 4 Then
                    sText = "Team sources can't seem to come to a consensus recently about " & .GetFirstName & " " & .GetLastName & ". It is anyone's guess where he goes from here."
                ElseIf iBoon = 5 Then
                    sText = "Conflicting reports have surfaced regarding " & .GetFirstName & " " & .GetLastName & ". Nobody can seem to get a handle on where his production is going from here."
                End If

            Else
                'low to medium streaks - story chances are lower
                iRoll = Rand(1, 100)
                ' Streaks of -8 to -1 and 1 to 8 use the same difficulty threshold, but the result
                ' is read differently from the long-streak branch. Passing gives streaks of size 1
                ' or 2 a continuation story and sizes 3 to 8 a reversal. Failing does the
                ' opposite.
                If iRoll <= 30 - (GameInfo.DifficultyLevel * 5) Then
                    'if no story - small chance that is an expected return
                    If .Streak < 0 Then

                        'news story is at 2 or less losses
                        If .Streak >= -2 Then
                            ' Example: streak -2, difficulty 2, roll 11. Since 11 <= 20 passes and
                            ' -2 >= -2 holds, one of these struggle-continues texts is chosen.
                            If iBoon = 1 Then
                                sText = .GetFirstName & " " & .GetLastName & " has really struggled as of late and the bad news is that experts don't feel he's going to turn it around anytime soon."
                            ElseIf iBoon = 2 Then
                                sText = "The struggles continue for " & .GetFirstName & " " & .GetLastName & " as people grow frustrated that he's not producing up to his potential."
                            ElseIf iBoon = 3 Then
                                sText = .GetFirstName & " " & .GetLastName & " has had a rough go of things recently and doesn't seem to be any closer to ending his lackluster play."
                            ElseIf iBoon = 4 Then
                                sText = .GetFirstName & " " & .GetLastName & " has definitely not been living up to his ability lately and reporters seem to see no light at the end of the tunnel."
                            ElseIf iBoon = 5 Then
                                sText = "Investors continue to grow weary of " & .GetFirstName & " " & .GetLastName & ". His production levels have not been up to par and they don't seem to be improving in the near future either."
                            End If

                        Else
                            'positive expected return story
                            If iBoon = 1 Then
                                ' Reached for streaks -3 to -8 after a passed roll, so a longer
                                ' slump is reported as about to end.
                                sText = "Despite the recent struggles of " & .GetFirstName & " " & .GetLastName & " team sources remain confident he will snap out of it any day now."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " is remaining positive and is certain that his production will increase to where it should be very soon."
                            ElseIf iBoon = 3 Then
                                sText = "Investors remain hopeful that " & .GetFirstName & " " & .GetLastName & " will right the ship shortly and begin returning the production levels they have come to expect from him."
                            ElseIf iBoon = 4 Then
                                sText = "While " & .GetFirstName & " " & .GetLastName & " has not been living up to his ability lately reporters have mentioned he is looking better and should be able to work his way out of this funk shortly."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been a bit of a disappointment recently but all signs point to him breaking out sooner rather than later."
                            End If

                        End If

                    ElseIf .Streak > 0 Then

                        'streak is 2 or less, else expecting a return
                        If .Streak <= 2 Then
                            ' A streak of 1 or 2 after a passed roll keeps the hot framing.
                            If iBoon = 1 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been on a very nice run lately and by all reports is showing no sign of slowing down."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " remains one of the recommended favorites. He's playing well and should do so for the forseeable future."
                            ElseIf iBoon = 3 Then
                                sText = "Investors have been pleased with " & .GetFirstName & " " & .GetLastName & "'s production and the experts feel he's going to be able to keep this up for quite some time."
                            ElseIf iBoon = 4 Then
                                sText = "Reports are glowing about " & .GetFirstName & " " & .GetLastName & ". Reporters say he's exceeding expectations and they feel even better days are ahead still."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has surprised some recently by his strong play and investors are hopeful he will continue to exceed production estimates."
                            End If

                        Else
                            'predicting a fall off
                            If iBoon = 1 Then
                                ' Streaks of 3 to 8 after a passed roll get a warning that the run
                                ' may end.
                                sText = "Reporters seem concerned that " & .GetFirstName & " " & .GetLastName & " run of good production could be coming to an end soon. It's not time to jump off the bandwagon just yet though."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been a pleasant surprise recently but experts seem to think that his recent levels of play will not keep up much longer."
                            ElseIf iBoon = 3 Then
                                sText = "The big question lately is how much longer can " & .GetFirstName & " " & .GetLastName & " keep it up? He's been exceeding expectations as of late but some are starting to get worried it won't last much longer."
                            ElseIf iBoon = 4 Then
                                sText = "While some investors have been basking in the production of " & .GetFirstName & " " & .GetLastName & " recently others are not sold. There seems to be a concern that he won't be able to continue this level of production much longer."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has surprised some recently by his strong play but reporters are warning investors to be careful. They seem to be worried about a potential sudden crash back to reality for him."
                            End If

                        End If

                    End If

                Else
                    'medium streaks positive/negative
                    If .Streak < 0 Then
                        ' Failed roll: streaks of -3 to -8 get continuing-struggle texts. For
                        ' example, streak -5 at difficulty 2 with roll 60 fails (60 > 20), and -5
                        ' < -2 selects these.
                        If .Streak < -2 Then
                            If iBoon = 1 Then
                                sText = .GetFirstName & " " & .GetLastName & " has really struggled as of late and the bad news is that experts don't feel he's going to turn it around anytime soon."
                            ElseIf iBoon = 2 Then
                                sText = "The struggles continue for " & .GetFirstName & " " & .GetLastName & " as people grow frustrated that he's not producing up to his potential."
                            ElseIf iBoon = 3 Then
                                sText = .GetFirstName & " " & .GetLastName & " has had a rough go of things recently and doesn't seem to be any closer to ending his lackluster play."
                            ElseIf iBoon = 4 Then
                                sText = .GetFirstName & " " & .GetLastName & " has definitely not been living up to his ability lately and reporters seem to see no light at the end of the tunnel."
                            ElseIf iBoon = 5 Then
                                sText = "Investors continue to grow weary of " & .GetFirstName & " " & .GetLastName & ". His production levels have not been up to par and they don't seem to be improving in the near future either."
                            End If

                        Else
                            ' A streak of -1 or -2 after a failed roll gets the hopeful-return
                            ' wordings.
                            If iBoon = 1 Then
                                sText = "Despite the recent struggles of " & .GetFirstName & " " & .GetLastName & " team sources remain confident he will snap out of it any day now."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " is remaining positive and is certain that his production will increase to where it should be very soon."
                            ElseIf iBoon = 3 Then
                                sText = "Investors remain hopeful that " & .GetFirstName & " " & .GetLastName & " will right the ship shortly and begin returning the production levels they have come to expect from him."
                            ElseIf iBoon = 4 Then
                                sText = "While " & .GetFirstName & " " & .GetLastName & " has not been living up to his ability lately reporters have mentioned he is looking better and should be able to work his way out of this funk shortly."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been a bit of a disappointment recently but all signs point to him breaking out sooner rather than later."
                            End If

                        End If

                    ElseIf .Streak > 0 Then
                        ' With a failed roll, streaks of 3 to 8 keep the glowing framing, while 1
                        ' or 2 fall through to the warning texts below.
                        If .Streak > 2 Then
                            If iBoon = 1 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been on a very nice run lately and by all reports is showing no sign of slowing down."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " remains one of the recommended favorites. He's playing well and should do so for the forseeable future."
                            ElseIf iBoon = 3 Then
                                sText = "Investors have been pleased with " & .GetFirstName & " " & .GetLastName & "'s production and the experts feel he's going to be able to keep this up for quite some time."
                            ElseIf iBoon = 4 Then
                                sText = "Reports are glowing about " & .GetFirstName & " " & .GetLastName & ". Reporters say he's exceeding expectations and they feel even better days are ahead still."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has surprised some recently by his strong play and investors are hopeful he will continue to exceed production estimates."
                            End If

                        Else
                            ' Streak 1 or 2 after a failed roll: the short run is reported as
                            ' likely to end.
                            If iBoon = 1 Then
                                sText = "Reporters seem concerned that " & .GetFirstName & " " & .GetLastName & " run of good production could be coming to an end soon. It's not time to jump off the bandwagon just yet though."
                            ElseIf iBoon = 2 Then
                                sText = .GetFirstName & " " & .GetLastName & " has been a pleasant surprise recently but experts seem to think that his recent levels of play will not keep up much longer."
                            ElseIf iBoon = 3 Then
                                sText = "The big question lately is how much longer can " & .GetFirstName & " " & .GetLastName & " keep it up? He's been exceeding expectations as of late but some are starting to get worried it won't last much longer."
                            ElseIf iBoon = 4 Then
                                sText = "While some investors have been basking in the production of " & .GetFirstName & " " & .GetLastName & " recently others are not sold. There seems to be a concern that he won't be able to continue this level of production much longer."
                            ElseIf iBoon = 5 Then
                                sText = .GetFirstName & " " & .GetLastName & " has surprised some recently by his strong play but reporters are warning investors to be careful. They seem to be worried about a potential sudden crash back to reality for him."
                            End If

                        End If

                    End If

                End If

            End If

        End With

        ' Sets DAO's per-file lock limit to 15000 on the shared engine instance before the save
        ' file is opened.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' Opens the working save in the application's saves folder in exclusive mode (second
        ' argument True) and not read-only. The handle is closed at the end of this call, so each
        ' story reopens the file.
        DB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.rentelio", True, False)
        RS = DB.OpenRecordset("MediaNews")

        ' AddNew starts a MediaNews row in the copy buffer; none of the field values below are
        ' stored until Update runs.
        RS.AddNew()
        RS.Fields("Day").Value = GameInfo.Turn
        ' Every story written by this module gets StoryType 1 and the current turn as Day.
        RS.Fields("StoryType").Value = 1
        With StockList.Item(iStock)
            ' Title indexes TeamList by TeamID, which the early exit has already made non-zero.
            RS.Fields("Title").Value = .GetFirstName & " " & .GetLastName & " - " & TeamList.Item(.TeamID).GetCityName & " " & TeamList.Item(.TeamID).GetTeamName
            RS.Fields("Story").Value = sText
            RS.Fields("RefID").Value = .StockID
            RS.Fields("MainTeam").Value = .TeamID
            ' StoryValue stays 1 when no user is loaded or the loaded user holds none of this
            ' stock.
            iShares = 1
            If UserLoaded > 0 Then
                ' Scans the loaded user's holding slots 1 to 500 for this stock. Setting i to 500
                ' makes Next step past the bound, so the loop ends at the first match. For
                ' example, if slot 37 holds this stock with 200 shares, StoryValue becomes 200.
                For i = 1 To 500
                    If PlayerList.Item(UserLoaded).GetStocksHeld(i) = iStock Then
                        iShares = PlayerList.Item(UserLoaded).GetStockAmount(i)
                        i = 500
                    End If
                Next i
            End If
            RS.Fields("StoryValue").Value = iShares
        End With
        ' Update writes the buffered row. Closing the recordset and then the database releases the
        ' exclusive open before the next story is written.
        RS.Update()
        RS.Close()
        DB.Close()

    End Sub

End Module
