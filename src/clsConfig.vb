''' <summary>
''' Holds four public Int16 counts: players, stocks, transactions and teams.
''' </summary>
Public Class clsConfig
    Public iPlayers As Int16
    Public iStocks As Int16
    Public iTransactions As Int16
    Public iTeams As Int16
End Class
