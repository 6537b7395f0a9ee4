<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBottom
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuBottom))
        Me.imgFooter = New System.Windows.Forms.PictureBox()
        Me.labTicker1 = New System.Windows.Forms.Label()
        Me.labTicker2 = New System.Windows.Forms.Label()
        Me.labTicker4 = New System.Windows.Forms.Label()
        Me.labTicker3 = New System.Windows.Forms.Label()
        Me.fraTicker = New System.Windows.Forms.Panel()
        Me.labTicker10 = New System.Windows.Forms.Label()
        Me.labTicker9 = New System.Windows.Forms.Label()
        Me.labTicker5 = New System.Windows.Forms.Label()
        Me.labTicker8 = New System.Windows.Forms.Label()
        Me.labTicker6 = New System.Windows.Forms.Label()
        Me.labTicker7 = New System.Windows.Forms.Label()
        Me.TickerTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.imgFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTicker.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgFooter
        '
        Me.imgFooter.BackColor = System.Drawing.Color.Transparent
        Me.imgFooter.BackgroundImage = CType(resources.GetObject("imgFooter.BackgroundImage"), System.Drawing.Image)
        Me.imgFooter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgFooter.Location = New System.Drawing.Point(1170, 5)
        Me.imgFooter.Name = "imgFooter"
        Me.imgFooter.Size = New System.Drawing.Size(84, 30)
        Me.imgFooter.TabIndex = 740
        Me.imgFooter.TabStop = False
        '
        'labTicker1
        '
        Me.labTicker1.AutoSize = True
        Me.labTicker1.BackColor = System.Drawing.Color.Transparent
        Me.labTicker1.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.labTicker1.Location = New System.Drawing.Point(6, 8)
        Me.labTicker1.Name = "labTicker1"
        Me.labTicker1.Size = New System.Drawing.Size(133, 22)
        Me.labTicker1.TabIndex = 741
        Me.labTicker1.Text = "First Last ##.##"
        '
        'labTicker2
        '
        Me.labTicker2.AutoSize = True
        Me.labTicker2.BackColor = System.Drawing.Color.Transparent
        Me.labTicker2.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker2.ForeColor = System.Drawing.Color.Red
        Me.labTicker2.Location = New System.Drawing.Point(154, 8)
        Me.labTicker2.Name = "labTicker2"
        Me.labTicker2.Size = New System.Drawing.Size(134, 22)
        Me.labTicker2.TabIndex = 742
        Me.labTicker2.Text = "First,Last ##.##"
        '
        'labTicker4
        '
        Me.labTicker4.AutoSize = True
        Me.labTicker4.BackColor = System.Drawing.Color.Transparent
        Me.labTicker4.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker4.ForeColor = System.Drawing.Color.Red
        Me.labTicker4.Location = New System.Drawing.Point(434, 8)
        Me.labTicker4.Name = "labTicker4"
        Me.labTicker4.Size = New System.Drawing.Size(134, 22)
        Me.labTicker4.TabIndex = 744
        Me.labTicker4.Text = "First,Last ##.##"
        '
        'labTicker3
        '
        Me.labTicker3.AutoSize = True
        Me.labTicker3.BackColor = System.Drawing.Color.Transparent
        Me.labTicker3.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.labTicker3.Location = New System.Drawing.Point(294, 8)
        Me.labTicker3.Name = "labTicker3"
        Me.labTicker3.Size = New System.Drawing.Size(134, 22)
        Me.labTicker3.TabIndex = 743
        Me.labTicker3.Text = "First,Last ##.##"
        '
        'fraTicker
        '
        Me.fraTicker.BackgroundImage = CType(resources.GetObject("fraTicker.BackgroundImage"), System.Drawing.Image)
        Me.fraTicker.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fraTicker.Controls.Add(Me.labTicker10)
        Me.fraTicker.Controls.Add(Me.labTicker9)
        Me.fraTicker.Controls.Add(Me.labTicker5)
        Me.fraTicker.Controls.Add(Me.labTicker8)
        Me.fraTicker.Controls.Add(Me.labTicker6)
        Me.fraTicker.Controls.Add(Me.labTicker7)
        Me.fraTicker.Controls.Add(Me.labTicker1)
        Me.fraTicker.Controls.Add(Me.labTicker4)
        Me.fraTicker.Controls.Add(Me.labTicker2)
        Me.fraTicker.Controls.Add(Me.labTicker3)
        Me.fraTicker.Location = New System.Drawing.Point(0, 0)
        Me.fraTicker.Name = "fraTicker"
        Me.fraTicker.Size = New System.Drawing.Size(1170, 40)
        Me.fraTicker.TabIndex = 745
        '
        'labTicker10
        '
        Me.labTicker10.AutoSize = True
        Me.labTicker10.BackColor = System.Drawing.Color.Transparent
        Me.labTicker10.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker10.ForeColor = System.Drawing.Color.Red
        Me.labTicker10.Location = New System.Drawing.Point(1280, 9)
        Me.labTicker10.Name = "labTicker10"
        Me.labTicker10.Size = New System.Drawing.Size(134, 22)
        Me.labTicker10.TabIndex = 750
        Me.labTicker10.Text = "First,Last ##.##"
        '
        'labTicker9
        '
        Me.labTicker9.AutoSize = True
        Me.labTicker9.BackColor = System.Drawing.Color.Transparent
        Me.labTicker9.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.labTicker9.Location = New System.Drawing.Point(1140, 9)
        Me.labTicker9.Name = "labTicker9"
        Me.labTicker9.Size = New System.Drawing.Size(134, 22)
        Me.labTicker9.TabIndex = 749
        Me.labTicker9.Text = "First,Last ##.##"
        '
        'labTicker5
        '
        Me.labTicker5.AutoSize = True
        Me.labTicker5.BackColor = System.Drawing.Color.Transparent
        Me.labTicker5.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.labTicker5.Location = New System.Drawing.Point(573, 8)
        Me.labTicker5.Name = "labTicker5"
        Me.labTicker5.Size = New System.Drawing.Size(133, 22)
        Me.labTicker5.TabIndex = 745
        Me.labTicker5.Text = "First Last ##.##"
        '
        'labTicker8
        '
        Me.labTicker8.AutoSize = True
        Me.labTicker8.BackColor = System.Drawing.Color.Transparent
        Me.labTicker8.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker8.ForeColor = System.Drawing.Color.Red
        Me.labTicker8.Location = New System.Drawing.Point(1001, 8)
        Me.labTicker8.Name = "labTicker8"
        Me.labTicker8.Size = New System.Drawing.Size(134, 22)
        Me.labTicker8.TabIndex = 748
        Me.labTicker8.Text = "First,Last ##.##"
        '
        'labTicker6
        '
        Me.labTicker6.AutoSize = True
        Me.labTicker6.BackColor = System.Drawing.Color.Transparent
        Me.labTicker6.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker6.ForeColor = System.Drawing.Color.Red
        Me.labTicker6.Location = New System.Drawing.Point(721, 8)
        Me.labTicker6.Name = "labTicker6"
        Me.labTicker6.Size = New System.Drawing.Size(134, 22)
        Me.labTicker6.TabIndex = 746
        Me.labTicker6.Text = "First,Last ##.##"
        '
        'labTicker7
        '
        Me.labTicker7.AutoSize = True
        Me.labTicker7.BackColor = System.Drawing.Color.Transparent
        Me.labTicker7.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTicker7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.labTicker7.Location = New System.Drawing.Point(861, 8)
        Me.labTicker7.Name = "labTicker7"
        Me.labTicker7.Size = New System.Drawing.Size(134, 22)
        Me.labTicker7.TabIndex = 747
        Me.labTicker7.Text = "First,Last ##.##"
        '
        'TickerTimer
        '
        Me.TickerTimer.Interval = 20
        '
        'frmMenuBottom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1270, 40)
        Me.Controls.Add(Me.fraTicker)
        Me.Controls.Add(Me.imgFooter)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMenuBottom"
        CType(Me.imgFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTicker.ResumeLayout(False)
        Me.fraTicker.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgFooter As System.Windows.Forms.PictureBox
    Friend WithEvents labTicker1 As System.Windows.Forms.Label
    Friend WithEvents labTicker2 As System.Windows.Forms.Label
    Friend WithEvents labTicker4 As System.Windows.Forms.Label
    Friend WithEvents labTicker3 As System.Windows.Forms.Label
    Friend WithEvents fraTicker As System.Windows.Forms.Panel
    Friend WithEvents labTicker10 As System.Windows.Forms.Label
    Friend WithEvents labTicker9 As System.Windows.Forms.Label
    Friend WithEvents labTicker5 As System.Windows.Forms.Label
    Friend WithEvents labTicker8 As System.Windows.Forms.Label
    Friend WithEvents labTicker6 As System.Windows.Forms.Label
    Friend WithEvents labTicker7 As System.Windows.Forms.Label
    Friend WithEvents TickerTimer As System.Windows.Forms.Timer
End Class
