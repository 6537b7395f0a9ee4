Public Class clsPlayerList
    Private mcolPlayers As New FlexBagLib.FlexBag
    'local variable that FlexBag used...only manipulated w/ the member functions

    Public Sub Add(ByVal oPlayer As clsPlayer)
        ' The key is PlayerID as text, so player 7 is stored under "7".
        Call mcolPlayers.Add(oPlayer, CStr(oPlayer.PlayerID))    'Key = PlayerID
    End Sub

    Public Function Count() As Int16
        Count = mcolPlayers.Count 'the amount contained in the flexbag
    End Function

    ''' <summary>
    ''' Index is untyped and is handed to Remove as Object.
    ''' </summary>
    Public Sub Delete(ByVal Index)
        'used when removing an element from the flexbag
        Call mcolPlayers.Remove(Index)
    End Sub

    Public Function Item(ByVal Index As Object) As clsPlayer
        Item = Nothing
        On Error GoTo INVALID_NAME_OF_KEY
        ' A position or a key; any lookup error returns Nothing.
        Item = mcolPlayers.Item(Index)
        Exit Function
INVALID_NAME_OF_KEY:
        Exit Function
    End Function
End Class
