''' <summary>
''' Stores transactions in a Visual Basic Collection without keys, so Item and Delete work only by
''' one-based position. A failed lookup makes Item return Nothing, while Delete lets the error
''' through.
''' </summary>
Public Class clsTransactionList
    Private mcolTransactions As New Collection

    Public Function Item(ByVal Index As Object) As clsTransaction
        Item = Nothing
        On Error GoTo INVALID_NAME_OF_KEY
        Item = mcolTransactions.Item(Index)
        Exit Function
INVALID_NAME_OF_KEY:
        Exit Function
    End Function

    Public Sub Add(ByVal oTransaction As clsTransaction)
        mcolTransactions.Add(oTransaction)
    End Sub

    Public Function Count() As Short
        Return mcolTransactions.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mcolTransactions.Remove(Index)
    End Sub

End Class
