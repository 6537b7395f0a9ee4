''' <summary>
''' Holds one team's city, name and abbreviation behind Get/Set methods, alongside public per-stat
''' doubles and the short fields R, G and B. It also holds eleven integer Players entries.
''' clsTeamList keys each team by the string form of TeamID.
''' </summary>
Public Class clsTeam

    Public TeamID As Short
    Private CityName As String
    Private TeamName As String
    Private TeamAbb As String
    ''' <summary>
    ''' The upper bound of 10 gives eleven slots. GetPlayers and SetPlayers pass iIndex unchanged,
    ''' so indices outside 0 to 10 raise IndexOutOfRangeException, and slots never set read as 0.
    ''' </summary>
    Private Players(10) As Integer
    Public FG2 As Double
    Public FG3 As Double
    Public FT As Double
    Public AST As Double
    Public REB As Double
    Public STL As Double
    Public BLK As Double
    Public TOV As Double
    Public R As Short
    Public G As Short
    Public B As Short

    ' get/set CityName
    Public Function GetCityName() As String
        Return CityName
    End Function
    Public Sub SetCityName(ByVal sCityName As String)
        CityName = sCityName
    End Sub

    ' get/set TeamName
    Public Function GetTeamName() As String
        Return TeamName
    End Function
    Public Sub SetTeamName(ByVal sTeamName As String)
        TeamName = sTeamName
    End Sub

    ' get/set TeamAbb
    Public Function GetTeamAbb() As String
        Return TeamAbb
    End Function
    Public Sub SetTeamAbb(ByVal sTeamAbb As String)
        TeamAbb = sTeamAbb
    End Sub

    ' get/set Players
    Public Function GetPlayers(ByVal iIndex As Short) As Integer
        Return Players(iIndex)
    End Function
    ''' <summary>
    ''' The value comes before the slot index, matching the Set methods in clsStock.
    ''' </summary>
    Public Sub SetPlayers(ByVal iPlayers As Integer, ByVal iIndex As Short)
        Players(iIndex) = iPlayers
    End Sub

End Class
