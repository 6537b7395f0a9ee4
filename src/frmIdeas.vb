''' <summary>
''' Runs player searches against the shared StockList and shows up to three result sets side by
''' side, one per grid. Each grid is bound through its binding source to its own DataTable with the
''' same four columns. A search fills only the grid that iGridUse points at, then advances iGridUse,
''' so the earlier two results stay on screen until the rotation comes back to them. The filter
''' checkboxes are pairs of On/Off controls whose visibility holds the filter state, and the search
''' reads that state directly. Entering a result row hands that row's stock ID to
''' frmTradeWindow.FindID.
''' </summary>
Public Class frmIdeas

    Dim bFormLoad As Boolean                            'Form load complete flag
    Dim iGridUse As Short                               'Which grid we are populating

    ''' <summary>
    ''' One table per grid; which one a search writes into is chosen by iGridUse, which runs 1, 2, 3
    ''' and then wraps back to 1.
    ''' </summary>
    Dim dtIdea1 As New DataTable
    Dim dtIdea2 As New DataTable
    Dim dtIdea3 As New DataTable

    'Form load routines
    Private Sub frmIdeas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iTemp As Integer

        ' The first search after load fills grid 1.
        iGridUse = 1

        ' Price is stored as formatted text for display, while the hidden numeric p column carries
        ' the same price so sorting is by value; as text, "9.00" would sort above "10.00".
        dtIdea1.Columns.Add("Player", Type.GetType("System.String"))
        dtIdea1.Columns.Add("Price", Type.GetType("System.String"))
        dtIdea1.Columns.Add("ID", Type.GetType("System.Int32"))
        dtIdea1.Columns.Add("p", Type.GetType("System.Double"))
        IdeaGrid1Source.DataSource = dtIdea1
        IdeaGrid1.DataSource = IdeaGrid1Source
        IdeaGrid1.Columns(0).Width = 250
        IdeaGrid1.Columns(1).Width = 150
        ' The ID and p columns stay hidden; ID is read back on row entry and p is used only for
        ' sorting.
        IdeaGrid1.Columns(2).Visible = False
        IdeaGrid1.Columns(3).Visible = False

        dtIdea2.Columns.Add("Player", Type.GetType("System.String"))
        dtIdea2.Columns.Add("Price", Type.GetType("System.String"))
        dtIdea2.Columns.Add("ID", Type.GetType("System.Int32"))
        dtIdea2.Columns.Add("p", Type.GetType("System.Double"))
        IdeaGrid2Source.DataSource = dtIdea2
        IdeaGrid2.DataSource = IdeaGrid2Source
        IdeaGrid2.Columns(0).Width = 250
        IdeaGrid2.Columns(1).Width = 150
        IdeaGrid2.Columns(2).Visible = False
        IdeaGrid2.Columns(3).Visible = False

        dtIdea3.Columns.Add("Player", Type.GetType("System.String"))
        dtIdea3.Columns.Add("Price", Type.GetType("System.String"))
        dtIdea3.Columns.Add("ID", Type.GetType("System.Int32"))
        dtIdea3.Columns.Add("p", Type.GetType("System.Double"))
        IdeaGrid3Source.DataSource = dtIdea3
        IdeaGrid3.DataSource = IdeaGrid3Source
        IdeaGrid3.Columns(0).Width = 250
        IdeaGrid3.Columns(1).Width = 150
        IdeaGrid3.Columns(2).Visible = False
        IdeaGrid3.Columns(3).Visible = False

        ' The search compares the selected index plus one with GetStarRating, so the first entry
        ' stands for 1 and the last for 10.
        cmbMinStar.Items.Clear()
        cmbMinStar.Items.Add("0.5")
        cmbMinStar.Items.Add("1.0")
        cmbMinStar.Items.Add("1.5")
        cmbMinStar.Items.Add("2.0")
        cmbMinStar.Items.Add("2.5")
        cmbMinStar.Items.Add("3.0")
        cmbMinStar.Items.Add("3.5")
        cmbMinStar.Items.Add("4.0")
        cmbMinStar.Items.Add("4.5")
        cmbMinStar.Items.Add("5.0")
        cmbMinStar.SelectedIndex = 0

        cmbMaxStar.Items.Clear()
        cmbMaxStar.Items.Add("0.5")
        cmbMaxStar.Items.Add("1.0")
        cmbMaxStar.Items.Add("1.5")
        cmbMaxStar.Items.Add("2.0")
        cmbMaxStar.Items.Add("2.5")
        cmbMaxStar.Items.Add("3.0")
        cmbMaxStar.Items.Add("3.5")
        cmbMaxStar.Items.Add("4.0")
        cmbMaxStar.Items.Add("4.5")
        cmbMaxStar.Items.Add("5.0")
        ' The maximum starts on the last entry, so by default no star rating is excluded.
        cmbMaxStar.SelectedIndex = 9

        ' Index 0 is free agents and each team follows at its list position, so a combo index
        ' below 31 is compared directly with a player's TeamID during search.
        cmbTeam.Items.Clear()
        cmbTeam.Items.Add("<free agents>")
        For iTemp = 1 To TeamList.Count
            cmbTeam.Items.Add(TeamList.Item(iTemp).GetCityName)
        Next
        cmbTeam.Items.Add("<all teams>")
        ' Index 31 is the threshold that the search treats as no team filter.
        cmbTeam.SelectedIndex = 31

        ' The MDI parent is set before SizeForm, so the sizing and the CheckExtraForms call happen
        ' with the form already inside frmBackground.
        MdiParent = frmBackground

        SizeForm()

        bFormLoad = True                                        'Set form loaded flag
    End Sub
    ''' <summary>
    ''' Fits the form below a fixed 46-pixel top offset and above frmMenuBottom, then places the
    ''' body frame according to the available height and width.
    ''' </summary>
    Private Sub SizeForm()
        Dim iTopSet As Short

        iTopSet = 46

        Me.Top = iTopSet
        Me.Left = 0

        iTopSet = iTopSet + frmMenuBottom.Height

        Me.Width = MaxW
        Me.Height = MaxH - iTopSet

        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Me.Width
        imgBG.Height = Me.Height
        imgBG.Visible = True

        fraHeader.Width = Me.Width

        If MaxH >= 962 Then
            ' On tall screens, 200 pixels are held back and a third of what is left becomes the
            ' gap above the body; for example, Height 900, header 100 and body 500 give Gap = (900
            ' - 10 - 100 - 500 - 200) / 3 = 30.
            Gap = Int((Me.Height - 10 - fraHeader.Height - fraBody.Height - 200) / 3)

            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            ' On shorter screens, the body is centred vertically in the space under the header.
            fraBody.Top = (Me.Height - 10 - fraHeader.Height - fraBody.Height) / 2 + 10 + fraHeader.Height
        End If

        If Me.Width >= 1870 Then
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            butTrade.Visible = False
        ElseIf Me.Width >= 1570 Then
            ' At medium widths, the body is centred in the area to the right of a 300-pixel strip
            ' on the left.
            fraBody.Left = (Me.Width - fraBody.Width - 300) / 2 + 300
            butTrade.Visible = False
        Else
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            ' Only on narrow screens does butTrade appear, giving a way to bring the trade window
            ' forward.
            butTrade.Visible = True
        End If
        fraBody.Visible = True

        CheckExtraForms()
    End Sub

    ''' <summary>
    ''' Each time the window handle is created, this adds one extra extended-style bit on top of
    ''' whatever the base form already set.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim ret As CreateParams = MyBase.CreateParams
            ret.ExStyle = ret.ExStyle Or &H2000000
            CreateParams = ret
        End Get
    End Property

    ''' <summary>
    ''' Turns on double buffering and full user painting, then UpdateStyles applies the new styles
    ''' to the form.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Private Sub butTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTrade.Click
        PlayNonLoopSound(True, BEEP_SOUND)                  'Play sound

        frmTradeWindow.Visible = True                                       'Bring trade window forward
        frmTradeWindow.BringToFront()
    End Sub

    ''' <summary>
    ''' Filters every trading player against all criteria on the form, loads the matches into the
    ''' current grid, sorts them by price and moves on to the next grid.
    ''' </summary>
    Private Sub butSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSearch.Click
        PlayNonLoopSound(True, BEEP_SOUND)                  'Play sound

        ' Only the target grid is cleared, so the other two keep their last results.
        If iGridUse = 1 Then
            dtIdea1.Clear()
        ElseIf iGridUse = 2 Then
            dtIdea2.Clear()
        Else
            dtIdea3.Clear()
        End If

        Dim sTemp As String
        Dim iTemp As Integer
        Dim dPct As Double
        Dim bOKToAdd As Boolean

        ' The first TeamList.Count entries of StockList are skipped; only entries after them are
        ' considered.
        For iTemp = TeamList.Count + 1 To StockList.Count
            If StockList.Item(iTemp).Trading Then
                With StockList.Item(iTemp)
                    bOKToAdd = True
                    ' Val turns an empty or non-numeric box into 0, so an empty maximum rejects
                    ' any value above 0 for that stat.
                    If .SharePrice < Val(txtMinPrice.Text) Or .SharePrice > Val(txtMaxPrice.Text) Then bOKToAdd = False
                    If .Experience < Val(txtMinExp.Text) Or .Experience > Val(txtMaxExp.Text) Then bOKToAdd = False
                    ' When chkDividendOn is showing, players with Experience of 5 or less are
                    ' dropped.
                    If chkDividendOn.Visible And .Experience <= 5 Then bOKToAdd = False
                    If GetStarRating(.StockID) < cmbMinStar.SelectedIndex + 1 Or GetStarRating(.StockID) > cmbMaxStar.SelectedIndex + 1 Then bOKToAdd = False
                    ' A visible Off checkbox excludes players whose Position is 1, 2 or 3,
                    ' respectively.
                    If chkGOff.Visible And .Position = 1 Then bOKToAdd = False
                    If chkFOff.Visible And .Position = 2 Then bOKToAdd = False
                    If chkCOff.Visible And .Position = 3 Then bOKToAdd = False
                    ' At index 31 the team filter is skipped; below that, the index must equal
                    ' TeamID, and 0 matches free agents.
                    If cmbTeam.SelectedIndex < 31 Then
                        If .TeamID <> cmbTeam.SelectedIndex Then bOKToAdd = False
                    End If

                    ' Each per-game stat is read with argument 2 and must lie within its min/max
                    ' pair, inclusive at both ends.
                    If .GetPTS(2) < Val(txtMinPPG.Text) Or .GetPTS(2) > Val(txtMaxPPG.Text) Then bOKToAdd = False
                    If .GetAST(2) < Val(txtMinAPG.Text) Or .GetAST(2) > Val(txtMaxAPG.Text) Then bOKToAdd = False
                    If .GetREB(2) < Val(txtMinRPG.Text) Or .GetREB(2) > Val(txtMaxRPG.Text) Then bOKToAdd = False
                    If .GetSTL(2) < Val(txtMinSPG.Text) Or .GetSTL(2) > Val(txtMaxSPG.Text) Then bOKToAdd = False
                    If .GetBLK(2) < Val(txtMinBPG.Text) Or .GetBLK(2) > Val(txtMaxBPG.Text) Then bOKToAdd = False
                    If .GetTOV(2) < Val(txtMinTOPG.Text) Or .GetTOV(2) > Val(txtMaxTOPG.Text) Then bOKToAdd = False

                    ' With no attempts, the percentage is taken as 0 rather than dividing by zero,
                    ' so a minimum above 0 removes such players; for example, 45 made from 100
                    ' attempts gives 45.
                    If .GetFG2A(2) <= 0 Then
                        dPct = 0
                    Else
                        dPct = .GetFG2M(2) / .GetFG2A(2) * 100
                    End If
                    If dPct < Val(txtMinFGP.Text) Or dPct > Val(txtMaxFGP.Text) Then bOKToAdd = False
                    If .GetFG3A(2) <= 0 Then
                        dPct = 0
                        If dPct < Val(txtMin3PP.Text) Or dPct > Val(txtMax3PP.Text) Then bOKToAdd = False
                    Else
                        dPct = .GetFG3M(2) / .GetFG3A(2) * 100
                        If dPct < Val(txtMin3PP.Text) Or dPct > Val(txtMax3PP.Text) Then bOKToAdd = False
                    End If
                    If .GetFTA(2) <= 0 Then
                        dPct = 0
                        If dPct < Val(txtMinFTP.Text) Or dPct > Val(txtMaxFTP.Text) Then bOKToAdd = False
                    Else
                        dPct = .GetFTM(2) / .GetFTA(2) * 100
                        If dPct < Val(txtMinFTP.Text) Or dPct > Val(txtMaxFTP.Text) Then bOKToAdd = False
                    End If

                    If bOKToAdd Then
                        ' A TeamID above 0 is used to look up the team abbreviation, and otherwise
                        ' the name gets "(FA)".
                        If .TeamID > 0 Then
                            sTemp = .GetFirstName & " " & .GetLastName & " (" & TeamList.Item(.TeamID).GetTeamAbb & ")"
                        Else
                            sTemp = .GetFirstName & " " & .GetLastName & " (FA)"
                        End If
                        ' The display price is rounded to two decimals, while the p column keeps
                        ' the unrounded SharePrice.
                        If iGridUse = 1 Then
                            dtIdea1.Rows.Add(sTemp, Format(.SharePrice, "0.00"), .StockID, .SharePrice)
                        ElseIf iGridUse = 2 Then
                            dtIdea2.Rows.Add(sTemp, Format(.SharePrice, "0.00"), .StockID, .SharePrice)
                        Else
                            dtIdea3.Rows.Add(sTemp, Format(.SharePrice, "0.00"), .StockID, .SharePrice)
                        End If
                    End If
                End With
            End If
        Next

        'Always sort by price, descending
        If iGridUse = 1 Then
            ' The grid is sorted on the hidden numeric p column, highest price first.
            IdeaGrid1.Sort(IdeaGrid1.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        ElseIf iGridUse = 2 Then
            IdeaGrid2.Sort(IdeaGrid2.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        Else
            IdeaGrid3.Sort(IdeaGrid3.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        End If

        ' Moves on to the next grid, wrapping from 3 back to 1.
        iGridUse = iGridUse + 1
        If iGridUse = 4 Then iGridUse = 1
    End Sub

    ''' <summary>
    ''' Each On/Off pair acts as one toggle: clicking the visible control hides it and shows its
    ''' partner, and the search reads which of the two is visible.
    ''' </summary>
    Private Sub chkDividendOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDividendOff.Click
        chkDividendOff.Visible = False
        chkDividendOn.Visible = True
    End Sub
    Private Sub chkDividendOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDividendOn.Click
        chkDividendOff.Visible = True
        chkDividendOn.Visible = False
    End Sub
    Private Sub chkGOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGOff.Click
        chkGOff.Visible = False
        chkGOn.Visible = True
    End Sub
    Private Sub chkGOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGOn.Click
        chkGOff.Visible = True
        chkGOn.Visible = False
    End Sub
    Private Sub chkFOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFOff.Click
        chkFOff.Visible = False
        chkFOn.Visible = True
    End Sub
    Private Sub chkFOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFOn.Click
        chkFOff.Visible = True
        chkFOn.Visible = False
    End Sub
    Private Sub chkCOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCOff.Click
        chkCOff.Visible = False
        chkCOn.Visible = True
    End Sub
    Private Sub chkCOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCOn.Click
        chkCOff.Visible = True
        chkCOn.Visible = False
    End Sub

    ''' <summary>
    ''' A row index of -1 means the header row, which has no player, so it is ignored; otherwise the
    ''' hidden ID in column 2 is passed on.
    ''' </summary>
    Private Sub IdeaGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IdeaGrid1.CellEnter
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(IdeaGrid1(2, e.RowIndex).Value)
        End If
    End Sub
    Private Sub IdeaGrid2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IdeaGrid2.CellEnter
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(IdeaGrid2(2, e.RowIndex).Value)
        End If
    End Sub
    Private Sub IdeaGrid3_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IdeaGrid3.CellEnter
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(IdeaGrid3(2, e.RowIndex).Value)
        End If
    End Sub

    ''' <summary>
    ''' A click on the Price header (column 1) re-sorts on the numeric p column, so the order always
    ''' follows the price value, highest first.
    ''' </summary>
    Private Sub IdeaGrid1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles IdeaGrid1.ColumnHeaderMouseClick
        If e.ColumnIndex = 1 Then
            IdeaGrid1.Sort(IdeaGrid1.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub
    Private Sub IdeaGrid2_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles IdeaGrid2.ColumnHeaderMouseClick
        If e.ColumnIndex = 1 Then
            IdeaGrid2.Sort(IdeaGrid2.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub
    Private Sub IdeaGrid3_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles IdeaGrid3.ColumnHeaderMouseClick
        If e.ColumnIndex = 1 Then
            IdeaGrid3.Sort(IdeaGrid3.Columns(3), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub
End Class
