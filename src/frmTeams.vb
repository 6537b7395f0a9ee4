''' <summary>
''' Shows one team at a time: a roster grid, a logo and team colours, and eight bars comparing the
''' team's stats with the rest of the league. Load builds the dtRoster columns, binds them to
''' RosterGrid through RosterGridSource, and fills cmbTeams from TeamList behind a placeholder
''' entry, so each combo index equals the TeamList index. Choosing a team finds each stat's league
''' range, sizes the bars within it, and refills dtRoster from StockList, sorted by position.
''' Entering a roster cell passes the hidden player ID to frmTradeWindow.FindID.
''' </summary>
Public Class frmTeams

    ''' <summary>
    ''' Set to True as the last step of frmTeams_Load.
    ''' </summary>
    Private bFormLoad As Boolean       'Form has been loaded successfully

    ''' <summary>
    ''' Built once in load, then cleared and refilled on every team selection; its column order
    ''' fixes the grid column indexes used for widths, sorting (15) and ID lookup (14).
    ''' </summary>
    Private dtRoster As New DataTable

    'Section: Application Controls
    'Sub 	: Form Load
    'Desc 	: Initializes form and loads attributes
    Private Sub frmTeams_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Grid columns are generated in this order, so any change here must also update the
        ' index-based widths, the PosID sort and the column 14 read in RosterGrid_CellEnter.
        dtRoster.Columns.Add("POS", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("Player", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("YRLF", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("G", System.Type.GetType("System.Int16"))
        dtRoster.Columns.Add("MPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("PPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("APG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("RPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("SPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("BPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("TOPG", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("2%", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("3%", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("FT%", System.Type.GetType("System.String"))
        dtRoster.Columns.Add("ID", System.Type.GetType("System.Int32"))
        dtRoster.Columns.Add("PosID", System.Type.GetType("System.Int16"))

        ' The grid's columns exist only after this binding, so the width settings below must come
        ' after it.
        RosterGridSource.DataSource = dtRoster
        RosterGrid.DataSource = RosterGridSource

        RosterGrid.Columns(0).Width = 30
        RosterGrid.Columns(1).Width = 180
        RosterGrid.Columns(2).Width = 40
        RosterGrid.Columns(3).Width = 45
        RosterGrid.Columns(4).Width = 45
        RosterGrid.Columns(5).Width = 45
        RosterGrid.Columns(6).Width = 45
        RosterGrid.Columns(7).Width = 45
        RosterGrid.Columns(8).Width = 45
        RosterGrid.Columns(9).Width = 45
        RosterGrid.Columns(10).Width = 45
        RosterGrid.Columns(11).Width = 50
        RosterGrid.Columns(12).Width = 50
        RosterGrid.Columns(13).Width = 50
        ' ID and PosID stay hidden; they are kept for the trade window lookup and for sorting by
        ' position.
        RosterGrid.Columns(14).Visible = False
        RosterGrid.Columns(15).Visible = False

        'load team combo
        cmbTeams.Items.Clear()
        ' The placeholder takes index 0, so combo index i lines up with TeamList.Item(i), which
        ' the loop below reads from 1 to Count.
        cmbTeams.Items.Add("<select team>")

        For i As Short = 1 To TeamList.Count
            cmbTeams.Items.Add(TeamList.Item(i).GetCityName)
        Next

        ' Moving from -1 (after Clear) to 0 raises SelectedIndexChanged, which takes the
        ' placeholder branch and blanks the display.
        cmbTeams.SelectedIndex = 0

        MdiParent = frmBackground

        Call SizeForm()

        bFormLoad = True       'set form as loaded

    End Sub

    'Section: Application Controls
    'Sub 	: Size Form
    'Desc 	: Sizes form appropriately
    Private Sub SizeForm()

        ' The form starts 46 pixels down; adding the bottom menu height then keeps both out of the
        ' form's height.
        Dim TopSpace As Short = 46

        Top = TopSpace
        Left = 0

        TopSpace += frmMenuBottom.Height

        'get dims
        Width = MaxW
        ' With MaxH 1000 and a menu height of 54, TopSpace becomes 100 and Height becomes 900.
        Height = MaxH - TopSpace

        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Width
        imgBG.Height = Height
        imgBG.Visible = True

        fraHeader.Width = Width

        ' Tall screens keep 200 pixels in reserve and put one third of the leftover space between
        ' header and body; with Height 900, header 100 and body 500, Gap is (900-10-100-500-200)/3
        ' = 30 and fraBody.Top is 140. Shorter screens centre the body below the header: with
        ' Height 700 this gives (700-10-100-500)/2 + 110 = 155.
        If MaxH >= 962 Then
            Gap = Int((Height - 10 - fraHeader.Height - fraBody.Height - 200) / 3)
            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            fraBody.Top = (Height - 10 - fraHeader.Height - fraBody.Height) / 2 + 10 + fraHeader.Height
        End If

        ' Three width bands: at 1870 or more the body is centred; from 1570 it is centred in the
        ' area right of a 300-pixel strip (width 1600, body 1000 gives Left 450); below 1570 it is
        ' centred and butTrade is shown.
        If Width >= 1870 Then
            fraBody.Left = (Width - fraBody.Width) / 2
            butTrade.Visible = False
        ElseIf Width >= 1570 Then
            fraBody.Left = (Width - fraBody.Width - 300) / 2 + 300
            butTrade.Visible = False
        Else
            fraBody.Left = (Width - fraBody.Width) / 2
            butTrade.Visible = True
        End If

        fraBody.Visible = True

        Call CheckExtraForms()

    End Sub

    'Section: Application Controls
    'Sub 	: Prevent Form Flicker
    'Desc 	: Prevents form from flickering on load/resize
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds WS_EX_COMPOSITED, so Windows paints the form and its children together, double
            ' buffered, cutting flicker when it is resized.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Turns on double buffering and full user painting for the form itself; UpdateStyles applies
    ''' the new styles.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    'Section: Application Controls
    'Sub 	: Trade Window Button
    'Desc 	: Toggles trade window
    Private Sub butTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTrade.Click

        Call PlayNonLoopSound(True, BEEP_SOUND)

        ' Shows and raises the existing trade window instance rather than creating a new one.
        frmTradeWindow.Visible = True
        frmTradeWindow.BringToFront()

    End Sub

    ''' <summary>
    ''' Fills the team display for the chosen combo entry, or clears it when the placeholder at
    ''' index 0 is chosen.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTeams.SelectedIndexChanged

        'picture box's in league average colors
        Dim LeagueHigh(8) As Double
        ' Slots 1 to 8 are used (0 is ignored); each high starts at 0 and each low at 2 before the
        ' league scan below.
        Dim LeagueLow(8) As Double
        For b As Short = 1 To 8
            LeagueLow(b) = 2
        Next

        If cmbTeams.SelectedIndex > 0 Then

            Dim s As String

            ' Because of the combo placeholder, SelectedIndex is the team's TeamList index.
            Dim ThisTeam As clsTeam = TeamList.Item(cmbTeams.SelectedIndex)

            ' Disposing the old image first releases the file that Image.FromFile keeps open.
            If imgLogo.Image IsNot Nothing Then imgLogo.Image.Dispose()
            If fileExists(My.Application.Info.DirectoryPath & "\graphics\logos\" & ThisTeam.GetTeamAbb & ".gif") = True Then
                imgLogo.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\graphics\logos\" & ThisTeam.GetTeamAbb & ".gif")
            Else
                imgLogo.Image = Nothing
            End If

            picBackColor.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)

            labTeamName.Text = UCase(ThisTeam.GetCityName) & " " & UCase(ThisTeam.GetTeamName)
            labTeamName.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)

            ' Scans every team for each stat's league maximum and minimum; slots 1 to 8 are FG2,
            ' FG3, FT, AST, REB, STL, BLK and TOV, matching PictureBox1 to PictureBox8.
            For j As Short = 1 To TeamList.Count

                Dim ThisWTeam As clsTeam = TeamList.Item(j)

                If ThisWTeam.FG2 > LeagueHigh(1) Then LeagueHigh(1) = ThisWTeam.FG2
                If ThisWTeam.FG3 > LeagueHigh(2) Then LeagueHigh(2) = ThisWTeam.FG3
                If ThisWTeam.FT > LeagueHigh(3) Then LeagueHigh(3) = ThisWTeam.FT
                If ThisWTeam.AST > LeagueHigh(4) Then LeagueHigh(4) = ThisWTeam.AST
                If ThisWTeam.REB > LeagueHigh(5) Then LeagueHigh(5) = ThisWTeam.REB
                If ThisWTeam.STL > LeagueHigh(6) Then LeagueHigh(6) = ThisWTeam.STL
                If ThisWTeam.BLK > LeagueHigh(7) Then LeagueHigh(7) = ThisWTeam.BLK
                If ThisWTeam.TOV > LeagueHigh(8) Then LeagueHigh(8) = ThisWTeam.TOV

                If ThisWTeam.FG2 < LeagueLow(1) Then LeagueLow(1) = ThisWTeam.FG2
                If ThisWTeam.FG3 < LeagueLow(2) Then LeagueLow(2) = ThisWTeam.FG3
                If ThisWTeam.FT < LeagueLow(3) Then LeagueLow(3) = ThisWTeam.FT
                If ThisWTeam.AST < LeagueLow(4) Then LeagueLow(4) = ThisWTeam.AST
                If ThisWTeam.REB < LeagueLow(5) Then LeagueLow(5) = ThisWTeam.REB
                If ThisWTeam.STL < LeagueLow(6) Then LeagueLow(6) = ThisWTeam.STL
                If ThisWTeam.BLK < LeagueLow(7) Then LeagueLow(7) = ThisWTeam.BLK
                If ThisWTeam.TOV < LeagueLow(8) Then LeagueLow(8) = ThisWTeam.TOV

                ThisWTeam = Nothing

            Next j

            ' Dropping each minimum by 10% keeps the lowest team's bar visible instead of zero
            ' wide.
            For k As Short = 1 To 8
                LeagueLow(k) = LeagueLow(k) * 0.9
            Next k

            Dim ThisBarTeam As clsTeam = TeamList.Item(cmbTeams.SelectedIndex)

            ' Each bar is the team's position within the league range, scaled to 200 pixels: with
            ' low 0.40 (0.36 after the cut) and high 0.55, a 0.40 team gets about 42 pixels and
            ' the best team gets 200.
            PictureBox1.Width = (((ThisBarTeam.FG2 - LeagueLow(1)) / (LeagueHigh(1) - LeagueLow(1))) * 200)
            PictureBox2.Width = (((ThisBarTeam.FG3 - LeagueLow(2)) / (LeagueHigh(2) - LeagueLow(2))) * 200)
            PictureBox3.Width = (((ThisBarTeam.FT - LeagueLow(3)) / (LeagueHigh(3) - LeagueLow(3))) * 200)
            PictureBox4.Width = (((ThisBarTeam.AST - LeagueLow(4)) / (LeagueHigh(4) - LeagueLow(4))) * 200)
            PictureBox5.Width = (((ThisBarTeam.REB - LeagueLow(5)) / (LeagueHigh(5) - LeagueLow(5))) * 200)
            PictureBox6.Width = (((ThisBarTeam.STL - LeagueLow(6)) / (LeagueHigh(6) - LeagueLow(6))) * 200)
            PictureBox7.Width = (((ThisBarTeam.BLK - LeagueLow(7)) / (LeagueHigh(7) - LeagueLow(7))) * 200)
            PictureBox8.Width = (((ThisBarTeam.TOV - LeagueLow(8)) / (LeagueHigh(8) - LeagueLow(8))) * 200)

            ThisBarTeam = Nothing

            PictureBox1.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox2.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox3.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox4.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox5.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox6.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox7.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)
            PictureBox8.BackColor = Color.FromArgb(ThisTeam.R, ThisTeam.G, ThisTeam.B)

            ThisTeam = Nothing


            ' Old rows are removed before the new roster is added.
            dtRoster.Clear()

            ' A team has roster slots 1 to 10; an ID of 0 marks an empty slot and is skipped, and
            ' any other value is a StockList key.
            For i As Short = 1 To 10
                If TeamList.Item(cmbTeams.SelectedIndex).GetPlayers(i) > 0 Then
                    Dim ThisPlayer As clsStock = StockList.Item(TeamList.Item(cmbTeams.SelectedIndex).GetPlayers(i))
                    s = ""
                    ' Position codes 1, 2 and 3 show as G, F and C; any other code leaves the cell
                    ' empty.
                    If ThisPlayer.Position = 1 Then
                        s = "G"
                    ElseIf ThisPlayer.Position = 2 Then
                        s = "F"
                    ElseIf ThisPlayer.Position = 3 Then
                        s = "C"
                    End If

                    Dim sFG2 As String, sFG3 As String, sFT As String
                    ' Shooting percentages are made divided by attempts times 100 (45 of 100 shows
                    ' as 45.00); with no attempts, 0.00 is shown, which avoids dividing by zero.
                    If ThisPlayer.GetFG2A(2) > 0 Then
                        sFG2 = Format(ThisPlayer.GetFG2M(2) / ThisPlayer.GetFG2A(2) * 100, "0.00")
                    Else
                        sFG2 = Format(0, "0.00")
                    End If
                    If ThisPlayer.GetFG3A(2) > 0 Then
                        sFG3 = Format(ThisPlayer.GetFG3M(2) / ThisPlayer.GetFG3A(2) * 100, "0.00")
                    Else
                        sFG3 = Format(0, "0.00")
                    End If
                    If ThisPlayer.GetFTA(2) > 0 Then
                        sFT = Format(ThisPlayer.GetFTM(2) / ThisPlayer.GetFTA(2) * 100, "0.00")
                    Else
                        sFT = Format(0, "0.00")
                    End If

                    ' Values must follow the column order set in frmTeams_Load.
                    dtRoster.Rows.Add(s, _
                            ThisPlayer.GetFirstName & " " & ThisPlayer.GetLastName, _
                            ThisPlayer.ContractYrs, _
                            ThisPlayer.GetGP(2), _
                            Format(ThisPlayer.GetMIN(2), "0.0"), _
        Format(ThisPlayer.GetPTS(2), "0.0"), _
        Format(ThisPlayer.GetAST(2), "0.0"), _
        Format(ThisPlayer.GetREB(2), "0.0"), _
        Format(ThisPlayer.GetSTL(2), "0.0"), _
        Format(ThisPlayer.GetBLK(2), "0.0"), _
        Format(ThisPlayer.GetTOV(2), "0.0"), _
        sFG2, _
        sFG3, _
        sFT, _
        ThisPlayer.StockID, _
        ThisPlayer.Position)

                    ThisPlayer = Nothing
                End If

            Next

            ' Sorting on the hidden numeric PosID groups guards, then forwards, then centres.
            RosterGrid.Sort(RosterGrid.Columns(15), System.ComponentModel.ListSortDirection.Ascending)

        Else

            ' Placeholder chosen: resets logo, colours and name to the neutral grey, zeroes every
            ' bar and empties the roster.
            imgLogo.Image = Nothing
            picBackColor.BackColor = Color.FromArgb(102, 102, 102)
            labTeamName.Text = ""
            labTeamName.BackColor = Color.FromArgb(102, 102, 102)

            PictureBox1.Width = 0
            PictureBox2.Width = 0
            PictureBox3.Width = 0
            PictureBox4.Width = 0
            PictureBox5.Width = 0
            PictureBox6.Width = 0
            PictureBox7.Width = 0
            PictureBox8.Width = 0

            dtRoster.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the trade window's selection in step with the roster row the user moves into.
    ''' </summary>
    Private Sub RosterGrid_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RosterGrid.CellEnter

        ' Row index -1 is the header row, which has no player ID to look up.
        If e.RowIndex > -1 Then
            frmTradeWindow.FindID(RosterGrid.Item(14, e.RowIndex).Value)
        End If

    End Sub

End Class
