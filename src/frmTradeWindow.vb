''' <summary>
''' Shows a trading panel where the loaded player picks a stock from a sorted combo box and buys or
''' sells shares of it. LoadStocks fills the combo box with every trading stock, plus a placeholder
''' with value 0. Changing the selection, including the SelectedIndex = 0 that LoadStocks, ResetForm
''' and both trade buttons perform, runs cmbStock_SelectedIndexChanged. That handler redraws the
''' price, statistics, suggested share count and Open/Close buttons, then pushes the stock ID to
''' frmBottom and frmBottomL. butOpen_Click and butClose_Click change the player's cash, the
''' player's 500 holding slots, the stock's SharesOutstanding and the shared TransactionList, then
''' refresh frmBottomR and frmOffice.
''' </summary>
Public Class frmTradeWindow

    ''' <summary>
    ''' Backs the combo box through its DataSource, so position i here matches combo item i.
    ''' Position 0 is always the "&lt;select player&gt;" entry with value 0, and FindID depends on
    ''' this alignment.
    ''' </summary>
    Private Stock_Array As New ArrayList

    ''' <summary>
    ''' Hides the star image before LoadStocks runs, because binding the combo box fires the
    ''' selection handler, which only sets the star width for some stocks.
    ''' </summary>
    Private Sub frmTradeWindow_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.imgStar.Width = 0

        Call LoadStocks()

        ' Stays hidden while it is attached to the MDI parent; SizeForm then decides whether to
        ' show it.
        Me.Visible = False

        Me.MdiParent = frmBackground

        Call SizeForm()
    End Sub
    ''' <summary>
    ''' Docks the form at the left edge, level with the top of frmOffice's body frame, and decides
    ''' whether it is shown.
    ''' </summary>
    Private Sub SizeForm()
        Me.Left = 0
        Me.Top = frmOffice.fraBody.Top + frmOffice.Top

        ' Both branches do the same thing, so any MaxW of 1570 or more shows the window with no
        ' close button and sets BTF_TradeWindow True. Below 1570 it stays hidden with a close
        ' button, so the user has to open it and close it.
        If MaxW >= 1870 Then
            Me.Visible = True
            Me.butCloseFrame.Visible = False

            BTF_TradeWindow = True

        ElseIf MaxW >= 1570 Then
            Me.Visible = True
            Me.butCloseFrame.Visible = False

            BTF_TradeWindow = True

        Else
            Me.Visible = False
            Me.butCloseFrame.Visible = True

            BTF_TradeWindow = False
        End If
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        '-----------------------------------------------------------------------------------
        ' PURPOSE:      Override base form CreateParams to prevent main menu flicker
        ' RETURNS:      The form CreateParams
        ' NOTES:        If this is not done the form will flicker badly when it is moved
        '               over a menu.
        '-----------------------------------------------------------------------------------

        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR-ing in the flag keeps every style the base form already set and adds the
            ' composited extended window style.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub PreVentFlicker()
        '----------------------------------------------------------------------------------
        ' PURPOSE:      Prevent any form background flicker when resizing
        '----------------------------------------------------------------------------------
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            ' Applies the style bits set above at once instead of waiting for the control to be
            ' recreated.
            .UpdateStyles()
        End With
    End Sub

    ''' <summary>
    ''' Redraws every field for the selected stock. SelectedValue is the stock ID and is used as the
    ''' StockList key. Index 0 is the placeholder and clears the panel. IDs above TeamList.Count get
    ''' the full per-stat view, while IDs at or below it get only a score from GetIndexScore.
    ''' </summary>
    Private Sub cmbStock_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStock.SelectedIndexChanged
        Dim i As Int16
        Dim dPts As Double, dPtsLY As Double
        Dim ThisStock As clsStock

        ' Amounts above 1000 get a thousands separator, so 2500.5 shows "$2,500.50". Smaller
        ' amounts are shown unformatted.
        If PlayerList.Item(UserLoaded).Cash > 1000 Then
            Me.labCash.Text = "$" & Format(PlayerList.Item(UserLoaded).Cash, "0,000.00")
        Else
            Me.labCash.Text = "$" & PlayerList.Item(UserLoaded).Cash
        End If

        If Me.cmbStock.SelectedIndex > 0 Then

            ThisStock = StockList.Item(Me.cmbStock.SelectedValue)

            ' The banner is grey when the price is unchanged from LastPrice, green when it is
            ' higher and red when it is lower.
            If ThisStock.SharePrice = ThisStock.LastPrice Then
                Me.labStock.BackColor = Color.FromArgb(47, 47, 47)
            ElseIf ThisStock.SharePrice > ThisStock.LastPrice Then
                Me.labStock.BackColor = Color.FromArgb(0, 182, 36)
            Else
                Me.labStock.BackColor = Color.FromArgb(255, 0, 0)
            End If

            Dim sChange As String
            ' Shows the absolute change and then the percent change against LastPrice. For
            ' example, SharePrice 11 and LastPrice 10 give "1.00 10.0%".
            sChange = Format(ThisStock.SharePrice - ThisStock.LastPrice, "0.00") & " " & Format(((ThisStock.SharePrice - ThisStock.LastPrice) / ThisStock.LastPrice * 100), "0.0") & "%"

            Me.labStock.Text = ThisStock.GetFirstName & " " & ThisStock.GetLastName & " $" & Format(ThisStock.SharePrice, "0.00") & " (" & sChange & ")"


            ' Shares available are shown as a percentage of 10000 for IDs above TeamList.Count.
            ' For example, 2500 shares give "2,500 (25.0%)".
            If Me.cmbStock.SelectedValue > TeamList.Count Then
                If ThisStock.SharesOutstanding >= 1000 Then
                    Me.labAvailable.Text = Format(ThisStock.SharesOutstanding, "0,000") & " (" & Format(ThisStock.SharesOutstanding / 10000 * 100, "00.0") & "%)"
                Else
                    Me.labAvailable.Text = ThisStock.SharesOutstanding & " (" & Format(ThisStock.SharesOutstanding / 10000 * 100, "00.0") & "%)"
                End If

                Me.labExperience.Text = ThisStock.Experience & " years"

                ' The star bar is 90 pixels at a rating of 10 and scales in a straight line, so a
                ' rating of 7 gives 63.
                Me.imgStar.Width = ((90 * (GetStarRating(ThisStock.StockID) / 10)))
            Else
                ' IDs at or below TeamList.Count measure availability against 1000 instead. For
                ' example, 250 shares give "250 (25.0%)", and the "00.0" pattern shows 5% as
                ' "05.0".
                If ThisStock.SharesOutstanding >= 1000 Then
                    Me.labAvailable.Text = Format(ThisStock.SharesOutstanding, "0,000") & " (" & Format(ThisStock.SharesOutstanding / 1000 * 100, "00.0") & "%)"
                Else
                    Me.labAvailable.Text = ThisStock.SharesOutstanding & " (" & Format(ThisStock.SharesOutstanding / 1000 * 100, "00.0") & "%)"
                End If
                Me.labExperience.Text = "N/A"

                Me.imgStar.Width = 0
            End If

            ' A TeamID of 0 or less is shown as "FREE AGENT" on grey. Otherwise the label takes
            ' the team's city name in upper case and the team's RGB colour.
            If ThisStock.TeamID > 0 Then
                Me.labTeam.Text = UCase(TeamList.Item(ThisStock.TeamID).GetCityName)
                Me.labTeam.BackColor = Color.FromArgb(TeamList.Item(ThisStock.TeamID).R, TeamList.Item(ThisStock.TeamID).G, TeamList.Item(ThisStock.TeamID).B)
            Else
                Me.labTeam.Text = "FREE AGENT"
                Me.labTeam.BackColor = Color.FromArgb(47, 47, 47)

            End If

            ' Each stat row shows the column 2 value in labStat1 to labStat11. The matching
            ' labStat12 to labStat22 show the column 2 value minus the column 3 value: green when
            ' column 2 is higher, red when it is lower, white when they are equal.
            If Me.cmbStock.SelectedValue > TeamList.Count Then

                'STATISTICS
                Me.labStat1.Text = ThisStock.GetGP(2)
                ' The difference is assigned as a number, so the label shows it unformatted,
                ' unlike the "0.0" rows below.
                Me.labStat12.Text = ThisStock.GetGP(2) - ThisStock.GetGP(3)
                If ThisStock.GetGP(2) > ThisStock.GetGP(3) Then
                    Me.labStat12.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetGP(3) > ThisStock.GetGP(2) Then
                    Me.labStat12.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat12.ForeColor = Color.White
                End If

                Me.labStat2.Text = Format(ThisStock.GetMIN(2), "0.0")
                Me.labStat13.Text = Format(ThisStock.GetMIN(2) - ThisStock.GetMIN(3), "0.0")
                If ThisStock.GetMIN(2) > ThisStock.GetMIN(3) Then
                    Me.labStat13.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetMIN(3) > ThisStock.GetMIN(2) Then
                    Me.labStat13.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat13.ForeColor = Color.White
                End If

                Me.labStat3.Text = Format(ThisStock.GetPTS(2), "0.0")
                Me.labStat14.Text = Format(ThisStock.GetPTS(2) - ThisStock.GetPTS(3), "0.0")
                If ThisStock.GetPTS(2) > ThisStock.GetPTS(3) Then
                    Me.labStat14.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetPTS(3) > ThisStock.GetPTS(2) Then
                    Me.labStat14.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat14.ForeColor = Color.White
                End If

                Me.labStat4.Text = Format(ThisStock.GetAST(2), "0.0")
                Me.labStat15.Text = Format(ThisStock.GetAST(2) - ThisStock.GetAST(3), "0.0")
                If ThisStock.GetAST(2) > ThisStock.GetAST(3) Then
                    Me.labStat15.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetAST(3) > ThisStock.GetAST(2) Then
                    Me.labStat15.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat15.ForeColor = Color.White
                End If

                Me.labStat5.Text = Format(ThisStock.GetREB(2), "0.0")
                Me.labStat16.Text = Format(ThisStock.GetREB(2) - ThisStock.GetREB(3), "0.0")
                If ThisStock.GetREB(2) > ThisStock.GetREB(3) Then
                    Me.labStat16.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetREB(3) > ThisStock.GetREB(2) Then
                    Me.labStat16.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat16.ForeColor = Color.White
                End If

                Me.labStat6.Text = Format(ThisStock.GetSTL(2), "0.00")
                Me.labStat17.Text = Format(ThisStock.GetSTL(2) - ThisStock.GetSTL(3), "0.00")
                If ThisStock.GetSTL(2) > ThisStock.GetSTL(3) Then
                    Me.labStat17.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetSTL(3) > ThisStock.GetSTL(2) Then
                    Me.labStat17.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat17.ForeColor = Color.White
                End If

                Me.labStat7.Text = Format(ThisStock.GetBLK(2), "0.00")
                Me.labStat18.Text = Format(ThisStock.GetBLK(2) - ThisStock.GetBLK(3), "0.00")
                If ThisStock.GetBLK(2) > ThisStock.GetBLK(3) Then
                    Me.labStat18.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetBLK(3) > ThisStock.GetBLK(2) Then
                    Me.labStat18.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat18.ForeColor = Color.White
                End If

                Me.labStat8.Text = Format(ThisStock.GetTOV(2), "0.0")
                Me.labStat19.Text = Format(ThisStock.GetTOV(2) - ThisStock.GetTOV(3), "0.0")
                ' This is the only row with the comparison reversed: a lower column 2 value than
                ' column 3 is coloured green.
                If ThisStock.GetTOV(2) < ThisStock.GetTOV(3) Then
                    Me.labStat19.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf ThisStock.GetTOV(3) < ThisStock.GetTOV(2) Then
                    Me.labStat19.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat19.ForeColor = Color.White
                End If

                ' Shooting rows show made-attempted and the ratio as a percentage. For example,
                ' 4.0 made of 8.0 gives "4.0-8.0 50.0%". The difference beside it is in percentage
                ' points between the two columns' ratios.
                Me.labStat9.Text = Format(ThisStock.GetFG2M(2), "0.0") & "-" & Format(ThisStock.GetFG2A(2), "0.0") & " " & Format(ThisStock.GetFG2M(2) / ThisStock.GetFG2A(2) * 100, "0.0") & "%"
                Me.labStat20.Text = Format(ThisStock.GetFG2M(2) / ThisStock.GetFG2A(2) * 100 - ThisStock.GetFG2M(3) / ThisStock.GetFG2A(3) * 100, "0.0")
                If (ThisStock.GetFG2M(2) / ThisStock.GetFG2A(2)) > (ThisStock.GetFG2M(3) / ThisStock.GetFG2A(3)) Then
                    Me.labStat20.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf (ThisStock.GetFG2M(2) / ThisStock.GetFG2A(2)) < (ThisStock.GetFG2M(3) / ThisStock.GetFG2A(3)) Then
                    Me.labStat20.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat20.ForeColor = Color.White
                End If

                Me.labStat10.Text = Format(ThisStock.GetFG3M(2), "0.0") & "-" & Format(ThisStock.GetFG3A(2), "0.0") & " " & Format(ThisStock.GetFG3M(2) / ThisStock.GetFG3A(2) * 100, "0.0") & "%"
                Me.labStat21.Text = Format(ThisStock.GetFG3M(2) / ThisStock.GetFG3A(2) * 100 - ThisStock.GetFG3M(3) / ThisStock.GetFG3A(3) * 100, "0.0")
                If (ThisStock.GetFG3M(2) / ThisStock.GetFG3A(2)) > (ThisStock.GetFG3M(3) / ThisStock.GetFG3A(3)) Then
                    Me.labStat21.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf (ThisStock.GetFG3M(2) / ThisStock.GetFG3A(2)) < (ThisStock.GetFG3M(3) / ThisStock.GetFG3A(3)) Then
                    Me.labStat21.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat21.ForeColor = Color.White
                End If

                Me.labStat11.Text = Format(ThisStock.GetFTM(2), "0.0") & "-" & Format(ThisStock.GetFTA(2), "0.0") & " " & Format(ThisStock.GetFTM(2) / ThisStock.GetFTA(2) * 100, "0.0") & "%"
                Me.labStat22.Text = Format(ThisStock.GetFTM(2) / ThisStock.GetFTA(2) * 100 - ThisStock.GetFTM(3) / ThisStock.GetFTA(3) * 100, "0.0")
                If (ThisStock.GetFTM(2) / ThisStock.GetFTA(2)) > (ThisStock.GetFTM(3) / ThisStock.GetFTA(3)) Then
                    Me.labStat22.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf (ThisStock.GetFTM(2) / ThisStock.GetFTA(2)) < (ThisStock.GetFTM(3) / ThisStock.GetFTA(3)) Then
                    Me.labStat22.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat22.ForeColor = Color.White
                End If

                dPts = GetScore(ThisStock.StockID, 2)
                dPtsLY = GetScore(ThisStock.StockID, 3)

                ' The score and its change get thousands separators only when their size passes
                ' 1000 in either direction. For example, a change of -1500 shows as "-1,500.0".
                If dPts > 1000 Then
                    Me.labStat23.Text = Format(dPts, "0,000.0")
                Else
                    Me.labStat23.Text = Format(dPts, "0.0")
                End If

                If (dPts - dPtsLY > 1000) Or (dPts - dPtsLY < -1000) Then
                    Me.labStat24.Text = Format(dPts - dPtsLY, "0,000.0")
                Else
                    Me.labStat24.Text = Format(dPts - dPtsLY, "0.0")
                End If

                If dPts > dPtsLY Then
                    Me.labStat24.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf dPtsLY > dPts Then
                    Me.labStat24.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat24.ForeColor = Color.White
                End If
            Else
                'STATISTICS
                Me.labStat1.Text = ""
                Me.labStat2.Text = ""
                Me.labStat3.Text = ""
                Me.labStat4.Text = ""
                Me.labStat5.Text = ""
                Me.labStat6.Text = ""
                Me.labStat7.Text = ""
                Me.labStat8.Text = ""
                Me.labStat9.Text = ""
                Me.labStat10.Text = ""
                Me.labStat11.Text = ""
                Me.labStat12.Text = ""
                Me.labStat13.Text = ""
                Me.labStat14.Text = ""
                Me.labStat15.Text = ""
                Me.labStat16.Text = ""
                Me.labStat17.Text = ""
                Me.labStat18.Text = ""
                Me.labStat19.Text = ""
                Me.labStat20.Text = ""
                Me.labStat21.Text = ""
                Me.labStat22.Text = ""

                ' GetIndexScore takes a Short, so the ID is converted here. An ID beyond Short
                ' range would make CShort throw.
                dPts = GetIndexScore(CShort(ThisStock.StockID), 2)
                dPtsLY = GetIndexScore(CShort(ThisStock.StockID), 3)

                If dPts > 1000 Then
                    Me.labStat23.Text = Format(dPts, "0,000.0")
                Else
                    Me.labStat23.Text = Format(dPts, "0.0")
                End If

                If (dPts - dPtsLY > 1000) Or (dPts - dPtsLY < -1000) Then
                    Me.labStat24.Text = Format(dPts - dPtsLY, "0,000.0")
                Else
                    Me.labStat24.Text = Format(dPts - dPtsLY, "0.0")
                End If

                If dPts > dPtsLY Then
                    Me.labStat24.ForeColor = Color.FromArgb(0, 182, 36)
                ElseIf dPtsLY > dPts Then
                    Me.labStat24.ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    Me.labStat24.ForeColor = Color.White
                End If
            End If

            ' Suggests a buy size. Suppose the cash exceeds the price. If it also covers 100
            ' shares, the suggestion is 100; otherwise it is the whole number of shares
            ' affordable, so 750 cash at price 10 gives 75. If the cash does not exceed the price,
            ' Open is hidden and the size is 0.
            If PlayerList.Item(UserLoaded).Cash > ThisStock.SharePrice Then
                Me.butOpen.Visible = True
                If PlayerList.Item(UserLoaded).Cash > (ThisStock.SharePrice * 100) Then
                    Me.txtShares.Text = 100
                Else
                    Me.txtShares.Text = Int(PlayerList.Item(UserLoaded).Cash / ThisStock.SharePrice)
                End If
            Else
                Me.butOpen.Visible = False
                Me.txtShares.Text = 0
            End If

            ' Each assignment to txtShares.Text also fires txtShares_TextChanged, so this cost
            ' line is recomputed there as well.
            If (Val(Me.txtShares.Text) * ThisStock.SharePrice) > 1000 Then
                Me.labShareCost.Text = "$" & Format((Val(Me.txtShares.Text) * ThisStock.SharePrice), "0,000.00")
            Else
                Me.labShareCost.Text = "$" & Format((Val(Me.txtShares.Text) * ThisStock.SharePrice), "0.00")
            End If

            ' Hands the stock ID to the bottom panel. The local ThisStock reference is released
            ' afterwards, so nothing below may use it.
            Call frmBottom.UpdateBottom(ThisStock.StockID)
            ThisStock = Nothing

            ' Searches the player's 500 holding slots for this stock. A match shows Close and
            ' replaces the suggested buy size with the held amount. Setting i to 500 makes Next
            ' end the loop, so Close stays visible; without a match, every pass sets it hidden.
            For i = 1 To 500
                If PlayerList.Item(UserLoaded).GetStocksHeld(i) = Me.cmbStock.SelectedValue Then
                    Me.butClose.Visible = True
                    Me.txtShares.Text = PlayerList.Item(UserLoaded).GetStockAmount(i)
                    i = 500
                Else
                    Me.butClose.Visible = False
                End If
            Next
        Else
            ' The placeholder was selected, so every field is blanked and both trade buttons are
            ' hidden.
            Me.labStock.BackColor = Color.FromArgb(47, 47, 47)
            Me.labStock.Text = ""

            Me.labAvailable.Text = ""
            Me.labExperience.Text = ""

            'STATISTICS
            Me.labStat1.Text = ""
            Me.labStat2.Text = ""
            Me.labStat3.Text = ""
            Me.labStat4.Text = ""
            Me.labStat5.Text = ""
            Me.labStat6.Text = ""
            Me.labStat7.Text = ""
            Me.labStat8.Text = ""
            Me.labStat9.Text = ""
            Me.labStat10.Text = ""
            Me.labStat11.Text = ""
            Me.labStat12.Text = ""
            Me.labStat13.Text = ""
            Me.labStat14.Text = ""
            Me.labStat15.Text = ""
            Me.labStat16.Text = ""
            Me.labStat17.Text = ""
            Me.labStat18.Text = ""
            Me.labStat19.Text = ""
            Me.labStat20.Text = ""
            Me.labStat21.Text = ""
            Me.labStat22.Text = ""

            Me.labStat23.Text = ""
            Me.labStat24.Text = ""

            Me.butOpen.Visible = False
            Me.butClose.Visible = False
            Me.txtShares.Text = 0
            Me.labShareCost.Text = ""

            ''SPREADSHEET
            frmBottom.PictureBox1.Width = 0
            frmBottom.PictureBox2.Width = 0
            frmBottom.PictureBox3.Width = 0
            frmBottom.PictureBox4.Width = 0
            frmBottom.PictureBox5.Width = 0
            frmBottom.PictureBox6.Width = 0
            frmBottom.PictureBox7.Width = 0
            frmBottom.PictureBox8.Width = 0
            frmBottom.PictureBox9.Width = 0

        End If


        ''Update Chart
        frmBottomL.UpdateChart(Me.cmbStock.SelectedValue)
    End Sub
    ''' <summary>
    ''' Selecting the placeholder fires the selection handler, which clears the whole panel.
    ''' </summary>
    Public Sub ResetForm()
        Me.cmbStock.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Val reads only the leading number, so "12abc" costs 12 shares and text that is not a number
    ''' costs 0. The placeholder shows "$0" without decimals.
    ''' </summary>
    Private Sub txtShares_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtShares.TextChanged
        If Me.cmbStock.SelectedIndex > 0 Then
            If (Val(Me.txtShares.Text) * StockList.Item(Me.cmbStock.SelectedValue).SharePrice) > 1000 Then
                Me.labShareCost.Text = "$" & Format((Val(Me.txtShares.Text) * StockList.Item(Me.cmbStock.SelectedValue).SharePrice), "0,000.00")
            Else
                Me.labShareCost.Text = "$" & Format((Val(Me.txtShares.Text) * StockList.Item(Me.cmbStock.SelectedValue).SharePrice), "0.00")
            End If
        Else
            Me.labShareCost.Text = "$0"
        End If
    End Sub
    ''' <summary>
    ''' Buys the typed number of shares at the current SharePrice. The purchase goes ahead only when
    ''' the cost is within the player's cash and the amount is between 0 and SharesOutstanding.
    ''' </summary>
    Private Sub butOpen_Click(sender As System.Object, e As System.EventArgs) Handles butOpen.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        Dim i As Int16, dCost As Double
        Dim Buyer As clsPlayer, tTrans As clsTransaction, sAction As String

        Buyer = PlayerList.Item(UserLoaded)
        dCost = (Val(Me.txtShares.Text) * StockList.Item(Me.cmbStock.SelectedValue).SharePrice)

        If dCost > Buyer.Cash Then
            MsgBox("You do not have enough cash to complete this transaction")
        ElseIf Val(Me.txtShares.Text) > StockList.Item(Me.cmbStock.SelectedValue).SharesOutstanding Or Val(Me.txtShares.Text) < 0 Then
            MsgBox("There are not that many shares available to purchase")
        Else
            ' Cash is taken first. The slot scan below then records the purchase, either in the
            ' slot that already holds this stock or in the first empty slot.
            Buyer.Cash = Buyer.Cash - dCost

            ''ADD TO INVENTORY
            For i = 1 To 500
                If Buyer.GetStocksHeld(i) = Me.cmbStock.SelectedValue Then
                    Buyer.SetStockAmount(Val(Me.txtShares.Text) + Buyer.GetStockAmount(i), i)
                    Buyer.SetStockCost(dCost + Buyer.GetStockCost(i), i)
                    i = 500
                ElseIf Buyer.GetStocksHeld(i) = 0 Then
                    Buyer.SetStocksHeld(Me.cmbStock.SelectedValue, i)
                    Buyer.SetStockAmount(Val(Me.txtShares.Text), i)
                    Buyer.SetStockCost(dCost, i)
                    i = 500
                End If
            Next

            ''REMOVE SHARES OUTSTANDING
            StockList.Item(Me.cmbStock.SelectedValue).SharesOutstanding = StockList.Item(Me.cmbStock.SelectedValue).SharesOutstanding - Val(Me.txtShares.Text)

            ''Multiplayer Game - Add this transaction to Player's MPStock List
            If GameInfo.IsMP = True Then
                For i = 1 To 500
                    If Buyer.GetMPStockID(i) = 0 Then
                        Call Buyer.SetMPStockID(Me.cmbStock.SelectedValue, i)
                        Call Buyer.SetMPStockAmount(Val(Me.txtShares.Text), i)

                        i = 500
                    End If
                Next
            End If

            ''ADD TRANSACTION TO LIST
            tTrans = New clsTransaction

            ' Multiplayer wording says an order was entered, while single player says the purchase
            ' happened. Both record the price, quarter and year.
            If GameInfo.IsMP = True Then
                sAction = "Entered order to buy " & Me.txtShares.Text & " shares of " & StockList.Item(Me.cmbStock.SelectedValue).GetFirstName & " " & StockList.Item(Me.cmbStock.SelectedValue).GetLastName & " at $" & Format(StockList.Item(Me.cmbStock.SelectedValue).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
            Else
                sAction = "Purchased " & Me.txtShares.Text & " shares of " & StockList.Item(Me.cmbStock.SelectedValue).GetFirstName & " " & StockList.Item(Me.cmbStock.SelectedValue).GetLastName & " at $" & Format(StockList.Item(Me.cmbStock.SelectedValue).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
            End If

            With tTrans
                .SetAction(sAction)
                .PlayerID = UserLoaded
                .StockID = Me.cmbStock.SelectedValue
                .Turn = GameInfo.Turn
                .Year = GameInfo.Year
            End With
            ' The transaction is stored with the player, stock, turn and year, and the lower-right
            ' panel is refreshed to show it.
            TransactionList.Add(tTrans)

            Call frmBottomR.UpdateCurrentTransactions()
        End If

        ''Update Form
        Me.butOpen.Visible = False
        Me.cmbStock.SelectedIndex = 0

        ''Update Office
        frmOffice.ShowOffice()

        ''Clear
        Buyer = Nothing
    End Sub

    ''' <summary>
    ''' Sells the typed number of shares at the current SharePrice. The Close button is only shown
    ''' when the selection handler found this stock among the player's holdings.
    ''' </summary>
    Private Sub butClose_Click(sender As System.Object, e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        Dim i As Int16, dCost As Double, sAction As String
        Dim Seller As clsPlayer, tTrans As clsTransaction, iSlot As Int16

        Seller = PlayerList.Item(UserLoaded)
        dCost = (Val(Me.txtShares.Text) * StockList.Item(Me.cmbStock.SelectedValue).SharePrice)

        ''FIND SLOT
        For i = 1 To 500
            If Seller.GetStocksHeld(i) = Me.cmbStock.SelectedValue Then
                iSlot = i
                i = 500
            End If
        Next

        ' Selling is refused when the amount is negative or more than the slot holds.
        If Val(Me.txtShares.Text) > Seller.GetStockAmount(iSlot) Or Val(Me.txtShares.Text) < 0 Then
            MsgBox("You do not have this many shares to sell")
        Else
            ''UPDATE PLAYER CASH
            Seller.Cash = Seller.Cash + dCost

            ''ADD TO SHARES
            If Val(Me.txtShares.Text) < Seller.GetStockAmount(iSlot) Then
                Seller.SetStockAmount(Seller.GetStockAmount(iSlot) - Val(Me.txtShares.Text), iSlot)
                Seller.SetStockCost(Seller.GetStockCost(iSlot) - dCost, iSlot)
            Else
                ''REMOVE ALL SHARES - RECALIBRATE Seller.cHOLDINGS
                Seller.SetStockAmount(0, iSlot)
                Seller.SetStockCost(0, iSlot)
                For i = iSlot To 499
                    Seller.SetStocksHeld(Seller.GetStocksHeld(i + 1), i)
                    Seller.SetStockAmount(Seller.GetStockAmount(i + 1), i)
                    Seller.SetStockCost(Seller.GetStockCost(i + 1), i)

                Next
                Seller.SetStocksHeld(0, 500)
                Seller.SetStockAmount(0, 500)
                Seller.SetStockCost(0, 500)
            End If

            ''ADD SHARES OUTSTANDING
            StockList.Item(Me.cmbStock.SelectedValue).SharesOutstanding = StockList.Item(Me.cmbStock.SelectedValue).SharesOutstanding + Val(Me.txtShares.Text)

            ''Multiplayer Game - Add this transaction to Player's MPStock List
            If GameInfo.IsMP = True Then
                For i = 1 To 500
                    If Seller.GetMPStockID(i) = 0 Then
                        Call Seller.SetMPStockID(Me.cmbStock.SelectedValue, i)
                        Call Seller.SetMPStockAmount(Val(Me.txtShares.Text) * -1, i)

                        i = 500
                    End If
                Next
            End If

            ''ADD TRANSACTION TO LIST
            tTrans = New clsTransaction

            If GameInfo.IsMP = True Then
                sAction = "Entered order to sell " & Me.txtShares.Text & " shares of " & StockList.Item(Me.cmbStock.SelectedValue).GetFirstName & " " & StockList.Item(Me.cmbStock.SelectedValue).GetLastName & " at $" & Format(StockList.Item(Me.cmbStock.SelectedValue).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
            Else
                sAction = "Sold " & Me.txtShares.Text & " shares of " & StockList.Item(Me.cmbStock.SelectedValue).GetFirstName & " " & StockList.Item(Me.cmbStock.SelectedValue).GetLastName & " at $" & Format(StockList.Item(Me.cmbStock.SelectedValue).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
            End If


            With tTrans
                .SetAction(sAction)
                .PlayerID = UserLoaded
                .StockID = Me.cmbStock.SelectedValue
                .Turn = GameInfo.Turn
                .Year = GameInfo.Year
            End With
            TransactionList.Add(tTrans)

            Call frmBottomR.UpdateCurrentTransactions()

            ''Update Form
            Me.butClose.Visible = False
            Me.cmbStock.SelectedIndex = 0

            ''Update Office
            frmOffice.ShowOffice()

        End If

        Seller = Nothing
    End Sub
    ''' <summary>
    ''' Only hides the form, so the stock list and the current selection are kept for the next time
    ''' it is shown.
    ''' </summary>
    Private Sub butCloseFrame_Click(sender As System.Object, e As System.EventArgs) Handles butCloseFrame.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds the combo box from every stock with Trading set, sorted by display name. Names and
    ''' IDs are gathered into 1-based parallel arrays of up to 5000 entries.
    ''' </summary>
    Public Sub LoadStocks()
        Dim iCounter As Integer, i As Integer, iTemp As Integer, iSwap As Integer, iTemp2() As Integer
        Dim sName() As String, sTemp As String
        ReDim sName(5000)
        ReDim iTemp2(5000)

        iCounter = 0
        For i = 1 To StockList.Count

            If StockList.Item(i).Trading = True Then
                iCounter = iCounter + 1

                ' IDs at or below TeamList.Count show just the name; later IDs add an experience
                ' suffix, which also takes part in the sort.
                If i <= TeamList.Count Then
                    sName(iCounter) = StockList.Item(i).GetFirstName & " " & StockList.Item(i).GetLastName
                Else
                    sName(iCounter) = StockList.Item(i).GetFirstName & " " & StockList.Item(i).GetLastName & " (EXP:" & StockList.Item(i).Experience & ")"
                End If

                iTemp2(iCounter) = StockList.Item(i).StockID
            End If


        Next

        ''SORT


        For i = 1 To iCounter

            For iTemp = 1 To iCounter - 1
                If sName(iTemp) > sName(iTemp + 1) Then

                    sTemp = sName(iTemp)
                    sName(iTemp) = sName(iTemp + 1)
                    sName(iTemp + 1) = sTemp

                    iSwap = iTemp2(iTemp)
                    iTemp2(iTemp) = iTemp2(iTemp + 1)
                    iTemp2(iTemp + 1) = iSwap
                End If
            Next
        Next

        ''NOW NUMBER
        Stock_Array.Clear()
        ' The data source is detached first because a bound combo box does not allow its Items to
        ' be cleared.
        Me.cmbStock.DataSource = Nothing
        Me.cmbStock.Items.Clear()

        'All Added Teams
        Stock_Array.Add(New ValueDescriptionPair(0, "<select player>"))

        ' This second pass only counts the trading stocks again. The entries come from the sorted
        ' arrays in sorted order, not in StockList order.
        iCounter = 0
        For i = 1 To StockList.Count
            If StockList.Item(i).Trading = True Then
                iCounter = iCounter + 1
                Stock_Array.Add(New ValueDescriptionPair(iTemp2(iCounter), sName(iCounter)))
            End If
        Next

        With Me.cmbStock
            .DisplayMember = "Description"
            .ValueMember = "Value"
            ' Binding the list fires the selection handler. The explicit SelectedIndex = 0 then
            ' leaves the placeholder selected and the panel cleared.
            .DataSource = Stock_Array
        End With
        Me.cmbStock.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Selects the combo entry whose stock ID equals iID, which fires the selection handler.
    ''' Stock_Array positions line up with combo items because it is the DataSource. If no entry
    ''' matches, the selection is left unchanged; with duplicate IDs, the last match wins.
    ''' </summary>
    Public Sub FindID(ByVal iID As Integer)
        Dim i As Int16

        For i = 0 To Me.cmbStock.Items.Count - 1
            If Stock_Array.Item(i).Value = iID Then Me.cmbStock.SelectedIndex = i
        Next
    End Sub

End Class
