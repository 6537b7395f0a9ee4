''' <summary>
''' Records one action as free text, tagged with year, turn, player and stock numbers.
''' </summary>
Public Class clsTransaction

    Public Year As Short
    Public Turn As Short
    Public PlayerID As Short
    Public StockID As Short
    Private Action As String

    ' get/set Action
    Public Function GetAction() As String
        Return Action
    End Function
    Public Sub SetAction(ByVal sAction As String)
        Action = sAction
    End Sub
End Class
