''' <summary>
''' Shows a small price chart for one stock in the lower-left corner of the office screen. On load
''' the form is hidden, attached to the background MDI parent, and placed by SizeForm, which shows
''' it and sets BTF_BottomL only on large enough screens. UpdateChart reads the stock's stored
''' quarterly prices from the working save database, plots up to three of the latest oldest-first,
''' and ends the line with the current quarter's share price.
''' </summary>
Public Class frmBottomL

    'var
    Private db As DAO.Database
    Private rs As DAO.Recordset
    Private Sub frmBottomL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Visible = False

        Me.MdiParent = frmBackground

        SizeForm()
    End Sub
    Private Sub SizeForm()
        Me.Left = 0
        ' Shorter screens put the form's bottom at fraBody's height; taller ones put it a Gap
        ' below fraBody, offset by frmOffice.Top.
        If MaxH < 962 Then
            Me.Top = frmOffice.fraBody.Height - Me.Height
        Else
            Me.Top = frmOffice.fraBody.Top + frmOffice.fraBody.Height + Gap + frmOffice.Top
        End If

        ' The first two width bands act alike: visible only when MaxW is at least 1570 and MaxH at
        ' least 962, with BTF_BottomL kept equal to Visible.
        If MaxW >= 1870 Then
            If MaxH >= 962 Then
                Me.Visible = True
                BTF_BottomL = True
            Else
                Me.Visible = False
                BTF_BottomL = False
            End If
        ElseIf MaxW >= 1570 Then
            If MaxH >= 962 Then
                Me.Visible = True
                BTF_BottomL = True
            Else
                Me.Visible = False
                BTF_BottomL = False
            End If
        Else
            If MaxH >= 962 Then
                Me.Visible = False
            Else
                Me.Visible = False
            End If
            BTF_BottomL = False
        End If

    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub PreVentFlicker()
        With Me
            ' Turns on double buffering and all-custom painting in WM_PAINT, then applies the
            ' changed styles.
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub
    Public Sub UpdateChart(ByVal iStockID As Integer)
        Dim aline As New DataVisualization.Charting.Series
        Dim iQuarter As Short
        Dim sYear(3) As String
        Dim sPrices(3) As Double
        Dim i As Short
        aline.Name = "aline"

        ' A StockID of 0 leaves the chart empty without opening the database.
        If iStockID = 0 Then
            QuickChart.Series.Clear()
            Exit Sub
        End If
        iQuarter = 0
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.rentelio", True, False)
        ' Newest quarter first, so the first rows read are the most recent prices.
        rs = db.OpenRecordset("SELECT * FROM StockPrices WHERE StockID =" & iStockID & " ORDER BY Year Desc, Quarter Desc")
        QuickChart.Series.Clear()
        aline.ChartType = DataVisualization.Charting.SeriesChartType.Line
        Do While Not rs.EOF = True
            ' Keeps only the first three rows, in slots 1 to 3 with slot 0 unused; later rows are
            ' still walked but ignored.
            If iQuarter <= 2 Then
                iQuarter += 1
                sYear(iQuarter) = rs.Fields("Year").Value & "-" & rs.Fields("Quarter").Value
                sPrices(iQuarter) = rs.Fields("Price").Value
            End If
            rs.MoveNext()
        Loop
        ' Plots oldest first: rows 2010-4, 2010-3, 2010-2 in slots 1 to 3 give labels 2010-2,
        ' 2010-3, 2010-4, then the current quarter; with no rows only the current point appears.
        For i = iQuarter To 1 Step -1
            aline.Points.AddXY(sYear(i), sPrices(i))
        Next
        aline.Points.AddXY(GameInfo.Year & "-" & GameInfo.Quarter, StockList.Item(iStockID).SharePrice)
        QuickChart.ResetAutoValues()
        QuickChart.Series.Add(aline)
        rs.Close()
        db.Close()
    End Sub

End Class
