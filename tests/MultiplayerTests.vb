Imports System.Net.Sockets

' The league files over FTP and the settling of orders in a turn: a multiplayer league named
' MELBERO, as the shared download expects, with the managers ann and bob. The FTP server is the
' stand-in the README starts: Debian's pyftpdlib on port 21 of this machine, which the hosts entry
' names gamefiles.example, serving a temporary folder with GameFiles/ and GameFiles/Players/.
Public Class MultiplayerTests
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ftproot-" & Guid.NewGuid().ToString("N"))
    Private Server As Process

    Private Sub StartServer()
        Directory.CreateDirectory(Path.Combine(Root, "GameFiles", "Players"))
        Dim info As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -p 21 -u ""<FTP_USERNAME>"" -P ""<FTP_PASSWORD>"" -d """ & Root & """ -w") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Server = Process.Start(info)
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()
        Dim limit = Date.Now.AddSeconds(20)
        Do
            Try
                Using client As New TcpClient("127.0.0.1", 21)
                    Exit Do
                End Using
            Catch ex As SocketException
                Assert.True(Date.Now < limit, "The FTP server did not start")
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Server IsNot Nothing Then Server.Kill() : Server.WaitForExit()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub

    ' A new multiplayer league MELBERO, the name the shared download expects.
    Private Sub NewLeague()
        If Directory.Exists(Path.Combine(Saves, "MELBERO")) Then Directory.Delete(Path.Combine(Saves, "MELBERO"), True)
        Game.NewLeague("MELBERO", True)
    End Sub

    ' The main menu's Load of saves\MELBERO.rentelio, past its file dialog.
    Private Sub LoadLeague()
        CleanStructure()
        LoadGameBinary(Path.Combine(Saves, "MELBERO.rentelio"))
    End Sub

    ' The manager in office leaves to the main menu; the Game Master loads the league and logs in.
    Private Sub GameMaster()
        If UI.Forms.frmMenuTop.Visible Then
            UI.Click(UI.Forms.frmMenuTop, "butMain_Click")
            UI.Click(UI.Forms.frmExitGame, "butContinue_Click")
        End If
        LoadLeague()
        UI.Forms.frmLoadLeague.Show()
        Game.LogIn(0, "gm")
    End Sub

    ' The first player stock that is on a team.
    Private Function TeamPlayer() As Short
        Dim s As Short = TeamList.Count + 1
        Do Until StockList.Item(s).TeamID > 0
            s += 1
        Loop
        Return s
    End Function

    <Fact>
    Public Sub AnOrderTravelsToTheGameMasterAndTheLeagueBack()
        StartServer()
        UI.Run(Sub()
                   NewLeague()
                   Dim sTurn1 As String = Path.GetTempFileName()
                   File.Copy(Path.Combine(Saves, "MELBERO.rentelio"), sTurn1, True)

                   ' ann orders 100 shares and uploads her orders.
                   Game.LogIn(1, "pa")
                   Dim s As Short = TeamPlayer()
                   Dim lLeft As Integer = StockList.Item(s).SharesOutstanding
                   UI.Forms.frmTradeWindow.FindID(s)
                   UI.Forms.frmTradeWindow.txtShares.Text = "100"
                   UI.Click(UI.Forms.frmTradeWindow, "butOpen_Click")
                   UI.Messages.Clear()
                   UI.Click(UI.Forms.frmOffice, "butUpload_Click")
                   Assert.Contains("Your file has been successfully uploaded!", UI.Messages)
                   Assert.True(File.Exists(Path.Combine(Root, "ann.smx")))

                   ' The Game Master, on his own computer (no orders folder) and the league as
                   ' saved, reads her orders in his office and advances.
                   Directory.Delete(Path.Combine(Path.GetDirectoryName(Saves), "Multiplayer"), True)
                   GameMaster()
                   Assert.True(UI.Forms.frmCommishOffice.Visible)
                   UI.Click(UI.Forms.frmCommishOffice, "butDownload_Click")
                   Assert.Equal(CInt(s), PlayerList.Item(1).GetMPStockID(1))
                   Assert.Equal(100, PlayerList.Item(1).GetMPStockAmount(1))
                   UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                   Assert.Equal(2S, GameInfo.Turn)
                   Assert.Equal(CInt(s), PlayerList.Item(1).GetStocksHeld(1))
                   Assert.Equal(100, PlayerList.Item(1).GetStockAmount(1))
                   Assert.Equal(lLeft - 100, StockList.Item(s).SharesOutstanding)

                   ' He saves, uploads the league and clears the orders from the server.
                   StoreBinary(Path.Combine(Saves, "MELBERO.rentelio"))
                   UI.Click(UI.Forms.frmCommishOffice, "butUpload_Click")
                   For Each sFile In {"MELBERO.rentelio", "career.rentelio", "Players/ann.pyr", "Players/bob.pyr"}
                       Assert.True(File.Exists(Path.Combine(Root, "GameFiles", sFile)), sFile)
                   Next
                   UI.Click(UI.Forms.frmCommishOffice, "butDelete_Click")
                   Assert.False(File.Exists(Path.Combine(Root, "ann.smx")))

                   ' ann's machine, started afresh, still holds turn 1: the main menu's Download
                   ' brings turn 2.
                   UI.Forms.frmBackground.Dispose()
                   File.Delete(Path.Combine(Saves, "MELBERO.rentelio"))
                   File.Move(sTurn1, Path.Combine(Saves, "MELBERO.rentelio"))
                   UI.Forms.frmBackground.Show()
                   UI.Click(UI.Forms.frmMainMenu, "butU2_Click")
                   LoadLeague()
                   Assert.Equal(2S, GameInfo.Turn)
                   Assert.Equal(100, PlayerList.Item(1).GetStockAmount(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub BuyersShareWhatIsLeftWhenTheyWantMore()
        UI.Run(Sub()
                   NewLeague()
                   GameMaster()
                   ' Orders as ReadMPBinary sets them: 600 and 300 shares wanted, 600 left.
                   Dim s As Short = TeamPlayer()
                   StockList.Item(s).SharesOutstanding = 600
                   PlayerList.Item(1).SetMPStockID(s, 1)
                   PlayerList.Item(1).SetMPStockAmount(600, 1)
                   PlayerList.Item(2).SetMPStockID(s, 1)
                   PlayerList.Item(2).SetMPStockAmount(300, 1)
                   ' bob sells the 50 shares he holds of the next stock, which ann buys.
                   Dim s2 As Short = s + 1S
                   PlayerList.Item(2).SetStocksHeld(s2, 1)
                   PlayerList.Item(2).SetStockAmount(50, 1)
                   PlayerList.Item(1).SetMPStockID(s2, 2)
                   PlayerList.Item(1).SetMPStockAmount(100, 2)
                   PlayerList.Item(2).SetMPStockID(s2, 2)
                   PlayerList.Item(2).SetMPStockAmount(-50, 2)
                   UI.Click(UI.Forms.frmMenuTop, "butAdvance_Click")
                   ' 600 of 900 is 66%: 396 and 198 shares.
                   Assert.Equal(396, PlayerList.Item(1).GetStockAmount(1))
                   Assert.Equal(198, PlayerList.Item(2).GetStockAmount(1))
                   Assert.Equal(6, StockList.Item(s).SharesOutstanding)
                   Assert.Equal(0, PlayerList.Item(2).GetStocksHeld(2))
                   ' Each purchase is filed under its manager, not the Game Master who advanced.
                   Dim iBuyers = From t In Enumerable.Range(1, TransactionList.Count).Select(Function(i) TransactionList.Item(i))
                                 Where t.GetAction.StartsWith("Purchased") Select t.PlayerID
                   Assert.Equal({1S, 1S, 2S}, iBuyers.ToArray())
               End Sub)
    End Sub
End Class
