' Holds the game's shared state and helper routines: global flags and counters, plus one shared
' instance each of the config, player, stock, game-info, transaction and team collections that the
' rest of the program reads and writes. The valuation functions turn a stock's stat totals from
' StockList into share prices, scores, star ratings and retirement values. GetSharePrice depends
' on GetAV, and the index functions sum values over the ten roster slots of a TeamList entry.
' ShowDate refreshes the top menu from GameInfo, and CheckExtraForms shows or hides the floating
' windows according to the BTF_ flags, so those flags must be set before it is called.
Option Strict Off
Option Explicit On

Imports DAO

Module modGlobal

  Public g_iSound As Short
  Public g_iPopUpState As Short

  Public IsSaved As Boolean
  ''' <summary>
  ''' ShowDate reads this to stop demo games from advancing from turn 9 on.
  ''' </summary>
  Public IsDemo As Boolean

  Public TimesToSim As Short

  ''' <summary>
  ''' In multiplayer games, ShowDate disables advancing whenever this is above zero.
  ''' </summary>
  Public UserLoaded As Short
  Public iProgress As Short
  Public iIncrements As Short
  Public LastTickerUsed As Short
  Public LastTickerID As Integer
  Public Gap As Short
  Public MaxH As Short
  Public MaxW As Short
  Public EmailSoundPlay As Boolean
  Friend DAODBEngine_definst As New DBEngine

  ''' <summary>
  ''' Read only by CheckExtraForms: True keeps the matching window in front, False hides it.
  ''' </summary>
  Public BTF_TradeWindow As Boolean
  Public BTF_SocialMedia As Boolean
  Public BTF_BottomL As Boolean
  Public BTF_Bottom As Boolean
  Public BTF_BottomR As Boolean

  ''' <summary>
  ''' Each collection is created once here and shared by every caller; the valuation functions index
  ''' StockList and TeamList by ID.
  ''' </summary>
  Public Config As New clsConfig
  Public PlayerList As New clsPlayerList
  Public StockList As New clsStockList
  Public GameInfo As New clsGameInfo
  Public TransactionList As New clsTransactionList
  Public TeamList As New clsTeamList

  ''' <summary>
  ''' Dir returns an empty string when nothing matches, so a non-zero length means found; an empty
  ''' path returns False without calling Dir. On an error, error 53 gives False and any other error
  ''' number gives True.
  ''' </summary>
  Public Function fileExists(ByVal strFullPath As String) As Boolean
    On Error GoTo ErrorHandler
    If strFullPath <> vbNullString Then
      fileExists = (Len(Dir(strFullPath)) <> 0)
    Else
      fileExists = False
    End If
    Exit Function
