Public Class clsTeamList
    Private mcolTeams As New FlexBagLib.FlexBag

    
    Public Sub Add(ByVal oTeam As clsTeam)
        ' The key is the TeamID converted to text.
        mcolTeams.Add(oTeam, CStr(oTeam.TeamID))
    End Sub
    
    Public Function Count() As Short
        Return mcolTeams.Count
    End Function

    Public Sub Delete(ByVal Index As Object)
        mcolTeams.Remove(Index)
    End Sub


End Class
