Imports System.Reflection

' The game's rules: share price and star bands, score by position, the binary save, dates.
Public Class RulesTests
    ' A stat line whose value, (line x 82) ^ 0.75 / 21 as GetStarRating and GetAV take it, is
    ' exactly v: stepped one double at a time from the inverse, so the band edges are hit exactly.
    Private Shared Function LineFor(ByVal v As Double) As Double
        Dim p = (21 * v) ^ (4 / 3) / 82
        For k = 1 To 100
            Dim f = (p * 82) ^ 0.75 / 21
            If f = v Then Return p
            p = BitConverter.Int64BitsToDouble(BitConverter.DoubleToInt64Bits(p) + If(f < v, 1, -1))
        Next
        Throw New Exception("no stat line gives " & v)
    End Function

    ' One stock, StockID 1 on team 1, in a fresh StockList; no development discount.
    Private Shared Function OneStock() As clsStock
        StockList = New clsStockList
        Dim oStock As New clsStock With {.StockID = 1, .TeamID = 1}
        StockList.Add(oStock)
        Return oStock
    End Function

    <Theory>
    <InlineData(15.000000001, 10)> <InlineData(15.0, 9)> <InlineData(13.0, 9)>
    <InlineData(12.999999999, 8)> <InlineData(11.0, 8)> <InlineData(10.999999999, 7)>
    <InlineData(9.0, 7)> <InlineData(8.999999999, 6)> <InlineData(7.0, 6)>
    <InlineData(6.999999999, 5)> <InlineData(6.0, 5)> <InlineData(5.999999999, 4)>
    <InlineData(5.0, 4)> <InlineData(4.999999999, 3)> <InlineData(4.0, 3)>
    <InlineData(3.999999999, 2)> <InlineData(3.0, 2)> <InlineData(2.999999999, 1)> <InlineData(0.0, 1)>
    Public Sub StarRatingBands(ByVal value As Double, ByVal stars As Short)
        OneStock().SetPTS(LineFor(value), 1)
        Assert.Equal(stars, GetStarRating(1))
    End Sub

    ' The salary term's rank is Int(20 + Experience - AV / 2), held within 20..30, and the salary
    ' term is 27 - 0.75 x rank. Priced from slot 2, whose line 40 gives 1000 ^ 0.75 / 21; AV from
    ' slot 1; the AV bonus is AV x 2.75.
    <Theory>
    <InlineData(3, 4.0, 11.25)>
    <InlineData(2, 4.0, 12.0)>
    <InlineData(1, 4.0, 12.0)>
    <InlineData(3, 4.5, 12.0)>
    <InlineData(12, 4.0, 4.5)>
    <InlineData(13, 4.0, 4.5)>
    Public Sub SharePriceSalaryRankBands(ByVal experience As Short, ByVal av As Double, ByVal salary As Double)
        Dim oStock = OneStock()
        oStock.Experience = experience
        oStock.SetPTS(LineFor(av), 1)
        oStock.SetPTS(40, 2)
        Dim m = 1000 ^ 0.75 / 21
        Assert.Equal(8.47, m, 2)
        Dim expected = (m - salary) ^ 2 * (salary + 1) * m / 190 + m * salary ^ 2 / 13 + av * 2.75
        Assert.Equal(expected, GetSharePrice(1, 2), 9)
    End Sub

    ' Slot 2 scores 10 of 10 twos in 32 minutes over 20 games: 0.32 a game, 0.48 per 48 minutes,
    ' so 640 before the position factor. The factor reads assists and rebounds per 48 from slot 1
    ' (48 minutes), never slot 2, whose 100 assists would otherwise count.
    <Theory>
    <InlineData(1, 7.1, 0.0, 0.83)>
    <InlineData(1, 7.09, 0.0, 1.0)>
    <InlineData(2, 0.0, 9.49, 0.85)>
    <InlineData(2, 0.0, 9.5, 0.62)>
    <InlineData(3, 20.0, 20.0, 0.53)>
    <InlineData(4, 20.0, 20.0, 0.0)>
    Public Sub ScorePositionFactors(ByVal position As Short, ByVal ast48 As Double, ByVal reb48 As Double, ByVal factor As Double)
        Dim oStock = OneStock()
        oStock.Position = position
        oStock.SetMIN(48, 1)
        oStock.SetAST(ast48, 1)
        oStock.SetREB(reb48, 1)
        oStock.SetFG2A(10, 2)
        oStock.SetFG2M(10, 2)
        oStock.SetMIN(32, 2)
        oStock.SetGP(20, 2)
        oStock.SetAST(100, 2)
        Assert.Equal(640 * factor, GetScore(1, 2), 9)
    End Sub

    <Theory>
    <InlineData(0, "N/A")>
    <InlineData(1, "S1 - Q1")>
    <InlineData(4, "S1 - Q4")>
    <InlineData(5, "S2 - Q1")>
    <InlineData(6, "S2 - Q2")>
    <InlineData(40, "S10 - Q4")>
    Public Sub ConvertDateSeasonAndQuarter(ByVal turn As Short, ByVal text As String)
        Assert.Equal(text, ConvertDate(turn))
    End Sub

    ' Every field of an object, private ones too, arrays in full, doubles to the last bit.
    Private Shared Function Dump(ByVal o As Object) As String
        Dim sb As New Text.StringBuilder(o.GetType().Name)
        For Each f In o.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim v = f.GetValue(o)
            Dim items = If(TypeOf v Is Array, CType(v, Array).Cast(Of Object)(), {v})
            sb.Append(" " & f.Name & "=" & String.Join(",", items.Select(Function(x) If(TypeOf x Is Double, CDbl(x).ToString("R"), CStr(x)))))
        Next
        Return sb.ToString()
    End Function

    Private Shared Function World() As List(Of String)
        Dim all As New List(Of String) From {Dump(GameInfo)}
        For i As Short = 1 To PlayerList.Count : all.Add(Dump(PlayerList.Item(i))) : Next
        For i As Short = 1 To StockList.Count : all.Add(Dump(StockList.Item(i))) : Next
        For i As Short = 1 To TransactionList.Count : all.Add(Dump(TransactionList.Item(i))) : Next
        For i As Short = 1 To TeamList.Count : all.Add(Dump(TeamList.Item(i))) : Next
        Return all
    End Function

    <Fact>
    Public Sub FirstTurnHottestStreaksLeaveTheStarsOut()
        UI.Run(Sub()
                   Game.NewLeague("Rules Reports")
                   ' Only a lesser player with a positive score, and a star after him, trade.
                   Dim players = Enumerable.Range(TeamList.Count + 1, StockList.Count - TeamList.Count)
                   Dim lesser = players.First(Function(i) GetStarRating(i) <= 7 AndAlso GetScore(i, 1) > 0)
                   Dim star = players.First(Function(i) i > lesser AndAlso GetStarRating(i) > 7)
                   For Each i In players
                       StockList.Item(i).Trading = (i = lesser Or i = star)
                   Next
                   NewReports()
                   Assert.Equal(lesser, GameInfo.GetReports(4, 1))
                   Assert.Equal(0, GameInfo.GetReports(4, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub BinarySaveGivesTheSameLeagueBack()
        UI.Run(Sub()
                   Game.NewLeague("Rules Save")
                   With GameInfo
                       .IsMP = True : .SetPassword("gm2") : .Turn = 7 : .Quarter = 3 : .Year = 2015
                       .GameLength = 40 : .DifficultyLevel = 4 : .SeasonID = 2 : .SetReports(99, 5, 10)
                   End With
                   With PlayerList.Item(1)
                       .Cash = 12345 : .GamePointsYTD = 1.5 : .GamePointsTotal = 2.25
                       .SetStocksHeld(42, 1) : .SetStockAmount(250, 1) : .SetStockCost(17.125, 1)
                       .SetStocksHeld(43, 500) : .SetStockAmount(7, 500) : .SetStockCost(0.1, 500)
                       .SetMPStockID(44, 500) : .SetMPStockAmount(-3, 500)
                   End With
                   With StockList.Item(StockList.Count)
                       .Streak = -20 : .ContractYrs = 3 : .SetTOV(1 / 3, 3) : .SetGP(82, 3)
                   End With
                   TeamList.Item(TeamList.Count).SetPlayers(0, 10)
                   Dim oDeal As New clsTransaction With {.Year = 2015, .Turn = 7, .PlayerID = 1, .StockID = 42}
                   oDeal.SetAction("BUY")
                   TransactionList.Add(oDeal)
                   Dim before = World()
                   Dim sFile = My.Application.Info.DirectoryPath & "\saves\Rules Save.rentelio"

                   StoreBinary(sFile)
                   CleanStructure()
                   Assert.Equal(0, StockList.Count)
                   LoadGameBinary(sFile)

                   Assert.Equal(before, World())
                   Assert.Equal(12345, PlayerList.Item(1).Cash)
                   Assert.Equal(99, GameInfo.GetReports(5, 10))
               End Sub)
    End Sub
End Class