ErrorHandler:
    fileExists = Err.Number <> 53
    Exit Function
  End Function
  ''' <summary>
  ''' Rnd is in [0,1), so the result runs from low to high inclusive; Rand(1,100) is Int(100*Rnd)+1,
  ''' giving 1 to 100.
  ''' </summary>
  Public Function Rand(ByVal low As Integer, ByVal high As Integer) As Integer

    'Returns a random number between Low and High

    Rand = Int((high - low + 1) * Rnd) + low

  End Function
  Public Sub PSDoevents()

    System.Windows.Forms.Application.DoEvents()

  End Sub
  ''' <summary>
  ''' Four turns make a season, so turn 6 shows season Int(5/4)+1 = 2. With GameLength 20, turn 20
  ''' shows 1 turn left and turn 21 ends the game.
  ''' </summary>
  Public Sub ShowDate()
    With frmMenuTop
      .labSeason.Text = CStr(Int((GameInfo.Turn - 1) / 4) + 1)
      .labQuarter.Text = GameInfo.Quarter
      .labYear.Text = GameInfo.Year
    End With
    If GameInfo.Turn <= GameInfo.GameLength Then
      frmMenuTop.butAction.Text = (GameInfo.GameLength - GameInfo.Turn + 1) & " TURNS LEFT"
      If IsDemo = True Then
        If GameInfo.Turn >= 9 Then
          frmMenuTop.butAdvance.Enabled = False
          frmMenuTop.imgAdvanceDisabled.Visible = True
          frmOffice.butUpload.Visible = False
          frmDemo.Show()
        Else
          frmMenuTop.butAdvance.Enabled = True
          frmMenuTop.imgAdvanceDisabled.Visible = False
        End If
      Else
        frmMenuTop.butAdvance.Enabled = True
        frmMenuTop.imgAdvanceDisabled.Visible = False
      End If
    Else
      frmMenuTop.butAction.Text = "GAME OVER"
      frmMenuTop.butAdvance.Enabled = False
      frmMenuTop.imgAdvanceDisabled.Visible = True
      frmEndGame.Show()
    End If
    ' Runs after the turn checks, so in multiplayer it overrides the Enabled state set above.
    If GameInfo.IsMP = True And UserLoaded > 0 Then
      frmMenuTop.butAdvance.Enabled = False
      frmMenuTop.imgAdvanceDisabled.Visible = True
    End If
    frmMenuBottom.UpdateMenuBottom()
  End Sub
  ''' <summary>
  ''' A True flag only brings its window forward and never makes a hidden window visible; a False
  ''' flag hides it.
  ''' </summary>
  Public Sub CheckExtraForms()
    If BTF_TradeWindow = True Then
      frmTradeWindow.BringToFront()
    Else
      frmTradeWindow.Visible = False
    End If
    If BTF_SocialMedia = True Then
      frmSocialMedia.BringToFront()
    Else
      frmSocialMedia.Visible = False
    End If
    If BTF_Bottom = True Then
      frmBottom.BringToFront()
    Else
      frmBottom.Visible = False
    End If
    If BTF_BottomL = True Then
      frmBottomL.BringToFront()
    Else
      frmBottomL.Visible = False
    End If
    If BTF_BottomR = True Then
      frmBottomR.BringToFront()
    Else
      frmBottomR.Visible = False
    End If
  End Sub
  ''' <summary>
  ''' Points scale with game length, and level 1 demands the most per turn; any level outside 1 to 4
  ''' uses 35. GameLength 40 at level 2 gives 2200.
  ''' </summary>
  Public Function GetWinningPoints() As Integer
    With GameInfo
      If .DifficultyLevel = 1 Then
        GetWinningPoints = Int(GameInfo.GameLength * 65)
      ElseIf .DifficultyLevel = 2 Then
        GetWinningPoints = Int(GameInfo.GameLength * 55)
      ElseIf .DifficultyLevel = 3 Then
        GetWinningPoints = Int(GameInfo.GameLength * 50)
      ElseIf .DifficultyLevel = 4 Then
        GetWinningPoints = Int(GameInfo.GameLength * 45)
      Else
        GetWinningPoints = Int(GameInfo.GameLength * 35)
      End If
    End With
  End Function
  Public Function GetSharePrice(ByVal iStockID As Integer, ByVal iType As Short) As Double
    Dim sngMyP As Double
    Dim sngSalaryP As Double
    Dim dblDE As Double
    Dim iRank As Short
    Dim iNum As Short

    With StockList.Item(iStockID)
      ' Stocks with TeamID 0 get zero production, so the base formula below gives 0 and their
      ' price comes only from the GetAV term.
      If .TeamID = 0 Then
        sngMyP = 0
      Else
        ' Production adds the counting stats, subtracts missed two-pointers, threes and free
        ' throws plus turnovers, and multiplies by 25.
        sngMyP = (.GetPTS(iType) + .GetREB(iType) + .GetAST(iType) + .GetBLK(iType) + .GetSTL(iType) - (.GetFG2A(iType) - .GetFG2M(iType)) - (.GetFG3A(iType) - .GetFG3M(iType)) - (.GetFTA(iType) - .GetFTM(iType)) - .GetTOV(iType)) * 25
      End If
    End With
    ' The adjusted value feeds both the rank below and the final addition to the price.
    dblDE = GetAV(iStockID)
    If dblDE < 0 Then dblDE = 0

    ' The rank is clamped to 20 to 30, so sngSalaryP runs from 12 down to 4.5. Experience 3 with
    ' dblDE 6 gives Int(20+3-3) = 20, so sngSalaryP is 12.
    iRank = Int(20 + StockList.Item(iStockID).Experience - (dblDE * 0.5))
    If iRank < 20 Then
      iRank = 20
    ElseIf iRank > 30 Then
      iRank = 30
    End If

    sngSalaryP = 27 - (0.75 * iRank)
    With StockList.Item(iStockID)
      'DEVELOPMENT PATHS
      If .Experience < .DevPath And iType = 1 Then
        If .DevPath = 1 Then
          sngMyP = sngMyP * 0.9
        ElseIf .DevPath = 2 Then
          If .Experience = 0 Then
            sngMyP = sngMyP * 0.85
          Else
            sngMyP = sngMyP * 0.95
          End If
        ElseIf .DevPath = 3 Then
          If .Experience = 0 Then
            sngMyP = sngMyP * 0.8
          ElseIf .Experience = 1 Then
            sngMyP = sngMyP * 0.9
          Else
            sngMyP = sngMyP * 0.95
          End If
        ElseIf .DevPath = 4 Then
          If .Experience = 0 Then
            sngMyP = sngMyP * 0.8
          ElseIf .Experience = 1 Then
            sngMyP = sngMyP * 0.85
          ElseIf .Experience = 2 Then
            sngMyP = sngMyP * 0.9
          Else
            sngMyP = sngMyP * 0.99
          End If
        ElseIf .DevPath = 5 Then
          If .Experience = 0 Then
            sngMyP = sngMyP * 0.65
          ElseIf .Experience = 1 Then
            sngMyP = sngMyP * 0.75
          ElseIf .Experience = 2 Then
            sngMyP = sngMyP * 0.85
          ElseIf .Experience = 3 Then
            sngMyP = sngMyP * 0.95
          Else
            sngMyP = sngMyP * 0.99
          End If
        End If
      End If
    End With
    ' Compresses production with a 0.75 power, so doubling production raises the value by about
    ' 1.68 times, not 2.
    sngMyP = sngMyP ^ 0.75 / 21
    ' An unassigned stock with experience gets half of the base formula. An unassigned rookie gets
    ' a random multiplier, but only in quarter 1. Every other case, including unassigned rookies
    ' in other quarters, uses the full formula.
    If StockList.Item(iStockID).TeamID = 0 And StockList.Item(iStockID).Experience > 0 Then

      GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.5
    ElseIf StockList.Item(iStockID).TeamID = 0 And StockList.Item(iStockID).Experience = 0 And GameInfo.Quarter = 1 Then
      ' The draw splits into 5% at 1.05, 5% at 0.7, 35% at 0.8, 30% at 0.85, 15% at 0.9 and 10% at
      ' 0.95.
      iNum = Rand(1, 100)
      If iNum <= 5 Then
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 1.05
      ElseIf iNum <= 10 Then
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.7
      ElseIf iNum <= 45 Then
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.8
      ElseIf iNum <= 75 Then
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.85
      ElseIf iNum <= 90 Then
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.9

      Else
        GetSharePrice = (((sngMyP - sngSalaryP) ^ 2 * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13)) * 0.95
      End If
    Else
      GetSharePrice = ((((sngMyP - sngSalaryP) ^ 2) * (sngSalaryP + 1) * sngMyP / 190) + (sngMyP * sngSalaryP ^ 2 / 13))
    End If

    'get the average value by adding to the price the AV x 2.75
    GetSharePrice = GetSharePrice + dblDE * 2.75
    ' With TeamID 0 the base is 0, so dblDE 4 prices the stock at 11; this floor keeps every price
    ' at 1 or more.
    If GetSharePrice < 1 Then GetSharePrice = 1
  End Function
  ''' <summary>
  ''' The argument is used as a team ID into TeamList. The function sums the stored SharePrice of
  ''' each non-zero roster slot without recomputing it, and an empty team is floored to 1.
  ''' </summary>
  Public Function GetIndexSharePrice(ByVal iStockID As Integer) As Double
    Dim sngNum As Double
    Dim i As Short

    With StockList.Item(iStockID)
      sngNum = 0
      For i = 1 To 10
        If TeamList.Item(iStockID).GetPlayers(i) > 0 Then
          sngNum = sngNum + StockList.Item(TeamList.Item(iStockID).GetPlayers(i)).SharePrice
        End If
      Next i
    End With
    If sngNum < 1 Then
      GetIndexSharePrice = 1
    Else
      GetIndexSharePrice = sngNum
    End If
  End Function
  ''' <summary>
  ''' Uses the same production sum as GetSharePrice but scaled by 82 instead of 25, with no
  ''' development discount or floor, then the same 0.75-power compression.
  ''' </summary>
  Public Function GetRetireValue(ByVal iStockID As Integer, ByVal iType As Short) As Double
    Dim sngMyP As Double
    With StockList.Item(iStockID)
      sngMyP = (.GetPTS(iType) + .GetREB(iType) + .GetAST(iType) + .GetBLK(iType) + .GetSTL(iType) - (.GetFG2A(iType) - .GetFG2M(iType)) - (.GetFG3A(iType) - .GetFG3M(iType)) - (.GetFTA(iType) - .GetFTM(iType)) - .GetTOV(iType)) * 82
    End With
    sngMyP = sngMyP ^ 0.75 / 21
    GetRetireValue = sngMyP
  End Function
  ''' <summary>
  ''' Weights each made or missed shot and the other stats into points, converts them to a
  ''' per-48-minute rate, adjusts it by position, then scales it back by minutes and games and
  ''' multiplies by 100.
  ''' </summary>
  Public Function GetScore(ByVal iStockID As Integer, ByVal iRange As Short) As Double
    Dim sngAdjusted As Double
    Dim i As Short
    Dim sngPts As Double
    Dim sngMy As Double
    With StockList.Item(iStockID)
      sngPts = (.GetFG3M(iRange) * 0.064) + (.GetFG2M(iRange) * 0.032) + (.GetFTM(iRange) * 0.017) _
      - ((.GetFG2A(iRange) - .GetFG2M(iRange)) * 0.034) - ((.GetFG3A(iRange) - .GetFG3M(iRange)) * 0.034) - ((.GetFTA(iRange) - .GetFTM(iRange)) * 0.015) _
      + (.GetREB(iRange) * 0.034) - (.GetTOV(iRange) * 0.034) + (.GetSTL(iRange) * 0.033) + (.GetBLK(iRange) * 0.02)
      ' Zero minutes gives a zero rate and so a zero score.
      If .GetMIN(iRange) > 0 Then
        sngMy = (sngPts / .GetMIN(iRange)) * 48
      Else
        sngMy = 0
      End If
      ' The position tests always use range 1 stats, whatever iRange is. Any position other than
      ' 1, 2 or 3 leaves sngAdjusted at 0, so the score is 0.
      If .Position = 1 Then
        If .GetAST(1) / .GetMIN(1) * 48 >= 7.1 Then
          sngAdjusted = sngMy * 0.83
        Else
          sngAdjusted = sngMy * 1
        End If
      ElseIf .Position = 2 Then
        If .GetREB(1) / .GetMIN(1) * 48 < 9.5 Then
          sngAdjusted = sngMy * 0.85
        Else
          sngAdjusted = sngMy * 0.62
        End If
      ElseIf .Position = 3 Then
        sngAdjusted = sngMy * 0.53
      End If
      If iRange = 1 Then
        ' For range 1, games is the truncated mean of ranges 2 and 3, so 15 and 20 give 17; 17 is
        ' also used when that mean is 0.
        i = Int((.GetGP(2) + .GetGP(3)) / 2)
        If i = 0 Then i = 17
      Else
        i = .GetGP(iRange)
      End If
      GetScore = ((sngAdjusted / 48) * (.GetMIN(iRange) * i)) * 100
    End With
  End Function
  ''' <summary>
  ''' Sums GetScore over the team's non-zero roster slots; unlike GetIndexSharePrice, an empty team
  ''' returns 0.
  ''' </summary>
  Public Function GetIndexScore(ByVal iTeamID As Short, ByVal iRange As Short) As Double
    Dim sngNum As Double
    Dim i As Short
    sngNum = 0
    With TeamList.Item(iTeamID)
      For i = 1 To 10
        If .GetPlayers(i) > 0 Then
          sngNum = sngNum + GetScore(.GetPlayers(i), iRange)
        End If
      Next i
      GetIndexScore = sngNum
    End With
  End Function
  ''' <summary>
  ''' Uses range 1 production scaled by 82, with a development discount harsher than
  ''' GetSharePrice's, applied regardless of stat type. The compressed value is then banded into 1
  ''' to 10 stars.
  ''' </summary>
  Public Function GetStarRating(ByVal iStockID As Integer) As Short
    Dim dblWS As Double
    With StockList.Item(iStockID)
      dblWS = (.GetPTS(1) + .GetREB(1) + .GetAST(1) + .GetBLK(1) + .GetSTL(1) - (.GetFG2A(1) - .GetFG2M(1)) - (.GetFG3A(1) - .GetFG3M(1)) - (.GetFTA(1) - .GetFTM(1)) - .GetTOV(1)) * 82

      If .Experience < .DevPath Then
        If .DevPath = 1 Then
          dblWS = dblWS * 0.85
        ElseIf .DevPath = 2 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.8
          Else
            dblWS = dblWS * 0.9
          End If
        ElseIf .DevPath = 3 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.75
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.85
          Else
            dblWS = dblWS * 0.9
          End If
        ElseIf .DevPath = 4 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.75
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.8
          ElseIf .Experience = 2 Then
            dblWS = dblWS * 0.85
          Else
            dblWS = dblWS * 0.95
          End If
        ElseIf .DevPath = 5 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.6
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.7
          ElseIf .Experience = 2 Then
            dblWS = dblWS * 0.8
          ElseIf .Experience = 3 Then
            dblWS = dblWS * 0.9
          Else
            dblWS = dblWS * 0.95
          End If
        End If
      End If

      dblWS = dblWS ^ 0.75 / 21
      ' The bands are checked from the top down, so exactly 15 gives 9 stars, 8.2 gives 6, and
      ' anything below 3 gives 1.
      If dblWS > 15 Then GetStarRating = 10 : Exit Function
      If dblWS >= 13 Then GetStarRating = 9 : Exit Function
      If dblWS >= 11 Then GetStarRating = 8 : Exit Function
      If dblWS >= 9 Then GetStarRating = 7 : Exit Function
      If dblWS >= 7 Then GetStarRating = 6 : Exit Function
      If dblWS >= 6 Then GetStarRating = 5 : Exit Function
      If dblWS >= 5 Then GetStarRating = 4 : Exit Function
      If dblWS >= 4 Then GetStarRating = 3 : Exit Function
      If dblWS >= 3 Then GetStarRating = 2 : Exit Function
      GetStarRating = 1
    End With
  End Function
  ''' <summary>
  ''' Repeats GetStarRating's production and discount table exactly but returns the compressed value
  ''' floored at 1. Changing one table without the other makes star ratings and share prices
  ''' disagree.
  ''' </summary>
  Public Function GetAV(ByVal iStockID As Integer) As Double
    Dim dblWS As Double
    With StockList.Item(iStockID)
      dblWS = (.GetPTS(1) + .GetREB(1) + .GetAST(1) + .GetBLK(1) + .GetSTL(1) - (.GetFG2A(1) - .GetFG2M(1)) - (.GetFG3A(1) - .GetFG3M(1)) - (.GetFTA(1) - .GetFTM(1)) - .GetTOV(1)) * 82

      If .Experience < .DevPath Then
        If .DevPath = 1 Then
          dblWS = dblWS * 0.85
        ElseIf .DevPath = 2 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.8
          Else
            dblWS = dblWS * 0.9
          End If
        ElseIf .DevPath = 3 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.75
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.85
          Else
            dblWS = dblWS * 0.9
          End If
        ElseIf .DevPath = 4 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.75
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.8
          ElseIf .Experience = 2 Then
            dblWS = dblWS * 0.85
          Else
            dblWS = dblWS * 0.95
          End If
        ElseIf .DevPath = 5 Then
          If .Experience = 0 Then
            dblWS = dblWS * 0.6
          ElseIf .Experience = 1 Then
            dblWS = dblWS * 0.7
          ElseIf .Experience = 2 Then
            dblWS = dblWS * 0.8
          ElseIf .Experience = 3 Then
            dblWS = dblWS * 0.9
          Else
            dblWS = dblWS * 0.95
          End If
        End If
      End If

      dblWS = dblWS ^ 0.75 / 21
      If dblWS < 1 Then dblWS = 1
      GetAV = dblWS
    End With
  End Function
  ''' <summary>
  ''' Arithmetic binds tighter than &amp;, so turn 7 gives "S2 - Q3": Int(6/4)+1 = 2 and 7 - 1*4 =
  ''' 3. Turn 0 gives "N/A".
  ''' </summary>
  Public Function ConvertDate(ByVal iTurn As Short) As String
    If iTurn = 0 Then
      ConvertDate = "N/A"
    Else
      ConvertDate = "S" & Int((iTurn - 1) / 4) + 1 & " - Q" & iTurn - Int((iTurn - 1) / 4) * 4
    End If
  End Function
End Module
