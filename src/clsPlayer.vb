' Holds one player's identity, cash, game points and stock holdings, with private fields reached
' through paired Get and Set methods. Holdings live in parallel arrays that share a slot index, so
' the stock ID in StocksHeld, its amount and its cost belong together only if callers write all
' three at the same index. A second pair of arrays stores IDs and amounts the same way. No
' accessor checks its index.
Imports Microsoft.VisualBasic

Public Class clsPlayer
    Public PlayerID As Int16
    Public Active As Boolean
    Private FirstName As String
    Private LastName As String
    Private UserName As String
    Private Password As String
    Public Cash As Int32
    Public GamePointsYTD, GamePointsTotal As Double

    ''' <summary>
    ''' Each array has 501 slots (indexes 0 to 500), and an unset slot reads as 0.
    ''' </summary>
    Private StocksHeld(500) As Integer 'We reference a stock in this case by StockID
    Private StockAmount(500) As Integer
    Private StockCost(500) As Double

    'These arrays are used only when in serialized mode for MP
    Private MPStockID(500) As Integer
    ''' <summary>
    ''' Pairs by index with MPStockID; it has no cost counterpart.
    ''' </summary>
    Private MPStockAmount(500) As Integer

#Region "NAMES"
    Public Function GetFirstName() As String
        GetFirstName = FirstName
    End Function

    Public Sub SetFirstName(ByVal sFirstName As String)
        FirstName = sFirstName
    End Sub

    Public Function GetLastName() As String
        GetLastName = LastName
    End Function

    Public Sub SetLastName(ByVal sLastName As String)
        LastName = sLastName
    End Sub

    Public Function GetUserName() As String
        GetUserName = UserName
    End Function

    Public Sub SetUserName(ByVal sUserName As String)
        UserName = sUserName
    End Sub

    Public Function GetPassword() As String
        GetPassword = Password
    End Function

    Public Sub SetPassword(ByVal sPassword As String)
        Password = sPassword
    End Sub
#End Region

#Region "SP STOCKS HELD"
    ''' <summary>
    ''' An index outside 0 to 500 raises IndexOutOfRangeException here and in every other array
    ''' accessor below.
    ''' </summary>
    Public Function GetStocksHeld(ByVal iIndex As Int16) As Integer
        GetStocksHeld = StocksHeld(iIndex)
    End Function

    ''' <summary>
    ''' Writes only the ID; the caller must set StockAmount and StockCost at the same index to keep
    ''' the holding consistent.
    ''' </summary>
    Public Sub SetStocksHeld(ByVal iStocksHeld As Integer, ByVal iIndex As Int16)
        StocksHeld(iIndex) = iStocksHeld
    End Sub
#End Region

#Region "SP STOCK AMOUNT"
    Public Function GetStockAmount(ByVal iIndex As Int16) As Integer
        GetStockAmount = StockAmount(iIndex)
    End Function

    Public Sub SetStockAmount(ByVal iStockAmount As Integer, ByVal iIndex As Int16)
        StockAmount(iIndex) = iStockAmount
    End Sub
#End Region

#Region "SP STOCK COST"
    Public Function GetStockCost(ByVal iIndex As Int16) As Double
        GetStockCost = StockCost(iIndex)
    End Function

    Public Sub SetStockCost(ByVal dStockCost As Double, ByVal iIndex As Int16)
        StockCost(iIndex) = dStockCost
    End Sub
#End Region

#Region "MP STOCK ID"
    Public Function GetMPStockID(ByVal iIndex As Int16) As Integer
        GetMPStockID = MPStockID(iIndex)
    End Function

    ''' <summary>
    ''' Writes only the ID; the matching MPStockAmount slot is set separately.
    ''' </summary>
    Public Sub SetMPStockID(ByVal iMPStockID As Integer, ByVal iIndex As Int16)
        MPStockID(iIndex) = iMPStockID
    End Sub
#End Region

#Region "MP STOCK AMOUNT"
    Public Function GetMPStockAmount(ByVal iIndex As Int16) As Integer
        GetMPStockAmount = MPStockAmount(iIndex)
    End Function

    Public Sub SetMPStockAmount(ByVal iMPStockAmount As Integer, ByVal iIndex As Int16)
        MPStockAmount(iIndex) = iMPStockAmount
    End Sub
#End Region
End Class
