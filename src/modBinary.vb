''' <summary>
''' Saves and loads the whole game world as one binary file on file number 1, always in the same
''' record order: a count header, then players, stocks, transactions, teams, and last the game info
''' record. StoreConfig writes the counts that GetConfig puts into Config, and GetBinary uses those
''' counts to decide how many records of each kind to read, so the Store and Get sequences and their
''' record structures must stay in step. The loaders append new rows to the global lists rather than
''' replacing them, while CleanStructure creates fresh empty globals. Both top-level routines drive
''' frmPopup's progress bar and copy career.rentelio and .pyr files between saves\ and the save's
''' own folder.
''' </summary>
Module modBinary
    Public Sub CleanStructure()
        ' Each global container is replaced by a new instance, so all earlier rows are dropped;
        ' the Get routines only ever Add to these lists.
        Config = New clsConfig
        PlayerList = New clsPlayerList
        StockList = New clsStockList
        GameInfo = New clsGameInfo
        TransactionList = New clsTransactionList
        TeamList = New clsTeamList
    End Sub
    Public Sub LoadGameBinary(ByVal sFile As String)
        Dim sCheck As String

        ' Dir with the Directory attribute returns an empty string when saves does not exist, so
        ' the folder is created before anything under saves\ is used.
        sCheck = Dir(My.Application.Info.DirectoryPath & "\saves", FileAttribute.Directory)
        If sCheck = "" Then MkDir(My.Application.Info.DirectoryPath & "\saves\")

        ' An empty result from Dir means the file was not found; the message is shown and nothing
        ' in the globals is touched.
        sCheck = Dir(sFile)
        If sCheck = "" Then
            MsgBox("There is no save game to load!")
            Exit Sub
        End If

        ' GetBinary adds rows to whatever the global lists already hold.
        GetBinary(sFile)
    End Sub
    ''' <summary>
    ''' Writes the whole world to sFile, then refreshes the save folder's career.rentelio from
    ''' saves\working.rentelio.
    ''' </summary>
    Public Sub StoreBinary(ByVal sFile As String)
        Dim i As Short, s As Short
        Dim sCheck As String
        Dim sPath As String
        Dim sExtension As String
        Dim sFileName As String

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True

            ' Seven matches the seven MoveBar calls below: after the header, players, stocks,
            ' transactions, teams, game info, and the file copies.
            iProgress = 7
            iIncrements = 0
        End With

        frmPopup.labMessage.Text = "Saving Game World..."
        PSDoevents()

        sCheck = Dir(sFile)
        ' The previous file is copied to saves\backup.rentelio before it is deleted, so a failed write
        ' still leaves that copy. The backup is removed only at the end.
        If sCheck <> "" Then
            FileCopy(sFile, My.Application.Info.DirectoryPath & "\saves\backup.rentelio")
            Kill(sFile)
        End If
        ' Every Store routine writes to file number 1, so they work only while this handle is
        ' open; each FilePut writes at the current position, which sets the record order in the
        ' file.
        FileOpen(1, sFile, OpenMode.Binary, OpenAccess.Write)

        ' The header comes first because GetBinary reads it first and sizes every later loop from
        ' it.
        StoreConfig()

        iIncrements += 1
        frmPopup.MoveBar()

        ' The index is a Short, so the loop overflows once a list holds more than 32767 rows; an
        ' empty list writes no records and a count of 0.
        For i = 1 To PlayerList.Count
            StorePlayer(i)
        Next i

        iIncrements += 1
        frmPopup.MoveBar()

        For s = 1 To StockList.Count
            StoreStock(s)
        Next s

        iIncrements += 1
        frmPopup.MoveBar()

        For s = 1 To TransactionList.Count
            StoreTransaction(s)
        Next s

        iIncrements += 1
        frmPopup.MoveBar()

        For s = 1 To TeamList.Count
            StoreTeam(s)
        Next s

        iIncrements += 1
        frmPopup.MoveBar()

        ' The game info record is written last, matching GetGameInfo, which reads it after the
        ' teams.
        StoreGameInfo()

        iIncrements += 1
        frmPopup.MoveBar()

        ' The file is closed before the copies below, which touch other files under saves\.
        FileClose(1)

        ' Kill raises an error when the file is missing, so the save folder named by GetSaveName
        ' must already hold career.rentelio, and saves\working.rentelio must exist for the copy.
        Kill(My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\career.rentelio")
        FileCopy(My.Application.Info.DirectoryPath & "\saves\working.rentelio", My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\career.rentelio")
        ' The backup is removed only after the new file is written and career.rentelio is
        ' refreshed.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & "backup.rentelio") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\" & "backup.rentelio")
        End If

        ' Old .pyr files in the save folder are cleared first, so after the copy below it holds
        ' only the .pyr files currently in saves\; Kill accepts the wildcard.
        If fileExists(My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\" & "*.pyr") = True Then
            Kill(My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\" & "*.pyr")
        End If

        sExtension = "*.pyr"
        sPath = My.Application.Info.DirectoryPath & "\saves\"
        ' Dir with a pattern returns the first match, and Dir() with no argument returns the next
        ' match of that same search, until an empty string ends the loop; with a.pyr and b.pyr
        ' present the loop runs twice.
        sFileName = Dir(sPath & sExtension)
        Do While sFileName <> ""
            FileCopy(sPath & sFileName, My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\" & sFileName)
            sFileName = Dir()
        Loop


        iIncrements += 1
        frmPopup.MoveBar()

        frmPopup.Close()
    End Sub
    Public Sub StoreConfig()
        Dim ConfigData As Config_Input

        ' These counts must equal the number of StorePlayer, StoreStock, StoreTransaction and
        ' StoreTeam calls made, or GetBinary reads the wrong records.
        With ConfigData
            .iPlayers = PlayerList.Count
            .iStocks = StockList.Count
            .iTransactions = TransactionList.Count
            .iTeams = TeamList.Count
        End With

        FilePut(1, ConfigData)
    End Sub
    Public Sub StorePlayer(ByVal iIndex As Short)
        Dim PlayerData As Player_Input
        Dim t As Short


        PlayerData.Initialize()

        With PlayerList.Item(iIndex)

            PlayerData.Active = .Active
            PlayerData.Cash = .Cash
            PlayerData.FirstName = .GetFirstName()
            PlayerData.GamePointsTotal = .GamePointsTotal
            PlayerData.GamePointsYTD = .GamePointsYTD
            PlayerData.LastName = .GetLastName
            PlayerData.Password = .GetPassword
            PlayerData.PlayerID = .PlayerID
            PlayerData.UserName = .GetUserName()

            ' All 500 slots are written however many stocks exist, and GetPlayer reads the same
            ' 500 slots back.
            For t = 1 To 500
                PlayerData.StockAmount(t) = .GetStockAmount(t)
                PlayerData.StockCost(t) = .GetStockCost(t)
                PlayerData.StocksHeld(t) = .GetStocksHeld(t)
                PlayerData.MPStockAmount(t) = .GetMPStockAmount(t)
                PlayerData.MPStockID(t) = .GetMPStockID(t)
            Next t
        End With

        ' One fixed record per player, placed after the header and any earlier players.
        FilePut(1, PlayerData)
    End Sub
    Public Sub StoreStock(ByVal iIndex As Short)
        Dim StockData As Stock_Input
        Dim t As Short


        StockData.Initialize()

        With StockList.Item(iIndex)

            StockData.ContractYrs = .ContractYrs
            StockData.DevPath = .DevPath
            StockData.Experience = .Experience
            StockData.FirstName = .GetFirstName()
            StockData.LastName = .GetLastName
            StockData.LastPrice = .LastPrice
            StockData.Position = .Position
            StockData.Photo = .GetPhotoPath
            StockData.SharesOutstanding = .SharesOutstanding
            StockData.SharePrice = .SharePrice
            StockData.SportID = .SportID
            StockData.StockID = .StockID
            StockData.Streak = .Streak
            StockData.TeamID = .TeamID
            StockData.Trading = .Trading

            ' Each stat has three slots, indexed 1 to 3, and GetStock reads back the same three.
            For t = 1 To 3
                StockData.AST(t) = .GetAST(t)
                StockData.BLK(t) = .GetBLK(t)
                StockData.FG3A(t) = .GetFG3A(t)
                StockData.FG3M(t) = .GetFG3M(t)
                StockData.FG2A(t) = .GetFG2A(t)
                StockData.FG2M(t) = .GetFG2M(t)
                StockData.FTA(t) = .GetFTA(t)
                StockData.FTM(t) = .GetFTM(t)
                StockData.GP(t) = .GetGP(t)
                StockData.MIN(t) = .GetMIN(t)
                StockData.PTS(t) = .GetPTS(t)
                StockData.REB(t) = .GetREB(t)
                StockData.STL(t) = .GetSTL(t)
                StockData.TOV(t) = .GetTOV(t)
            Next t
        End With

        FilePut(1, StockData)
    End Sub
    Public Sub StoreTransaction(ByVal iIndex As Short)
        Dim TransactionData As Transaction_Input

        With TransactionList.Item(iIndex)
            TransactionData.Action = .GetAction
            TransactionData.PlayerID = .PlayerID
            TransactionData.StockID = .StockID
            TransactionData.Turn = .Turn
            TransactionData.Year = .Year
        End With

        FilePut(1, TransactionData)
    End Sub
    Public Sub StoreTeam(ByVal iIndex As Short)
        Dim TeamData As Team_Input
        Dim t As Short

        TeamData.Initialize()

        With TeamList.Item(iIndex)
            TeamData.AST = .AST
            TeamData.BLK = .BLK
            TeamData.CityName = .GetCityName
            TeamData.FG2 = .FG2
            TeamData.FG3 = .FG3
            TeamData.FT = .FT
            TeamData.REB = .REB
            TeamData.STL = .STL
            TeamData.TeamAbb = .GetTeamAbb()
            TeamData.TeamID = .TeamID
            TeamData.TeamName = .GetTeamName()
            TeamData.TOV = .TOV

            ' Ten roster slots are always written; GetTeam reads the same ten.
            For t = 1 To 10
                TeamData.Players(t) = .GetPlayers(t)
            Next t

            TeamData.R = .R
            TeamData.G = .G
            TeamData.B = .B

        End With

        ' One record per team, placed after all transaction records.
        FilePut(1, TeamData)
    End Sub
    Public Sub StoreGameInfo()
        Dim GameData As GameInfo_Input
        Dim i As Short, s As Short

        GameData.Initialize()

        With GameInfo
            GameData.DifficultyLevel = .DifficultyLevel
            GameData.GameLength = .GameLength
            GameData.IsMP = .IsMP
            GameData.Password = .GetPassword
            GameData.SaveName = .GetSaveName
            GameData.SeasonID = .SeasonID
            GameData.Turn = .Turn
            GameData.Quarter = .Quarter
            GameData.Year = .Year

            ' The reports form a 5 by 10 grid, so 50 values are copied, row by row, in the same
            ' order GetGameInfo restores them.
            For i = 1 To 5
                For s = 1 To 10
                    GameData.Reports(i, s) = .GetReports(i, s)
                Next s
            Next i
        End With

        FilePut(1, GameData)
    End Sub
    Public Sub GetBinary(ByVal sFile As String)
        Dim s As Short, i As Short
        Dim sExtension As String
        Dim sPath As String
        Dim sFileName As String

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            iProgress = 7
            iIncrements = 0

        End With

        frmPopup.labMessage.Text = "Loading Game World..."
        PSDoevents()

        ' GetBinary does not check that the file exists; LoadGameBinary does that before calling
        ' it.
        FileOpen(1, sFile, OpenMode.Binary, OpenAccess.Read)

        Try
            GetConfig()

            iIncrements += 1
            frmPopup.MoveBar()

            ' The loop bounds come from the header just read; with a header of 3 players and 2
            ' stocks, three GetPlayer calls run before two GetStock calls, and a header that does
            ' not match the records misaligns every later read.
            For i = 1 To Config.iPlayers
                GetPlayer()
            Next i

            iIncrements += 1
            frmPopup.MoveBar()

            For s = 1 To Config.iStocks
                GetStock()
            Next s

            iIncrements += 1
            frmPopup.MoveBar()

            For s = 1 To Config.iTransactions
                GetTransaction()
            Next s

            iIncrements += 1
            frmPopup.MoveBar()

            For s = 1 To Config.iTeams
                GetTeam()
            Next s

            iIncrements += 1
            frmPopup.MoveBar()

            GetGameInfo()

            iIncrements += 1
            frmPopup.MoveBar()
        Finally
            ' A record that fails to read must not leave file number 1 open for the next save or load.
            FileClose(1)
        End Try

        ' This runs only when every read succeeded, since an exception from the Try propagates
        ' after the Finally and skips the copies and the popup close. GetSaveName here already
        ' holds the name just loaded by GetGameInfo.
        FileCopy(My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\career.rentelio", My.Application.Info.DirectoryPath & "\saves\working.rentelio")

        ' Copies the save folder's .pyr files (the managers' email) into saves\, where the game
        ' reads and writes them. Files with the same name already there are replaced.
        sExtension = "*.pyr"
        sPath = My.Application.Info.DirectoryPath & "\saves\" & GameInfo.GetSaveName & "\"
        sFileName = Dir(sPath & sExtension)
        Do While sFileName <> ""
            FileCopy(sPath & sFileName, My.Application.Info.DirectoryPath & "\saves\" & sFileName)
            sFileName = Dir()
        Loop

        ' This last step makes seven MoveBar calls, matching iProgress.
        iIncrements += 1
        frmPopup.MoveBar()

        frmPopup.Close()

    End Sub
    Public Sub GetConfig()

        Dim ConfigData As Config_Input

        ' FileGet reads the next record at the current position; as the first read after FileOpen
        ' it gets the header.
        FileGet(1, ConfigData)
        With ConfigData
            Config.iPlayers = .iPlayers
            Config.iStocks = .iStocks
            Config.iTransactions = .iTransactions
            Config.iTeams = .iTeams
        End With

    End Sub
    Public Sub GetPlayer()
        Dim PlayerData As Player_Input
        Dim t As Short
        ' A new clsPlayer is made on each call, so every record becomes its own row in PlayerList.
        Dim PlayerRow As New clsPlayer()

        With PlayerData
            FileGet(1, PlayerData)

            PlayerRow.Active = .Active
            PlayerRow.Cash = .Cash
            PlayerRow.SetFirstName(.FirstName)
            PlayerRow.GamePointsTotal = .GamePointsTotal
            PlayerRow.GamePointsYTD = .GamePointsYTD
            PlayerRow.SetLastName(.LastName)
            PlayerRow.SetPassword(.Password)
            PlayerRow.PlayerID = .PlayerID
            PlayerRow.SetUserName(.UserName)

            ' The Set methods take the value first and the slot index second, the reverse of the
            ' argument order used by the Get methods in StorePlayer.
            For t = 1 To 500
                PlayerRow.SetStockAmount(.StockAmount(t), t)
                PlayerRow.SetStockCost(.StockCost(t), t)
                PlayerRow.SetStocksHeld(.StocksHeld(t), t)
                PlayerRow.SetMPStockAmount(.MPStockAmount(t), t)
                PlayerRow.SetMPStockID(.MPStockID(t), t)
            Next t

        End With
        ' Add appends, so a load onto lists that already hold players adds to them.
        PlayerList.Add(PlayerRow)
    End Sub
    Public Sub GetStock()
        Dim StockData As Stock_Input
        Dim t As Short
        ' A new clsStock is made on each call and appended to StockList at the end.
        Dim StockRow As New clsStock()

        With StockData
            FileGet(1, StockData)

            StockRow.ContractYrs = .ContractYrs
            StockRow.DevPath = .DevPath
            StockRow.Experience = .Experience
            StockRow.SetFirstName(.FirstName)
            StockRow.SetLastName(.LastName)
            StockRow.LastPrice = .LastPrice
            StockRow.Position = .Position
            StockRow.SetPhoto(.Photo)
            StockRow.SharesOutstanding = .SharesOutstanding
            StockRow.SharePrice = .SharePrice
            StockRow.SportID = .SportID
            StockRow.StockID = .StockID
            StockRow.Streak = .Streak
            StockRow.TeamID = .TeamID
            StockRow.Trading = .Trading

            ' The same three stat slots that StoreStock writes are restored here.
            For t = 1 To 3
                StockRow.SetAST(.AST(t), t)
                StockRow.SetBLK(.BLK(t), t)
                StockRow.SetFG3A(.FG3A(t), t)
                StockRow.SetFG3M(.FG3M(t), t)
                StockRow.SetFG2A(.FG2A(t), t)
                StockRow.SetFG2M(.FG2M(t), t)
                StockRow.SetFTA(.FTA(t), t)
                StockRow.SetFTM(.FTM(t), t)
                StockRow.SetGP(.GP(t), t)
                StockRow.SetMIN(.MIN(t), t)
                StockRow.SetPTS(.PTS(t), t)
                StockRow.SetREB(.REB(t), t)
                StockRow.SetSTL(.STL(t), t)
                StockRow.SetTOV(.TOV(t), t)
            Next t
        End With
        StockList.Add(StockRow)
    End Sub
    Public Sub GetTransaction()
        Dim TransactionData As Transaction_Input
        Dim TransactionRow As New clsTransaction()


        With TransactionData
            FileGet(1, TransactionData)

            ' The inner With refers to TransactionRow, which is why the record's fields are
            ' written out in full.
            With TransactionRow
                .SetAction(TransactionData.Action)
                .PlayerID = TransactionData.PlayerID
                .StockID = TransactionData.StockID
                .Turn = TransactionData.Turn
                .Year = TransactionData.Year
            End With
        End With
        TransactionList.Add(TransactionRow)
    End Sub
    Public Sub GetTeam()
        Dim TeamData As Team_Input
        Dim t As Short
        Dim TeamRow As New clsTeam()

        With TeamData
            FileGet(1, TeamData)

            With TeamRow
                .AST = TeamData.AST
                .BLK = TeamData.BLK
                .SetCityName(TeamData.CityName)
                .FG2 = TeamData.FG2
                .FG3 = TeamData.FG3
                .FT = TeamData.FT
                .REB = TeamData.REB
                .STL = TeamData.STL
                .SetTeamAbb(TeamData.TeamAbb)
                .TeamID = TeamData.TeamID
                .SetTeamName(TeamData.TeamName)
                .TOV = TeamData.TOV
                For t = 1 To 10
                    ' Value first, slot second, for the ten roster slots.
                    .SetPlayers(TeamData.Players(t), t)
                Next t
                .R = TeamData.R
                .G = TeamData.G
                .B = TeamData.B
            End With

        End With
        TeamList.Add(TeamRow)
    End Sub
    Public Sub GetGameInfo()
        Dim GameData As GameInfo_Input
        Dim i As Short, s As Short

        FileGet(1, GameData)

        ' The record is copied into the existing GameInfo object rather than a new one, so only
        ' the fields listed here are overwritten.
        With GameInfo
            .DifficultyLevel = GameData.DifficultyLevel
            .GameLength = GameData.GameLength
            .IsMP = GameData.IsMP
            .SetPassword(GameData.Password)
            .SetSaveName(GameData.SaveName)
            .SeasonID = GameData.SeasonID
            .Turn = GameData.Turn
            .Quarter = GameData.Quarter
            .Year = GameData.Year

            For i = 1 To 5
                For s = 1 To 10
                    ' Fifty calls, one per cell of the 5 by 10 grid.
                    .SetReports(GameData.Reports(i, s), i, s)
                Next s
            Next i
        End With

    End Sub
End Module
