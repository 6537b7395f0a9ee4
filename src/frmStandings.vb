''' <summary>
''' Shows three ranked lists in a child window: users by total game points, tradable players by
''' production score, and tradable players by one stat picked from a combo box. Load gives each
''' DataTable its columns, binds it to its grid through a BindingSource, hides the helper columns
''' and fills all three grids. Each table keeps the raw number in a hidden "p" column so the grids
''' sort numerically rather than by the formatted text. Entering a row in the production or stat
''' grid passes that row's hidden stock ID to frmTradeWindow.FindID, and clicking the value header
''' sorts on the hidden number again.
''' </summary>
Public Class frmStandings
    Private bFormLoad As Boolean 'Flag for when form is loaded

    Private dtStandings As New DataTable() 'Data table for standings grid
    Private dtProduction As New DataTable() 'Data table for production grid
    Private dtStats As New DataTable() 'Data table for stats grid

    Private Sub frmStandings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Initialize tables
        dtStandings.Columns.Add("Player", GetType(String))
        dtStandings.Columns.Add("Points", GetType(String))
        ' Raw total used only for sorting; sorting the text column would be alphabetical, so
        ' "950.0" would rank above "1,200.0".
        dtStandings.Columns.Add("p", GetType(Double))
        StandingsGridSource.DataSource = dtStandings
        StandingsGrid.DataSource = StandingsGridSource
        StandingsGrid.Columns(0).Width = 300
        StandingsGrid.Columns(1).Width = 100
        StandingsGrid.Columns(2).Visible = False

        dtProduction.Columns.Add("Player", GetType(String))
        dtProduction.Columns.Add("Production", GetType(String))
        ' Stock ID kept at index 2, because both CellEnter handlers read column 2 to find the
        ' player.
        dtProduction.Columns.Add("ID", GetType(Int32))
        dtProduction.Columns.Add("p", GetType(Double))
        ProductionGridSource.DataSource = dtProduction
        ProductionGrid.DataSource = ProductionGridSource
        ProductionGrid.Columns(0).Width = 300
        ProductionGrid.Columns(1).Width = 100
        ProductionGrid.Columns(2).Visible = False
        ProductionGrid.Columns(3).Visible = False

        dtStats.Columns.Add("Player", GetType(String))
        dtStats.Columns.Add("Stat", GetType(String))
        dtStats.Columns.Add("ID", GetType(Int32))
        dtStats.Columns.Add("p", GetType(Double))
        StatGridSource.DataSource = dtStats
        StatGrid.DataSource = StatGridSource
        StatGrid.Columns(0).Width = 300
        StatGrid.Columns(1).Width = 100
        StatGrid.Columns(2).Visible = False
        StatGrid.Columns(3).Visible = False

        ' Items must stay in this order, because cmbStat_SelectedIndexChanged picks the stat by
        ' index (0 = GP through 10 = FT%).
        cmbStat.Items.Clear() 'Add stat items
        cmbStat.Items.Add("GP")
        cmbStat.Items.Add("MPG")
        cmbStat.Items.Add("PPG")
        cmbStat.Items.Add("APG")
        cmbStat.Items.Add("RPG")
        cmbStat.Items.Add("SPG")
        cmbStat.Items.Add("BPG")
        cmbStat.Items.Add("TOPG")
        cmbStat.Items.Add("2P%")
        cmbStat.Items.Add("3P%")
        cmbStat.Items.Add("FT%")
        ' Changing the index from -1 to 2 raises SelectedIndexChanged, which fills the stat grid
        ' with PPG. This is why dtStats needs its columns before this line.
        cmbStat.SelectedIndex = 2

        ShowStandings()
        ShowProduction()

        MdiParent = frmBackground 'Set MDI Parent

        SizeForm() 'Set form size and position

        bFormLoad = True 'Set form load flag
    End Sub

    ''' <summary>
    ''' Places the form 46 pixels from the top at full width. The height also loses the bottom menu
    ''' form's height: with MaxH 1000 and a menu height of 60, Height = 1000 - 106 = 894.
    ''' </summary>
    Private Sub SizeForm()
        Dim T As Short
        T = 46

        Top = T
        Left = 0
        T = T + frmMenuBottom.Height
        Width = MaxW
        Height = MaxH - T

        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Width
        imgBG.Height = Height
        imgBG.Visible = True

        fraHeader.Width = Width

        ' On tall screens the body sits a third of the spare height (less 200) below the header.
        ' Example: Height 894, header 100, body 500 gives Gap = Int(84 / 3) = 28, so the top is
        ' 138. Otherwise the body is centred in the space below the header.
        If MaxH >= 962 Then
            Gap = Int(((Height - 10) - fraHeader.Height - fraBody.Height - 200) / 3)
            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            fraBody.Top = (Height - 10 - fraHeader.Height - fraBody.Height) / 2 + 10 + fraHeader.Height
        End If

        If Width >= 1870 Then
            fraBody.Left = (Width - fraBody.Width) / 2
        ElseIf Width >= 1570 Then
            fraBody.Left = (Width - fraBody.Width - 300) / 2 + 300
        Else
            fraBody.Left = (Width - fraBody.Width) / 2
        End If
        fraBody.Visible = True

        CheckExtraForms() 'Show Extra Forms on Sides
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' WS_EX_COMPOSITED makes Windows paint the form and its child controls bottom-to-top
            ' with double buffering, which cuts flicker when many controls redraw at once.
            Dim cp As CreateParams = MyBase.CreateParams
            'turn the WS_EX_COMPOSITED bit on
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Turns on double-buffered, fully user-drawn painting; UpdateStyles applies the changed styles
    ''' to the existing window.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Private Sub ShowStandings()
        dtStandings.Clear()

        ' PlayerList is read from index 1 to Count, so it is treated as one-based here.
        For i As Integer = 1 To PlayerList.Count
            With PlayerList.Item(i)
                ' The thousands format is used only from 1000 up, because "0,000.0" pads smaller
                ' values with zeros: 950 would show as "0,950.0".
                If .GamePointsTotal >= 1000 Then
                    dtStandings.Rows.Add(New Object() {.GetUserName, Format(.GamePointsTotal, "0,000.0"), .GamePointsTotal})
                Else
                    dtStandings.Rows.Add(New Object() {.GetUserName, Format(.GamePointsTotal, "0.0"), .GamePointsTotal})
                End If
            End With
        Next

        ' Descending sort on the hidden raw total puts the highest score first.
        StandingsGrid.Sort(StandingsGrid.Columns(2), System.ComponentModel.ListSortDirection.Descending) 'Sort grid
    End Sub

    Private Sub ShowProduction()
        dtProduction.Clear()

        Dim sAbb As String

        ' Skips the first TeamList.Count entries of StockList; only the entries after them are
        ' listed as players.
        For i As Integer = TeamList.Count + 1 To StockList.Count
            With StockList.Item(i) 'Get player's information
                If .Trading = True Then
                    ' A positive TeamID is used directly as an index into TeamList for the
                    ' abbreviation; any other value is shown as " (FA)".
                    If .TeamID > 0 Then
                        sAbb = " (" & TeamList.Item(.TeamID).GetTeamAbb & ")"
                    Else
                        sAbb = " (FA)"
                    End If
                    ' The score is formatted for display and also stored unformatted in the hidden
                    ' "p" column for sorting.
                    Dim ProductionScore As Double = GetScore(.StockID, 2)
                    If ProductionScore >= 1000 Then
                        dtProduction.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(ProductionScore, "0,000.0"), .StockID, ProductionScore})
                    Else
                        dtProduction.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(ProductionScore, "0.0"), .StockID, ProductionScore})
                    End If
                End If
            End With
        Next

        ProductionGrid.Sort(ProductionGrid.Columns(3), System.ComponentModel.ListSortDirection.Descending) 'Sort grid

        ' Scrolls to the top and selects the best-ranked row. Rows.Item(0) needs at least one
        ' trading player to exist.
        ProductionGrid.FirstDisplayedScrollingRowIndex = 0
        ProductionGrid.Rows.Item(0).Selected = True
    End Sub

    Private Sub ProductionGrid_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProductionGrid.CellEnter
        ' A RowIndex of -1 is the header row, which has no stock ID to look up.
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(ProductionGrid.Item(2, e.RowIndex).Value)
        End If
    End Sub

    Private Sub ProductionGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ProductionGrid.ColumnHeaderMouseClick
        ' Only the visible value column (index 1) is re-sorted here, always descending on the
        ' hidden number, so a header click can never leave text order or ascending order.
        If e.ColumnIndex = 1 Then
            ProductionGrid.Sort(ProductionGrid.Columns(3), System.ComponentModel.ListSortDirection.Descending) 'Sort grid

            ProductionGrid.FirstDisplayedScrollingRowIndex = 0
            ProductionGrid.Rows.Item(0).Selected = True
        End If
    End Sub

    Private Sub cmbStat_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStat.SelectedIndexChanged
        ' The whole table is rebuilt for the chosen stat each time the selection changes.
        dtStats.Clear()

        Dim sAbb As String
        Dim dFGP As Double
        Dim i As Integer

        For i = TeamList.Count + 1 To StockList.Count
            With StockList.Item(i)
                If .Trading = True Then
                    If .TeamID > 0 Then
                        sAbb = " (" & TeamList.Item(.TeamID).GetTeamAbb & ")"
                    Else
                        sAbb = " (FA)"
                    End If

                    If cmbStat.SelectedIndex = 0 Then
                        ' Games played is stored unformatted in both the shown and the hidden
                        ' column.
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, .GetGP(2), .StockID, .GetGP(2)})
                    ElseIf cmbStat.SelectedIndex = 1 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetMIN(2), "0.0"), .StockID, .GetMIN(2)})
                    ElseIf cmbStat.SelectedIndex = 2 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetPTS(2), "0.0"), .StockID, .GetPTS(2)})
                    ElseIf cmbStat.SelectedIndex = 3 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetAST(2), "0.0"), .StockID, .GetAST(2)})
                    ElseIf cmbStat.SelectedIndex = 4 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetREB(2), "0.0"), .StockID, .GetREB(2)})
                    ElseIf cmbStat.SelectedIndex = 5 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetSTL(2), "0.0"), .StockID, .GetSTL(2)})
                    ElseIf cmbStat.SelectedIndex = 6 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetBLK(2), "0.0"), .StockID, .GetBLK(2)})
                    ElseIf cmbStat.SelectedIndex = 7 Then
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(.GetTOV(2), "0.0"), .StockID, .GetTOV(2)})
                    ElseIf cmbStat.SelectedIndex = 8 Then
                        ' Percentages are made divided by attempted, times 100: 45 of 100 gives
                        ' 45.0. Zero attempts gives 0 instead of dividing by zero.
                        If .GetFG2A(2) > 0 Then
                            dFGP = .GetFG2M(2) / .GetFG2A(2) * 100
                        Else
                            dFGP = 0
                        End If
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(dFGP, "0.0"), .StockID, dFGP})
                    ElseIf cmbStat.SelectedIndex = 9 Then
                        If .GetFG3A(2) > 0 Then
                            dFGP = .GetFG3M(2) / .GetFG3A(2) * 100
                        Else
                            dFGP = 0
                        End If
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(dFGP, "0.0"), .StockID, dFGP})
                    ElseIf cmbStat.SelectedIndex = 10 Then
                        If .GetFTA(2) > 0 Then
                            dFGP = .GetFTM(2) / .GetFTA(2) * 100
                        Else
                            dFGP = 0
                        End If
                        dtStats.Rows.Add(New Object() {.GetFirstName & " " & .GetLastName & sAbb, Format(dFGP, "0.0"), .StockID, dFGP})
                    End If
                End If
            End With
        Next

        ' Sorting on the hidden number keeps numeric order for every stat, percentages included.
        StatGrid.Sort(StatGrid.Columns(3), System.ComponentModel.ListSortDirection.Descending) 'Sort grid

        ' As in ShowProduction, this resets the view to the top row and needs at least one row.
        StatGrid.FirstDisplayedScrollingRowIndex = 0
        StatGrid.Rows.Item(0).Selected = True
    End Sub

    Private Sub StatGrid_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StatGrid.CellEnter
        ' Same lookup as the production grid; it relies on the stock ID staying in column 2.
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(StatGrid.Item(2, e.RowIndex).Value)
        End If
    End Sub

    Private Sub StatGrid_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles StatGrid.ColumnHeaderMouseClick
        ' Same numeric re-sort as ProductionGrid_ColumnHeaderMouseClick, applied to the stat value
        ' header.
        If e.ColumnIndex = 1 Then
            StatGrid.Sort(StatGrid.Columns(3), System.ComponentModel.ListSortDirection.Descending) 'Sort grid

            StatGrid.FirstDisplayedScrollingRowIndex = 0
            StatGrid.Rows.Item(0).Selected = True
        End If
    End Sub
End Class
