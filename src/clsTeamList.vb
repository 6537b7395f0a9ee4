''' <summary>
''' Keeps clsTeam objects in a FlexBag, keyed by the string form of each TeamID. Item hands its
''' argument to the bag and returns Nothing if that lookup raises an error.
''' </summary>
Public Class clsTeamList
    Private mcolTeams As New FlexBagLib.FlexBag

    
    Public Sub Add(ByVal oTeam As clsTeam)
        mcolTeams.Add(oTeam, CStr(oTeam.TeamID))
    End Sub
    
    Public Function Count() As Short
        Return mcolTeams.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mcolTeams.Remove(Index)
    End Sub

    Public Function Item(ByVal Index As Object) As clsTeam
        Item = Nothing
        On Error GoTo INVALID_NAME_OF_KEY
        ' A position or a key; any lookup error returns Nothing.
        Item = mcolTeams.Item(Index)
        Exit Function
INVALID_NAME_OF_KEY:
        Exit Function
    End Function
End Class
