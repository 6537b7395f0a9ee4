''' <summary>
''' Rebuilds five ranked lists of up to ten player stock IDs, stored through
''' GameInfo.SetReports(stock ID, category, rank). NewReports first zeroes all fifty slots. For each
''' category it then scans the trading non-team stocks, scores them, and keeps the ten best in
''' iSorted and iSortValue by insertion. Ranks no stock reaches stay 0. Several scores get a small
''' random factor, so close candidates can swap places between runs.
''' </summary>
Module modReports
    Sub NewReports()
        'creates new reports for players
        Dim iStock As Integer
        Dim iVar As Integer
        Dim iValue As Double
        Dim iSorted(10) As Integer
        Dim iSortValue(10) As Double
        Dim i As Short
        Dim A As Short

        ' Zeroes ranks 1 to 10 in categories 1 to 5 before any list is rebuilt.
        For i = 1 To 10
            GameInfo.SetReports(0, 1, i)
            GameInfo.SetReports(0, 2, i)
            GameInfo.SetReports(0, 3, i)
            GameInfo.SetReports(0, 4, i)
            GameInfo.SetReports(0, 5, i)
        Next i

        'All-Time
        'pick top 10 players by retirement value all time
        For i = 1 To 10
            ' Only indexes 1 to 10 are used. Starting every value at 0 means a stock must score
            ' above 0 to enter a list.
            iSorted(i) = 0
            iSortValue(i) = 0
        Next i

        For iStock = 1 To StockList.Count
            'save time by skipping iStock=0 and teams
            If StockList.Item(iStock).Trading = True And iStock > TeamList.Count Then
                With StockList.Item(iStock)

                    iValue = GetRetireValue(.StockID, 1)
                    For A = 1 To 10
                        ' Finds the first rank with a strictly lower value, so on a tie the
                        ' earlier stock stays ahead. For example, with 50, 40, 30 and a new 45,
                        ' the search stops at rank 2, the old ranks 2 and 3 move to 3 and 4, and
                        ' rank 10 drops off. Setting A to 10 ends the search after one insert.
                        If iValue > iSortValue(A) Then
                            'push down indexes
                            For i = 10 To A + 1 Step -1
                                iSorted(i) = iSorted(i - 1)
                                iSortValue(i) = iSortValue(i - 1)
                            Next i

                            iSorted(A) = .StockID
                            iSortValue(A) = iValue
                            A = 10
                        End If
                    Next A

                End With

            End If
        Next iStock

        'save the info
        For i = 1 To 10
            GameInfo.SetReports(iSorted(i), 1, i)
        Next i

        'Rookies
        For i = 1 To 10
            iSorted(i) = 0
            iSortValue(i) = 0
        Next i

        For iStock = 1 To StockList.Count
            'save time by skipping iStock=0 and teams
            If StockList.Item(iStock).Trading = True And StockList.Item(iStock).Experience = 0 And iStock > TeamList.Count Then
                With StockList.Item(iStock)
                    'do we vary the rating for undercovered
                    iVar = Rand(-5, 5)
                    ' iVar of -5 to 5 becomes a factor of 0.95 to 1.05, because / is floating
                    ' division; a retire value of 100 with iVar -3 scores 97.
                    iValue = GetRetireValue(.StockID, 1) * (1 + (iVar / 100))

                    For A = 1 To 10
                        If iValue > iSortValue(A) Then
                            'push down indexes
                            For i = 10 To A + 1 Step -1
                                iSorted(i) = iSorted(i - 1)
                                iSortValue(i) = iSortValue(i - 1)
                            Next i

                            iSorted(A) = .StockID
                            iSortValue(A) = iValue
                            A = 10
                        End If
                    Next A

                End With

            End If
        Next iStock

        'save the info
        For i = 1 To 10
            GameInfo.SetReports(iSorted(i), 2, i)
        Next i

        'Most Improved
        For i = 1 To 10
            iSorted(i) = 0
            iSortValue(i) = 0
        Next i

        For iStock = 1 To StockList.Count
            'save time by skipping iStock=0 and teams
            If StockList.Item(iStock).Trading = True And StockList.Item(iStock).Experience = 6 And iStock > TeamList.Count Then
                With StockList.Item(iStock)
                    ' Only stocks with Experience 6 are ranked here. On turn 1 they use
                    ' GetRetireValue with argument 1; afterwards they use the mean of arguments 2
                    ' and 3.
                    If GameInfo.Turn = 1 Then
                        iValue = GetRetireValue(.StockID, 1)
                    Else
                        iValue = (GetRetireValue(.StockID, 2) + GetRetireValue(.StockID, 3)) / 2
                    End If


                    For A = 1 To 10
                        If iValue > iSortValue(A) Then
                            'push down indexes
                            For i = 10 To A + 1 Step -1
                                iSorted(i) = iSorted(i - 1)
                                iSortValue(i) = iSortValue(i - 1)
                            Next i

                            iSorted(A) = .StockID
                            iSortValue(A) = iValue
                            A = 10
                        End If
                    Next A

                End With

            End If
        Next iStock

        'save the info
        For i = 1 To 10
            GameInfo.SetReports(iSorted(i), 3, i)
        Next i

        'Hottest Streaks
        For i = 1 To 10
            iSorted(i) = 0
            iSortValue(i) = 0
        Next i

        For iStock = 1 To StockList.Count
            'save time by skipping iStock=0 and teams
            If StockList.Item(iStock).Trading = True And iStock > TeamList.Count Then
                With StockList.Item(iStock)
                    'do we vary the rating for undercovered
                    If GameInfo.Turn = 1 Then
                        ' On turn 1, stocks rated 7 stars or less score GetScore with argument 1,
                        ' scaled by up to ±7%.
                        If GetStarRating(.StockID) <= 7 Then
                            iVar = Rand(-7, 7)
                            iValue = GetScore(.StockID, 1) * (1 + (iVar / 100))
                        Else
                            ' Stars stay off the first turn's list.
                            iValue = 0
                        End If
                    Else
                        ' Later turns rank by how far GetScore with argument 1 exceeds the mean of
                        ' arguments 2 and 3. For example, 30 - (20 + 10) / 2 = 15. A zero or
                        ' negative difference never enters the list.
                        iValue = GetScore(.StockID, 1) - ((GetScore(.StockID, 2) + GetScore(.StockID, 3)) / 2)
                    End If

                    For A = 1 To 10
                        If iValue > iSortValue(A) Then
                            'push down indexes
                            For i = 10 To A + 1 Step -1
                                iSorted(i) = iSorted(i - 1)
                                iSortValue(i) = iSortValue(i - 1)
                            Next i

                            iSorted(A) = .StockID
                            iSortValue(A) = iValue
                            A = 10
                        End If
                    Next A

                End With

            End If
        Next iStock

        'save the info
        For i = 1 To 10
            GameInfo.SetReports(iSorted(i), 4, i)
        Next i

        'Best Values
        For i = 1 To 10
            iSorted(i) = 0
            iSortValue(i) = 0
        Next i

        For iStock = 1 To StockList.Count
            'save time by skipping iStock=0 and teams
            If StockList.Item(iStock).Trading = True And StockList.Item(iStock).SharePrice < 20 And iStock > TeamList.Count Then
                With StockList.Item(iStock)
                    'do we vary the rating for undercovered
                    iVar = Rand(-3, 3)
                    iValue = (GetRetireValue(.StockID, 1) * (1 + (iVar / 100)))
                    ' Only share prices below 20 qualify. A stock with no team is cut to a
                    ' quarter, so 80 becomes 20 and an unsigned player needs four times a signed
                    ' player's value to match.
                    If .TeamID = 0 Then iValue *= 0.25
                    For A = 1 To 10
                        If iValue > iSortValue(A) Then
                            'push down indexes
                            For i = 10 To A + 1 Step -1
                                iSorted(i) = iSorted(i - 1)
                                iSortValue(i) = iSortValue(i - 1)
                            Next i

                            iSorted(A) = .StockID
                            iSortValue(A) = iValue
                            A = 10
                        End If
                    Next A

                End With

            End If
        Next iStock

        'save the info
        For i = 1 To 10
            ' Writes all ten ranks of category 5, including 0 for any rank no stock filled.
            GameInfo.SetReports(iSorted(i), 5, i)
        Next i

    End Sub
End Module
