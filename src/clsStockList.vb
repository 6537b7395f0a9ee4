''' <summary>
''' Keeps clsStock objects in a FlexBag, keyed by the string form of each StockID. Item hands its
''' argument to the bag and returns Nothing if that lookup raises an error.
''' </summary>
Public Class clsStockList
    Private mcolStocks As New FlexBagLib.FlexBag

    
    Public Sub Add(ByVal oStock As clsStock)
        mcolStocks.Add(oStock, CStr(oStock.StockID))
    End Sub
    
    Public Function Count() As Short
        Return mcolStocks.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mcolStocks.Remove(Index)
    End Sub

    Public Function Item(ByVal Index As Object) As clsStock
        Item = Nothing
        On Error GoTo INVALID_NAME_OF_KEY
        ' A position or a key; any lookup error returns Nothing.
        Item = mcolStocks.Item(Index)
        Exit Function
INVALID_NAME_OF_KEY:
        Exit Function
    End Function
End Class
