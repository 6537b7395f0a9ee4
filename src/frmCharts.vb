''' <summary>
''' Draws a line chart of a stock's quarterly history, either share price or one per-quarter stat,
''' over a chosen span read from the working save database. Load fills the subject and time lists.
''' LoadStocks then binds a name-sorted stock list to cmbStock, and SizeForm lays the form out. Any
''' change to the stock, subject or time list calls ShowChart once a real stock (value above zero)
''' is selected. bFormLoad keeps the subject and time handlers quiet during setup, and the two
''' chkShowOwn controls switch the list between all trading stocks and those the loaded player
''' holds.
''' </summary>
Public Class frmCharts
    ''' <summary>
    ''' False while Load sets the list indices, so the subject and time SelectedIndexChanged
    ''' handlers skip ShowChart until setup ends.
    ''' </summary>
    Dim bFormLoad As Boolean

    ''' <summary>
    ''' Holds ValueDescriptionPair items bound to cmbStock; entry 0 is always the dummy with value
    ''' 0, which every handler treats as "nothing selected".
    ''' </summary>
    Dim Stock_Array As New ArrayList()   'to hold the display and data values
    ''' <summary>
    ''' Opened and closed inside each ShowChart call; not held open between charts.
    ''' </summary>
    Dim db As DAO.Database
    Dim rs As DAO.Recordset

#Region "Form Loading"

    Private Sub frmCharts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting SelectedIndex below raises SelectedIndexChanged, so the flag must be false first
        ' or a chart would be attempted with no stock chosen.
        bFormLoad = False

        cmbSubject.Items.Clear()
        cmbSubject.Items.Add("Stock Price")
        cmbSubject.Items.Add("Production")
        cmbSubject.Items.Add("GP")
        cmbSubject.Items.Add("MPG")
        cmbSubject.Items.Add("PPG")
        cmbSubject.Items.Add("APG")
        cmbSubject.Items.Add("RPG")
        cmbSubject.Items.Add("SPG")
        cmbSubject.Items.Add("BPG")
        cmbSubject.Items.Add("TOPG")

        cmbSubject.SelectedIndex = 0

        cmbTime.Items.Clear()
        cmbTime.Items.Add("YTD")
        cmbTime.Items.Add("1 year")
        cmbTime.Items.Add("2 years")
        cmbTime.Items.Add("3 years")
        cmbTime.Items.Add("4 years")
        cmbTime.Items.Add("5 years")
        cmbTime.Items.Add("10 years")
        cmbTime.Items.Add("15 years")

        cmbTime.SelectedIndex = 1

        bFormLoad = True
        ' Runs after the flag is set, but LoadStocks ends by selecting the dummy entry (value 0),
        ' so no chart is drawn yet.
        Call LoadStocks()
        Me.MdiParent = frmBackground
        Call SizeForm()
    End Sub

#End Region

#Region "Form Sizing & Animation"

    ''' <summary>
    ''' Places the form at top 46, full MaxW wide, and MaxH tall minus 46 and the bottom menu's
    ''' height. It then positions fraBody and decides whether butTrade is shown.
    ''' </summary>
    Private Sub SizeForm()
        Dim iTop As Short = 46

        Me.Top = iTop
        Me.Left = 0
        iTop += frmMenuBottom.Height
        Me.Width = MaxW
        Me.Height = MaxH - iTop
        '
        Me.imgBG.Left = 0
        Me.imgBG.Top = 40
        Me.imgBG.Width = Me.Width
        Me.imgBG.Height = Me.Height
        Me.imgBG.Visible = True
        '
        Me.fraHeader.Width = Me.Width

        ' On tall screens the body sits one third of the spare space below the header, keeping 200
        ' extra clear. Example: height 900, header 100, body 500 gives Gap = Int(90/3) = 30 and
        ' body top 140. Otherwise the body is centred in the space under the header.
        If MaxH >= 962 Then
            Gap = Int((Me.Height - 10 - Me.fraHeader.Height - Me.fraBody.Height - 200) / 3)
            Me.fraBody.Top = 10 + Me.fraHeader.Height + Gap
        Else
            Me.fraBody.Top = ((Me.Height - 10 - Me.fraHeader.Height - Me.fraBody.Height) / 2) + 10 + Me.fraHeader.Height
        End If
        ' At 1870 or wider the body is centred. From 1570 to 1869 it is centred in the width right
        ' of a 300 strip. In both cases butTrade is hidden. Narrower forms centre the body and
        ' show butTrade.
        If Me.Width >= 1870 Then
            Me.fraBody.Left = (Me.Width - Me.fraBody.Width) / 2
            Me.butTrade.Visible = False
        ElseIf Me.Width >= 1570 Then
            Me.fraBody.Left = ((Me.Width - Me.fraBody.Width - 300) / 2) + 300
            Me.butTrade.Visible = False
        Else
            Me.fraBody.Left = (Me.Width - Me.fraBody.Width) / 2
            Me.butTrade.Visible = True
        End If
        Me.fraBody.Visible = True

        Call CheckExtraForms()
    End Sub

