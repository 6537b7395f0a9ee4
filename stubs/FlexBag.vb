' Stand-in for FlexBagLib.FlexBag (a COM keyed collection): the members RENTELIO's lists call,
' over a Visual Basic Collection. Positions are 1-based; an item is found by position or key.
Namespace Global.FlexBagLib

    Public Class FlexBag
        Private ReadOnly mItems As New Microsoft.VisualBasic.Collection

        Public Sub Add(ByVal Item As Object, Optional ByVal Key As Object = Nothing)
            If Key Is Nothing Then mItems.Add(Item) Else mItems.Add(Item, CStr(Key))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Function Item(ByVal Index As Object) As Object
            Return mItems.Item(Index)
        End Function

        Public Sub Remove(ByVal Index As Object)
            mItems.Remove(Index)
        End Sub
    End Class

End Namespace
