''' <summary>
''' Declares plain record structures for configuration counts, stocks, transactions, players, teams
''' and saved game state; none holds logic beyond sizing its arrays. Array fields in a VB structure
''' start as Nothing, so each structure with arrays has an Initialize that must run before any
''' element is used. Structures copy by value but arrays are references, so a copied record still
''' shares its arrays with the original.
''' </summary>
Module modUserTypes

    Public Structure Config_Input
        Dim iPlayers As Short
        Dim iStocks As Short
        Dim iTransactions As Short
        Dim iTeams As Short
    End Structure

    Public Structure Stock_Input
        Dim StockID As Integer
        Dim FirstName As String
        Dim LastName As String
        Dim Photo As String
        Dim SharesOutstanding As Integer
        Dim SharePrice As Double
        Dim LastPrice As Double
        Dim Trading As Boolean
        Dim TeamID As Short
        Dim ContractYrs As Short
        Dim SportID As Short
        Dim Position As Short
        Dim Experience As Short
        Dim DevPath As Short
        Dim Streak As Short

        Dim FG2A() As Double
        Dim FG2M() As Double
        Dim FG3A() As Double
        Dim FG3M() As Double
        Dim FTA() As Double
        Dim FTM() As Double
        Dim AST() As Double
        Dim REB() As Double
        Dim STL() As Double
        Dim BLK() As Double
        Dim TOV() As Double
        Dim MIN() As Double
        Dim PTS() As Double
        Dim GP() As Double

        ''' <summary>
        ''' ReDim (3) gives each stat array four elements, indexes 0 to 3. Without Preserve, calling
        ''' this again discards any earlier values.
        ''' </summary>
        Sub Initialize()
            ReDim FG2A(3)
            ReDim FG2M(3)
            ReDim FG3A(3)
            ReDim FG3M(3)
            ReDim FTA(3)
            ReDim FTM(3)
            ReDim AST(3)
            ReDim REB(3)
            ReDim STL(3)
            ReDim BLK(3)
            ReDim TOV(3)
            ReDim MIN(3)
            ReDim PTS(3)
            ReDim GP(3)
        End Sub

    End Structure

    Public Structure Transaction_Input
        Dim Year As Short
        Dim Turn As Short
        Dim PlayerID As Short
        Dim StockID As Short
        Dim Action As String
    End Structure

    Public Structure Player_Input
        Dim PlayerID As Short
        Dim Active As Boolean
        Dim FirstName As String
        Dim LastName As String
        Dim UserName As String
        Dim Password As String
        Dim Cash As Integer
        Dim GamePointsYTD As Double
        Dim GamePointsTotal As Double

        Dim StocksHeld() As Integer
        Dim StockAmount() As Integer
        Dim StockCost() As Double

        Dim MPStockID() As Integer
        Dim MPStockAmount() As Integer

        ''' <summary>
        ''' All five arrays are sized alike, 501 elements each with indexes 0 to 500, and any values
        ''' already held are discarded.
        ''' </summary>
        Sub Initialize()
            ReDim StocksHeld(500)
            ReDim StockAmount(500)
            ReDim StockCost(500)

            ReDim MPStockID(500)
            ReDim MPStockAmount(500)
        End Sub

    End Structure

    Public Structure Team_Input
        Dim TeamID As Short
        Dim FG2 As Double
        Dim FG3 As Double
        Dim FT As Double
        Dim AST As Double
        Dim REB As Double
        Dim STL As Double
        Dim BLK As Double
        Dim TOV As Double
        Dim R As Short
        Dim G As Short
        Dim B As Short
        Dim CityName As String
        Dim TeamName As String
        Dim TeamAbb As String

        Dim Players() As Integer

        Sub Initialize()
            ' Players(10) gives eleven slots, indexes 0 to 10.
            ReDim Players(10)
        End Sub

    End Structure

    Public Structure GameInfo_Input
        Dim SaveName As String
        Dim IsMP As Boolean
        Dim Password As String

        Dim Turn As Short
        Dim Quarter As Short

        Dim Year As Short

        Dim GameLength As Short
        Dim DifficultyLevel As Short

        Dim SeasonID As Short

        Dim Reports(,) As Integer

        Sub Initialize()
            ' Reports becomes a 6 by 11 grid: the first index runs 0 to 5 and the second 0 to 10.
            ReDim Reports(5, 10)
        End Sub

    End Structure
End Module