#End Region

#Region "Resize Event"


    ''' <summary>
    ''' The extended style makes Windows paint the form and all child controls bottom-to-top into
    ''' one double-buffered image, which cuts flicker when the form is resized or redrawn.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim parms = MyBase.CreateParams
            'This turns on WS_EX_COMPOSITED as outlined here: http://msdn.microsoft.com/en-us/library/ms632680(VS.85).aspx under the "Remarks" section
            parms.ExStyle = parms.ExStyle Or &H2000000
            Return parms
        End Get
    End Property
    ''' <summary>
    ''' Turns on managed double buffering with all painting done in WM_PAINT; UpdateStyles applies
    ''' the new styles to the existing window handle.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Plays the beep, then shows the trade window and raises it above other MDI children.
    ''' </summary>
    Private Sub butTrade_Click(sender As Object, e As System.EventArgs) Handles butTrade.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        frmTradeWindow.Visible = True
        frmTradeWindow.BringToFront()
    End Sub

    ''' <summary>
    ''' Fills two parallel 1-based arrays (names and stock IDs), sorts them together by name, and
    ''' rebinds cmbStock. The arrays hold up to 5000 entries.
    ''' </summary>
    Private Sub LoadStocks()
        Dim iCount As Integer
        Dim StockIDs(0 To 5000) As Integer 'dimension for graph selection

        Dim iFor As Integer = 0
        Dim iFor2 As Integer = 0

        Dim sTempName As String
        Dim iTempStockID As Integer

        Dim StockNames(0 To 5000) As String

        ' chkShowOwnOn hidden means "all stocks" mode: every StockList entry with Trading set is
        ' listed.
        If chkShowOwnOn.Visible = False Then
            iCount = 0
            For iFor = 1 To StockList.Count
                If StockList.Item(iFor).Trading = True Then
                    iCount += 1

                    ' The first TeamList.Count entries of StockList get a plain name; later ones
                    ' get an "(EXP:...)" suffix.
                    If iFor <= TeamList.Count Then
                        StockNames(iCount) = StockList.Item(iFor).GetFirstName() & " " & StockList.Item(iFor).GetLastName()
                    Else
                        StockNames(iCount) = StockList.Item(iFor).GetFirstName() & " " & StockList.Item(iFor).GetLastName() & " (EXP:" & StockList.Item(iFor).Experience & ")"
                    End If

                    StockIDs(iCount) = StockList.Item(iFor).StockID
                End If
            Next

            ' Bubble sort by name. Each swap of names swaps the matching IDs too, so index i still
            ' pairs a name with its ID. Example: "Bob","Al" becomes "Al","Bob" with their IDs
            ' following.
            For iFor = 1 To iCount
                For iFor2 = 1 To iCount - 1
                    If StockNames(iFor2) > StockNames(iFor2 + 1) Then
                        sTempName = StockNames(iFor2)
                        StockNames(iFor2) = StockNames(iFor2 + 1)
                        StockNames(iFor2 + 1) = sTempName

                        iTempStockID = StockIDs(iFor2)
                        StockIDs(iFor2) = StockIDs(iFor2 + 1)
                        StockIDs(iFor2 + 1) = iTempStockID
                    End If
                Next
            Next
        Else
            iCount = 0

            ' Scans held-stock slots 1 to 500. The first zero slot sets iFor to 500 so Next ends
            ' the loop; held IDs are expected to be packed from slot 1. Each held value is used as
            ' the StockList index.
            For iFor = 1 To 500
                If PlayerList.Item(UserLoaded).GetStocksHeld(iFor) > 0 Then
                    iCount += 1

                    Dim stockDisplay = StockList.Item(PlayerList.Item(UserLoaded).GetStocksHeld(iFor))

                    StockNames(iCount) = stockDisplay.GetFirstName() & " " & stockDisplay.GetLastName() & " (EXP:" & stockDisplay.Experience & ")"
                    StockIDs(iCount) = stockDisplay.StockID
                    stockDisplay = Nothing
                Else
                    iFor = 500
                End If
            Next

            For iFor = 1 To iCount
                For iFor2 = 1 To iCount - 1
                    If StockNames(iFor2) > StockNames(iFor2 + 1) Then
                        sTempName = StockNames(iFor2)
                        StockNames(iFor2) = StockNames(iFor2 + 1)
                        StockNames(iFor2 + 1) = sTempName

                        iTempStockID = StockIDs(iFor2)
                        StockIDs(iFor2) = StockIDs(iFor2 + 1)
                        StockIDs(iFor2 + 1) = iTempStockID
                    End If
                Next
            Next

        End If

        ' Keeps the sorted entry count, because iCount is reused as the copy index below.
        Dim iTotal As Integer = iCount

        Me.Stock_Array.Clear()

        ' Items cannot be changed while a DataSource is bound, so the binding is removed before
        ' clearing.
        Me.cmbStock.DataSource = Nothing
        Me.cmbStock.Items.Clear()

        Me.Stock_Array.Add(New ValueDescriptionPair(0, "<select player>")) '(I add a dummy)
        iCount = 0

        ' StockList is used here only as a counter. Sorted entries 1 to iTotal are copied in
        ' order, one per Trading stock, so at most the number of trading stocks is added.
        For iFor2 = 1 To StockList.Count
            If StockList.Item(iFor2).Trading = True AndAlso iCount < iTotal Then
                iCount += 1
                Me.Stock_Array.Add(New ValueDescriptionPair(StockIDs(iCount), StockNames(iCount)))
            End If
        Next

        ' DisplayMember and ValueMember are set before DataSource so the binding shows Description
        ' and returns Value from the start.
        With Me.cmbStock
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Me.Stock_Array
        End With

        ' Selecting the dummy raises SelectedIndexChanged with value 0, which the handler ignores,
        ' so rebuilding never draws a chart by itself.
        Me.cmbStock.SelectedIndex = 0
    End Sub

    Private Sub chkShowOwnOff_Click(sender As Object, e As System.EventArgs) Handles chkShowOwnOff.Click
        Me.chkShowOwnOff.Visible = False
        Me.chkShowOwnOn.Visible = True
        Call LoadStocks()
    End Sub

    Private Sub chkShowOwnOn_Click(sender As Object, e As System.EventArgs) Handles chkShowOwnOn.Click
        Me.chkShowOwnOff.Visible = True
        Me.chkShowOwnOn.Visible = False
        Call LoadStocks()

    End Sub

    Private Sub cmbStock_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStock.SelectedIndexChanged
        ' Value 0 is the dummy entry. A real stock redraws the chart and passes its ID to
        ' frmTradeWindow.FindID.
        If Me.cmbStock.SelectedValue > 0 Then
            Call ShowChart()
            Call frmTradeWindow.FindID(Me.cmbStock.SelectedValue)
        End If
    End Sub

    Private Sub cmbSubject_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSubject.SelectedIndexChanged
        If bFormLoad = True Then
            If cmbStock.SelectedValue > 0 Then
                Call ShowChart()
            End If
        End If
    End Sub

    Private Sub cmbTime_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbTime.SelectedIndexChanged
        If bFormLoad = True Then
            If cmbStock.SelectedValue > 0 Then
                Call ShowChart()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects points newest-first into 1-based arrays sTemp (labels "Year-Quarter") and lTemp
    ''' (values), then adds them to a new line series in reverse, so the oldest quarter plots
    ''' leftmost. Arrays sized 0 to 61 fit the 15-year case.
    ''' </summary>
    Private Sub ShowChart()
        Dim iCount As Short
        Dim iTemp As Short
        Dim iLimit As Short

        Dim sTemp(0 To 61) As String
        Dim lTemp(0 To 61) As Double

        Dim myNewSeries As New System.Windows.Forms.DataVisualization.Charting.Series

        myNewSeries.Name = "aline"

        For iCount = 1 To 20
            sTemp(iCount) = ""
            lTemp(iCount) = 0
        Next

        'set iLimit based on cmbTime
        If cmbTime.SelectedIndex = 0 Then       'YTD
            ' Quarters already finished this year; Quarter 3 gives 2.
            iLimit = GameInfo.Quarter - 1
        ElseIf cmbTime.SelectedIndex = 1 Then   '1 Year
            iLimit = 4
        ElseIf cmbTime.SelectedIndex = 2 Then   '2 Years
            iLimit = 8
        ElseIf cmbTime.SelectedIndex = 3 Then   '3 Years
            iLimit = 12
        ElseIf cmbTime.SelectedIndex = 4 Then   '4 Years
            iLimit = 16
        ElseIf cmbTime.SelectedIndex = 5 Then   '5 Years
            iLimit = 20
        ElseIf cmbTime.SelectedIndex = 6 Then   '10 Years
            iLimit = 40
        ElseIf cmbTime.SelectedIndex = 7 Then   '15 Years
            iLimit = 60
        End If

        iTemp = 0

        Me.QuickChart.Series.Clear()

        myNewSeries.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line

        ' The lock limit is raised before opening the save file exclusively and writable; the
        ' database is closed again at the end of this method.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.rentelio", True, False)

        If cmbSubject.SelectedIndex = 0 Then    'Share Price
            ' Sorting newest first means the loop below takes the most recent quarters and skips
            ' older rows once the limit is reached.
            rs = db.OpenRecordset("SELECT * FROM StockPrices WHERE StockID =" & CInt(Me.cmbStock.SelectedValue) & " ORDER BY Year Desc, Quarter Desc")
            iTemp += 1
            ' The first share-price point is the current quarter, taken from the in-memory
            ' SharePrice rather than the table. The loop then adds rows while iTemp is at most
            ' iLimit-1, giving iLimit points in total. Example for 1 year: current plus 3 rows = 4
            ' points.
            sTemp(iTemp) = GameInfo.Year & "-" & GameInfo.Quarter
            lTemp(iTemp) = StockList.Item(Me.cmbStock.SelectedValue).SharePrice

            'Read the whole table
            Do Until (rs.EOF)

                'Index i
                If iTemp <= iLimit - 1 Then
                    iTemp += 1
                    sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                    lTemp(iTemp) = rs.Fields("Price").Value
                End If
                rs.MoveNext() ' Move to next record

            Loop

            ' Close the resources
            rs.Close()
        Else
            'Stat Table
            rs = db.OpenRecordset("SELECT * FROM Stats WHERE StockID =" & CInt(Me.cmbStock.SelectedValue) & " ORDER BY Year Desc, Quarter Desc")

            ' Stat subjects start from iTemp 0 and accept rows while iTemp is at most iLimit,
            ' giving up to iLimit+1 points. Example for 1 year: 5 quarters. For 15 years: 61, the
            ' array's top index.
            If cmbSubject.SelectedIndex = 1 Then    'Production
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("Production").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 2 Then    'GP
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("GP").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 3 Then    'MPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("MPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 4 Then    'PPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("PPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 5 Then    'APG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("APG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 6 Then    'RPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("RPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 7 Then    'SPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("SPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 8 Then    'BPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("BPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            ElseIf cmbSubject.SelectedIndex = 9 Then    'TOPG
                Do Until (rs.EOF)

                    'Index i
                    If iTemp <= iLimit Then
                        iTemp += 1
                        sTemp(iTemp) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                        lTemp(iTemp) = rs.Fields("TOPG").Value
                    End If
                    rs.MoveNext() ' Move to next record

                Loop
            End If
            ' Close the resources
            rs.Close()
        End If

        ' Walks the collected points backwards so the x axis runs from oldest to newest.
        For iCount = iTemp To 1 Step -1
            myNewSeries.Points.AddXY(sTemp(iCount), lTemp(iCount))
        Next

        ' Clears cached axis minimum and maximum so the axes rescale to the new series instead of
        ' the previous chart's range.
        Me.QuickChart.ResetAutoValues()
        Me.QuickChart.Series.Add(myNewSeries)

        ' Closes the database opened above; each call reopens it, so a later chart always reads
        ' the current save file.
        db.Close()

    End Sub

End Class
