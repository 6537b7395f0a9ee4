Imports Microsoft.VisualBasic

Public Class clsGameInfo
    Private SaveName As String
    Public IsMP As Boolean              'single or multiplayer
    Private Password As String
    Public Turn As Int16
    Public Quarter As Int16
    Public Year As Int16
    Public GameLength As Int16          '3 years, 5 years, 10 years
    Public DifficultyLevel As Int16     '1 = easy, 2 = med, 3 = hard
    Public SeasonID As Int16 'season id, how many seasons have been played

    ''' <summary>
    ''' VB array bounds are upper bounds, so this holds 6 by 11 values, indexes 0-5 and 0-10.
    ''' </summary>
    Private Reports(5, 10) As Integer   'Private array variable to hold report optimal values (5 = type 0 - 4, need to add 1), 10 = rank 0 - 9

#Region "GAME INFO"
    Public Function GetSaveName() As String
        GetSaveName = SaveName
    End Function

    Public Sub SetSaveName(ByVal sSaveName As String)
        SaveName = sSaveName
    End Sub

    Public Function GetPassword() As String
        GetPassword = Password
    End Function

    Public Sub SetPassword(ByVal sPassword As String)
        Password = sPassword
    End Sub
#End Region

#Region "REPORTS OPTIMAL LENGTH"
    ''' <summary>
    ''' An iType above 5 or an iRank above 10 throws IndexOutOfRangeException.
    ''' </summary>
    Public Function GetReports(ByVal iType As Int16, ByVal iRank As Int16) As Integer
        GetReports = Reports(iType, iRank)
    End Function

    ''' <summary>
    ''' The value comes first, ahead of type and rank.
    ''' </summary>
    Public Sub SetReports(ByVal iStock As Integer, ByVal iType As Int16, ByVal iRank As Int16)
        Reports(iType, iRank) = iStock  'Set the array value
    End Sub
#End Region

End Class
