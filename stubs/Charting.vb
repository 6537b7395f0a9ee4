' Stand-in for MS Chart (System.Windows.Forms.DataVisualization.Charting), whose Mono copy throws
' NotImplementedException as soon as a ChartArea is added: a plain control that keeps what the
' designers and frmCharts/frmBottomL give it and draws each series as a simple line.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Enum ChartColorPalette
        None = 0
        Fire = 10
    End Enum

    Public Class LabelStyle
        Public Property Font As Font
        Public Property ForeColor As Color
    End Class

    Public Class Axis
        ''' <summary>
        ''' Axis and label settings are only stored; this stub draws no axes or labels, unlike the
        ''' real Chart.
        ''' </summary>
        Public Property IsLabelAutoFit As Boolean = True
        Public ReadOnly Property LabelStyle As New LabelStyle
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class DataPoint
        Public Property Label As String
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub AddXY(ByVal xValue As Object, ByVal yValue As Object)
            Add(New DataPoint With {.Label = CStr(xValue), .YValue = CDbl(yValue)})
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        ''' <summary>
        ''' ChartType and ChartArea are only stored: OnPaint draws every series as a line across the
        ''' whole control.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property Font As Font
        Public Property LabelForeColor As Color
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As New List(Of Series)
        ''' <summary>
        ''' Palette is never read here: a series without a Color is drawn in ForeColor, where the
        ''' real Chart gives it a palette colour.
        ''' </summary>
        Public Property Palette As ChartColorPalette
        Public Property BackImageTransparentColor As Color

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ' Axes are scaled on every paint, so there is nothing to reset.
        Public Sub ResetAutoValues()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count > 0 AndAlso Not ChartAreas(0).BackColor.IsEmpty Then
                Using back As New SolidBrush(ChartAreas(0).BackColor)
                    e.Graphics.FillRectangle(back, ClientRectangle)
                End Using
            End If
            For Each s In Series
                If s.Points.Count < 2 Then Continue For
                Dim low As Double = Double.MaxValue, high As Double = Double.MinValue
                For Each p In s.Points
                    low = Math.Min(low, p.YValue)
                    high = Math.Max(high, p.YValue)
                Next
                If high = low Then high = low + 1
                Dim corners(s.Points.Count - 1) As PointF
                For i As Integer = 0 To s.Points.Count - 1
                    corners(i) = New PointF(4 + CSng(i * (Width - 8) / (s.Points.Count - 1)),
                                            CSng(Height - 4 - (s.Points(i).YValue - low) * (Height - 8) / (high - low)))
                Next
                Using pen As New Pen(If(s.Color.IsEmpty, ForeColor, s.Color), s.BorderWidth)
                    e.Graphics.DrawLines(pen, corners)
                End Using
            Next
        End Sub
    End Class

End Namespace
