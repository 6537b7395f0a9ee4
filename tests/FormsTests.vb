' The ticker's numbered labels, the notepad, the end of game and the demo limit.
Public Class FormsTests

    ' Runs body on the UI thread in a one-manager league ("tester") of twelve trading stocks, "P A"
    ' to "P L" in name order. The program's window is opened as its start does; UI.Run closes it.
    Private Shared Sub InLeague(ByVal turn As Short, ByVal gameLength As Short, ByVal points As Double, ByVal body As Action)
        UI.Run(Sub()
                   UI.Forms.frmBackground.Show()
                   StockList = New clsStockList
                   For i = 1 To 12
                       Dim oStock As New clsStock With {.StockID = i, .SharePrice = 10 + i, .LastPrice = 10, .Trading = True}
                       oStock.SetFirstName("P")
                       oStock.SetLastName(Chr(64 + i))
                       StockList.Add(oStock)
                   Next i
                   Dim oPlayer As New clsPlayer With {.PlayerID = 1, .Active = True, .GamePointsTotal = points}
                   oPlayer.SetUserName("tester")
                   PlayerList = New clsPlayerList
                   PlayerList.Add(oPlayer)
                   UserLoaded = 1
                   GameInfo = New clsGameInfo With {.Turn = turn, .GameLength = gameLength, .DifficultyLevel = 1, .IsMP = False}

                   Try
                       ' ShowDate ends by refreshing the ticker, which needs the loaded bottom menu.
                       UI.Forms.frmMenuBottom.Show()
                       body()
                   Finally
                       IsDemo = False
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TickerLabelsAreGatheredInNumberOrder()
        InLeague(1, 8, 0,
                 Sub()
                     ' The designer adds labTicker1..10 out of order; the ticker fills them 1 to 10.
                     Assert.StartsWith("P A $11.00", UI.Forms.frmMenuBottom.labTicker1.Text)
                     Assert.StartsWith("P B $12.00", UI.Forms.frmMenuBottom.labTicker2.Text)
                     Assert.StartsWith("P J $20.00", UI.Forms.frmMenuBottom.labTicker10.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NotesAreKeptAcrossCloseAndReopen()
        InLeague(1, 8, 0,
                 Sub()
                     ' saves\tester.pyr as a new game makes it, from the empty email template.
                     Dim appDir As String = Global.RENTELIO.My.MyProject.Application.Info.DirectoryPath
                     Directory.CreateDirectory(Path.Combine(appDir, "saves"))
                     File.Copy(Path.Combine(appDir, "templates", "email.pyr"), Path.Combine(appDir, "saves", "tester.pyr"), True)

                     UI.Forms.frmNotes.ShowNotes()
                     Assert.True(UI.Forms.frmNotes.Visible)
                     Assert.Equal("", UI.Forms.frmNotes.txtNotes.Text)
                     UI.Forms.frmNotes.txtNotes.Text = "Buy P C before the playoffs"
                     UI.Click(UI.Forms.frmNotes, "butClose_Click")
                     Assert.False(UI.Forms.frmNotes.Visible)

                     UI.Forms.frmNotes.ShowNotes()
                     Assert.Equal("Buy P C before the playoffs", UI.Forms.frmNotes.txtNotes.Text)
                     UI.Click(UI.Forms.frmNotes, "butClose_Click")
                 End Sub)
    End Sub

    <Fact>
    Public Sub EndOfGameShowsWonOrLost()
        ' Eight turns at level 1 need 520 points; turn 9 is past the end.
        InLeague(9, 8, 600,
                 Sub()
                     ShowDate()
                     Assert.True(UI.Forms.frmEndGame.Visible)
                     Assert.Contains("won", UI.Forms.frmEndGame.labResult.Text)
                     Assert.Contains("520", UI.Forms.frmEndGame.labPoints.Text)
                     Assert.False(UI.Forms.frmMenuTop.butAdvance.Enabled)
                     ' ShowDate runs after every action: showing it again is harmless.
                     ShowDate()
                     Assert.True(UI.Forms.frmEndGame.Visible)
                     UI.Click(UI.Forms.frmEndGame, "butClose_Click")
                     Assert.False(UI.Forms.frmEndGame.Visible)

                     PlayerList.Item(1).GamePointsTotal = 100
                     ShowDate()
                     Assert.Contains("lost", UI.Forms.frmEndGame.labResult.Text)
                     UI.Click(UI.Forms.frmEndGame, "butClose_Click")
                 End Sub)
    End Sub

    <Fact>
    Public Sub DemoStopsAtTurnNine()
        InLeague(9, 20, 0,
                 Sub()
                     IsDemo = True
                     ShowDate()
                     Assert.True(UI.Forms.frmDemo.Visible)
                     Assert.False(UI.Forms.frmMenuTop.butAdvance.Enabled)
                     UI.Click(UI.Forms.frmDemo, "butClose_Click")
                     Assert.False(UI.Forms.frmDemo.Visible)
                 End Sub)
    End Sub
End Class
