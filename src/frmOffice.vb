''' <summary>
''' Builds the player's office screen: a header with name, cash, points and portfolio value, a
''' portfolio grid, an email inbox read from the player's own save database, and a news feed for the
''' previous turn. Load creates three DataTables, binds each to its grid through a binding source,
''' and then ShowOffice fills them in order: header and portfolio, then news, then inbox. The email
''' code shares intCurrentRow and intEmailID; navigation, clicks and deletion set both and then call
''' DisplayEmail, which loads that email, marks it read and sets the action buttons that the delete
''' logic later inspects. bCheckingEmail is held true while CheckEmail refills the grid, so the
''' grid's selection handlers stay out during the reload. Portfolio and news rows pass stock IDs on
''' to the trade window.
''' </summary>
Public Class frmOffice
    Private bFormLoad As Boolean
    Private sType As String
    Private intCurrentRow As Short
    Private intEmailID As Short
    Private intPlayer As Integer
    Private sEmailType As String
    Private bCheckingEmail As Boolean
    Private bStop As Boolean
    Private intUser As Integer
    Private dtEmail As New DataTable
    Private dtPortfolio As New DataTable
    Private dtNews As New DataTable
    ''' <summary>
    ''' Filled from the controls named butAction inside fraBody; every loop and handler here uses
    ''' indices 1 to 3.
    ''' </summary>
    Private bAction() As Button

    Private Sub frmOffice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iIndex As Short

        'Put Action buttons in array
        bAction = ControlArrayUtils.getControlArrayPanel(Me, fraBody, "butAction", "")

        'Add listener for actions
        For iIndex = 1 To 3
            ' All three action buttons share one handler, which finds the clicked one by comparing
            ' control names.
            AddHandler bAction(iIndex).Click, AddressOf Action_Click
        Next iIndex
        '--EMAIL--'
        intEmailID = 0

        'Add columns to dt
        dtEmail.Columns.Add("", GetType(String))
        dtEmail.Columns.Add("", GetType(String))
        dtEmail.Columns.Add("", GetType(String))
        dtEmail.Columns.Add("", GetType(String))
        ' The fifth column holds the email ID. It is hidden below and read back as column 4
        ' whenever an email is opened or deleted. The four visible columns take the day, subject,
        ' sender and the Y/blank action flag, in the order CheckEmail adds them.
        dtEmail.Columns.Add("", GetType(Short))

        'Is accessible to pressing enter
        EmailGridSource.DataSource = dtEmail
        EmailGrid.DataSource = EmailGridSource

        'Set column size
        EmailGrid.Columns(0).Width = 75
        EmailGrid.Columns(1).Width = 220
        EmailGrid.Columns(2).Width = 229
        EmailGrid.Columns(3).Width = 60
        ' Hidden so the ID stays available to the email code without being shown.
        EmailGrid.Columns(4).Visible = False

        '--PORTFOLIO--'
        'Add columns to dtPortfolio 
        dtPortfolio.Columns.Add("Shares", GetType(Integer))
        dtPortfolio.Columns.Add("% Own", GetType(String))
        dtPortfolio.Columns.Add("Player", GetType(String))
        dtPortfolio.Columns.Add("Price", GetType(Double))
        dtPortfolio.Columns.Add("Avg Cost", GetType(Double))
        dtPortfolio.Columns.Add("Gain/Loss", GetType(Double))
        dtPortfolio.Columns.Add("% G/L", GetType(String))
        dtPortfolio.Columns.Add("Last Qtr", GetType(Double))
        dtPortfolio.Columns.Add("ID", GetType(Integer))

        'Is accessible to pressing enter
        PortfolioGridSource.DataSource = dtPortfolio
        PortfolioGrid.DataSource = PortfolioGridSource

        'Column size
        PortfolioGrid.Columns(0).Width = 75
        PortfolioGrid.Columns(1).Width = 75
        PortfolioGrid.Columns(2).Width = 150
        PortfolioGrid.Columns(3).Width = 70
        PortfolioGrid.Columns(4).Width = 70
        PortfolioGrid.Columns(5).Width = 70
        PortfolioGrid.Columns(6).Width = 70
        PortfolioGrid.Columns(7).Width = 70
        ' The ID column stays in the table but is hidden; PortfolioGrid_CellEnter reads it back as
        ' column 8.
        PortfolioGrid.Columns(8).Visible = False

        '--NEWS--'
        'Add columns to dtNews 
        dtNews.Columns.Add("", GetType(String))
        ' pid carries each story's RefID. Spacer rows get 0, which NewsGrid_CellClick treats as
        ' nothing to open.
        dtNews.Columns.Add("pid", GetType(Short))
        dtNews.Columns.Add("shares", GetType(Integer))


        'Is accessible to pressing enter
        NewsGridSource.DataSource = dtNews
        NewsGrid.DataSource = NewsGridSource

        'Column size
        NewsGrid.Columns(0).Width = NewsGrid.Width - 20
        ' Only the text column is shown, sized from the grid's width at load time, so it does not
        ' follow later changes to the grid's size.
        NewsGrid.Columns(1).Visible = False
        NewsGrid.Columns(2).Visible = False

        'News function
        ShowOffice()

        MdiParent = frmBackground

        SizeForm()

        bFormLoad = True

    End Sub

    ''' <summary>
    ''' Places the form below the top offset and the menu, makes it fill the remaining screen, and
    ''' then positions fraBody and picks the shortcut buttons from the available height and width.
    ''' </summary>
    Private Sub SizeForm()
        Dim lngTop As Short
        Dim lngBodyOffset As Short

        'Use the top to calculate the height
        lngTop = 10 + 36

        ' Top is set to 46 before the menu height is added. Height subtracts both, so the form's
        ' bottom edge sits one menu height above MaxH.
        Me.Top = lngTop
        Me.Left = 0

        'Add background
        lngTop = lngTop + frmMenuBottom.Height

        Me.Width = MaxW
        Me.Height = MaxH - lngTop


        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Me.Width
        imgBG.Height = Me.Height
        imgBG.Visible = True

        '--HEADER--'
        fraHeader.Width = Me.Width
        butUpload.Left = fraHeader.Width - butUpload.Width - 60

        ' The upload button only applies to multiplayer games; butUpload_Click checks the same
        ' flag again.
        If GameInfo.IsMP = False Then
            butUpload.Visible = False
        End If
        '--BODY--'

        If MaxH >= 962 Then
            ' Tall screens use a third of the spare height, less 200, as the gap under the header.
            ' For example, Height 1000, header 100 and body 600 give Int(90 / 3) = 30, so the
            ' body's top is 140.
            Gap = Int((Me.Height - 10 - fraHeader.Height - fraBody.Height - 200) / 3)
            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            ' Shorter screens centre the body in the space below the header instead.
            fraBody.Top = (Me.Height - 10 - fraHeader.Height - fraBody.Height) / 2 + 10 + fraHeader.Height
        End If

        '--SIZE FOR 13" MAC--'

        If Me.Width >= 1870 Then
            lngBodyOffset = 0
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            butTrade.Visible = False
            butTweet.Visible = False
        ElseIf Me.Width >= 1570 Then
            lngBodyOffset = 300
            ' Mid widths shift the body right by half the 300 offset. For example, Width 1600 and
            ' body 1200 give (1600 - 1200 - 300) / 2 + 300 = 350. Here only the tweet button
            ' shows.
            fraBody.Left = (Me.Width - fraBody.Width - lngBodyOffset) / 2 + lngBodyOffset
            butTrade.Visible = False
            butTweet.Visible = True
        Else
            lngBodyOffset = 0
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            butTrade.Visible = True
            butTweet.Visible = True
        End If

        fraBody.Visible = True

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' WinForms reads this property whenever the window handle is created, so the extra
            ' style bit is added to the base form's style each time.
            Dim Params As CreateParams = MyBase.CreateParams
            'Prevents the flicker as objects arrive on screen
            Params.ExStyle = Params.ExStyle Or &H2000000
            Return Params
        End Get
    End Property
    Private Sub PreVentFlicker()
        With Me
            ' Double buffering and painting everything in WM_PAINT take effect only after
            ' UpdateStyles applies them.
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Public Sub ShowOffice()
        ' ShowEmail must run before CheckEmail: it empties the reading pane, and CheckEmail then
        ' refills the grid and opens the newest email.
        DisplayUser()
        ShowNews()
        ShowEmail()
        CheckEmail()
    End Sub

    Public Sub DisplayUser()

        'Displays users information in the top left of the office

        Dim lngCumalitiveHoldings As Long
        Dim sngAverageCost As Double
        Dim sngProfit As Double
        Dim sngLastScore As Double
        Dim intIndex As Short
        Dim intShares As Integer
        Dim intID As Integer
        Dim lngWinningPoints As Integer

        ' Fetched once here; in single player it is the divisor for the progress percentage shown
        ' after the points.
        lngWinningPoints = GetWinningPoints()

        ' Header label displays the information of the player who's turn it is (UserLoaded)
        If UserLoaded > 0 Then
            With PlayerList.Item(UserLoaded)
                'Name is a constant so varies on play
                labName.Text = UCase(.GetFirstName & " " & .GetLastName & " (" & .GetUserName & ")")

                'Cash amount in top right has commas - change if amount > 1,000
                If .Cash >= 1000 Then
                    ' The two formats avoid zero padding. Using "0,000.00" on 500 would show
                    ' "0,500.00", so smaller amounts switch to "0.00".
                    labCash.Text = "$" & Format(.Cash, "0,000.00")
                Else
                    labCash.Text = "$" & Format(.Cash, "0.00")
                End If

                'Points amount in top right has commas - change if amount >= 1,000
                If .GamePointsTotal >= 1000 Then
                    labPoints.Text = Format(.GamePointsTotal, "0,000.0")
                Else
                    labPoints.Text = Format(.GamePointsTotal, "0.0")
                End If

                'Winning points amount in top right has commas - change if amount > 1,000
                ' Single player
                If GameInfo.IsMP = False Then
                    If lngWinningPoints < 1000 Then
                        ' For example, 1,250 points of 5,000 show as "1,250.0 (of 5,000 25.0%)".
                        ' Below 1,000 the target is printed without a format.
                        labPoints.Text = labPoints.Text & " (of " & lngWinningPoints & " " & Format(.GamePointsTotal / lngWinningPoints * 100, "0.0") & "%)"
                    Else
                        labPoints.Text = labPoints.Text & " (of " & Format(lngWinningPoints, "0,000") & " " & Format(.GamePointsTotal / lngWinningPoints * 100, "0.0") & "%)"
                    End If
                End If

                '-- PORTFOLIO -- '
                ' Display Players data in each cell for portfolio
                ' Find holdings (cash in shares)
                lngCumalitiveHoldings = 0

                ' The table is refilled from scratch on every call, so rows for stocks that were
                ' sold disappear.
                dtPortfolio.Clear()

                ' Walks all 500 holding slots. A slot whose held ID is 0 or less is empty and is
                ' skipped.
                For intIndex = 1 To 500
                    If .GetStocksHeld(intIndex) > 0 Then
                        intID = .GetStocksHeld(intIndex)
                        intShares = .GetStockAmount(intIndex)
                        ' Average cost is the slot's total cost divided by its shares. For
                        ' example, 200 shares costing 3,000 give 15.00; at a price of 17 the gain
                        ' is 3,400 - 3,000 = 400, and % G/L is 400 / 3,000 * 100 = 13.33%.
                        sngAverageCost = .GetStockCost(intIndex) / intShares
                        sngProfit = (StockList.Item(intID).SharePrice * intShares) - .GetStockCost(intIndex)
                        ' IDs above TeamList.Count take their last score from GetScore and work
                        ' out % Own out of 10,000 shares. Lower IDs use GetIndexScore and a base
                        ' of 1,000. So 500 shares show 5.0% in the first branch and 50.0% in the
                        ' second.
                        If intID > TeamList.Count Then
                            sngLastScore = GetScore(intID, 2)
                            dtPortfolio.Rows.Add(intShares, Format(intShares / 10000 * 100, "0.0") & "%", StockList.Item(intID).GetFirstName & " " & StockList.Item(intID).GetLastName, Format(StockList.Item(intID).SharePrice, "0.00"), Format(sngAverageCost, "0.00"), Format(sngProfit, "0.00"), Format((sngProfit / .GetStockCost(intIndex)) * 100, "0.00") & "%", Format(sngLastScore, "0.0"), .GetStocksHeld(intIndex))

                        Else
                            sngLastScore = GetIndexScore(intID, 2)
                            dtPortfolio.Rows.Add(intShares, Format(intShares / 1000 * 100, "0.0") & "%", StockList.Item(intID).GetFirstName & " " & StockList.Item(intID).GetLastName, Format(StockList.Item(intID).SharePrice, "0.00"), Format(sngAverageCost, "0.00"), Format(sngProfit, "0.00"), Format((sngProfit / .GetStockCost(intIndex)) * 100, "0.00") & "%", Format(sngLastScore, "0.0"), .GetStocksHeld(intIndex))
                        End If
                        ' Holdings are valued at the current share price, not at cost.
                        lngCumalitiveHoldings = lngCumalitiveHoldings + (intShares * StockList.Item(intID).SharePrice)
                    End If
                Next intIndex

            End With
            'Porfolio value is a constant so varies on play
            labHoldings.Text = "$" & Format(lngCumalitiveHoldings, "#,##0.00")
        End If
    End Sub

    '================================================'
    ' ******************** EMAIL ******************** '
    '================================================'

    Public Sub ShowEmail()
        EmailSoundPlay = False
        ' Cleared here, and also set and cleared around the reload in CheckEmail, so the grid's
        ' selection handlers are active again afterwards.
        bCheckingEmail = False

        ClearEmail()

    End Sub

    ''' <summary>
    ''' Blanks the reading pane and disables all three action buttons. DisplayEmail later restores
    ''' the text, the buttons and the navigation controls for the chosen email.
    ''' </summary>
    Private Sub ClearEmail()
        Dim intIndex As Integer

        txtEmail.Text = ""
        labFrom.Text = ""
        labSubject.Text = ""
        labDate.Text = ""
        For intIndex = 1 To 3
            bAction(intIndex).Text = ""
            bAction(intIndex).Enabled = False
        Next intIndex
        butLast.Visible = False
        butNext.Visible = False
        butDelete.Visible = False

    End Sub

    Public Sub CheckEmail()
        'Email Count - checking if player has emails from database
        Dim EmailPath As String
        Dim Emaildb As DAO.Database
        Dim EmailTable As DAO.Recordset
        Dim ActionNeeded As String
        Dim intMax As Short

        ' While this is true, EmailGrid_CellClick and EmailGrid_SelectionChanged ignore events,
        ' because adding rows to the bound table can change the grid's selection partway through
        ' the reload.
        bCheckingEmail = True

        EmailPath = My.Application.Info.DirectoryPath & "\saves\" & PlayerList.Item(UserLoaded).GetUserName & ".pyr"

        ' If the player's email database is not yet in the saves folder, it is copied there first
        ' from the folder of the current save name.
        If fileExists(EmailPath) = False Then 'copy save
            Dim EmailFile As String
            Dim cfilename As String

            cfilename = My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\"
            EmailFile = Dir(cfilename & PlayerList.Item(UserLoaded).GetUserName & ".pyr")
            FileCopy(cfilename & EmailFile, My.Application.Info.DirectoryPath & "\saves\" & EmailFile)
        End If

        dtEmail.Clear()

        ' Opened exclusive and read-only. DisplayEmail and DeleteEmail reopen the same file
        ' writable.
        Emaildb = DAODBEngine_definst.OpenDatabase(EmailPath, True, True, ";pwd=DB_PASSWORD")
        ' Newest day first, so grid row 0 is the latest email, and that is the one opened
        ' automatically below.
        EmailTable = Emaildb.OpenRecordset("SELECT * FROM Emails ORDER BY Day DESC")

        intMax = 0

        Do While Not EmailTable.EOF
            ' Only rows for UserLoaded are kept, so intMax counts the kept rows and intMax - 1 is
            ' the grid index of the row just added.
            If EmailTable.Fields("UserID").Value = UserLoaded Then 'keeps one player emails for MP
                intMax = intMax + 1
                If EmailTable.Fields("ActionNeeded").Value = 1 Then
                    ActionNeeded = "Y"
                Else
                    ActionNeeded = " "
                End If
                dtEmail.Rows.Add(ConvertDate(EmailTable.Fields("Day").Value), EmailTable.Fields("Subject").Value, EmailTable.Fields("From").Value, ActionNeeded, EmailTable.Fields("ID").Value)
                If EmailTable.Fields("Read").Value = 0 Then
                    ' Unread emails are shown in bold. This styling by index works because the
                    ' bound grid lists rows in the order they were added to dtEmail.
                    EmailGrid.Rows(intMax - 1).DefaultCellStyle.Font = New Font(EmailGrid.Font, FontStyle.Bold)
                Else
                    EmailGrid.Rows(intMax - 1).DefaultCellStyle.Font = New Font(EmailGrid.Font, FontStyle.Regular)
                End If
            End If
            EmailTable.MoveNext()
        Loop

        EmailTable.Close()
        Emaildb.Close()

        EmailSoundPlay = True
        bCheckingEmail = False

        ' An empty inbox hides the grid. Otherwise row 0 is selected and displayed, which also
        ' marks that email read.
        If intMax = 0 Then
            EmailGrid.Enabled = False
            EmailGrid.Visible = False
            butDelete.Visible = False
        Else
            EmailGrid.Visible = True
            EmailGrid.Enabled = True
            intCurrentRow = 0
            intEmailID = EmailGrid.Item(4, intCurrentRow).Value
            DisplayEmail()
        End If

        'Changed alignment for dtEmail grid
        EmailGrid.Columns(1).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        EmailGrid.Columns(2).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

    End Sub

    Private Sub butNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click
        ' No bounds check is made here. DisplayEmail hides butNext on the last row and butLast on
        ' the first, which keeps intCurrentRow inside the grid.
        PlayNonLoopSound(True, BEEP_SOUND)
        intCurrentRow = intCurrentRow + 1
        intEmailID = EmailGrid.Item(4, intCurrentRow).Value
        DisplayEmail()
    End Sub

    Private Sub butLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLast.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        intCurrentRow = intCurrentRow - 1
        intEmailID = EmailGrid.Item(4, intCurrentRow).Value
        DisplayEmail()
    End Sub

    Private Sub butDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelete.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        If chkDeleteAll.CheckState = CheckState.Unchecked Then
            intEmailID = EmailGrid.Item(4, intCurrentRow).Value
            ' A live action button blocks deletion. Button 1 is the exception when it reads "View
            ' Report", since that alone does not count as a pending action.
            If (bAction(1).Enabled = True And bAction(1).Text <> "View Report") Or bAction(2).Enabled = True Or bAction(3).Enabled = True Then
                'action needed on email so cannot delete
                MsgBox("You cannot delete this email until you perform an action!")
            Else
                'no action needed
                DeleteEmail()
            End If
        Else
            'delete all
            bStop = False
            ' Delete-all always works on row 0. Each DeleteEmail reloads the inbox and redisplays
            ' the new top email, so the button check on the next pass applies to that email. The
            ' loop ends when the grid is empty or a blocked email sets bStop.
            Do Until EmailGrid.RowCount = 0 Or bStop = True
                intCurrentRow = 0
                intEmailID = EmailGrid.Item(4, intCurrentRow).Value
                If (bAction(1).Enabled = True And bAction(1).Text <> "View Report") Or bAction(2).Enabled = True Or bAction(3).Enabled = True Then
                    'action needed on email so cannot delete
                    MsgBox("You cannot delete this email until you perform an action!")
                    bStop = True
                Else
                    'no action needed
                    DeleteEmail()
                End If
            Loop
        End If

    End Sub

    Private Sub DeleteEmail()
        ' Ref - delete email
        Dim FilePath As String
        Dim db As DAO.Database
        Dim EmailTable As DAO.Recordset

        ' A second guard: an email whose grid flag is "Y" is never deleted, even after its action
        ' buttons have been disabled. The guard sets bStop so delete-all stops here.
        If EmailGrid.Item(3, intCurrentRow).Value = "Y" Then
            'action needed on email so cannot delete
            MsgBox("You cannot delete this email until you perform an action!")
            bStop = True
        Else
            'no action needed
            FilePath = My.Application.Info.DirectoryPath & "\saves\" & PlayerList.Item(UserLoaded).GetUserName & ".pyr"
            ' The per-file lock limit is raised on the shared engine before the database is opened
            ' for writing.
            DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)

            db = DAODBEngine_definst.OpenDatabase(FilePath, True, False, ";pwd=DB_PASSWORD")

            EmailTable = db.OpenRecordset("SELECT * FROM Emails WHERE ID = " & intEmailID)

            EmailTable.Delete()
            EmailTable.Close()
            db.Close()
        End If

        ' The inbox is reloaded whether or not the delete happened. CheckEmail resets
        ' intCurrentRow to 0 when any emails remain.
        intCurrentRow = -1
        ClearEmail()
        EmailGrid.Visible = False
        CheckEmail()

    End Sub

    Private Sub DisplayEmail()

        ' set/uncheck read variable
        Dim FilePath As String
        Dim db As DAO.Database
        Dim EmailTable As DAO.Recordset
        Dim shortDay As Short

        ' Needs intEmailID and intCurrentRow set by the caller. The record is fetched by ID, but
        ' navigation and action buttons use the grid row.
        FilePath = My.Application.Info.DirectoryPath & "\saves\" & PlayerList.Item(UserLoaded).GetUserName & ".pyr"
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(FilePath, True, False, ";pwd=DB_PASSWORD")

        EmailTable = db.OpenRecordset("SELECT * FROM Emails WHERE ID = " & intEmailID)
        labFrom.Text = EmailTable.Fields("From").Value
        labDate.Text = ConvertDate(EmailTable.Fields("Day").Value)
        shortDay = EmailTable.Fields("Day").Value
        labSubject.Text = EmailTable.Fields("Subject").Value
        txtEmail.Text = EmailTable.Fields("Message").Value
        ' Player and Type are kept in fields so the action-button choice below and other handlers
        ' can use them after the recordset is closed.
        intUser = EmailTable.Fields("Player").Value
        sEmailType = EmailTable.Fields("Type").Value
        ' DAO only writes a field between Edit and Update. Setting Read to 1 makes the next
        ' CheckEmail draw this row in a regular font.
        EmailTable.Edit()
        EmailTable.Fields("Read").Value = 1
        EmailTable.Update()
        EmailTable.Close()
        db.Close()

        ' For example, with 5 rows and intCurrentRow 4, butLast shows and butNext is hidden.
        If intCurrentRow = 0 Then
            butLast.Visible = False
        Else
            butLast.Visible = True
        End If
        If intCurrentRow = EmailGrid.RowCount - 1 Then
            butNext.Visible = False
        Else
            butNext.Visible = True
        End If

        butDelete.Visible = True
        ' Buttons 1 and 3 become live only when the grid flag is "Y" and the stored type matches.
        ' A "Y" email of another type falls to the else branch, so butDelete_Click's button check
        ' lets it pass, but DeleteEmail still refuses it on the flag.
        If EmailGrid.Item(3, intCurrentRow).Value = "Y" And sEmailType = "xxx" Then
            bAction(1).Text = "xxx"
            bAction(2).Text = ""
            bAction(3).Text = "xxx"

            bAction(1).Enabled = True
            bAction(2).Enabled = False
            bAction(3).Enabled = True
        Else
            ' Other emails get a single space and disabled buttons, which lets butDelete_Click
            ' allow deletion.
            bAction(1).Text = " "
            bAction(2).Text = " "
            bAction(3).Text = " "

            bAction(1).Enabled = False
            bAction(2).Enabled = False
            bAction(3).Enabled = False
        End If

    End Sub

    Private Sub EmailGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EmailGrid.CellClick
        ' Both grid handlers share this guard, so selection changes caused by CheckEmail's reload
        ' are ignored. Each accepted event rewrites the Read field in the database.
        If Not bCheckingEmail = True Then

            If EmailGrid.RowCount > 0 Then
                intCurrentRow = EmailGrid.CurrentRow.Index
                intEmailID = EmailGrid.Item(4, intCurrentRow).Value
                DisplayEmail()
            End If
        End If
    End Sub

    Private Sub EmailGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailGrid.SelectionChanged
        If Not bCheckingEmail = True Then
            If EmailGrid.RowCount > 0 Then
                intCurrentRow = EmailGrid.CurrentRow.Index
                intEmailID = EmailGrid.Item(4, intCurrentRow).Value
                DisplayEmail()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identifies the clicked button by name and disables all three, so an email's action cannot be
    ''' triggered twice. Once they are disabled, butDelete_Click no longer blocks on the buttons.
    ''' </summary>
    Private Sub Action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Any clicks on form disable the action buttons
        Dim intIndex As Short
        Dim intAction As Short

        PlayNonLoopSound(True, BEEP_SOUND)

        For intIndex = 1 To 3
            If bAction(intIndex).Name = sender.name Then
                intAction = intIndex
            End If
            'Disable buttons after one is clicked 
            bAction(intIndex).Enabled = False
        Next intIndex

    End Sub

    '================================================'
    ' ******************** NEWS ******************** '
    '================================================'

    Public Sub ShowNews()
        ' News is a public variable - below picks up news stories that occurred
        ' on the day the player ends their turn
        ' Print if you own a stock or it effects one player's stock

        Dim bOkToPrint As Boolean
        ' Rebuilds the news grid from the previous turn's stories. Each story that passes the
        ' filter gets a title row coloured by its team and a grey body row, with a blank spacer
        ' row before every story after the first.
        Dim db As DAO.Database
        Dim table As DAO.Recordset
        Dim intIndex As Short
        Dim intNewsCount As Integer

        'Disable
        NewsGrid.Visible = False

        'Clear 
        dtNews.Clear()

        ' Starting at -1 makes the first title land on row 0 with no spacer above it. For example,
        ' two stories give title 0, body 1, spacer 2, title 3 and body 4.
        intNewsCount = -1

        ' The working file is opened exclusive and read-only, with no password in the connect
        ' string.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.rentelio", True, True)

        ' Stories are taken from the day before the current turn, highest StoryValue first.
        table = db.OpenRecordset("SELECT * FROM MediaNews WHERE Day = " & GameInfo.Turn - 1 & " ORDER BY StoryValue Desc")

        Do While Not table.EOF

            'MY NEWS ON?
            If chkMyNewsOff.Visible = True Then
                ' While chkMyNewsOff is visible, every story passes. Otherwise only stories whose
                ' RefID matches one of the player's held stock IDs are shown.
                bOkToPrint = True
            Else
                'Check if you own a stock
                bOkToPrint = False

                For intIndex = 1 To 500
                    'NewsGrid is RefID on table
                    If PlayerList.Item(UserLoaded).GetStocksHeld(intIndex) = table.Fields("RefID").Value Then
                        bOkToPrint = True
                        ' Setting the counter to 500 ends the For loop once Next steps past it, so
                        ' the search stops at the first match.
                        intIndex = 500
                    End If
                Next intIndex

            End If

            'STORY VALUE - data stored with all stories, only new ones are worthy of being display (1) - Old (0)
            If bOkToPrint = True AndAlso table.Fields("StoryValue").Value >= 1 Then


                'HEADER'
                If intNewsCount > -1 Then

                    intNewsCount = intNewsCount + 1
                    ' Spacer rows get pid 0, so clicking them opens nothing. Their black text on
                    ' dark grey matches the background colour.
                    dtNews.Rows.Add("", 0)

                    'Set colors
                    NewsGrid.Item(0, intNewsCount).Style.BackColor = Color.FromArgb(45, 45, 45)
                    NewsGrid.Item(0, intNewsCount).Style.ForeColor = Color.Black
                    NewsGrid.Item(0, intNewsCount).Style.SelectionBackColor = Color.FromArgb(45, 45, 45)
                    NewsGrid.Item(0, intNewsCount).Style.SelectionForeColor = Color.Black

                End If

                intNewsCount = intNewsCount + 1
                dtNews.Rows.Add(table.Fields("Title").Value, table.Fields("RefID").Value)

                'Set colors
                If table.Fields("MainTeam").Value > 0 Then
                    ' MainTeam indexes TeamList, and that team's RGB values colour the title row
                    ' in both normal and selected states.
                    NewsGrid.Item(0, intNewsCount).Style.BackColor = Color.FromArgb(TeamList.Item(table.Fields("MainTeam").Value).R, TeamList.Item(table.Fields("MainTeam").Value).G, TeamList.Item(table.Fields("MainTeam").Value).B)
                    NewsGrid.Item(0, intNewsCount).Style.SelectionBackColor = Color.FromArgb((TeamList.Item(table.Fields("MainTeam").Value).R), TeamList.Item(table.Fields("MainTeam").Value).G, TeamList.Item(table.Fields("MainTeam").Value).B)
                Else
                    ' Stories with no main team get a black title row.
                    NewsGrid.Item(0, intNewsCount).Style.BackColor = Color.Black
                    NewsGrid.Item(0, intNewsCount).Style.SelectionBackColor = Color.Black
                End If
                NewsGrid.Item(0, intNewsCount).Style.ForeColor = Color.White
                NewsGrid.Item(0, intNewsCount).Style.SelectionForeColor = Color.White


                'BODY'
                intNewsCount = intNewsCount + 1
                ' The body row repeats the RefID, so clicking either the title or the body opens
                ' the same stock.
                dtNews.Rows.Add(table.Fields("Story").Value, table.Fields("RefID").Value)

                'Set colors
                NewsGrid.Item(0, intNewsCount).Style.BackColor = Color.FromArgb(45, 45, 45)
                NewsGrid.Item(0, intNewsCount).Style.ForeColor = Color.White
                NewsGrid.Item(0, intNewsCount).Style.SelectionBackColor = Color.FromArgb(45, 45, 45)
                NewsGrid.Item(0, intNewsCount).Style.SelectionForeColor = Color.White

            End If

            table.MoveNext()
        Loop

        table.Close()

        db.Close()

        '-- TURN ON --'
        NewsGrid.Visible = True


    End Sub

    Private Sub NewsGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles NewsGrid.CellClick

        ' When clicking on a header line (team) load the trading window to this teams stock information
        If e.RowIndex > -1 Then
            ' RowIndex -1 is the column header. A pid of 0 marks a spacer row; any positive RefID
            ' is passed to the trade window.
            If NewsGrid.Item(1, e.RowIndex).Value > 0 Then
                ' Click on the name to load up and display to team stock data
                frmTradeWindow.FindID(NewsGrid.Item(1, e.RowIndex).Value)
            End If
        End If

    End Sub

    Private Sub butTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTrade.Click

        ' Trade Button is created but then the trading screen is selected
        PlayNonLoopSound(True, BEEP_SOUND)
        frmTradeWindow.Visible = True
        frmTradeWindow.BringToFront()

    End Sub

    Private Sub butTweet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTweet.Click

        'Media icon loads social media page
        PlayNonLoopSound(True, BEEP_SOUND)
        ' The social media page is refreshed before it is shown, so it reflects the current state
        ' rather than its last display.
        frmSocialMedia.RefreshPage()
        frmSocialMedia.Visible = True
        frmSocialMedia.BringToFront()

    End Sub

    Private Sub PortfolioGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PortfolioGrid.CellEnter
        ' Fires on every cell entry, including keyboard moves, and passes the hidden ID from
        ' column 8 to the trade window.
        If e.RowIndex > -1 Then
            'ID
            frmTradeWindow.FindID(PortfolioGrid.Item(8, e.RowIndex).Value)
        End If

    End Sub

    '===================================================='
    ' ******************** MULTIPLAYER ******************** '
    '===================================================='

    Private Sub butUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpload.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        'Save multiplayer binary then switch computers
        If GameInfo.IsMP = True Then
            ' Repeats the multiplayer check, although SizeForm already hides this button in single
            ' player.
            CreateMPBinary()
        End If

    End Sub

    '========================================================'
    ' ******************** MY NEWS TOGGLE ******************** '
    '========================================================'

    Private Sub chkMyNewsOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMyNewsOff.Click
        ' The two controls act as one toggle whose state is which one is visible. Hiding
        ' chkMyNewsOff makes ShowNews show only stories about held stocks.
        chkMyNewsOn.Visible = True
        chkMyNewsOff.Visible = False

        'Recent news
        ShowNews()
    End Sub

    Private Sub chkMyNewsOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMyNewsOn.Click
        ' Making chkMyNewsOff visible again lets every story from the previous turn through.
        chkMyNewsOn.Visible = False
        chkMyNewsOff.Visible = True

        'Recent news
        ShowNews()
    End Sub


End Class
