Public Class frmCreate

    Private Sub frmCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.Dock = DockStyle.Fill

        cmbLength.SelectedIndex = 0
        cmbDifficulty.SelectedIndex = 1
        SetMultiplayer()

        SizeForm()
    End Sub

    Private Sub SizeForm()
        fraBody.Left = (Me.Width - fraBody.Width) / 2
        fraBody.Top = (Me.Height - fraBody.Height) / 2
    End Sub

    ''' <summary>
    ''' One row per manager: user name, first name, last name and password.
    ''' </summary>
    Private Function ManagerRow(ByVal iRow As Short) As TextBox()
        Select Case iRow
            Case 1
                Return New TextBox() {txtUserName1, txtFirstName1, txtLastName1, txtPassword1}
            Case 2
                Return New TextBox() {txtUserName2, txtFirstName2, txtLastName2, txtPassword2}
            Case 3
                Return New TextBox() {txtUserName3, txtFirstName3, txtLastName3, txtPassword3}
            Case Else
                Return New TextBox() {txtUserName4, txtFirstName4, txtLastName4, txtPassword4}
        End Select
    End Function

    ''' <summary>
    ''' A single-player game has one manager and no passwords; multiplayer opens the other rows,
    ''' the passwords and the Game Master password.
    ''' </summary>
    Private Sub SetMultiplayer()
        Dim i As Short
        txtGMPassword.Enabled = chkMultiplayer.Checked
        For i = 1 To 4
            For Each txtBox As TextBox In ManagerRow(i)
                txtBox.Enabled = (i = 1 Or chkMultiplayer.Checked)
            Next
            ManagerRow(i)(3).Enabled = chkMultiplayer.Checked
        Next i
    End Sub

    Private Sub chkMultiplayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiplayer.CheckedChanged
        SetMultiplayer()
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        Me.Close()
        frmMainMenu.Visible = True
    End Sub

    Private Sub butCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCreate.Click
        Dim sLeague As String = Trim(txtLeague.Text)
        Dim sBadChars As String = "\/:*?""<>|"
        Dim sUsers(4) As String
        Dim iRows(4) As Short
        Dim iManagers As Short = 0
        Dim i As Short, j As Short

        PlayNonLoopSound(True, BEEP_SOUND)

        ' The league and user names become file and folder names under saves\.
        If sLeague = "" Then
            MsgBox("Please enter a league name!")
            Exit Sub
        End If
        If sLeague.IndexOfAny(sBadChars.ToCharArray) >= 0 Or LCase(sLeague) = "working" Or LCase(sLeague) = "backup" Or LCase(sLeague) = "backups" Then
            MsgBox("Please choose another league name!")
            Exit Sub
        End If
        If chkMultiplayer.Checked And IsDemo Then
            MsgBox("You cannot participate in the multiplayer version with the demo")
            Exit Sub
        End If

        ' The first row is always a manager; in multiplayer any other row with something typed in
        ' it is one too.
        For i = 1 To 4
            Dim txtRow() As TextBox = ManagerRow(i)
            If i = 1 Or (chkMultiplayer.Checked And Trim(txtRow(0).Text & txtRow(1).Text & txtRow(2).Text & txtRow(3).Text) <> "") Then
                If Trim(txtRow(0).Text) = "" Then
                    MsgBox("Please enter a user name for every manager!")
                    Exit Sub
                End If
                If Trim(txtRow(0).Text).IndexOfAny(sBadChars.ToCharArray) >= 0 Then
                    MsgBox("Please choose another user name!")
                    Exit Sub
                End If
                For j = 1 To iManagers
                    If LCase(sUsers(j)) = LCase(Trim(txtRow(0).Text)) Then
                        MsgBox("Each manager needs a different user name!")
                        Exit Sub
                    End If
                Next j
                iManagers += 1
                sUsers(iManagers) = Trim(txtRow(0).Text)
                iRows(iManagers) = i
            End If
        Next i

        CreateLeague(sLeague, iManagers, iRows)
    End Sub

    ''' <summary>
    ''' Builds the new league, saves it as saves\[league].rentelio with its career and email
    ''' files, loads it back as a saved game is loaded and opens the login.
    ''' </summary>
    Private Sub CreateLeague(ByVal sLeague As String, ByVal iManagers As Short, ByVal iRows() As Short)
        Dim sPath As String = My.Application.Info.DirectoryPath & "\saves\"
        Dim sTemplates As String = My.Application.Info.DirectoryPath & "\templates\"
        Dim i As Short

        CleanStructure()

        If Dir(My.Application.Info.DirectoryPath & "\saves", FileAttribute.Directory) = "" Then MkDir(My.Application.Info.DirectoryPath & "\saves")
        If Dir(sPath & sLeague, FileAttribute.Directory) = "" Then MkDir(sPath & sLeague)
        If fileExists(sPath & "working.rentelio") Then Kill(sPath & "working.rentelio")
        If fileExists(sPath & "*.pyr") Then Kill(sPath & "*.pyr")

        With GameInfo
            .SetSaveName(sLeague)
            .IsMP = chkMultiplayer.Checked
            .SetPassword(IIf(.IsMP, txtGMPassword.Text, ""))
            .Turn = 1
            .Quarter = 1
            .Year = 2014
            ' 3, 5 or 10 years of four quarters.
            .GameLength = Choose(cmbLength.SelectedIndex + 1, 12, 20, 40)
            .DifficultyLevel = cmbDifficulty.SelectedIndex + 1
            .SeasonID = 1
        End With

        For i = 1 To iManagers
            Dim txtRow() As TextBox = ManagerRow(iRows(i))
            Dim oPlayer As New clsPlayer
            With oPlayer
                ' PlayerID is the list position, which frmLoadLeague relies on.
                .PlayerID = i
                .Active = True
                .SetUserName(Trim(txtRow(0).Text))
                .SetFirstName(Trim(txtRow(1).Text))
                .SetLastName(Trim(txtRow(2).Text))
                .SetPassword(IIf(GameInfo.IsMP, txtRow(3).Text, ""))
                .Cash = 100000
            End With
            PlayerList.Add(oPlayer)
        Next i

        CreateTeams()

        ' Stocks 1 to TeamList.Count are the team index stocks: StockID = TeamID = list position.
        For i = 1 To TeamList.Count
            Dim oStock As New clsStock
            With oStock
                .StockID = StockList.Count + 1
                .TeamID = TeamList.Item(i).TeamID
                .SetFirstName(TeamList.Item(i).GetCityName)
                .SetLastName(TeamList.Item(i).GetTeamName)
                .SetPhoto("")
                .SharesOutstanding = 1000
                .SportID = 1
                .Trading = True
            End With
            StockList.Add(oStock)
        Next i

        AddPlayerStocks()

        RunInitialDraft()

        ' Priced as CNewSeason prices after its draft, from the figures in slot 1 (a new league has
        ' no last quarter yet), then the index stocks from their rosters.
        For i = TeamList.Count + 1 To StockList.Count
            StockList.Item(i).SharePrice = GetSharePrice(i, 1)
        Next i
        For i = 1 To TeamList.Count
            StockList.Item(i).SharePrice = GetIndexSharePrice(i)
        Next i
        For i = 1 To StockList.Count
            If i > TeamList.Count And StockList.Item(i).TeamID > 0 Then
                StockList.Item(i).SharesOutstanding -= 1000
            End If
            StockList.Item(i).LastPrice = StockList.Item(i).SharePrice
        Next i

        NewReports()

        FileCopy(sTemplates & "career.rentelio", sPath & "working.rentelio")
        FileCopy(sTemplates & "career.rentelio", sPath & sLeague & "\career.rentelio")
        For i = 1 To PlayerList.Count
            FileCopy(sTemplates & "email.pyr", sPath & PlayerList.Item(i).GetUserName & ".pyr")
        Next i
        StoreBinary(sPath & sLeague & ".rentelio")
        IsSaved = True

        ' From here on as the main menu's Load: the league is read back from its save.
        CleanStructure()
        LoadGameBinary(sPath & sLeague & ".rentelio")

        Me.Close()
        frmLoadLeague.Show()
    End Sub

    ''' <summary>
    ''' Adds a stock for every player in default.dat who has started by the first season, made as
    ''' CNewSeason makes its rookies.
    ''' </summary>
    Private Sub AddPlayerStocks()
        Dim defaultDB As DAO.Database = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\default.dat", True, True)
        Dim rDefault As DAO.Recordset = defaultDB.OpenRecordset("SELECT * FROM Players WHERE RookieYr <= " & GameInfo.Year & " ORDER BY PlayerID")
        While Not rDefault.EOF
            Dim oStock As clsStock = CNewSeason.NewPlayerStock(rDefault)
            oStock.Experience = GameInfo.Year - rDefault.Fields("RookieYr").Value
            StockList.Add(oStock)
            rDefault.MoveNext()
        End While
        rDefault.Close()
        defaultDB.Close()
    End Sub

End Class
