<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCharts
    Inherits frmMdiChild

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCharts))
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.fraHeader = New System.Windows.Forms.Panel()
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.QuickChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chkShowOwnOff = New System.Windows.Forms.PictureBox()
        Me.chkShowOwnOn = New System.Windows.Forms.PictureBox()
        Me.cmbTime = New System.Windows.Forms.ComboBox()
        Me.cmbSubject = New System.Windows.Forms.ComboBox()
        Me.cmbStock = New System.Windows.Forms.ComboBox()
        Me.butTrade = New System.Windows.Forms.PictureBox()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.fraHeader.SuspendLayout()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraBody.SuspendLayout()
        CType(Me.QuickChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowOwnOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowOwnOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraHeader
        '
        Me.fraHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.fraHeader.Controls.Add(Me.imgHeader)
        Me.fraHeader.Location = New System.Drawing.Point(0, 10)
        Me.fraHeader.Name = "fraHeader"
        Me.fraHeader.Size = New System.Drawing.Size(1270, 30)
        Me.fraHeader.TabIndex = 715
        '
        'imgHeader
        '
        Me.imgHeader.Image = CType(resources.GetObject("imgHeader.Image"), System.Drawing.Image)
        Me.imgHeader.Location = New System.Drawing.Point(54, 0)
        Me.imgHeader.Name = "imgHeader"
        Me.imgHeader.Size = New System.Drawing.Size(1270, 30)
        Me.imgHeader.TabIndex = 0
        Me.imgHeader.TabStop = False
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.fraBody.BackgroundImage = CType(resources.GetObject("fraBody.BackgroundImage"), System.Drawing.Image)
        Me.fraBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraBody.Controls.Add(Me.QuickChart)
        Me.fraBody.Controls.Add(Me.chkShowOwnOff)
        Me.fraBody.Controls.Add(Me.chkShowOwnOn)
        Me.fraBody.Controls.Add(Me.cmbTime)
        Me.fraBody.Controls.Add(Me.cmbSubject)
        Me.fraBody.Controls.Add(Me.cmbStock)
        Me.fraBody.Controls.Add(Me.butTrade)
        Me.fraBody.Location = New System.Drawing.Point(86, 90)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(1270, 576)
        Me.fraBody.TabIndex = 717
        Me.fraBody.Visible = False
        '
        'QuickChart
        '
        Me.QuickChart.BackColor = System.Drawing.Color.Transparent
        Me.QuickChart.BackImageTransparentColor = System.Drawing.Color.Transparent
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea3.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        ChartArea3.Name = "ChartArea1"
        Me.QuickChart.ChartAreas.Add(ChartArea3)
        Me.QuickChart.Location = New System.Drawing.Point(20, 76)
        Me.QuickChart.Name = "QuickChart"
        Me.QuickChart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(17, Byte), Integer))
        Series3.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series3.LabelForeColor = System.Drawing.Color.White
        Series3.Name = "Share Price"
        Me.QuickChart.Series.Add(Series3)
        Me.QuickChart.Size = New System.Drawing.Size(1230, 497)
        Me.QuickChart.TabIndex = 671
        '
        'chkShowOwnOff
        '
        Me.chkShowOwnOff.BackgroundImage = CType(resources.GetObject("chkShowOwnOff.BackgroundImage"), System.Drawing.Image)
        Me.chkShowOwnOff.Location = New System.Drawing.Point(16, 38)
        Me.chkShowOwnOff.Name = "chkShowOwnOff"
        Me.chkShowOwnOff.Size = New System.Drawing.Size(17, 17)
        Me.chkShowOwnOff.TabIndex = 670
        Me.chkShowOwnOff.TabStop = False
        '
        'chkShowOwnOn
        '
        Me.chkShowOwnOn.BackgroundImage = CType(resources.GetObject("chkShowOwnOn.BackgroundImage"), System.Drawing.Image)
        Me.chkShowOwnOn.Location = New System.Drawing.Point(16, 38)
        Me.chkShowOwnOn.Name = "chkShowOwnOn"
        Me.chkShowOwnOn.Size = New System.Drawing.Size(17, 17)
        Me.chkShowOwnOn.TabIndex = 669
        Me.chkShowOwnOn.TabStop = False
        '
        'cmbTime
        '
        Me.cmbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTime.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime.FormattingEnabled = True
        Me.cmbTime.Location = New System.Drawing.Point(1021, 11)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.Size = New System.Drawing.Size(109, 25)
        Me.cmbTime.TabIndex = 668
        '
        'cmbSubject
        '
        Me.cmbSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSubject.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSubject.FormattingEnabled = True
        Me.cmbSubject.Location = New System.Drawing.Point(584, 11)
        Me.cmbSubject.Name = "cmbSubject"
        Me.cmbSubject.Size = New System.Drawing.Size(193, 25)
        Me.cmbSubject.TabIndex = 667
        '
        'cmbStock
        '
        Me.cmbStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbStock.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStock.FormattingEnabled = True
        Me.cmbStock.Location = New System.Drawing.Point(183, 11)
        Me.cmbStock.Name = "cmbStock"
        Me.cmbStock.Size = New System.Drawing.Size(208, 25)
        Me.cmbStock.TabIndex = 666
        '
        'butTrade
        '
        Me.butTrade.BackColor = System.Drawing.Color.Transparent
        Me.butTrade.BackgroundImage = CType(resources.GetObject("butTrade.BackgroundImage"), System.Drawing.Image)
        Me.butTrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butTrade.Location = New System.Drawing.Point(1148, 9)
        Me.butTrade.Name = "butTrade"
        Me.butTrade.Size = New System.Drawing.Size(112, 27)
        Me.butTrade.TabIndex = 665
        Me.butTrade.TabStop = False
        Me.butTrade.Visible = False
        '
        'imgBG
        '
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(21, 81)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 716
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'frmCharts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1396, 710)
        Me.Controls.Add(Me.fraHeader)
        Me.Controls.Add(Me.fraBody)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.Name = "frmCharts"
        Me.fraHeader.ResumeLayout(False)
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraBody.ResumeLayout(False)
        CType(Me.QuickChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowOwnOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowOwnOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraHeader As System.Windows.Forms.Panel
    Friend WithEvents imgHeader As System.Windows.Forms.PictureBox
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents butTrade As System.Windows.Forms.PictureBox
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
    Friend WithEvents chkShowOwnOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkShowOwnOn As System.Windows.Forms.PictureBox
    Friend WithEvents cmbTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSubject As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStock As System.Windows.Forms.ComboBox
    Friend WithEvents QuickChart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
