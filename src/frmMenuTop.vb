' The form is the menu bar docked at the top of the main window. It lists the active users in a
' combo box and sends each selection to the matching office form. Its buttons open other forms,
' toggle sound and save the game. The largest handler advances one turn: in multiplayer games
' ProcessMP first settles the queued orders, then every roster is simulated, player stocks get new
' stats and prices, rows go into the working database, dividends are paid and mailed, and the
' quarter and year move on. The methods share module-level state (UserLoaded, PlayerList,
' StockList, TeamList, GameInfo), and the bLoaded flag keeps the combo handler quiet while
' LoadUser rebuilds the list.
Option Explicit On

Imports System.Runtime.InteropServices

''' <summary>
''' The form is made a child of frmBackground when it loads, so it has to be shown after that parent
''' exists.
''' </summary>
Public Class frmMenuTop
    ''' <summary>
    ''' ShowExecute is the ANSI shell entry point, used only by butHelp_Click. There it gets an
    ''' empty operation string, so the file's default verb is used, and nShowCmd 1, which is
    ''' SW_SHOWNORMAL. The returned value is ignored.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' False while LoadUser rebinds cmbUser, so the SelectedIndexChanged events raised by the
    ''' rebinding neither change UserLoaded nor open an office. It is set True before the final
    ''' selection loop, so that selection does run the handler.
    ''' </summary>
    Private bLoaded As Boolean
    ''' <summary>
    ''' The list bound to cmbUser. A position in this list is the same as the combo's row index,
    ''' which is how LoadUser turns UserLoaded back into a SelectedIndex.
    ''' </summary>
    Private VDP_Array As New ArrayList()

    ''' <summary>
    ''' The form's position and the sound state are set up here, and then the bottom menu is shown.
    ''' </summary>
    Private Sub frmMenuTop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.Dock = DockStyle.Top
        ' fraMenu is placed by width alone. A width of 1920 puts it at Left 401, while 1280 puts
        ' it at 36.
        If Me.Width >= 1620 Then
            fraMenu.Left = 401
        Else
            fraMenu.Left = 36
        End If

        ' butSoundOn is visible exactly when g_iSound is not zero. The two sound click handlers
        ' keep this same pairing.
        If g_iSound = 0 Then
            butSoundOn.Visible = False
        Else
            butSoundOn.Visible = True
        End If

        frmMenuBottom.Show()
    End Sub
    ''' <summary>
    ''' The property is read when the window handle is created, so the composited style covers the
    ''' form and its child controls from the first paint.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, ORed in so the base form's extended styles are kept.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Turns on double buffering, user painting and painting only in WM_PAINT. UpdateStyles is
    ''' needed before the new style bits take effect on the existing window.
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
    ''' Fills cmbUser with the active players sorted by name, adds a Game Master row with value 0 in
    ''' multiplayer games, and reselects the row whose value equals UserLoaded. The user lists are
    ''' 1-based parallel arrays and index 0 is never used. It then makes the bar and combo visible
    ''' and refreshes the date display.
    ''' </summary>
    Public Sub LoadUser()
        Dim sList() As String
        Dim iList() As Short
        Dim iUsers As Short
        Dim iTempPlayerID As Short
        Dim sTempName As String
        Dim I As Short
        Dim J As Short

        ' Sizing both arrays to Count gives indices 0 to Count, which leaves room for every player
        ' from index 1 even if all are active. With no players there is still one unused element.
        ReDim sList(PlayerList.Count())
        ReDim iList(PlayerList.Count())

        bLoaded = False
        iUsers = 0
        ' Only active players are copied, packed from index 1. For example, active "Zed" with ID
        ' 3, then an inactive player, then active "Amy" with ID 7 give sList = Zed, Amy, iList =
        ' 3, 7 and iUsers = 2.
        For I = 1 To PlayerList.Count()
            If PlayerList.Item(I).Active = True Then
                iUsers = iUsers + 1
                sList(iUsers) = PlayerList.Item(I).GetUserName()
                iList(iUsers) = PlayerList.Item(I).PlayerID
            End If
        Next I
        'Sort alphabetically 
        For I = 1 To iUsers
            ' This is a bubble sort of iUsers passes over adjacent pairs. Each swap moves the ID
            ' along with its name so the pairs stay matched. In the example above, "Zed" > "Amy"
            ' swaps them into Amy/7, Zed/3. The comparison uses whatever string comparison mode is
            ' in effect for the project.
            For J = 1 To iUsers - 1
                If sList(J) > sList(J + 1) Then
                    sTempName = sList(J)
                    sList(J) = sList(J + 1)
                    sList(J + 1) = sTempName
                    iTempPlayerID = iList(J)
                    iList(J) = iList(J + 1)
                    iList(J + 1) = iTempPlayerID
                End If
            Next J
        Next I
        VDP_Array.Clear()
        ' The combo's Items collection cannot be changed while DataSource is set, so the binding
        ' is dropped first. Rebinding to the same ArrayList after it has changed also makes the
        ' control read the list again.
        cmbUser.DataSource = Nothing
        cmbUser.Items.Clear()
        For I = 1 To iUsers
            VDP_Array.Add(New ValueDescriptionPair(iList(I), sList(I)))
        Next
        ' The Game Master row is added after the sort, so it is always last. iUsers is incremented
        ' so the selection loop below also checks that row.
        If GameInfo.IsMP Then
            VDP_Array.Add(New ValueDescriptionPair(0, "***Game Master***"))
            iUsers = iUsers + 1
        End If
        ' DisplayMember and ValueMember name the Description and Value properties of
        ' ValueDescriptionPair. They are set before DataSource so the binding uses them at once.
        With cmbUser
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = VDP_Array
        End With

        ' Binding selects the first row by default. This clears that selection while bLoaded is
        ' still False, so the handler ignores the change.
        cmbUser.SelectedIndex = -1
        bLoaded = True

        ' VDP_Array(I).value is resolved at run time because ArrayList items are Object. Every
        ' matching row sets the index, so with duplicate values the last match wins. If nothing
        ' matches, the selection stays at -1. In multiplayer games a UserLoaded of 0 selects the
        ' Game Master row.
        For I = 0 To iUsers - 1
            If VDP_Array(I).value = UserLoaded Then
                cmbUser.SelectedIndex = I
            End If
        Next I
        Me.Visible = True
        cmbUser.Visible = True
        ShowDate()
    End Sub

    ''' <summary>
    ''' Nothing runs until LoadUser has set bLoaded. In multiplayer games g_iPopUpState alternates.
    ''' From 0, a selection sets it to 1 and opens the office. From 1, the next selection opens
    ''' frmLoadLeague, closes frmOffice and goes back to 0. Single-player games always open the
    ''' office.
    ''' </summary>
    Private Sub cmbUser_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUser.SelectedIndexChanged
        If bLoaded Then
            ' When the selection is cleared, SelectedValue is Nothing, and converting Nothing to
            ' Short gives 0.
            UserLoaded = CType(cmbUser.SelectedValue, Short)
            If (GameInfo.IsMP) Then
                If (g_iPopUpState = 1) Then
                    frmLoadLeague.Show()
                    ' Only the row position is copied, so frmLoadLeague's list has to be in the
                    ' same order for the same user to be picked.
                    frmLoadLeague.cmbUsers.SelectedIndex = cmbUser.SelectedIndex
                    frmOffice.Close()
                    g_iPopUpState = 0
                Else
                    g_iPopUpState = 1
                    ShowOffice()
                End If
            Else
                ShowOffice()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works out UserLoaded from the current combo value and opens the matching office. Value 0, or
    ''' no selection, means the Game Master, who gets frmCommishOffice. Any other value gets
    ''' frmOffice. UnloadActiveForms receives the name of the form that was just shown.
    ''' butEmail_Click and butOffice_Click both go through this method, so they always follow the
    ''' combo rather than the earlier UserLoaded.
    ''' </summary>
    Public Sub ShowOffice()
        ' When nothing is selected, SelectedValue is Nothing, and the late-bound comparison treats
        ' that as zero, so the Game Master branch runs.
        If cmbUser.SelectedValue > 0 Then
            ' The selected value is used directly as an index into PlayerList. For example, with
            ' value 4 and PlayerList.Item(4).PlayerID = 0, UserLoaded becomes 1. With a PlayerID
            ' above 0, UserLoaded becomes 4.
            If PlayerList.Item(cmbUser.SelectedValue).PlayerID > 0 Then
                UserLoaded = CType(cmbUser.SelectedValue, Short)
            Else
                UserLoaded = 1 ' CommishID
            End If
        Else
            UserLoaded = 0 ' *** GameMaster ***
        End If
        If UserLoaded = 0 Then
            frmCommishOffice.Show()
            frmCommishOffice.Visible = True
            UnloadActiveForms("frmCommishOffice")
        Else
            ' frmOffice.ShowOffice refreshes the office contents for the UserLoaded that was just
            ' set.
            frmOffice.Show()
            frmOffice.ShowOffice()
            frmOffice.Visible = True
            UnloadActiveForms("frmOffice")
        End If
    End Sub

    Private Sub butMain_Click(sender As Object, e As EventArgs) Handles butMain.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmExitGame.Show()
    End Sub

    ''' <summary>
    ''' Saving has three stages. First, the current save's main file, career file and .pyr files are
    ''' copied into saves\backups\&lt;current name&gt;. Next, if there is no folder for the chosen
    ''' name yet, the current folder's .pyr files and career file are copied into a new one.
    ''' Finally, the save name is switched and the game is written to the chosen path.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim iResponse As Integer
        Dim sResponse As String
        Dim sName As String
        Dim sOld As String
        Dim sNew As String
        Dim sCopy As String
        Dim saveFileDialog As New SaveFileDialog()

        PlayNonLoopSound(True, BEEP_SOUND)
        ' The dialog opens in saves under the application folder and proposes the current save
        ' name. The path the user chooses is used as given, even if it lies outside that folder.
        saveFileDialog.InitialDirectory = My.Application.Info.DirectoryPath + "\saves"
        saveFileDialog.Title = "Available Saved Games"
        saveFileDialog.DefaultExt = "*.rentelio"
        saveFileDialog.Filter = "RENTELIO Saves|*.rentelio"
        saveFileDialog.FileName = GameInfo.GetSaveName() + ".rentelio"

        ' ShowDialog returns a DialogResult, which is held here as an Integer. Only Cancel stops
        ' the save.
        iResponse = saveFileDialog.ShowDialog()
        If iResponse = DialogResult.Cancel Then Exit Sub
        ' working.rentelio is the database that butAdvance_Click writes to, so the dialog may not
        ' target it.
        If System.IO.Path.GetFileName(saveFileDialog.FileName) = "working.rentelio" Then
            MsgBox("You cannot overwrite the working.rentelio file!")
            Exit Sub
        End If

        'save game to file(s)
        If (frmNotes.Visible) Then frmNotes.Close()

        'OVERWRITING EXISTING GAME?
        'Create saves/backups folder (if required)
        sResponse = Dir(My.Application.Info.DirectoryPath + "\saves\backups", vbDirectory)
        If sResponse = "" Then
            MkDir(My.Application.Info.DirectoryPath + "\saves\backups")
        End If

        'Save working copy to backups folder
        sResponse = Dir(My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName(), vbDirectory)
        ' The backup folder keeps only the latest copy, so its .pyr and .rentelio files are deleted
        ' before copying.
        If sResponse = "" Then
            MkDir(My.Application.Info.DirectoryPath + "\saves\backups\" + GameInfo.GetSaveName())
        Else 'Delete pyr files 
            ' Kill accepts wildcards but raises an error when nothing matches, so each delete is
            ' guarded by fileExists.
            If fileExists(My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\*.pyr") Then Kill(My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\*.pyr")
            If fileExists(My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\*.rentelio") Then Kill(My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\*.rentelio")
        End If
        ' sOld first holds the current save's main file. It is reused below as a loop variable,
        ' and then for the path the user chose.
        sOld = My.Application.Info.DirectoryPath + "\saves\" & GameInfo.GetSaveName() & ".rentelio"
        ' FileCopy raises an error if saves\<name>.rentelio or its career.rentelio is missing.
        FileCopy(sOld, My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\" & GameInfo.GetSaveName() & ".rentelio")
        FileCopy(My.Application.Info.DirectoryPath + "\saves\" & GameInfo.GetSaveName() & "\career.rentelio", My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\career.rentelio")
        sName = "*.pyr"
        sNew = My.Application.Info.DirectoryPath + "\saves\" & GameInfo.GetSaveName() & "\"
        ' Calling Dir with a pattern returns the first match, and each Dir() call with no
        ' arguments returns the next one until "" ends the loop. Dir keeps a single shared search
        ' state, so no other Dir call may run inside this loop.
        sResponse = Dir(sNew & sName, vbNormal)
        While sResponse <> ""
            sOld = sNew & sResponse
            FileCopy(sOld, My.Application.Info.DirectoryPath + "\saves\backups\" & GameInfo.GetSaveName() & "\" & sResponse)
            sResponse = Dir()
        End While

        'Save working copy
        sOld = saveFileDialog.FileName
        ' Makes sure the saves folder exists before the per-name folder is created inside it.
        sResponse = Dir(My.Application.Info.DirectoryPath + "\saves", vbDirectory)
        If sResponse = "" Then
            MkDir(My.Application.Info.DirectoryPath + "\saves\")
        End If

        ' When saving under a new name, the old save's .pyr files and career.rentelio are copied into a
        ' new folder. If that folder already exists, nothing is copied into it.
        sResponse = Dir(My.Application.Info.DirectoryPath + "\saves\" & System.IO.Path.GetFileNameWithoutExtension(saveFileDialog.FileName), vbDirectory)
        'is this a new game (you don't need a previously stored one)?
        If sResponse = "" Then
            ' copy the file
            MkDir(My.Application.Info.DirectoryPath + "\saves\" & System.IO.Path.GetFileNameWithoutExtension(saveFileDialog.FileName))

            sName = "*.pyr"
            ' The source is still the current save's folder, because GetSaveName has not changed
            ' yet.
            sNew = My.Application.Info.DirectoryPath + "\saves\" & GameInfo.GetSaveName() & "\"
            sResponse = Dir(sNew & sName, vbNormal)
            While sResponse <> ""
                sCopy = sNew & sResponse
                FileCopy(sCopy, My.Application.Info.DirectoryPath + "\saves\" & System.IO.Path.GetFileNameWithoutExtension(saveFileDialog.FileName) & "\" & sResponse)
                sResponse = Dir()
            End While

            FileCopy(My.Application.Info.DirectoryPath + "\saves\" & GameInfo.GetSaveName() & "\career.rentelio", My.Application.Info.DirectoryPath + "\saves\" & System.IO.Path.GetFileNameWithoutExtension(saveFileDialog.FileName) & "\career.rentelio")
        End If

        ' The save name has to change only after every copy above, since those copies use
        ' GetSaveName as their source folder. Doing it earlier would make source and destination
        ' the same.
        GameInfo.SetSaveName(System.IO.Path.GetFileNameWithoutExtension(saveFileDialog.FileName))
        ' The game data is written to the path the user chose, and IsSaved records that the game
        ' is now saved.
        StoreBinary(sOld)
        IsSaved = True
        MsgBox("Your game was successfully saved!")
    End Sub

    ''' <summary>
    ''' Turning sound off clears g_iSound and hides this button. butSoundOff_Click restores both.
    ''' </summary>
    Private Sub butSoundOn_Click(sender As Object, e As EventArgs) Handles butSoundOn.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        g_iSound = 0
        butSoundOn.Visible = False
    End Sub

    Private Sub butSoundOff_Click(sender As Object, e As EventArgs) Handles butSoundOff.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        g_iSound = 1
        butSoundOn.Visible = True
    End Sub

    Private Sub butHelp_Click(sender As Object, e As EventArgs) Handles butHelp.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        ' The help PDF in the help folder opens through the shell with no owner window.
        ShellExecute(0&, "", My.Application.Info.DirectoryPath + "\help\RENTELIOHelp.pdf", "", "", 1)
    End Sub

    Private Sub butCredits_Click(sender As Object, e As EventArgs) Handles butCredits.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmCredits.Show()
    End Sub

    ''' <summary>
    ''' TimesToSim is reset first. The Game Master gets the commissioner office. Any other user goes
    ''' through ShowOffice, which sets UserLoaded again from the combo, and then the office shows
    ''' that user's email.
    ''' </summary>
    Private Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        TimesToSim = 0
        If UserLoaded = 0 Then
            frmCommishOffice.Show()
            UnloadActiveForms("frmCommishOffice")
        Else
            ShowOffice()
            frmOffice.DisplayUser()
            frmOffice.ShowEmail()
            UnloadActiveForms("frmOffice")
        End If
    End Sub

    Private Sub butClipboard_Click(sender As Object, e As EventArgs) Handles butClipboard.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        ' The notepad opens only for a real user (UserLoaded above 0), never for the Game Master.
        If UserLoaded > 0 Then
            frmNotes.ShowNotes()
        End If
    End Sub

    Private Sub butClipboard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClipboard.MouseEnter
        ToolTip1.SetToolTip(butClipboard, "Notepad")
    End Sub

    ''' <summary>
    ''' Simulates one quarter. The buttons and the ticker timer are disabled and a progress popup is
    ''' shown. Multiplayer orders are settled. Each team's roster is played through 20 ticks in
    ''' three groups, and each player stock's slot-2 stats are derived from its slot-1 values.
    ''' Prices and stats are written to the working database, and team index stocks are repriced.
    ''' Dividends are paid and mailed, news is made, and the quarter and year advance. The stat
    ''' setters and getters take a slot number: slot 2 is copied to slot 3 before slot 2 is rebuilt
    ''' from slot 1.
    ''' </summary>
    Private Sub butAdvance_Click(sender As Object, e As EventArgs) Handles butAdvance.Click
        Dim bUpdatedPortfolio As Boolean

        Dim iRand As Short
        Dim iChange As Double

        Dim iPriceDivisor As Double

        Dim dTempNum1 As Double
        Dim dTempNum2 As Double
        Dim dTempNum3 As Double
        Dim dPlayingAV As Double

        Dim iTickerNum As Short
        Dim iTicksPlayed(4) As Short
        Dim dTotalAV As Double
        Dim dMin() As Double
        Dim dAV() As Double
        Dim oPlayer As clsPlayer
        Dim oStock As clsStock
        Dim oTransaction As clsTransaction
        Dim iMinDist() As Double
        Dim iTank() As Double
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim db As DAO.Database
        Dim StockPriceRS As DAO.Recordset
        Dim StatsRS As DAO.Recordset
        Dim Season As New CNewSeason

        ' Every array leaves index 0 unused. dAV, dMin and iMinDist serve up to four roster
        ' players at a time, and iTank has one entry for each of the three roster groups.
        ReDim dMin(4)
        ReDim dAV(4)
        ReDim iMinDist(4)
        ReDim iTank(3)

        PlayNonLoopSound(True, BEEP_SOUND)
        butAdvance.Enabled = False
        butAction.Enabled = False
        imgAdvanceDisabled.Visible = True
        frmMenuBottom.TickerTimer.Enabled = False

        With frmPopup
            .Show()
            .imgProgressBar.Width() = 0
            .imgProgressBar.Visible = True
            ' iProgress is the progress total. iIncrements goes up once per player stock in the
            ' pricing loop and once per user in the dividend loop, and is then forced to iProgress
            ' before the popup closes.
            iProgress = PlayerList.Count() + StockList.Count() + 1
            iIncrements = 0
            .labMessage.Text = ("Simulating Turn")
            ' DoEvents lets the popup paint before the long synchronous work that follows.
            System.Windows.Forms.Application.DoEvents()
        End With

        If (GameInfo.IsMP) Then
            ' Orders are settled at the SharePrice values from before this turn's repricing.
            ProcessMP()
        End If
        ' The per-file lock limit is raised before opening, because the stock loops below add two
        ' records per stock in one session. The second and third OpenDatabase arguments open the
        ' file exclusively and for writing.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath + "\saves\working.rentelio", True, False)
        StockPriceRS = db.OpenRecordset("StockPrices")
        StatsRS = db.OpenRecordset("Stats")

        'Set all stock total stats last season's totals
        For I = 1 To StockList.Count()
            ' Slot 2 is copied into slot 3 before slot 2 is rebuilt. A stock that is not trading
            ' keeps all of its slots unchanged.
            If StockList.Item(I).Trading Then
                With StockList.Item(I)
                    .SetAST(.GetAST(2), 3)
                    .SetBLK(.GetBLK(2), 3)
                    .SetFG3A(.GetFG3A(2), 3)
                    .SetFG3M(.GetFG3M(2), 3)
                    .SetFG2A(.GetFG2A(2), 3)
                    .SetFG2M(.GetFG2M(2), 3)
                    .SetFTA(.GetFTA(2), 3)
                    .SetFTM(.GetFTM(2), 3)
                    .SetGP(.GetGP(2), 3)
                    .SetMIN(.GetMIN(2), 3)
                    .SetPTS(.GetPTS(2), 3)
                    .SetREB(.GetREB(2), 3)
                    .SetSTL(.GetSTL(2), 3)
                    .SetTOV(.GetTOV(2), 3)
                End With
            End If
        Next I

        'set M.P. minutes to 0
        For J = 1 To 3
            iTank(J) = 0
        Next J  'J = 1 To 3

        For I = 1 To StockList.Count()
            If StockList.Item(I).Trading Then
                With StockList.Item(I)
                    ' GP and MIN in slot 2 are zeroed for every trading stock. A stock that gets
                    ' no simulated ticks therefore ends with GP 0 and skips stat generation
                    ' further down.
                    .SetMIN(0, 2)
                    .SetGP(0, 2)
                End With
            End If
        Next I  'I = 1 To StockList.Count()

        'Simulate games

        For I = 1 To TeamList.Count()
            'build a stock array
            dTotalAV = 0
            ' Each filled roster slot gets its AV. An AV of 13 or more may drop: a Rand(1,100)
            ' result of 1 to 5 subtracts 2, and 6 to 30 subtracts 1. For example, AV 15 becomes 13
            ' on a roll of 3, 14 on a roll of 20, and stays 15 on a roll of 50. AV 12 never
            ' changes. Empty slots contribute 0.
            For J = 1 To 4
                If TeamList.Item(I).GetPlayers(J) > 0 Then
                    iChange = GetAV(TeamList.Item(I).GetPlayers(J))
                    If iChange >= 13 Then
                        iRand = CType(Rand(1, 100), Short)
                        If iRand <= 5 Then
                            iChange = iChange - 2
                        ElseIf iRand <= 30 Then
                            iChange = iChange - 1
                        End If
                    End If
                    dAV(J) = iChange
                    dTotalAV = dTotalAV + dAV(J)
                Else
                    dAV(J) = 0
                End If
                ' dMin sums minutes. It and iTicksPlayed must reset here because slots 1 to 4 are
                ' reused for players 5 to 8 and 9 to 10.
                iTicksPlayed(J) = 0
                dMin(J) = 0
            Next J
            ' On each of 20 ticks, every player sits out when Rand(1,1000) gives 125 or less, and
            ' that player's AV is taken out of the pool this tick.
            For K = 1 To 20  'iTicks
                dPlayingAV = dTotalAV
                For J = 1 To 4
                    iTickerNum = CType(Rand(1, 1000), Short)
                    If iTickerNum <= 125 Then
                        dPlayingAV = dPlayingAV - dAV(J)
                        iMinDist(J) = 0
                    Else
                        iMinDist(J) = dAV(J)
                    End If
                Next J
                'distribute minutes
                For J = 1 To 4
                    ' iMinDist is 0 for a player who sat out this tick or has no AV. The division
                    ' therefore only runs for a playing player, whose AV is part of dPlayingAV. A
                    ' tick where everyone sits out adds nothing.
                    If iMinDist(J) > 0 Then
                        'Minutes available this player = (Minutes not played yet)*(This Player's minutes)/(Stat points remaining)
                        dTempNum1 = ((iMinDist(J) / dPlayingAV) * 96)
                        ' Shares above 38 are trimmed. Above 42 the result is Rand(40,42). From 38
                        ' to 42 it is Rand(38, share rounded to Integer), and that conversion
                        ' rounds halves to even. The result is also capped at AV*4.5, and the
                        ' minutes cut off go into iTank. For example, 38.4 becomes 38 and adds 0.4
                        ' to the tank. An AV of 8 playing alone would get 96, drawn down to 40–42
                        ' and then capped at 36.
                        If dTempNum1 > 38 Then
                            If dTempNum1 > 42 Then
                                dTempNum3 = Rand(40, 42)
                            Else
                                dTempNum3 = Rand(38, CType(dTempNum1, Integer))
                            End If
                            If dTempNum3 > (iMinDist(J) * 4.5) Then
                                dTempNum3 = iMinDist(J) * 4.5
                            End If
                            iTank(1) = iTank(1) + (dTempNum1 - dTempNum3)
                            dTempNum1 = dTempNum3
                        End If
                        ' Minutes and ticks are only counted on ticks the player actually played.
                        dMin(J) = dMin(J) + dTempNum1
                        iTicksPlayed(J) = iTicksPlayed(J) + 1
                    End If
                Next J
            Next K  'K = 1 To iTicks
            ' GP becomes the number of ticks played, and MIN becomes the average minutes per
            ' played tick. For example, 18 ticks totalling 576 minutes give GP 18 and MIN 32.
            ' Slots that are empty or never played keep the zeros set earlier.
            For J = 1 To 4
                If TeamList.Item(I).GetPlayers(J) > 0 And iTicksPlayed(J) > 0 Then
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetGP(iTicksPlayed(J), 2)
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetMIN(dMin(J) / iTicksPlayed(J), 2)
                End If
            Next J
            'Players #5 - #8
            dTotalAV = 0
            For J = 5 To 8
                If TeamList.Item(I).GetPlayers(J) > 0 Then
                    iChange = GetAV(TeamList.Item(I).GetPlayers(J))
                    If iChange >= 13 Then
                        iRand = CType(Rand(1, 100), Short)
                        If iRand <= 5 Then
                            iChange = iChange - 2
                        ElseIf iRand <= 30 Then
                            iChange = iChange - 1
                        End If
                    End If
                    dAV(J - 4) = iChange
                    dTotalAV = dTotalAV + dAV(J - 4)
                Else
                    dAV(J - 4) = 0
                End If
                iTicksPlayed(J - 4) = 0
                dMin(J - 4) = 0
            Next J
            For K = 1 To 20  'iTicks
                dPlayingAV = dTotalAV
                For J = 1 To 4
                    iTickerNum = CType(Rand(1, 1000), Short)
                    If iTickerNum <= 125 Then
                        dPlayingAV = dPlayingAV - dAV(J)
                        iMinDist(J) = 0
                    Else
                        iMinDist(J) = dAV(J)
                    End If
                Next J
                'distribute minutes
                For J = 1 To 4
                    If iMinDist(J) > 0 Then
                        'Minutes available this player = (Minutes not played yet)*(This Player's minutes)/(Stat points remaining)
                        dTempNum1 = iMinDist(J) / dPlayingAV * 96
                        If dTempNum1 > 38 Then
                            If dTempNum1 > 42 Then
                                dTempNum3 = Rand(40, 42)
                            Else
                                dTempNum3 = Rand(38, CType(dTempNum1, Integer))
                            End If
                            If dTempNum3 > iMinDist(J) * 4.5 Then
                                dTempNum3 = iMinDist(J) * 4.5
                            End If
                            iTank(2) = iTank(2) + (dTempNum1 - dTempNum3)
                            dTempNum1 = dTempNum3
                        End If
                        dMin(J) = dMin(J) + dTempNum1
                        iTicksPlayed(J) = iTicksPlayed(J) + 1
                    End If
                Next J
            Next K  'K = 1 To iTicks
            For J = 5 To 8
                If TeamList.Item(I).GetPlayers(J) > 0 And iTicksPlayed(J - 4) > 0 Then
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetGP(iTicksPlayed(J - 4), 2)
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetMIN(dMin(J - 4) / iTicksPlayed(J - 4), 2)
                End If
            Next J
            'Players #9 - #10
            dTotalAV = 0
            For J = 9 To 10
                If TeamList.Item(I).GetPlayers(J) > 0 Then
                    iChange = GetAV(TeamList.Item(I).GetPlayers(J))
                    If iChange >= 13 Then
                        iRand = CType(Rand(1, 100), Short)
                        If iRand <= 5 Then
                            iChange = iChange - 2
                        ElseIf iRand <= 30 Then
                            iChange = iChange - 1
                        End If
                    End If
                    dAV(J - 8) = iChange
                    dTotalAV = dTotalAV + dAV(J - 8)
                Else
                    dAV(J - 8) = 0
                End If
                iTicksPlayed(J - 8) = 0
                dMin(J - 8) = 0
            Next J  'J = 9 To 10
            For K = 1 To 20  'iTicks
                dPlayingAV = dTotalAV
                For J = 1 To 2
                    iTickerNum = CType(Rand(1, 1000), Short)
                    If iTickerNum <= 125 Then
                        dPlayingAV = dPlayingAV - dAV(J)
                        iMinDist(J) = 0
                    Else
                        iMinDist(J) = dAV(J)
                    End If
                Next J  'J = 1 To 2
                'distribute minutes
                For J = 1 To 2
                    If iMinDist(J) > 0 Then
                        'Minutes available this player = (Minutes not played yet)*(This Player's minutes)/(Stat points remaining)
                        dTempNum1 = iMinDist(J) / dPlayingAV * 48
                        If dTempNum1 > 38 Then
                            If dTempNum1 > 42 Then
                                dTempNum3 = Rand(40, 42)
                            Else
                                dTempNum3 = Rand(38, CType(dTempNum1, Integer))
                            End If
                            If dTempNum3 > iMinDist(J) * 4.5 Then
                                dTempNum3 = iMinDist(J) * 4.5
                            End If
                            iTank(3) = iTank(3) + (dTempNum1 - dTempNum3)
                            dTempNum1 = dTempNum3
                        End If
                        dMin(J) = dMin(J) + dTempNum1
                        iTicksPlayed(J) = iTicksPlayed(J) + 1
                    End If
                Next J  'J = 1 To 2
            Next K  'K = 1 To iTicks
            For J = 9 To 10
                If TeamList.Item(I).GetPlayers(J) > 0 And iTicksPlayed(J - 8) > 0 Then
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetGP(iTicksPlayed(J - 8), 2)
                    StockList.Item(TeamList.Item(I).GetPlayers(J)).SetMIN(dMin(J - 8) / iTicksPlayed(J - 8), 2)
                End If
            Next J  'J = 9 To 10
        Next I  'I = 1 To TeamList.Count()
        ' The code treats StockList items 1 to TeamList.Count() as team index stocks, handled in
        ' the loop after this one, and the items after them as player stocks.
        For I = TeamList.Count() + 1 To StockList.Count()
            If StockList.Item(I).Trading = True Then
                With StockList.Item(I)
                    'check to see if MP Stat minutes are 0
                    If .GetGP(2) > 0 Then
                        ' iPriceDivisor is taken from DevPath and Experience. DevPath 5 gives 0.6,
                        ' 0.7, 0.8, 0.9 and 0.95 for Experience 0 to 4. DevPath 4 gives 0.75, 0.8,
                        ' 0.85 and 0.95 for Experience 0 to 3. DevPath 3 gives 0.75, 0.85 and 0.95
                        ' for 0 to 2. DevPath 2 gives 0.8 and 0.9 for 0 to 1. DevPath 1 gives 0.85
                        ' at Experience 0. Every other case on those paths, and DevPath 0, gives
                        ' 1.
                        If .DevPath = 0 Then
                            iPriceDivisor = 1
                        ElseIf .DevPath = 5 Then
                            If .Experience = 0 Then
                                iPriceDivisor = 0.6
                            ElseIf .Experience = 1 Then
                                iPriceDivisor = 0.7
                            ElseIf .Experience = 2 Then
                                iPriceDivisor = 0.8
                            ElseIf .Experience = 3 Then
                                iPriceDivisor = 0.9
                            ElseIf .Experience = 4 Then
                                iPriceDivisor = 0.95
                            Else
                                iPriceDivisor = 1
                            End If
                        ElseIf .DevPath = 4 Then
                            If .Experience = 0 Then
                                iPriceDivisor = 0.75
                            ElseIf .Experience = 1 Then
                                iPriceDivisor = 0.8
                            ElseIf .Experience = 2 Then
                                iPriceDivisor = 0.85
                            ElseIf .Experience = 3 Then
                                iPriceDivisor = 0.95
                            Else
                                iPriceDivisor = 1
                            End If
                        ElseIf .DevPath = 3 Then
                            If .Experience = 0 Then
                                iPriceDivisor = 0.75
                            ElseIf .Experience = 1 Then
                                iPriceDivisor = 0.85
                            ElseIf .Experience = 2 Then
                                iPriceDivisor = 0.95
                            Else
                                iPriceDivisor = 1
                            End If
                        ElseIf .DevPath = 2 Then
                            If .Experience = 0 Then
                                iPriceDivisor = 0.8
                            ElseIf .Experience = 1 Then
                                iPriceDivisor = 0.9
                            Else
                                iPriceDivisor = 1
                            End If
                        ElseIf .DevPath = 1 Then
                            If .Experience = 0 Then
                                iPriceDivisor = 0.85
                            Else
                                iPriceDivisor = 1
                            End If
                        End If
                        'AST
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).AST
                        Else
                            dTempNum1 = 1
                        End If
                        ' A positive Streak rolls 100 to 115 percent, and zero or negative rolls
                        ' 85 to 100. The later stats use ranges of ±20 for BLK and REB, +20/−30
                        ' for STL, ±10 for TOV, ±5 for 3-pointers, ±3 for 2-pointers and ±4 for
                        ' free throws.
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 15) + 100, Short)
                        Else
                            iRand = CType(Rand(-15, 0) + 100, Short)
                        End If
                        iChange = (iPriceDivisor * dTempNum1 * (iRand / 100) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)))
                        .SetAST((.GetAST(1) * iChange), 2)
                        'BLK
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).BLK
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 20) + 100, Short)
                        Else
                            iRand = CType(Rand(-20, 0) + 100, Short)
                        End If
                        iChange = (iPriceDivisor * dTempNum1 * (iRand / 100) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)))
                        .SetBLK((.GetBLK(1) * iChange), 2)
                        'REB
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).REB
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 20) + 100, Short)
                        Else
                            iRand = CType(Rand(-20, 0) + 100, Short)
                        End If
                        iChange = (iPriceDivisor * dTempNum1 * (iRand / 100) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)))
                        .SetREB((.GetREB(1) * iChange), 2)
                        'STL
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).STL
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 20) + 100, Short)
                        Else
                            iRand = CType(Rand(-30, 0) + 100, Short)
                        End If
                        iChange = (iPriceDivisor * dTempNum1 * (iRand / 100) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)))
                        .SetSTL((.GetSTL(1) * iChange), 2)
                        'TOV
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).TOV
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 10) + 100, Short)
                        Else
                            iRand = CType(Rand(-10, 0) + 100, Short)
                        End If
                        iChange = (iPriceDivisor * dTempNum1 * (iRand / 100) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)))
                        .SetTOV((.GetTOV(1) * iChange), 2)
                        'FG3
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).FG3
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 5) + 100, Short)
                        Else
                            iRand = CType(Rand(-5, 0) + 100, Short)
                        End If
                        ' For shots, the random factor applies to accuracy and not to volume.
                        ' Attempts are scaled by team and minutes only, and makes are new attempts
                        ' times the old make rate times the roll. For example, FG3A 5 and FG3M 2
                        ' with a minutes ratio of 1.2 and a roll of 103 give 6 attempts and
                        ' 6*0.412 = 2.472 makes.
                        dTempNum2 = iRand / 100
                        .SetFG3A((.GetFG3A(1) * iPriceDivisor * dTempNum1 * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor))), 2)
                        dTempNum3 = (.GetFG3M(1) / .GetFG3A(1) * dTempNum2)
                        ' When no attempts were produced, makes are set to 0.
                        If .GetFG3A(2) > 0 Then
                            .SetFG3M((.GetFG3A(2) * dTempNum3), 2)
                        Else
                            .SetFG3M(0, 2)
                        End If
                        'FG2
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).FG2
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 3) + 100, Short)
                        Else
                            iRand = CType(Rand(-3, 0) + 100, Short)
                        End If
                        dTempNum2 = iRand / 100
                        .SetFG2A((.GetFG2A(1) * iPriceDivisor * dTempNum1) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)), 2)
                        dTempNum3 = (.GetFG2M(1) / .GetFG2A(1) * dTempNum2)
                        If .GetFG2A(2) > 0 Then
                            .SetFG2M((.GetFG2A(2) * dTempNum3), 2)
                        Else
                            .SetFG2M(0, 2)
                        End If
                        'FT
                        If .TeamID > 0 Then
                            dTempNum1 = TeamList.Item(.TeamID).FT
                        Else
                            dTempNum1 = 1
                        End If
                        If .Streak > 0 Then
                            iRand = CType(Rand(0, 4) + 100, Short)
                        Else
                            iRand = CType(Rand(-4, 0) + 100, Short)
                        End If
                        dTempNum2 = iRand / 100
                        .SetFTA((.GetFTA(1) * iPriceDivisor * dTempNum1) * (.GetMIN(2) / (.GetMIN(1) * iPriceDivisor)), 2)
                        dTempNum3 = (.GetFTM(1) / .GetFTA(1) * dTempNum2)
                        If .GetFTA(2) > 0 Then
                            .SetFTM((.GetFTA(2) * dTempNum3), 2)
                        Else
                            .SetFTM(0, 2)
                        End If
                        'calculate points from regular game stats for Fantasy Points
                        dTempNum1 = (.GetFG3M(2) * 3) + ((.GetFG2M(2) - .GetFG3M(2)) * 2) + .GetFTM(2)
                        .SetPTS(dTempNum1, 2)
                    End If
                    ' The old price is kept in LastPrice before GetSharePrice computes the new
                    ' one, after all slot-2 stats have been set.
                    .LastPrice = .SharePrice
                    .SharePrice = GetSharePrice(.StockID, 2)
                    ' The streak moves one step toward zero each turn. When it reaches zero, a new
                    ' one is drawn as Rand(-8,8)*10. A roll of 3, for example, gives 30 turns of
                    ' upward ranges. A roll of 0 leaves the streak at zero.
                    If .Streak < 0 Then
                        .Streak = .Streak + 1
                    ElseIf .Streak > 0 Then
                        .Streak = .Streak - 1
                    End If
                    If .Streak = 0 Then .Streak = CType(Rand(-8, 8) * 10, Short)
                    ' The price row records LastPrice, the price before this turn's repricing, as
                    ' a two-decimal string. The quarter and year are the ones in effect before
                    ' they advance further down.
                    StockPriceRS.AddNew()
                    StockPriceRS.Fields("StockID").Value = .StockID
                    StockPriceRS.Fields("Price").Value = Format(.LastPrice, "0.00")
                    StockPriceRS.Fields("Quarter").Value = GameInfo.Quarter
                    StockPriceRS.Fields("Year").Value = GameInfo.Year
                    StockPriceRS.Update()
                    ' The FGA and FGM columns receive the 2-point fields. Production comes from
                    ' GetScore on slot 2.
                    StatsRS.AddNew()
                    StatsRS.Fields("APG").Value = .GetAST(2)
                    StatsRS.Fields("BPG").Value = .GetBLK(2)
                    StatsRS.Fields("FG3PA").Value = .GetFG3A(2)
                    StatsRS.Fields("FG3PM").Value = .GetFG3M(2)
                    StatsRS.Fields("FGA").Value = .GetFG2A(2)
                    StatsRS.Fields("FGM").Value = .GetFG2M(2)
                    StatsRS.Fields("FTA").Value = .GetFTA(2)
                    StatsRS.Fields("FTM").Value = .GetFTM(2)
                    StatsRS.Fields("GP").Value = .GetGP(2)
                    StatsRS.Fields("MPG").Value = .GetMIN(2)
                    StatsRS.Fields("PPG").Value = .GetPTS(2)
                    StatsRS.Fields("RPG").Value = .GetREB(2)
                    StatsRS.Fields("SPG").Value = .GetSTL(2)
                    StatsRS.Fields("TOPG").Value = .GetTOV(2)
                    StatsRS.Fields("Production").Value = GetScore(.StockID, 2)
                    StatsRS.Fields("StockID").Value = .StockID
                    StatsRS.Fields("Quarter").Value = GameInfo.Quarter
                    StatsRS.Fields("Year").Value = GameInfo.Year
                    StatsRS.Update()
                End With
            End If
            ' Progress goes up for every stock in this range, trading or not.
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next I  'I = TeamList.Count() + 1 To StockList.Count()

        ' Index stocks are repriced only after every player stock has been handled. Each one also
        ' gets a price row and a Stats row of zeros for the quarter.
        For I = 1 To TeamList.Count()
            oStock = StockList.Item(I)
            oStock.LastPrice = oStock.SharePrice
            oStock.SharePrice = GetIndexSharePrice(oStock.StockID)

            StockPriceRS.AddNew()
            StockPriceRS.Fields("StockID").Value = oStock.StockID
            StockPriceRS.Fields("Price").Value = Format(oStock.LastPrice, "0.00")
            StockPriceRS.Fields("Quarter").Value = GameInfo.Quarter
            StockPriceRS.Fields("Year").Value = GameInfo.Year
            StockPriceRS.Update()
            StatsRS.AddNew()
            StatsRS.Fields("APG").Value = 0
            StatsRS.Fields("BPG").Value = 0
            StatsRS.Fields("FG3PA").Value = 0
            StatsRS.Fields("FG3PM").Value = 0
            StatsRS.Fields("FGA").Value = 0
            StatsRS.Fields("FGM").Value = 0
            StatsRS.Fields("FTA").Value = 0
            StatsRS.Fields("FTM").Value = 0
            StatsRS.Fields("GP").Value = 0
            StatsRS.Fields("MPG").Value = 0
            StatsRS.Fields("PPG").Value = 0
            StatsRS.Fields("RPG").Value = 0
            StatsRS.Fields("SPG").Value = 0
            StatsRS.Fields("TOPG").Value = 0
            StatsRS.Fields("Production").Value = 0
            StatsRS.Fields("StockID").Value = oStock.StockID
            StatsRS.Fields("Quarter").Value = GameInfo.Quarter
            StatsRS.Fields("Year").Value = GameInfo.Year
            StatsRS.Update()
            oStock = Nothing
        Next I  'I = 1 To TeamList.Count()
        ' Both recordsets and the database are closed here, because the dividend loop reuses db
        ' and StockPriceRS for each user's own file.
        StockPriceRS.Close()
        StatsRS.Close()
        db.Close()

        ' sNews and bUpdatedPortfolio start fresh for every user, so each mail lists only that
        ' user's dividends. Inactive users still count toward progress but get no dividends.
        For I = 1 To PlayerList.Count()
            Dim sNews As String = "The following players paid dividends this quarter" & vbCrLf & vbCrLf
            bUpdatedPortfolio = False
            If PlayerList.Item(I).Active = True Then
                oPlayer = PlayerList.Item(I)
                ' Holdings are read from slot 1 up to the first empty slot. Setting J to 500 ends
                ' the loop, which relies on ProcessMP keeping holdings packed with no gaps.
                For J = 1 To 500
                    If oPlayer.GetStocksHeld(J) > 0 Then
                        ' ** PAY DIVIDENDS **

                        'CALCULATE game points This Quarter
                        If oPlayer.GetStocksHeld(J) > TeamList.Count() Then  'This is a Player stock
                            ' Game points are the slot-2 score times the holding divided by 10000.
                            ' For example, a score of 50 on 2000 shares adds 10 points. Index
                            ' stocks use GetIndexScore.
                            iChange = GetScore(oPlayer.GetStocksHeld(J), 2) * (oPlayer.GetStockAmount(J) / 10000)
                        Else        'This is a Team stock
                            iChange = GetIndexScore(oPlayer.GetStocksHeld(J), 2)
                            iChange = iChange * (oPlayer.GetStockAmount(J) / 10000)
                        End If

                        oPlayer.GamePointsTotal = oPlayer.GamePointsTotal + iChange
                        oPlayer.GamePointsYTD = oPlayer.GamePointsYTD + iChange
                        If oPlayer.GetStocksHeld(J) > TeamList.Count() Then
                            'This is a Player stock
                            If StockList.Item(oPlayer.GetStocksHeld(J)).Experience > 5 Then
                                bUpdatedPortfolio = True
                                Dim dYield As Double
                                ' Player stocks with Experience above 5 pay 1.25% of SharePrice
                                ' per share. For example, 200 shares at 40 pay 100, shown as
                                ' "100.00". Amounts above 1000 use the "0,000.00" format, so
                                ' 1234.5 shows as "1,234.50".
                                dYield = StockList.Item(oPlayer.GetStocksHeld(J)).SharePrice * 0.0125 * oPlayer.GetStockAmount(J)
                                oPlayer.Cash = oPlayer.Cash + dYield
                                If dYield > 1000 Then
                                    sNews = sNews & StockList.Item(oPlayer.GetStocksHeld(J)).GetFirstName & "  " & StockList.Item(oPlayer.GetStocksHeld(J)).GetLastName & " - $" & Format(dYield, "0,000.00") & vbCrLf
                                Else
                                    sNews = sNews & StockList.Item(oPlayer.GetStocksHeld(J)).GetFirstName & "  " & StockList.Item(oPlayer.GetStocksHeld(J)).GetLastName & " - $" & Format(dYield, "0.00") & vbCrLf
                                End If

                                oTransaction = New clsTransaction()
                                With oTransaction
                                    Dim sReport As String
                                    If dYield < 1000 Then ' Create a Trade Transaction For screen reference
                                        sReport = "Dividend of $" & Format(dYield, "0.00") & " paid on " & StockList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetFirstName & " " & StockList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetLastName & " (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                    Else
                                        sReport = "Dividend of $" & Format(dYield, "0,000.00") & " paid on " & StockList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetFirstName & " " & StockList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetLastName & " (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                    End If
                                    .SetAction(sReport)
                                    .PlayerID = PlayerList.Item(I).PlayerID
                                    .StockID = PlayerList.Item(I).GetStocksHeld(J)
                                    .Turn = GameInfo.Turn
                                    .Year = GameInfo.Year
                                End With
                                TransactionList.Add(oTransaction) 'Add this dividend to the Transactions List
                            End If

                        Else ' This is a Team Index!
                            ' A team index pays once for each roster player with Experience above
                            ' 5, at that player's price times 1.25% times the number of index
                            ' shares held. These players are marked with "*" in the news and in
                            ' the transaction text.
                            For K = 1 To 10
                                If (TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K) > 0) AndAlso (StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).Experience > 5) Then
                                    bUpdatedPortfolio = True
                                    Dim dYield As Double
                                    dYield = StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).SharePrice * 0.0125 * oPlayer.GetStockAmount(J)
                                    oPlayer.Cash = oPlayer.Cash + dYield
                                    If dYield > 1000 Then
                                        sNews = sNews & StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).GetFirstName & "  " & StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).GetLastName & "* - $" & Format(dYield, "0,000.00") & vbCrLf
                                    Else
                                        sNews = sNews & StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).GetFirstName & "  " & StockList.Item(TeamList.Item(oPlayer.GetStocksHeld(J)).GetPlayers(K)).GetLastName & "* - $" & Format(dYield, "0.00") & vbCrLf
                                    End If

                                    oTransaction = New clsTransaction()
                                    With oTransaction
                                        Dim sReport As String
                                        If dYield < 1000 Then ' Create a Trade Transaction for screen reference
                                            sReport = "Dividend of $" & Format(dYield, "0.00") & " paid on " & StockList.Item(TeamList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetPlayers(K)).GetFirstName & " " & StockList.Item(TeamList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetPlayers(K)).GetLastName & "* (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                        Else
                                            sReport = "Dividend of $" & Format(dYield, "0,000.00") & " paid on " & StockList.Item(TeamList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetPlayers(K)).GetFirstName & " " & StockList.Item(TeamList.Item(PlayerList.Item(I).GetStocksHeld(J)).GetPlayers(K)).GetLastName & "* (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                        End If
                                        .SetAction(sReport)
                                        .PlayerID = PlayerList.Item(I).PlayerID
                                        .StockID = PlayerList.Item(I).GetStocksHeld(J)
                                        .Turn = GameInfo.Turn
                                        .Year = GameInfo.Year
                                    End With
                                    TransactionList.Add(oTransaction) 'Add this dividend to the Transactions List
                                End If
                            Next K
                        End If
                    Else
                        J = 500
                    End If
                Next J
                oPlayer = Nothing
            End If
            ' The dividends mail is added to the user's own .pyr file in saves, named after the
            ' user name and opened with a connect string. This happens only when at least one
            ' dividend was paid.
            If bUpdatedPortfolio = True Then
                'SEND PLAYERS THE DIVIDENDS EMAIL
                Dim sPFFile As String = My.Application.Info.DirectoryPath + "\saves\" & PlayerList.Item(I).GetUserName & ".pyr"
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                db = DAODBEngine_definst.OpenDatabase(sPFFile, True, False, ";pwd=YOUR_DB_PASSWORD")
                StockPriceRS = db.OpenRecordset("Emails")
                StockPriceRS.AddNew()
                StockPriceRS.Fields("From").Value = "Market HQ"
                StockPriceRS.Fields("Subject").Value = "Dividends Paid"
                StockPriceRS.Fields("Message").Value = sNews
                StockPriceRS.Fields("Day").Value = GameInfo.Turn
                StockPriceRS.Fields("UserID").Value = PlayerList.Item(I).PlayerID
                StockPriceRS.Fields("ActionNeeded").Value = 0
                StockPriceRS.Fields("ActionTaken").Value = 0
                StockPriceRS.Fields("Read").Value = 0
                StockPriceRS.Fields("Player").Value = 0
                StockPriceRS.Fields("TeamID").Value = PlayerList.Item(I).PlayerID
                StockPriceRS.Fields("Type").Value = "dividends"
                StockPriceRS.Update()
                StockPriceRS.Close()
                db.Close()
            End If
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next I  'I = 1 To PlayerList.Count()
        ' MakeNews runs after the dividends have changed cash and points.
        MakeNews()

        'clear MP stocklist for next season
        For I = 1 To PlayerList.Count()
            For J = 1 To 500
                With PlayerList.Item(I)
                    .SetMPStockAmount(0, J)
                    .SetMPStockID(0, J)
                End With
            Next J
        Next I

        ' Turn and quarter always advance. Quarter 5 wraps to 1 and adds a year. A new season
        ' starts only if the updated Turn is still below GameLength. For example, Turn 7, Q4, Year
        ' 2 with a GameLength of 12 becomes Turn 8, Q1, Year 3, and Initialize runs.
        GameInfo.Turn = GameInfo.Turn + 1
        GameInfo.Quarter = GameInfo.Quarter + 1
        If GameInfo.Quarter = 5 Then
            GameInfo.Quarter = 1
            GameInfo.Year = GameInfo.Year + 1
            If GameInfo.Turn < GameInfo.GameLength Then
                Season.Initialize()
            End If
        End If
        'Update CurrentTransactions Recordset
        frmBottomR.UpdateCurrentTransactions()
        frmBottom.UpdateWinLoss()

        ' The bar is filled completely before the popup closes, whatever the loop counts reached.
        iIncrements = iProgress
        frmPopup.MoveBar()
        I = My.Application.OpenForms.Count
        While I > 0
            If My.Application.OpenForms.Item(I - 1).Name = "frmOffice" Then
                frmOffice.ShowOffice()
                frmTradeWindow.ResetForm()
                I = 0
            ElseIf My.Application.OpenForms.Item(I - 1).Name = "frmCommishOffice" Then
                I = 0
            End If
            I = I - 1
        End While
        ShowDate()
        frmPopup.Close()
    End Sub

    Private Sub butAdvance_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAdvance.MouseEnter
        ToolTip1.SetToolTip(butAdvance, "Advance")
    End Sub

    Private Sub butAction_Click(sender As Object, e As EventArgs) Handles butAction.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        If butAction.Text = " " Then Exit Sub

    End Sub

    ''' <summary>
    ''' Each of these buttons shows its form and passes that form's name to UnloadActiveForms. The
    ''' matching MouseEnter handlers set the tooltip when the pointer arrives.
    ''' </summary>
    Private Sub butStandings_Click(sender As Object, e As EventArgs) Handles butStandings.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmStandings.Show()
        UnloadActiveForms("frmStandings")
    End Sub

    Private Sub butStandings_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butStandings.MouseEnter
        ToolTip1.SetToolTip(butStandings, "Leaders")
    End Sub

    Private Sub butReports_Click(sender As Object, e As EventArgs) Handles butReports.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmReports.Show()
        UnloadActiveForms("frmReports")
    End Sub

    Private Sub butReports_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butReports.MouseEnter
        ToolTip1.SetToolTip(butReports, "Reports")
    End Sub

    Private Sub butCharts_Click(sender As Object, e As EventArgs) Handles butCharts.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmCharts.Show()
        UnloadActiveForms("frmCharts")
    End Sub

    Private Sub butCharts_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCharts.MouseEnter
        ToolTip1.SetToolTip(butCharts, "Charts")
    End Sub

    Private Sub butIdeas_Click(sender As Object, e As EventArgs) Handles butIdeas.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmIdeas.Show()
        UnloadActiveForms("frmIdeas")
    End Sub

    Private Sub butIdeas_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butIdeas.MouseEnter
        ToolTip1.SetToolTip(butIdeas, "Stock Screener")
    End Sub

    Private Sub butTransactions_Click(sender As Object, e As EventArgs) Handles butTransactions.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmTransactions.Show()
        UnloadActiveForms("frmTransactions")
    End Sub

    Private Sub butTransactions_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTransactions.MouseEnter
        ToolTip1.SetToolTip(butTransactions, "Transactions")
    End Sub

    Private Sub butTeams_Click(sender As Object, e As EventArgs) Handles butTeams.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmTeams.Show()
        UnloadActiveForms("frmTeams")
    End Sub

    Private Sub butTeams_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTeams.MouseEnter
        ToolTip1.SetToolTip(butTeams, "Teams")
    End Sub

    Private Sub butOffice_Click(sender As Object, e As EventArgs) Handles butOffice.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        ' TimesToSim is reset and the office for the combo's current selection is opened.
        TimesToSim = 0
        ShowOffice()
    End Sub

    Private Sub butOffice_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOffice.MouseEnter
        ToolTip1.SetToolTip(butOffice, "Office")
    End Sub


    ''' <summary>
    ''' Settles each active user's queued orders held in MP slots 1 to 500, where a negative amount
    ''' means sell. Sales are settled first, at the current SharePrice. Total buy demand is then
    ''' summed per stock ID, a fill percentage is worked out per stock, and buys are filled pro
    ''' rata. Finally every order slot is cleared. Order lists end at the first slot with stock ID
    ''' 0.
    ''' </summary>
    Private Sub ProcessMP()
        Dim K As Short
        Dim iPrice As Double
        Dim lStockQuantity As Integer ' maximum size must be less than 2,147,483,648
        Dim iStockID As Integer
        Dim I As Short
        Dim J As Short
        Dim L As Short
        Dim lOwning() As Integer 'how many shares are each player trying to buy
        Dim lSelling() As Integer ' percentage of each stock's requested shares that can be sold
        Dim oTransaction As clsTransaction
        Dim sReport As String

        ' Both arrays are indexed directly by stock ID, so IDs above 5000 cannot be tallied.
        ReDim lOwning(5000)
        ReDim lSelling(5000)

        ' process sales
        For I = 1 To PlayerList.Count()
            With PlayerList.Item(I)
                If .Active = True Then
                    For J = 1 To 500
                        If .GetMPStockID(J) > 0 Then
                            If .GetMPStockAmount(J) < 0 Then
                                ' player is attempting to sell stock
                                lStockQuantity = .GetMPStockAmount(J) * -1
                                iStockID = .GetMPStockID(J)
                                iPrice = lStockQuantity * StockList.Item(iStockID).SharePrice
                                ' find the portfolio slot holding this stock
                                For L = 1 To 500
                                    If .GetStocksHeld(L) = iStockID Then
                                        k = L
                                        L = 500
                                    End If
                                Next L
                                ' Only a sale no larger than the holding goes through. A larger
                                ' one is ignored entirely, with no partial fill.
                                If lStockQuantity <= .GetStockAmount(k) Then
                                    .Cash = .Cash + iPrice
                                    If lStockQuantity < .GetStockAmount(k) Then
                                        .SetStockAmount(.GetStockAmount(k) - lStockQuantity, k)
                                        ' The cost basis is cut by the sale proceeds, not by a
                                        ' share of the cost. For example, 100 shares costing 1000,
                                        ' with 40 sold at 15, leave 60 shares and a cost of 400.
                                        .SetStockCost(.GetStockCost(k) - iPrice, k)
                                    Else
                                        ' all shares sold - remove from portfolio
                                        .SetStockAmount(0, k)
                                        .SetStockCost(0, k)
                                        ' After a full sale, every later slot moves up one place
                                        ' and the last slot is cleared. This keeps holdings
                                        ' packed, which every first-empty-slot scan depends on.
                                        For L = k To 499
                                            .SetStocksHeld(.GetStocksHeld(L + 1), L)
                                            .SetStockAmount(.GetStockAmount(L + 1), L)
                                            .SetStockCost(.GetStockCost(L + 1), L)
                                        Next L
                                        ' clear last entry
                                        .SetStocksHeld(0, 500)
                                        .SetStockAmount(0, 500)
                                        .SetStockCost(0, 500)
                                    End If
                                    ' Sold shares go back into the stock's SharesOutstanding, so
                                    ' they are available to this turn's buyers.
                                    StockList.Item(iStockID).SharesOutstanding = StockList.Item(iStockID).SharesOutstanding + lStockQuantity
                                    ' create transaction
                                    oTransaction = New clsTransaction()
                                    With oTransaction
                                        sReport = "Sold " & lStockQuantity & " shares of " & StockList.Item(iStockID).GetFirstName & " " & StockList.Item(iStockID).GetLastName & " at $" & Format(StockList.Item(iStockID).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                        .SetAction(sReport)
                                        .PlayerID = I
                                        .StockID = CType(iStockID, Short)
                                        .Turn = GameInfo.Turn
                                        .Year = GameInfo.Year
                                    End With
                                    TransactionList.Add(oTransaction) 'Add this sale to the Transactions List
                                End If
                            End If
                        Else
                            J = 500
                        End If
                    Next J
                End If
            End With
        Next I

            'end of sales

            ' total the players vying for the same stock... the second loop will be used to determine what percentage sold
            For J = 1 To 5000
                lOwning(J) = 0
                lSelling(J) = 0
            Next J


            For I = 1 To PlayerList.Count()
                With PlayerList.Item(I)
                    If .Active = True Then
                        For J = 1 To 500
                            If .GetMPStockID(J) > 0 Then
                                If .GetMPStockAmount(J) > 0 Then
                                    ' Only buy orders count toward demand, summed by stock ID
                                    ' across all active users.
                                    lOwning(.GetMPStockID(J)) = lOwning(.GetMPStockID(J)) + .GetMPStockAmount(J)
                                End If
                            Else
                                J = 500
                            End If
                        Next J
                    End If
                End With
            Next I
            ' determine percentage sold
            For I = 1 To StockList.Count()
                ' When demand fits within SharesOutstanding, every buy is filled in full.
                ' Otherwise the fill is the floored percentage. For example, 500 outstanding
                ' against 800 requested gives Int(62.5) = 62, so a request for 300 gets Int(186) =
                ' 186 shares. Stocks with no demand stay at 0.
                If lOwning(I) > 0 Then
                    If lOwning(I) <= StockList.Item(I).SharesOutstanding Then
                        lSelling(I) = 100
                    Else
                        lSelling(I) = Int(StockList.Item(I).SharesOutstanding / lOwning(I) * 100)
                    End If
                End If
            Next I
            ' process purchases
            For I = 1 To PlayerList.Count()
                With PlayerList.Item(I)
                    If .Active = True Then
                        For J = 1 To 500
                            If .GetMPStockID(J) > 0 Then
                                iStockID = .GetMPStockID(J)
                                ' Sell orders also get a quantity here, but the positive-amount
                                ' check below skips them, and their stock's fill is usually 0.
                                lStockQuantity = Int(.GetMPStockAmount(J) * lSelling(iStockID) / 100)
                                iPrice = lStockQuantity * StockList.Item(iStockID).SharePrice
                                ' An order that costs more than the player's cash is skipped
                                ' whole, not partly filled. Sell orders, settled above, are
                                ' passed over.
                                If .GetMPStockAmount(J) > 0 And iPrice <= .Cash Then
                                    If lStockQuantity <= StockList.Item(iStockID).SharesOutstanding Then
                                        .Cash = .Cash - iPrice
                                        ' The bought shares are added to an existing slot for this
                                        ' stock, or placed in the first empty slot. Setting K to
                                        ' 500 ends the loop, since K is the same variable as k.
                                        For k = 1 To 500
                                            If .GetStocksHeld(k) = iStockID Then
                                                .SetStockAmount(lStockQuantity + .GetStockAmount(k), k)
                                                .SetStockCost(iPrice + .GetStockCost(k), k)
                                                K = 500
                                            ElseIf .GetStocksHeld(k) = 0 Then
                                                .SetStocksHeld(iStockID, k)
                                                .SetStockAmount(lStockQuantity, k)
                                                .SetStockCost(iPrice, k)
                                                K = 500
                                            End If


                                        Next k
                                        ' SharesOutstanding goes down by the filled amount.
                                        ' Because every buyer is floored to the same percentage,
                                        ' the fills together never exceed the supply computed
                                        ' above.
                                        StockList.Item(iStockID).SharesOutstanding = StockList.Item(iStockID).SharesOutstanding - lStockQuantity
                                        oTransaction = New clsTransaction()
                                        With oTransaction
                                            sReport = "Purchased " & lStockQuantity & " shares of " & StockList.Item(iStockID).GetFirstName & " " & StockList.Item(iStockID).GetLastName & " at $" & Format(StockList.Item(iStockID).SharePrice, "0.00") & " per share. (QUARTER " & GameInfo.Quarter & " YEAR " & GameInfo.Year & ")"
                                            .SetAction(sReport)
                                            .PlayerID = I
                                            .StockID = CType(iStockID, Short)
                                            .Turn = GameInfo.Turn
                                            .Year = GameInfo.Year
                                        End With
                                        TransactionList.Add(oTransaction) 'Add this purchase to the Transactions List
                                    End If
                                End If
                            Else
                                J = 500
                            End If

                        Next J

                    End If


                End With
            Next I
            ' zero the stock arrays
            For I = 1 To PlayerList.Count()
                ' All order slots are cleared so that no order is carried into the next turn.
                For J = 1 To 500
                    With PlayerList.Item(I)
                        .SetMPStockAmount(0, J)
                        .SetMPStockID(0, J)
                    End With
                Next J
            Next I

    End Sub

End Class
