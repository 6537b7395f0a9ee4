<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTradeWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTradeWindow))
        Me.cmbStock = New System.Windows.Forms.ComboBox()
        Me.txtShares = New System.Windows.Forms.TextBox()
        Me.labShareCost = New System.Windows.Forms.Label()
        Me.butOpen = New System.Windows.Forms.PictureBox()
        Me.butClose = New System.Windows.Forms.PictureBox()
        Me.labStock = New System.Windows.Forms.Label()
        Me.labStat1 = New System.Windows.Forms.Label()
        Me.labStat2 = New System.Windows.Forms.Label()
        Me.labStat3 = New System.Windows.Forms.Label()
        Me.labStat4 = New System.Windows.Forms.Label()
        Me.labStat8 = New System.Windows.Forms.Label()
        Me.labStat7 = New System.Windows.Forms.Label()
        Me.labStat6 = New System.Windows.Forms.Label()
        Me.labStat5 = New System.Windows.Forms.Label()
        Me.labStat11 = New System.Windows.Forms.Label()
        Me.labStat10 = New System.Windows.Forms.Label()
        Me.labStat9 = New System.Windows.Forms.Label()
        Me.labStat22 = New System.Windows.Forms.Label()
        Me.labStat21 = New System.Windows.Forms.Label()
        Me.labStat20 = New System.Windows.Forms.Label()
        Me.labStat19 = New System.Windows.Forms.Label()
        Me.labStat18 = New System.Windows.Forms.Label()
        Me.labStat17 = New System.Windows.Forms.Label()
        Me.labStat16 = New System.Windows.Forms.Label()
        Me.labStat15 = New System.Windows.Forms.Label()
        Me.labStat14 = New System.Windows.Forms.Label()
        Me.labStat13 = New System.Windows.Forms.Label()
        Me.labStat12 = New System.Windows.Forms.Label()
        Me.labStat23 = New System.Windows.Forms.Label()
        Me.labStat24 = New System.Windows.Forms.Label()
        Me.labAvailable = New System.Windows.Forms.Label()
        Me.labExperience = New System.Windows.Forms.Label()
        Me.butCloseFrame = New System.Windows.Forms.PictureBox()
        Me.imgStar = New System.Windows.Forms.PictureBox()
        Me.labCash = New System.Windows.Forms.Label()
        Me.labTeam = New System.Windows.Forms.Label()
        CType(Me.butOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCloseFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbStock
        '
        Me.cmbStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbStock.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStock.FormattingEnabled = True
        Me.cmbStock.Location = New System.Drawing.Point(79, 48)
        Me.cmbStock.Name = "cmbStock"
        Me.cmbStock.Size = New System.Drawing.Size(208, 25)
        Me.cmbStock.TabIndex = 5
        '
        'txtShares
        '
        Me.txtShares.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShares.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtShares.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShares.Location = New System.Drawing.Point(239, 473)
        Me.txtShares.Name = "txtShares"
        Me.txtShares.Size = New System.Drawing.Size(39, 17)
        Me.txtShares.TabIndex = 4
        Me.txtShares.Text = "100"
        Me.txtShares.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'labShareCost
        '
        Me.labShareCost.AutoSize = True
        Me.labShareCost.BackColor = System.Drawing.Color.Transparent
        Me.labShareCost.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShareCost.ForeColor = System.Drawing.Color.White
        Me.labShareCost.Location = New System.Drawing.Point(151, 495)
        Me.labShareCost.Name = "labShareCost"
        Me.labShareCost.Size = New System.Drawing.Size(22, 17)
        Me.labShareCost.TabIndex = 6
        Me.labShareCost.Text = "$0"
        '
        'butOpen
        '
        Me.butOpen.BackColor = System.Drawing.Color.Transparent
        Me.butOpen.BackgroundImage = CType(resources.GetObject("butOpen.BackgroundImage"), System.Drawing.Image)
        Me.butOpen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butOpen.Location = New System.Drawing.Point(18, 480)
        Me.butOpen.Name = "butOpen"
        Me.butOpen.Size = New System.Drawing.Size(76, 18)
        Me.butOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.butOpen.TabIndex = 7
        Me.butOpen.TabStop = False
        Me.butOpen.Visible = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.Transparent
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butClose.Location = New System.Drawing.Point(18, 508)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(76, 18)
        Me.butClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.butClose.TabIndex = 8
        Me.butClose.TabStop = False
        Me.butClose.Visible = False
        '
        'labStock
        '
        Me.labStock.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStock.ForeColor = System.Drawing.Color.White
        Me.labStock.Location = New System.Drawing.Point(0, 90)
        Me.labStock.Name = "labStock"
        Me.labStock.Size = New System.Drawing.Size(300, 34)
        Me.labStock.TabIndex = 9
        Me.labStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labStat1
        '
        Me.labStat1.AutoSize = True
        Me.labStat1.BackColor = System.Drawing.Color.Transparent
        Me.labStat1.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat1.ForeColor = System.Drawing.Color.White
        Me.labStat1.Location = New System.Drawing.Point(143, 222)
        Me.labStat1.Name = "labStat1"
        Me.labStat1.Size = New System.Drawing.Size(10, 15)
        Me.labStat1.TabIndex = 10
        Me.labStat1.Text = " "
        '
        'labStat2
        '
        Me.labStat2.AutoSize = True
        Me.labStat2.BackColor = System.Drawing.Color.Transparent
        Me.labStat2.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat2.ForeColor = System.Drawing.Color.White
        Me.labStat2.Location = New System.Drawing.Point(143, 242)
        Me.labStat2.Name = "labStat2"
        Me.labStat2.Size = New System.Drawing.Size(10, 15)
        Me.labStat2.TabIndex = 11
        Me.labStat2.Text = " "
        '
        'labStat3
        '
        Me.labStat3.AutoSize = True
        Me.labStat3.BackColor = System.Drawing.Color.Transparent
        Me.labStat3.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat3.ForeColor = System.Drawing.Color.White
        Me.labStat3.Location = New System.Drawing.Point(143, 261)
        Me.labStat3.Name = "labStat3"
        Me.labStat3.Size = New System.Drawing.Size(10, 15)
        Me.labStat3.TabIndex = 12
        Me.labStat3.Text = " "
        '
        'labStat4
        '
        Me.labStat4.AutoSize = True
        Me.labStat4.BackColor = System.Drawing.Color.Transparent
        Me.labStat4.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat4.ForeColor = System.Drawing.Color.White
        Me.labStat4.Location = New System.Drawing.Point(143, 281)
        Me.labStat4.Name = "labStat4"
        Me.labStat4.Size = New System.Drawing.Size(10, 15)
        Me.labStat4.TabIndex = 13
        Me.labStat4.Text = " "
        '
        'labStat8
        '
        Me.labStat8.AutoSize = True
        Me.labStat8.BackColor = System.Drawing.Color.Transparent
        Me.labStat8.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat8.ForeColor = System.Drawing.Color.White
        Me.labStat8.Location = New System.Drawing.Point(143, 358)
        Me.labStat8.Name = "labStat8"
        Me.labStat8.Size = New System.Drawing.Size(10, 15)
        Me.labStat8.TabIndex = 17
        Me.labStat8.Text = " "
        '
        'labStat7
        '
        Me.labStat7.AutoSize = True
        Me.labStat7.BackColor = System.Drawing.Color.Transparent
        Me.labStat7.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat7.ForeColor = System.Drawing.Color.White
        Me.labStat7.Location = New System.Drawing.Point(143, 339)
        Me.labStat7.Name = "labStat7"
        Me.labStat7.Size = New System.Drawing.Size(10, 15)
        Me.labStat7.TabIndex = 16
        Me.labStat7.Text = " "
        '
        'labStat6
        '
        Me.labStat6.AutoSize = True
        Me.labStat6.BackColor = System.Drawing.Color.Transparent
        Me.labStat6.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat6.ForeColor = System.Drawing.Color.White
        Me.labStat6.Location = New System.Drawing.Point(143, 320)
        Me.labStat6.Name = "labStat6"
        Me.labStat6.Size = New System.Drawing.Size(10, 15)
        Me.labStat6.TabIndex = 15
        Me.labStat6.Text = " "
        '
        'labStat5
        '
        Me.labStat5.AutoSize = True
        Me.labStat5.BackColor = System.Drawing.Color.Transparent
        Me.labStat5.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat5.ForeColor = System.Drawing.Color.White
        Me.labStat5.Location = New System.Drawing.Point(143, 300)
        Me.labStat5.Name = "labStat5"
        Me.labStat5.Size = New System.Drawing.Size(10, 15)
        Me.labStat5.TabIndex = 14
        Me.labStat5.Text = " "
        '
        'labStat11
        '
        Me.labStat11.AutoSize = True
        Me.labStat11.BackColor = System.Drawing.Color.Transparent
        Me.labStat11.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat11.ForeColor = System.Drawing.Color.White
        Me.labStat11.Location = New System.Drawing.Point(143, 417)
        Me.labStat11.Name = "labStat11"
        Me.labStat11.Size = New System.Drawing.Size(10, 15)
        Me.labStat11.TabIndex = 20
        Me.labStat11.Text = " "
        '
        'labStat10
        '
        Me.labStat10.AutoSize = True
        Me.labStat10.BackColor = System.Drawing.Color.Transparent
        Me.labStat10.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat10.ForeColor = System.Drawing.Color.White
        Me.labStat10.Location = New System.Drawing.Point(143, 397)
        Me.labStat10.Name = "labStat10"
        Me.labStat10.Size = New System.Drawing.Size(10, 15)
        Me.labStat10.TabIndex = 19
        Me.labStat10.Text = " "
        '
        'labStat9
        '
        Me.labStat9.AutoSize = True
        Me.labStat9.BackColor = System.Drawing.Color.Transparent
        Me.labStat9.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat9.ForeColor = System.Drawing.Color.White
        Me.labStat9.Location = New System.Drawing.Point(143, 377)
        Me.labStat9.Name = "labStat9"
        Me.labStat9.Size = New System.Drawing.Size(10, 15)
        Me.labStat9.TabIndex = 18
        Me.labStat9.Text = " "
        '
        'labStat22
        '
        Me.labStat22.AutoSize = True
        Me.labStat22.BackColor = System.Drawing.Color.Transparent
        Me.labStat22.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat22.ForeColor = System.Drawing.Color.White
        Me.labStat22.Location = New System.Drawing.Point(234, 417)
        Me.labStat22.Name = "labStat22"
        Me.labStat22.Size = New System.Drawing.Size(10, 15)
        Me.labStat22.TabIndex = 31
        Me.labStat22.Text = " "
        '
        'labStat21
        '
        Me.labStat21.AutoSize = True
        Me.labStat21.BackColor = System.Drawing.Color.Transparent
        Me.labStat21.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat21.ForeColor = System.Drawing.Color.White
        Me.labStat21.Location = New System.Drawing.Point(234, 397)
        Me.labStat21.Name = "labStat21"
        Me.labStat21.Size = New System.Drawing.Size(10, 15)
        Me.labStat21.TabIndex = 30
        Me.labStat21.Text = " "
        '
        'labStat20
        '
        Me.labStat20.AutoSize = True
        Me.labStat20.BackColor = System.Drawing.Color.Transparent
        Me.labStat20.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat20.ForeColor = System.Drawing.Color.White
        Me.labStat20.Location = New System.Drawing.Point(234, 377)
        Me.labStat20.Name = "labStat20"
        Me.labStat20.Size = New System.Drawing.Size(10, 15)
        Me.labStat20.TabIndex = 29
        Me.labStat20.Text = " "
        '
        'labStat19
        '
        Me.labStat19.AutoSize = True
        Me.labStat19.BackColor = System.Drawing.Color.Transparent
        Me.labStat19.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat19.ForeColor = System.Drawing.Color.White
        Me.labStat19.Location = New System.Drawing.Point(234, 358)
        Me.labStat19.Name = "labStat19"
        Me.labStat19.Size = New System.Drawing.Size(10, 15)
        Me.labStat19.TabIndex = 28
        Me.labStat19.Text = " "
        '
        'labStat18
        '
        Me.labStat18.AutoSize = True
        Me.labStat18.BackColor = System.Drawing.Color.Transparent
        Me.labStat18.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat18.ForeColor = System.Drawing.Color.White
        Me.labStat18.Location = New System.Drawing.Point(234, 339)
        Me.labStat18.Name = "labStat18"
        Me.labStat18.Size = New System.Drawing.Size(10, 15)
        Me.labStat18.TabIndex = 27
        Me.labStat18.Text = " "
        '
        'labStat17
        '
        Me.labStat17.AutoSize = True
        Me.labStat17.BackColor = System.Drawing.Color.Transparent
        Me.labStat17.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat17.ForeColor = System.Drawing.Color.White
        Me.labStat17.Location = New System.Drawing.Point(234, 320)
        Me.labStat17.Name = "labStat17"
        Me.labStat17.Size = New System.Drawing.Size(10, 15)
        Me.labStat17.TabIndex = 26
        Me.labStat17.Text = " "
        '
        'labStat16
        '
        Me.labStat16.AutoSize = True
        Me.labStat16.BackColor = System.Drawing.Color.Transparent
        Me.labStat16.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat16.ForeColor = System.Drawing.Color.White
        Me.labStat16.Location = New System.Drawing.Point(234, 300)
        Me.labStat16.Name = "labStat16"
        Me.labStat16.Size = New System.Drawing.Size(10, 15)
        Me.labStat16.TabIndex = 25
        Me.labStat16.Text = " "
        '
        'labStat15
        '
        Me.labStat15.AutoSize = True
        Me.labStat15.BackColor = System.Drawing.Color.Transparent
        Me.labStat15.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat15.ForeColor = System.Drawing.Color.White
        Me.labStat15.Location = New System.Drawing.Point(234, 281)
        Me.labStat15.Name = "labStat15"
        Me.labStat15.Size = New System.Drawing.Size(10, 15)
        Me.labStat15.TabIndex = 24
        Me.labStat15.Text = " "
        '
        'labStat14
        '
        Me.labStat14.AutoSize = True
        Me.labStat14.BackColor = System.Drawing.Color.Transparent
        Me.labStat14.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat14.ForeColor = System.Drawing.Color.White
        Me.labStat14.Location = New System.Drawing.Point(234, 261)
        Me.labStat14.Name = "labStat14"
        Me.labStat14.Size = New System.Drawing.Size(10, 15)
        Me.labStat14.TabIndex = 23
        Me.labStat14.Text = " "
        '
        'labStat13
        '
        Me.labStat13.AutoSize = True
        Me.labStat13.BackColor = System.Drawing.Color.Transparent
        Me.labStat13.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat13.ForeColor = System.Drawing.Color.White
        Me.labStat13.Location = New System.Drawing.Point(234, 242)
        Me.labStat13.Name = "labStat13"
        Me.labStat13.Size = New System.Drawing.Size(10, 15)
        Me.labStat13.TabIndex = 22
        Me.labStat13.Text = " "
        '
        'labStat12
        '
        Me.labStat12.AutoSize = True
        Me.labStat12.BackColor = System.Drawing.Color.Transparent
        Me.labStat12.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat12.ForeColor = System.Drawing.Color.White
        Me.labStat12.Location = New System.Drawing.Point(234, 222)
        Me.labStat12.Name = "labStat12"
        Me.labStat12.Size = New System.Drawing.Size(10, 15)
        Me.labStat12.TabIndex = 21
        Me.labStat12.Text = " "
        '
        'labStat23
        '
        Me.labStat23.AutoSize = True
        Me.labStat23.BackColor = System.Drawing.Color.Transparent
        Me.labStat23.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat23.ForeColor = System.Drawing.Color.White
        Me.labStat23.Location = New System.Drawing.Point(143, 447)
        Me.labStat23.Name = "labStat23"
        Me.labStat23.Size = New System.Drawing.Size(10, 15)
        Me.labStat23.TabIndex = 32
        Me.labStat23.Text = " "
        '
        'labStat24
        '
        Me.labStat24.AutoSize = True
        Me.labStat24.BackColor = System.Drawing.Color.Transparent
        Me.labStat24.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStat24.ForeColor = System.Drawing.Color.White
        Me.labStat24.Location = New System.Drawing.Point(234, 447)
        Me.labStat24.Name = "labStat24"
        Me.labStat24.Size = New System.Drawing.Size(10, 15)
        Me.labStat24.TabIndex = 33
        Me.labStat24.Text = " "
        '
        'labAvailable
        '
        Me.labAvailable.AutoSize = True
        Me.labAvailable.BackColor = System.Drawing.Color.Transparent
        Me.labAvailable.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvailable.ForeColor = System.Drawing.Color.White
        Me.labAvailable.Location = New System.Drawing.Point(133, 162)
        Me.labAvailable.Name = "labAvailable"
        Me.labAvailable.Size = New System.Drawing.Size(10, 15)
        Me.labAvailable.TabIndex = 34
        Me.labAvailable.Text = " "
        '
        'labExperience
        '
        Me.labExperience.AutoSize = True
        Me.labExperience.BackColor = System.Drawing.Color.Transparent
        Me.labExperience.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExperience.ForeColor = System.Drawing.Color.White
        Me.labExperience.Location = New System.Drawing.Point(133, 180)
        Me.labExperience.Name = "labExperience"
        Me.labExperience.Size = New System.Drawing.Size(10, 15)
        Me.labExperience.TabIndex = 35
        Me.labExperience.Text = " "
        '
        'butCloseFrame
        '
        Me.butCloseFrame.BackgroundImage = CType(resources.GetObject("butCloseFrame.BackgroundImage"), System.Drawing.Image)
        Me.butCloseFrame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCloseFrame.Location = New System.Drawing.Point(226, 16)
        Me.butCloseFrame.Name = "butCloseFrame"
        Me.butCloseFrame.Size = New System.Drawing.Size(70, 17)
        Me.butCloseFrame.TabIndex = 36
        Me.butCloseFrame.TabStop = False
        Me.butCloseFrame.Visible = False
        '
        'imgStar
        '
        Me.imgStar.BackColor = System.Drawing.Color.Transparent
        Me.imgStar.Image = CType(resources.GetObject("imgStar.Image"), System.Drawing.Image)
        Me.imgStar.Location = New System.Drawing.Point(202, 133)
        Me.imgStar.Name = "imgStar"
        Me.imgStar.Size = New System.Drawing.Size(90, 18)
        Me.imgStar.TabIndex = 37
        Me.imgStar.TabStop = False
        '
        'labCash
        '
        Me.labCash.AutoSize = True
        Me.labCash.BackColor = System.Drawing.Color.Transparent
        Me.labCash.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.labCash.Location = New System.Drawing.Point(151, 517)
        Me.labCash.Name = "labCash"
        Me.labCash.Size = New System.Drawing.Size(22, 17)
        Me.labCash.TabIndex = 38
        Me.labCash.Text = "$0"
        '
        'labTeam
        '
        Me.labTeam.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam.ForeColor = System.Drawing.Color.White
        Me.labTeam.Location = New System.Drawing.Point(2, 132)
        Me.labTeam.Name = "labTeam"
        Me.labTeam.Size = New System.Drawing.Size(102, 20)
        Me.labTeam.TabIndex = 39
        Me.labTeam.Text = "FREE AGENT"
        Me.labTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTradeWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(300, 576)
        Me.Controls.Add(Me.labTeam)
        Me.Controls.Add(Me.labCash)
        Me.Controls.Add(Me.imgStar)
        Me.Controls.Add(Me.butCloseFrame)
        Me.Controls.Add(Me.labExperience)
        Me.Controls.Add(Me.labAvailable)
        Me.Controls.Add(Me.labStat24)
        Me.Controls.Add(Me.labStat23)
        Me.Controls.Add(Me.labStat22)
        Me.Controls.Add(Me.labStat21)
        Me.Controls.Add(Me.labStat20)
        Me.Controls.Add(Me.labStat19)
        Me.Controls.Add(Me.labStat18)
        Me.Controls.Add(Me.labStat17)
        Me.Controls.Add(Me.labStat16)
        Me.Controls.Add(Me.labStat15)
        Me.Controls.Add(Me.labStat14)
        Me.Controls.Add(Me.labStat13)
        Me.Controls.Add(Me.labStat12)
        Me.Controls.Add(Me.labStat11)
        Me.Controls.Add(Me.labStat10)
        Me.Controls.Add(Me.labStat9)
        Me.Controls.Add(Me.labStat8)
        Me.Controls.Add(Me.labStat7)
        Me.Controls.Add(Me.labStat6)
        Me.Controls.Add(Me.labStat5)
        Me.Controls.Add(Me.labStat4)
        Me.Controls.Add(Me.labStat3)
        Me.Controls.Add(Me.labStat2)
        Me.Controls.Add(Me.labStat1)
        Me.Controls.Add(Me.labStock)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butOpen)
        Me.Controls.Add(Me.labShareCost)
        Me.Controls.Add(Me.cmbStock)
        Me.Controls.Add(Me.txtShares)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.Name = "frmTradeWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.butOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCloseFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbStock As System.Windows.Forms.ComboBox
    Friend WithEvents txtShares As System.Windows.Forms.TextBox
    Friend WithEvents labShareCost As System.Windows.Forms.Label
    Friend WithEvents butOpen As System.Windows.Forms.PictureBox
    Friend WithEvents butClose As System.Windows.Forms.PictureBox
    Friend WithEvents labStock As System.Windows.Forms.Label
    Friend WithEvents labStat1 As System.Windows.Forms.Label
    Friend WithEvents labStat2 As System.Windows.Forms.Label
    Friend WithEvents labStat3 As System.Windows.Forms.Label
    Friend WithEvents labStat4 As System.Windows.Forms.Label
    Friend WithEvents labStat8 As System.Windows.Forms.Label
    Friend WithEvents labStat7 As System.Windows.Forms.Label
    Friend WithEvents labStat6 As System.Windows.Forms.Label
    Friend WithEvents labStat5 As System.Windows.Forms.Label
    Friend WithEvents labStat11 As System.Windows.Forms.Label
    Friend WithEvents labStat10 As System.Windows.Forms.Label
    Friend WithEvents labStat9 As System.Windows.Forms.Label
    Friend WithEvents labStat22 As System.Windows.Forms.Label
    Friend WithEvents labStat21 As System.Windows.Forms.Label
    Friend WithEvents labStat20 As System.Windows.Forms.Label
    Friend WithEvents labStat19 As System.Windows.Forms.Label
    Friend WithEvents labStat18 As System.Windows.Forms.Label
    Friend WithEvents labStat17 As System.Windows.Forms.Label
    Friend WithEvents labStat16 As System.Windows.Forms.Label
    Friend WithEvents labStat15 As System.Windows.Forms.Label
    Friend WithEvents labStat14 As System.Windows.Forms.Label
    Friend WithEvents labStat13 As System.Windows.Forms.Label
    Friend WithEvents labStat12 As System.Windows.Forms.Label
    Friend WithEvents labStat23 As System.Windows.Forms.Label
    Friend WithEvents labStat24 As System.Windows.Forms.Label
    Friend WithEvents labAvailable As System.Windows.Forms.Label
    Friend WithEvents labExperience As System.Windows.Forms.Label
    Friend WithEvents butCloseFrame As System.Windows.Forms.PictureBox
    Friend WithEvents imgStar As System.Windows.Forms.PictureBox
    Friend WithEvents labCash As System.Windows.Forms.Label
    Friend WithEvents labTeam As System.Windows.Forms.Label
End Class
