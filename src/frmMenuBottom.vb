' Shows a scrolling price ticker of trading stocks in a strip docked to the bottom of the
' background form. LoadTickerStocks fills two parallel 1-based arrays with the names and ids of
' trading stocks, sorted by name, and paints the first ten of them into labels 1 to 10.
' TickerTimer then slides the labels left. Each label that scrolls fully off the left side is
' refilled with the next stock and moved to the right of the others. LastTickerUsed is shared by
' all three methods as the position of the stock shown last, and a zero id marks the end of the
' list.
Imports VB = Microsoft.VisualBasic

Public Class frmMenuBottom

    Dim lTicker() As Label

    '// Ticker/stock selection
    Dim sStocks(5000) As String
    Dim iIDs(5000) As Integer


    Private Sub frmMenuBottom_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lTicker = ControlArrayUtils.getControlArrayPanel(Me, fraTicker, "labTicker", "")

        LoadTickerStocks()

        MdiParent = frmBackground
        Dock = DockStyle.Bottom

        ' The ticker panel leaves the right-most 100 pixels of the form for the footer image.
        fraTicker.Width = Width - 100
        fraTicker.Left = 0

        imgFooter.Left = Width - 100

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the composited extended window style, so Windows double-buffers the form
            ' together with its child labels while they move.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Sub UpdateMenuBottom()
        Dim i As Short
        Dim x As Integer

        TickerTimer.Enabled = False

        ' Shows the ten stocks ending at LastTickerUsed; for example 15 gives positions 6 to 15,
        ' and anything below 10 starts at position 1.
        x = LastTickerUsed - 9

        If x < 1 Then
            x = 1
        End If

        i = 1
        Do While (i <= 10)
            With StockList.Item(iIDs(x))
                ' Col
                If .SharePrice = .LastPrice Then
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
                ElseIf .SharePrice > .LastPrice Then
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(0, 182, 36)
                Else
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
                End If
                ' Text
                lTicker(i).Text = sStocks(x) & " $" & Format$(.SharePrice, "0.00") & " (" & Format$(.SharePrice - .LastPrice, "0.00") & ")"
            End With

            x = x + 1

            ' A zero id means x has run past the last loaded stock, so the walk wraps back to the
            ' first one.
            If iIDs(x) = 0 Then
                x = 1
            End If
            i = i + 1
        Loop

        ' The labels are laid out left to right with a 5-pixel gap, because their widths change
        ' with the new text.
        lTicker(1).Left = 1
        For i = 2 To 10
            lTicker(i).Left = lTicker(i - 1).Left + lTicker(i - 1).Width + 5
        Next i

        TickerTimer.Enabled = True

    End Sub

    Private Sub TickerTimer_Tick(sender As Object, e As EventArgs) Handles TickerTimer.Tick
        Dim i As Short

        '// Move Each Ticker
        For i = 1 To 10
            lTicker(i).Left = lTicker(i).Left - 3

            ' The label has just left view when its right edge reaches 0; for example, a
            ' 120-pixel-wide label triggers this at Left = -120.
            If lTicker(i).Left <= -(lTicker(i).Width) Then
                If iIDs(LastTickerUsed + 1) > 0 Then
                    LastTickerUsed = LastTickerUsed + 1
                Else
                    LastTickerUsed = 1
                End If

                LastTickerID = i
                lTicker(i).Text = sStocks(LastTickerUsed) & " $" & Format$(StockList.Item(iIDs(LastTickerUsed)).SharePrice, "0.00") & " (" & Format$(StockList.Item(iIDs(LastTickerUsed)).SharePrice - StockList.Item(iIDs(LastTickerUsed)).LastPrice, "0.00") & ")"

                'color
                If StockList.Item(iIDs(LastTickerUsed)).SharePrice = StockList.Item(iIDs(LastTickerUsed)).LastPrice Then
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
                ElseIf StockList.Item(iIDs(LastTickerUsed)).SharePrice > StockList.Item(iIDs(LastTickerUsed)).LastPrice Then
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(0, 182, 36)
                Else
                    lTicker(i).ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
                End If

                'move it
                If i - 1 = 0 Then
                    lTicker(i).Left = lTicker(10).Left + lTicker(10).Width + 5
                Else
                    lTicker(i).Left = lTicker(i - 1).Left + lTicker(i - 1).Width + 5
                End If
            End If
        Next i

    End Sub

    '// Load Trading Stocks
    Sub LoadTickerStocks()
        Dim x As Integer
        Dim y As Integer
        Dim i As Integer
        Dim st As String
        Dim iTemp As Integer

        ' The timer is stopped while the arrays are rebuilt so that a tick cannot read them half
        ' filled.
        TickerTimer.Enabled = False
        LastTickerID = 0
        LastTickerUsed = 0
        y = 0

        '// Load all trading stocks
        For x = 1 To StockList.Count
            If StockList.Item(x).Trading Then
                y = y + 1
                sStocks(y) = StockList.Item(x).GetFirstName & " " & StockList.Item(x).GetLastName
                iIDs(y) = StockList.Item(x).StockID
            End If
        Next x

        '// Sort
        For x = 1 To y
            For i = 1 To y - 1
                If sStocks(i) > sStocks(i + 1) Then
                    st = sStocks(i)
                    sStocks(i) = sStocks(i + 1)
                    sStocks(i + 1) = st
                    iTemp = iIDs(i)
                    iIDs(i) = iIDs(i + 1)
                    iIDs(i + 1) = iTemp
                End If
            Next i
        Next x

        'Update ticker
        For x = 1 To 10
            With StockList.Item(iIDs(x))
                'colors
                If .SharePrice = .LastPrice Then
                    lTicker(x).ForeColor = System.Drawing.Color.FromArgb(255, 255, 255)
                ElseIf .SharePrice > .LastPrice Then
                    lTicker(x).ForeColor = System.Drawing.Color.FromArgb(0, 182, 36)
                Else
                    lTicker(x).ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
                End If

                ' text
                lTicker(x).Text = sStocks(x) & " $" & Format$(.SharePrice, "0.00") & " (" & Format$(.SharePrice - .LastPrice, "0.00") & ")"
            End With
        Next x
        LastTickerID = 10
        ' The next label to be recycled will show stock 11.
        LastTickerUsed = 10


        'Position
        lTicker(1).Left = 1
        For x = 2 To 10
            lTicker(x).Left = lTicker(x - 1).Left + lTicker(x - 1).Width + 5
        Next x

        TickerTimer.Enabled = True
    End Sub

End Class
