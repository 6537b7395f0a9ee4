''' <summary>
''' An MDI child panel, placed under frmOffice's body frame, that lists the biggest price gainers
''' and losers and draws a nine-bar stat profile for one selected stock. Loading hides the form,
''' parents it to frmBackground and runs SizeForm, which positions it from MaxH, frmOffice and Gap
''' and records in the shared flag BTF_Bottom whether it is shown. UpdateWinLoss and UpdateBottom
''' are public, read the shared StockList and TeamList, and treat indices 1 through TeamList.Count
''' differently: the first skips them, the second blanks them. Each UpdateBottom call rescans every
''' trading stock to rebuild the bar scale, so the bars reflect StockList as it is at that moment.
''' </summary>
Public Class frmBottom

    Private Sub frmBottom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kept hidden until SizeForm decides whether the screen height leaves room for the panel.
        Me.Visible = False
        Me.MdiParent = frmBackground

        Call SizeForm()
    End Sub

    ''' <summary>
    ''' Top is set in both height cases, but below a MaxH of 962 the form ends up hidden and
    ''' BTF_Bottom is cleared, so code reading that flag sees the panel as absent.
    ''' </summary>
    Private Sub SizeForm()
        If MaxH >= 962 Then
            ' Stacks the panel one Gap below fraBody's bottom edge; frmOffice.Top is added because
            ' fraBody.Top is measured inside frmOffice, not in the MDI client area.
            Me.Top = frmOffice.fraBody.Top + frmOffice.Top + frmOffice.fraBody.Height + Gap
        Else
            Me.Top = frmOffice.fraBody.Height - Me.Height
        End If

        ' Each of the three MaxW bands applies the same rule: show the panel aligned with
        ' fraBody's left edge only when MaxH is at least 962, so with the shown code the width
        ' alone never changes the outcome.
        If MaxW >= 1870 Then
            If MaxH >= 962 Then
                Me.Left = frmOffice.fraBody.Left
                Me.Visible = True
                BTF_Bottom = True
            Else
                Me.Visible = False
                BTF_Bottom = False
            End If
        ElseIf MaxW >= 1570 Then
            If MaxH >= 962 Then
                Me.Left = frmOffice.fraBody.Left
                Me.Visible = True
                BTF_Bottom = True
            Else
                Me.Visible = False
                BTF_Bottom = False
            End If
        Else
            If MaxH >= 962 Then
                Me.Left = frmOffice.fraBody.Left
                Me.Visible = True
                BTF_Bottom = True
            Else
                Me.Visible = False
                BTF_Bottom = False
            End If
        End If

    End Sub
    'this class overrides CreateParams which is a property of the Form class
    'such that it sets the WS_EX_COMPOSITED on the window style

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' WS_EX_COMPOSITED makes Windows paint the form and its child controls bottom-to-top
            ' in one double-buffered pass, which keeps the colored bars from flickering while
            ' their widths change.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Enables WinForms double buffering with all painting done during WM_PAINT; UpdateStyles
    ''' pushes the new style flags onto the already created window.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    ''' <summary>
    ''' Finds the seven largest rises and seven largest falls of SharePrice against LastPrice among
    ''' trading stocks and writes them, one per line, into labGainers and labLosers.
    ''' </summary>
    Public Sub UpdateWinLoss()
        ' Slots 1 to 7 hold a ranking sorted by move size, largest first; slot 0 is never used,
        ' and a StockID of 0 marks an empty slot.
        Dim GainerRanking(7) As Integer
        Dim LoserRanking(7) As Integer
        Dim GainerDiff(7) As Double
        Dim LoserDiff(7) As Double
        Dim WinLoss As Double
        Dim iCount As Integer
        Dim i, j As Short
        Dim k As Integer

        ''Get largest A or previous value ''''''''''''''''''''''''

        For iCount = 1 To 7
            GainerRanking(7) = 0
            LoserRanking(7) = 0
            GainerDiff(7) = 0
            LoserDiff(7) = 0
        Next iCount

        ' Starts past TeamList.Count, so the first TeamList.Count entries of StockList never
        ' appear in either list.
        For k = (TeamList.Count + 1) To StockList.Count
            If StockList.Item(k).Trading = True Then
                ' With no previous price the change counts as zero; that falls into the loser
                ' branch but can never beat a LoserDiff slot, so such stocks are never listed.
                If StockList.Item(k).LastPrice = 0 Then
                    WinLoss = 0
                Else
                    WinLoss = StockList.Item(k).SharePrice - StockList.Item(k).LastPrice
                End If

                'Get stocks with greatest values
                If WinLoss > 0 Then
                    ' Insertion into a sorted top-7: with GainerDiff 5, 3, 0 and a new rise of 4,
                    ' slot 2 is the first smaller value, slots 2 to 6 shift down one place, slot
                    ' 7's entry is dropped, and the result is 5, 4, 3.
                    For j = 1 To 7
                        If WinLoss > GainerDiff(j) Then
                            For i = 7 To j + 1 Step -1
                                GainerRanking(i) = GainerRanking(i - 1)
                                GainerDiff(i) = GainerDiff(i - 1)
                            Next i

                            GainerRanking(j) = StockList.Item(k).StockID
                            GainerDiff(j) = StockList.Item(k).SharePrice - StockList.Item(k).LastPrice
                            ' Forcing j to 7 ends the loop after this pass so the stock is
                            ' inserted only once; because the test is strict, a tie is placed
                            ' after the existing entry.
                            j = 7
                        End If
                    Next j
                Else
                    ' Falls are ranked by the size of the drop, so the sign is flipped and the
                    ' same insertion runs on positive values.
                    WinLoss = WinLoss * -1
                    For j = 1 To 7
                        If WinLoss > LoserDiff(j) Then
                            For i = 7 To j + 1 Step -1
                                LoserRanking(i) = LoserRanking(i - 1)
                                LoserDiff(i) = LoserDiff(i - 1)
                            Next i

                            LoserRanking(j) = StockList.Item(k).StockID
                            ' Stored as LastPrice minus SharePrice so LoserDiff stays positive and
                            ' comparable with the flipped WinLoss.
                            LoserDiff(j) = StockList.Item(k).LastPrice - StockList.Item(k).SharePrice
                            j = 7
                        End If
                    Next j
                End If
            End If
        Next k

        'Populate Labels
        labGainers.Text = ""
        For iCount = 1 To 7
            ' StockIDs are used directly as StockList indices; the first empty slot ends the
            ' listing because every later slot is empty too.
            If GainerRanking(iCount) > 0 Then
                labGainers.Text = labGainers.Text & StockList.Item(GainerRanking(iCount)).GetFirstName & " " & StockList.Item(GainerRanking(iCount)).GetLastName & " $" _
                    & Format(StockList.Item(GainerRanking(iCount)).SharePrice - StockList.Item(GainerRanking(iCount)).LastPrice, "0.00") & vbNewLine
            Else
                iCount = 7
            End If
        Next iCount

        labLosers.Text = ""
        For iCount = 1 To 7
            If LoserRanking(iCount) > 0 Then
                ' The loser text uses SharePrice minus LastPrice, so a drop of 1.25 is shown as
                ' "$-1.25".
                labLosers.Text = labLosers.Text & StockList.Item(LoserRanking(iCount)).GetFirstName & " " & StockList.Item(LoserRanking(iCount)).GetLastName & " $" _
                    & Format(StockList.Item(LoserRanking(iCount)).SharePrice - StockList.Item(LoserRanking(iCount)).LastPrice, "0.00") & vbNewLine
            Else
                iCount = 7
            End If
        Next iCount
    End Sub

    ''' <summary>
    ''' Colors the nine bars and the logo for iStockID's team, then sizes each bar as the stock's
    ''' discounted stat divided by the best discounted value among all trading stocks, scaled to 75
    ''' pixels.
    ''' </summary>
    Public Sub UpdateBottom(ByVal iStockID As Integer)
        ''draws bottom
        Dim ProportionVar As Double
        Dim StockAttributes(9) As Double
        Dim i As Integer

        'Catch Team Bottom
        With StockList.Item(iStockID)
            ' Only an index beyond TeamList.Count with a positive TeamID gets the team's RGB color
            ' and logo; every other case falls back to white bars and no logo.
            If iStockID > TeamList.Count Then
                If .TeamID > 0 Then
                    PictureBox1.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox2.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox3.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox4.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox5.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox6.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox7.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox8.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    PictureBox9.BackColor = Color.FromArgb(TeamList.Item(.TeamID).R, TeamList.Item(.TeamID).G, TeamList.Item(.TeamID).B)
                    ' Image.FromFile keeps the file open and holds GDI resources until the image
                    ' is disposed, so the old logo is released before being replaced.
                    If imgLogo.Image IsNot Nothing Then imgLogo.Image.Dispose()
                    ' The logo is looked up by the team abbreviation under graphics\logos next to
                    ' the executable; a missing file just leaves the logo empty.
                    If fileExists(My.Application.Info.DirectoryPath & ("\graphics\logos\" & TeamList.Item(.TeamID).GetTeamAbb & ".gif")) Then
                        imgLogo.Image = Image.FromFile((My.Application.Info.DirectoryPath & ("\graphics\logos\" & TeamList.Item(.TeamID).GetTeamAbb & ".gif")))
                    Else
                        imgLogo.Image = Nothing
                    End If
                Else
                    PictureBox1.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox2.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox3.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox4.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox5.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox6.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox7.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox8.BackColor = Color.FromArgb(255, 255, 255)
                    PictureBox9.BackColor = Color.FromArgb(255, 255, 255)
                    imgLogo.Image = Nothing
                End If
            Else
                PictureBox1.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox2.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox3.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox4.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox5.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox6.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox7.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox8.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox9.BackColor = Color.FromArgb(255, 255, 255)
                imgLogo.Image = Nothing
            End If
        End With

        'reset starting values for bottom
        For i = 1 To 9
            StockAttributes(i) = 0
        Next i

        ''Get largest A or previous value ''''''''''''''''''''''''
        If iStockID > TeamList.Count Then
            Dim iCount As Integer
            ' Scans every trading stock, including any in the first TeamList.Count entries, to
            ' find the largest discounted value of each stat.
            For iCount = 1 To StockList.Count
                If StockList.Item(iCount).Trading = True Then
                    With StockList.Item(iCount)
                        ' The discount factor rises with Experience and reaches 1 once Experience
                        ' equals DevPath (DevPath 0 is always 1); for example DevPath 4 with
                        ' Experience 2 gives 0.85, and a DevPath outside 0 to 5 keeps the factor
                        ' left by the previous stock.
                        If .DevPath = 0 Then
                            ProportionVar = 1
                        ElseIf .DevPath = 5 Then
                            If .Experience = 0 Then
                                ProportionVar = 0.6
                            ElseIf .Experience = 1 Then
                                ProportionVar = 0.7
                            ElseIf .Experience = 2 Then
                                ProportionVar = 0.8
                            ElseIf .Experience = 3 Then
                                ProportionVar = 0.9
                            ElseIf .Experience = 4 Then
                                ProportionVar = 0.95
                            Else
                                ProportionVar = 1
                            End If
                        ElseIf .DevPath = 4 Then
                            If .Experience = 0 Then
                                ProportionVar = 0.75
                            ElseIf .Experience = 1 Then
                                ProportionVar = 0.8
                            ElseIf .Experience = 2 Then
                                ProportionVar = 0.85
                            ElseIf .Experience = 3 Then
                                ProportionVar = 0.95
                            Else
                                ProportionVar = 1
                            End If
                        ElseIf .DevPath = 3 Then
                            If .Experience = 0 Then
                                ProportionVar = 0.75
                            ElseIf .Experience = 1 Then
                                ProportionVar = 0.85
                            ElseIf .Experience = 2 Then
                                ProportionVar = 0.95
                            Else
                                ProportionVar = 1
                            End If
                        ElseIf .DevPath = 2 Then
                            If .Experience = 0 Then
                                ProportionVar = 0.8
                            ElseIf .Experience = 1 Then
                                ProportionVar = 0.9
                            Else
                                ProportionVar = 1
                            End If
                        ElseIf .DevPath = 1 Then
                            If .Experience = 0 Then
                                ProportionVar = 0.85
                            Else
                                ProportionVar = 1
                            End If
                        End If

                        'get largest attribute rating

                        If .GetPTS(1) * ProportionVar > StockAttributes(1) Then
                            StockAttributes(1) = .GetPTS(1) * ProportionVar
                        End If

                        If .GetFG2M(1) / .GetFG2A(1) * ProportionVar > StockAttributes(2) Then
                            StockAttributes(2) = .GetFG2M(1) / .GetFG2A(1) * ProportionVar
                        End If

                        If .GetFG3A(1) > 0 Then
                            If .GetFG3M(1) / .GetFG3A(1) * ProportionVar > StockAttributes(3) Then
                                StockAttributes(3) = .GetFG3M(1) / .GetFG3A(1) * ProportionVar
                            End If
                        End If

                        If .GetFTA(1) > 0 Then
                            If .GetFTM(1) / .GetFTA(1) * ProportionVar > StockAttributes(4) Then
                                StockAttributes(4) = .GetFTM(1) / .GetFTA(1) * ProportionVar
                            End If
                        End If

                        If .GetAST(1) * ProportionVar > StockAttributes(5) Then
                            StockAttributes(5) = .GetAST(1) * ProportionVar
                        End If

                        If .GetREB(1) * ProportionVar > StockAttributes(6) Then
                            StockAttributes(6) = .GetREB(1) * ProportionVar
                        End If

                        If .GetSTL(1) * ProportionVar > StockAttributes(7) Then
                            StockAttributes(7) = .GetSTL(1) * ProportionVar
                        End If

                        If .GetBLK(1) * ProportionVar > StockAttributes(8) Then
                            StockAttributes(8) = .GetBLK(1) * ProportionVar
                        End If

                        If .GetTOV(1) * ProportionVar > StockAttributes(9) Then
                            StockAttributes(9) = .GetTOV(1) * ProportionVar
                        End If
                    End With
                End If
            Next iCount

            ' Percentages are charted above a 0.3 floor, so the best rate is lowered by the same
            ' 0.3 each bar subtracts; a best of 0.60 and a rate of 0.50 give (0.50 - 0.3) / (0.60
            ' - 0.3) * 75 = 50 pixels.
            StockAttributes(2) = StockAttributes(2) - 0.3
            StockAttributes(4) = StockAttributes(4) - 0.3
            ' A stat in which no trading stock is above the bar's start gives every bar 0 width.
            For i = 1 To 9
                If StockAttributes(i) <= 0 Then StockAttributes(i) = Double.PositiveInfinity
            Next i

            'update bars
            With StockList.Item(iStockID)
                ' The same factor table is applied to the selected stock so its bars sit on the
                ' same scale as the maxima found above.
                If .DevPath = 0 Then
                    ProportionVar = 1
                ElseIf .DevPath = 5 Then
                    If .Experience = 0 Then
                        ProportionVar = 0.6
                    ElseIf .Experience = 1 Then
                        ProportionVar = 0.7
                    ElseIf .Experience = 2 Then
                        ProportionVar = 0.8
                    ElseIf .Experience = 3 Then
                        ProportionVar = 0.9
                    ElseIf .Experience = 4 Then
                        ProportionVar = 0.95
                    Else
                        ProportionVar = 1
                    End If
                ElseIf .DevPath = 4 Then
                    If .Experience = 0 Then
                        ProportionVar = 0.75
                    ElseIf .Experience = 1 Then
                        ProportionVar = 0.8
                    ElseIf .Experience = 2 Then
                        ProportionVar = 0.85
                    ElseIf .Experience = 3 Then
                        ProportionVar = 0.95
                    Else
                        ProportionVar = 1
                    End If
                ElseIf .DevPath = 3 Then
                    If .Experience = 0 Then
                        ProportionVar = 0.75
                    ElseIf .Experience = 1 Then
                        ProportionVar = 0.85
                    ElseIf .Experience = 2 Then
                        ProportionVar = 0.95
                    Else
                        ProportionVar = 1
                    End If
                ElseIf .DevPath = 2 Then
                    If .Experience = 0 Then
                        ProportionVar = 0.8
                    ElseIf .Experience = 1 Then
                        ProportionVar = 0.9
                    Else
                        ProportionVar = 1
                    End If
                ElseIf .DevPath = 1 Then
                    If .Experience = 0 Then
                        ProportionVar = 0.85
                    Else
                        ProportionVar = 1
                    End If
                End If

                ' 75 pixels is a full bar: 20 points at factor 0.9 against a best of 24 gives 18 /
                ' 24 * 75 = 56.25, which CInt rounds to 56 (halves go to the even number); a
                ' selected stock that is not trading is left out of the maxima, so its bars can
                ' exceed 75.
                PictureBox1.Width = CInt((.GetPTS(1) * ProportionVar / StockAttributes(1)) * 75)
                ' A stock with no attempts gets an empty bar instead of dividing by zero.
                If .GetFG2A(1) > 0 Then
                    PictureBox2.Width = CInt((((.GetFG2M(1) / .GetFG2A(1) * ProportionVar) - 0.3) / StockAttributes(2)) * 75)
                Else
                    PictureBox2.Width = 0
                End If

                If .GetFG3A(1) > 0 Then
                    PictureBox3.Width = CInt(((.GetFG3M(1) / .GetFG3A(1) * ProportionVar) / StockAttributes(3)) * 75)
                Else
                    PictureBox3.Width = 0
                End If

                If .GetFTA(1) > 0 Then
                    PictureBox4.Width = CInt((((.GetFTM(1) / .GetFTA(1) * ProportionVar) - 0.3) / StockAttributes(4)) * 75)
                Else
                    PictureBox4.Width = 0
                End If

                PictureBox5.Width = CInt(((.GetAST(1) * ProportionVar) / StockAttributes(5)) * 75)
                PictureBox6.Width = CInt(((.GetREB(1) * ProportionVar) / StockAttributes(6)) * 75)
                PictureBox7.Width = CInt(((.GetSTL(1) * ProportionVar) / StockAttributes(7)) * 75)
                PictureBox8.Width = CInt(((.GetBLK(1) * ProportionVar) / StockAttributes(8)) * 75)
                PictureBox9.Width = CInt(((.GetTOV(1) * ProportionVar) / StockAttributes(9)) * 75)
            End With
        Else
            ' Indices up to TeamList.Count show no bars at all, matching the white colors set
            ' above.
            PictureBox1.Width = 0
            PictureBox2.Width = 0
            PictureBox3.Width = 0
            PictureBox4.Width = 0
            PictureBox5.Width = 0
            PictureBox6.Width = 0
            PictureBox7.Width = 0
            PictureBox8.Width = 0
            PictureBox9.Width = 0
        End If

    End Sub

End Class
