<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReports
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReports))
        Me.fraHeader = New System.Windows.Forms.Panel()
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.labRed10 = New System.Windows.Forms.Label()
        Me.labRed9 = New System.Windows.Forms.Label()
        Me.labRed8 = New System.Windows.Forms.Label()
        Me.labRed7 = New System.Windows.Forms.Label()
        Me.labRed6 = New System.Windows.Forms.Label()
        Me.labRed5 = New System.Windows.Forms.Label()
        Me.labRed4 = New System.Windows.Forms.Label()
        Me.labRed3 = New System.Windows.Forms.Label()
        Me.labRed2 = New System.Windows.Forms.Label()
        Me.labRed1 = New System.Windows.Forms.Label()
        Me.labOrange10 = New System.Windows.Forms.Label()
        Me.labOrange9 = New System.Windows.Forms.Label()
        Me.labOrange8 = New System.Windows.Forms.Label()
        Me.labOrange7 = New System.Windows.Forms.Label()
        Me.labOrange6 = New System.Windows.Forms.Label()
        Me.labOrange5 = New System.Windows.Forms.Label()
        Me.labOrange4 = New System.Windows.Forms.Label()
        Me.labOrange3 = New System.Windows.Forms.Label()
        Me.labOrange2 = New System.Windows.Forms.Label()
        Me.labOrange1 = New System.Windows.Forms.Label()
        Me.labGreen10 = New System.Windows.Forms.Label()
        Me.labGreen9 = New System.Windows.Forms.Label()
        Me.labGreen8 = New System.Windows.Forms.Label()
        Me.labGreen7 = New System.Windows.Forms.Label()
        Me.labGreen6 = New System.Windows.Forms.Label()
        Me.labGreen5 = New System.Windows.Forms.Label()
        Me.labGreen4 = New System.Windows.Forms.Label()
        Me.labGreen3 = New System.Windows.Forms.Label()
        Me.labGreen2 = New System.Windows.Forms.Label()
        Me.labGreen1 = New System.Windows.Forms.Label()
        Me.labYellow10 = New System.Windows.Forms.Label()
        Me.labYellow9 = New System.Windows.Forms.Label()
        Me.labYellow8 = New System.Windows.Forms.Label()
        Me.labYellow7 = New System.Windows.Forms.Label()
        Me.labYellow6 = New System.Windows.Forms.Label()
        Me.labYellow5 = New System.Windows.Forms.Label()
        Me.labYellow4 = New System.Windows.Forms.Label()
        Me.labYellow3 = New System.Windows.Forms.Label()
        Me.labYellow2 = New System.Windows.Forms.Label()
        Me.labYellow1 = New System.Windows.Forms.Label()
        Me.labBlue10 = New System.Windows.Forms.Label()
        Me.labBlue9 = New System.Windows.Forms.Label()
        Me.labBlue8 = New System.Windows.Forms.Label()
        Me.labBlue7 = New System.Windows.Forms.Label()
        Me.labBlue6 = New System.Windows.Forms.Label()
        Me.labBlue5 = New System.Windows.Forms.Label()
        Me.labBlue4 = New System.Windows.Forms.Label()
        Me.labBlue3 = New System.Windows.Forms.Label()
        Me.labBlue2 = New System.Windows.Forms.Label()
        Me.labBlue1 = New System.Windows.Forms.Label()
        Me.butTrade = New System.Windows.Forms.PictureBox()
        Me.fraHeader.SuspendLayout()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraBody.SuspendLayout()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraHeader
        '
        Me.fraHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.fraHeader.Controls.Add(Me.imgHeader)
        Me.fraHeader.Location = New System.Drawing.Point(0, 10)
        Me.fraHeader.Name = "fraHeader"
        Me.fraHeader.Size = New System.Drawing.Size(1270, 30)
        Me.fraHeader.TabIndex = 703
        '
        'imgHeader
        '
        Me.imgHeader.Image = CType(resources.GetObject("imgHeader.Image"), System.Drawing.Image)
        Me.imgHeader.Location = New System.Drawing.Point(20, 0)
        Me.imgHeader.Name = "imgHeader"
        Me.imgHeader.Size = New System.Drawing.Size(1270, 30)
        Me.imgHeader.TabIndex = 0
        Me.imgHeader.TabStop = False
        '
        'imgBG
        '
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(9, 60)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 704
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.fraBody.BackgroundImage = CType(resources.GetObject("fraBody.BackgroundImage"), System.Drawing.Image)
        Me.fraBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraBody.Controls.Add(Me.labRed10)
        Me.fraBody.Controls.Add(Me.labRed9)
        Me.fraBody.Controls.Add(Me.labRed8)
        Me.fraBody.Controls.Add(Me.labRed7)
        Me.fraBody.Controls.Add(Me.labRed6)
        Me.fraBody.Controls.Add(Me.labRed5)
        Me.fraBody.Controls.Add(Me.labRed4)
        Me.fraBody.Controls.Add(Me.labRed3)
        Me.fraBody.Controls.Add(Me.labRed2)
        Me.fraBody.Controls.Add(Me.labRed1)
        Me.fraBody.Controls.Add(Me.labOrange10)
        Me.fraBody.Controls.Add(Me.labOrange9)
        Me.fraBody.Controls.Add(Me.labOrange8)
        Me.fraBody.Controls.Add(Me.labOrange7)
        Me.fraBody.Controls.Add(Me.labOrange6)
        Me.fraBody.Controls.Add(Me.labOrange5)
        Me.fraBody.Controls.Add(Me.labOrange4)
        Me.fraBody.Controls.Add(Me.labOrange3)
        Me.fraBody.Controls.Add(Me.labOrange2)
        Me.fraBody.Controls.Add(Me.labOrange1)
        Me.fraBody.Controls.Add(Me.labGreen10)
        Me.fraBody.Controls.Add(Me.labGreen9)
        Me.fraBody.Controls.Add(Me.labGreen8)
        Me.fraBody.Controls.Add(Me.labGreen7)
        Me.fraBody.Controls.Add(Me.labGreen6)
        Me.fraBody.Controls.Add(Me.labGreen5)
        Me.fraBody.Controls.Add(Me.labGreen4)
        Me.fraBody.Controls.Add(Me.labGreen3)
        Me.fraBody.Controls.Add(Me.labGreen2)
        Me.fraBody.Controls.Add(Me.labGreen1)
        Me.fraBody.Controls.Add(Me.labYellow10)
        Me.fraBody.Controls.Add(Me.labYellow9)
        Me.fraBody.Controls.Add(Me.labYellow8)
        Me.fraBody.Controls.Add(Me.labYellow7)
        Me.fraBody.Controls.Add(Me.labYellow6)
        Me.fraBody.Controls.Add(Me.labYellow5)
        Me.fraBody.Controls.Add(Me.labYellow4)
        Me.fraBody.Controls.Add(Me.labYellow3)
        Me.fraBody.Controls.Add(Me.labYellow2)
        Me.fraBody.Controls.Add(Me.labYellow1)
        Me.fraBody.Controls.Add(Me.labBlue10)
        Me.fraBody.Controls.Add(Me.labBlue9)
        Me.fraBody.Controls.Add(Me.labBlue8)
        Me.fraBody.Controls.Add(Me.labBlue7)
        Me.fraBody.Controls.Add(Me.labBlue6)
        Me.fraBody.Controls.Add(Me.labBlue5)
        Me.fraBody.Controls.Add(Me.labBlue4)
        Me.fraBody.Controls.Add(Me.labBlue3)
        Me.fraBody.Controls.Add(Me.labBlue2)
        Me.fraBody.Controls.Add(Me.labBlue1)
        Me.fraBody.Controls.Add(Me.butTrade)
        Me.fraBody.Location = New System.Drawing.Point(74, 69)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(1270, 576)
        Me.fraBody.TabIndex = 705
        Me.fraBody.Visible = False
        '
        'labRed10
        '
        Me.labRed10.AutoSize = True
        Me.labRed10.BackColor = System.Drawing.Color.Transparent
        Me.labRed10.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed10.ForeColor = System.Drawing.Color.White
        Me.labRed10.Location = New System.Drawing.Point(1028, 543)
        Me.labRed10.Name = "labRed10"
        Me.labRed10.Size = New System.Drawing.Size(97, 18)
        Me.labRed10.TabIndex = 715
        Me.labRed10.Text = "1. Player Name"
        '
        'labRed9
        '
        Me.labRed9.AutoSize = True
        Me.labRed9.BackColor = System.Drawing.Color.Transparent
        Me.labRed9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed9.ForeColor = System.Drawing.Color.White
        Me.labRed9.Location = New System.Drawing.Point(1028, 503)
        Me.labRed9.Name = "labRed9"
        Me.labRed9.Size = New System.Drawing.Size(97, 18)
        Me.labRed9.TabIndex = 714
        Me.labRed9.Text = "1. Player Name"
        '
        'labRed8
        '
        Me.labRed8.AutoSize = True
        Me.labRed8.BackColor = System.Drawing.Color.Transparent
        Me.labRed8.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed8.ForeColor = System.Drawing.Color.White
        Me.labRed8.Location = New System.Drawing.Point(1028, 463)
        Me.labRed8.Name = "labRed8"
        Me.labRed8.Size = New System.Drawing.Size(97, 18)
        Me.labRed8.TabIndex = 713
        Me.labRed8.Text = "1. Player Name"
        '
        'labRed7
        '
        Me.labRed7.AutoSize = True
        Me.labRed7.BackColor = System.Drawing.Color.Transparent
        Me.labRed7.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed7.ForeColor = System.Drawing.Color.White
        Me.labRed7.Location = New System.Drawing.Point(1028, 423)
        Me.labRed7.Name = "labRed7"
        Me.labRed7.Size = New System.Drawing.Size(97, 18)
        Me.labRed7.TabIndex = 712
        Me.labRed7.Text = "1. Player Name"
        '
        'labRed6
        '
        Me.labRed6.AutoSize = True
        Me.labRed6.BackColor = System.Drawing.Color.Transparent
        Me.labRed6.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed6.ForeColor = System.Drawing.Color.White
        Me.labRed6.Location = New System.Drawing.Point(1028, 383)
        Me.labRed6.Name = "labRed6"
        Me.labRed6.Size = New System.Drawing.Size(97, 18)
        Me.labRed6.TabIndex = 711
        Me.labRed6.Text = "1. Player Name"
        '
        'labRed5
        '
        Me.labRed5.AutoSize = True
        Me.labRed5.BackColor = System.Drawing.Color.Transparent
        Me.labRed5.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed5.ForeColor = System.Drawing.Color.White
        Me.labRed5.Location = New System.Drawing.Point(1028, 343)
        Me.labRed5.Name = "labRed5"
        Me.labRed5.Size = New System.Drawing.Size(97, 18)
        Me.labRed5.TabIndex = 710
        Me.labRed5.Text = "1. Player Name"
        '
        'labRed4
        '
        Me.labRed4.AutoSize = True
        Me.labRed4.BackColor = System.Drawing.Color.Transparent
        Me.labRed4.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed4.ForeColor = System.Drawing.Color.White
        Me.labRed4.Location = New System.Drawing.Point(1028, 303)
        Me.labRed4.Name = "labRed4"
        Me.labRed4.Size = New System.Drawing.Size(97, 18)
        Me.labRed4.TabIndex = 709
        Me.labRed4.Text = "1. Player Name"
        '
        'labRed3
        '
        Me.labRed3.AutoSize = True
        Me.labRed3.BackColor = System.Drawing.Color.Transparent
        Me.labRed3.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed3.ForeColor = System.Drawing.Color.White
        Me.labRed3.Location = New System.Drawing.Point(1028, 263)
        Me.labRed3.Name = "labRed3"
        Me.labRed3.Size = New System.Drawing.Size(97, 18)
        Me.labRed3.TabIndex = 708
        Me.labRed3.Text = "1. Player Name"
        '
        'labRed2
        '
        Me.labRed2.AutoSize = True
        Me.labRed2.BackColor = System.Drawing.Color.Transparent
        Me.labRed2.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed2.ForeColor = System.Drawing.Color.White
        Me.labRed2.Location = New System.Drawing.Point(1028, 223)
        Me.labRed2.Name = "labRed2"
        Me.labRed2.Size = New System.Drawing.Size(97, 18)
        Me.labRed2.TabIndex = 707
        Me.labRed2.Text = "1. Player Name"
        '
        'labRed1
        '
        Me.labRed1.AutoSize = True
        Me.labRed1.BackColor = System.Drawing.Color.Transparent
        Me.labRed1.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRed1.ForeColor = System.Drawing.Color.White
        Me.labRed1.Location = New System.Drawing.Point(1028, 183)
        Me.labRed1.Name = "labRed1"
        Me.labRed1.Size = New System.Drawing.Size(97, 18)
        Me.labRed1.TabIndex = 706
        Me.labRed1.Text = "1. Player Name"
        '
        'labOrange10
        '
        Me.labOrange10.AutoSize = True
        Me.labOrange10.BackColor = System.Drawing.Color.Transparent
        Me.labOrange10.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange10.ForeColor = System.Drawing.Color.White
        Me.labOrange10.Location = New System.Drawing.Point(774, 543)
        Me.labOrange10.Name = "labOrange10"
        Me.labOrange10.Size = New System.Drawing.Size(97, 18)
        Me.labOrange10.TabIndex = 705
        Me.labOrange10.Text = "1. Player Name"
        '
        'labOrange9
        '
        Me.labOrange9.AutoSize = True
        Me.labOrange9.BackColor = System.Drawing.Color.Transparent
        Me.labOrange9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange9.ForeColor = System.Drawing.Color.White
        Me.labOrange9.Location = New System.Drawing.Point(774, 503)
        Me.labOrange9.Name = "labOrange9"
        Me.labOrange9.Size = New System.Drawing.Size(97, 18)
        Me.labOrange9.TabIndex = 704
        Me.labOrange9.Text = "1. Player Name"
        '
        'labOrange8
        '
        Me.labOrange8.AutoSize = True
        Me.labOrange8.BackColor = System.Drawing.Color.Transparent
        Me.labOrange8.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange8.ForeColor = System.Drawing.Color.White
        Me.labOrange8.Location = New System.Drawing.Point(774, 463)
        Me.labOrange8.Name = "labOrange8"
        Me.labOrange8.Size = New System.Drawing.Size(97, 18)
        Me.labOrange8.TabIndex = 703
        Me.labOrange8.Text = "1. Player Name"
        '
        'labOrange7
        '
        Me.labOrange7.AutoSize = True
        Me.labOrange7.BackColor = System.Drawing.Color.Transparent
        Me.labOrange7.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange7.ForeColor = System.Drawing.Color.White
        Me.labOrange7.Location = New System.Drawing.Point(774, 423)
        Me.labOrange7.Name = "labOrange7"
        Me.labOrange7.Size = New System.Drawing.Size(97, 18)
        Me.labOrange7.TabIndex = 702
        Me.labOrange7.Text = "1. Player Name"
        '
        'labOrange6
        '
        Me.labOrange6.AutoSize = True
        Me.labOrange6.BackColor = System.Drawing.Color.Transparent
        Me.labOrange6.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange6.ForeColor = System.Drawing.Color.White
        Me.labOrange6.Location = New System.Drawing.Point(774, 383)
        Me.labOrange6.Name = "labOrange6"
        Me.labOrange6.Size = New System.Drawing.Size(97, 18)
        Me.labOrange6.TabIndex = 701
        Me.labOrange6.Text = "1. Player Name"
        '
        'labOrange5
        '
        Me.labOrange5.AutoSize = True
        Me.labOrange5.BackColor = System.Drawing.Color.Transparent
        Me.labOrange5.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange5.ForeColor = System.Drawing.Color.White
        Me.labOrange5.Location = New System.Drawing.Point(774, 343)
        Me.labOrange5.Name = "labOrange5"
        Me.labOrange5.Size = New System.Drawing.Size(97, 18)
        Me.labOrange5.TabIndex = 700
        Me.labOrange5.Text = "1. Player Name"
        '
        'labOrange4
        '
        Me.labOrange4.AutoSize = True
        Me.labOrange4.BackColor = System.Drawing.Color.Transparent
        Me.labOrange4.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange4.ForeColor = System.Drawing.Color.White
        Me.labOrange4.Location = New System.Drawing.Point(774, 303)
        Me.labOrange4.Name = "labOrange4"
        Me.labOrange4.Size = New System.Drawing.Size(97, 18)
        Me.labOrange4.TabIndex = 699
        Me.labOrange4.Text = "1. Player Name"
        '
        'labOrange3
        '
        Me.labOrange3.AutoSize = True
        Me.labOrange3.BackColor = System.Drawing.Color.Transparent
        Me.labOrange3.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange3.ForeColor = System.Drawing.Color.White
        Me.labOrange3.Location = New System.Drawing.Point(774, 263)
        Me.labOrange3.Name = "labOrange3"
        Me.labOrange3.Size = New System.Drawing.Size(97, 18)
        Me.labOrange3.TabIndex = 698
        Me.labOrange3.Text = "1. Player Name"
        '
        'labOrange2
        '
        Me.labOrange2.AutoSize = True
        Me.labOrange2.BackColor = System.Drawing.Color.Transparent
        Me.labOrange2.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange2.ForeColor = System.Drawing.Color.White
        Me.labOrange2.Location = New System.Drawing.Point(774, 223)
        Me.labOrange2.Name = "labOrange2"
        Me.labOrange2.Size = New System.Drawing.Size(97, 18)
        Me.labOrange2.TabIndex = 697
        Me.labOrange2.Text = "1. Player Name"
        '
        'labOrange1
        '
        Me.labOrange1.AutoSize = True
        Me.labOrange1.BackColor = System.Drawing.Color.Transparent
        Me.labOrange1.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrange1.ForeColor = System.Drawing.Color.White
        Me.labOrange1.Location = New System.Drawing.Point(774, 183)
        Me.labOrange1.Name = "labOrange1"
        Me.labOrange1.Size = New System.Drawing.Size(97, 18)
        Me.labOrange1.TabIndex = 696
        Me.labOrange1.Text = "1. Player Name"
        '
        'labGreen10
        '
        Me.labGreen10.AutoSize = True
        Me.labGreen10.BackColor = System.Drawing.Color.Transparent
        Me.labGreen10.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen10.ForeColor = System.Drawing.Color.White
        Me.labGreen10.Location = New System.Drawing.Point(520, 543)
        Me.labGreen10.Name = "labGreen10"
        Me.labGreen10.Size = New System.Drawing.Size(97, 18)
        Me.labGreen10.TabIndex = 695
        Me.labGreen10.Text = "1. Player Name"
        '
        'labGreen9
        '
        Me.labGreen9.AutoSize = True
        Me.labGreen9.BackColor = System.Drawing.Color.Transparent
        Me.labGreen9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen9.ForeColor = System.Drawing.Color.White
        Me.labGreen9.Location = New System.Drawing.Point(520, 503)
        Me.labGreen9.Name = "labGreen9"
        Me.labGreen9.Size = New System.Drawing.Size(97, 18)
        Me.labGreen9.TabIndex = 694
        Me.labGreen9.Text = "1. Player Name"
        '
        'labGreen8
        '
        Me.labGreen8.AutoSize = True
        Me.labGreen8.BackColor = System.Drawing.Color.Transparent
        Me.labGreen8.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen8.ForeColor = System.Drawing.Color.White
        Me.labGreen8.Location = New System.Drawing.Point(520, 463)
        Me.labGreen8.Name = "labGreen8"
        Me.labGreen8.Size = New System.Drawing.Size(97, 18)
        Me.labGreen8.TabIndex = 693
        Me.labGreen8.Text = "1. Player Name"
        '
        'labGreen7
        '
        Me.labGreen7.AutoSize = True
        Me.labGreen7.BackColor = System.Drawing.Color.Transparent
        Me.labGreen7.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen7.ForeColor = System.Drawing.Color.White
        Me.labGreen7.Location = New System.Drawing.Point(520, 423)
        Me.labGreen7.Name = "labGreen7"
        Me.labGreen7.Size = New System.Drawing.Size(97, 18)
        Me.labGreen7.TabIndex = 692
        Me.labGreen7.Text = "1. Player Name"
        '
        'labGreen6
        '
        Me.labGreen6.AutoSize = True
        Me.labGreen6.BackColor = System.Drawing.Color.Transparent
        Me.labGreen6.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen6.ForeColor = System.Drawing.Color.White
        Me.labGreen6.Location = New System.Drawing.Point(520, 383)
        Me.labGreen6.Name = "labGreen6"
        Me.labGreen6.Size = New System.Drawing.Size(97, 18)
        Me.labGreen6.TabIndex = 691
        Me.labGreen6.Text = "1. Player Name"
        '
        'labGreen5
        '
        Me.labGreen5.AutoSize = True
        Me.labGreen5.BackColor = System.Drawing.Color.Transparent
        Me.labGreen5.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen5.ForeColor = System.Drawing.Color.White
        Me.labGreen5.Location = New System.Drawing.Point(520, 343)
        Me.labGreen5.Name = "labGreen5"
        Me.labGreen5.Size = New System.Drawing.Size(97, 18)
        Me.labGreen5.TabIndex = 690
        Me.labGreen5.Text = "1. Player Name"
        '
        'labGreen4
        '
        Me.labGreen4.AutoSize = True
        Me.labGreen4.BackColor = System.Drawing.Color.Transparent
        Me.labGreen4.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen4.ForeColor = System.Drawing.Color.White
        Me.labGreen4.Location = New System.Drawing.Point(520, 303)
        Me.labGreen4.Name = "labGreen4"
        Me.labGreen4.Size = New System.Drawing.Size(97, 18)
        Me.labGreen4.TabIndex = 689
        Me.labGreen4.Text = "1. Player Name"
        '
        'labGreen3
        '
        Me.labGreen3.AutoSize = True
        Me.labGreen3.BackColor = System.Drawing.Color.Transparent
        Me.labGreen3.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen3.ForeColor = System.Drawing.Color.White
        Me.labGreen3.Location = New System.Drawing.Point(520, 263)
        Me.labGreen3.Name = "labGreen3"
        Me.labGreen3.Size = New System.Drawing.Size(97, 18)
        Me.labGreen3.TabIndex = 688
        Me.labGreen3.Text = "1. Player Name"
        '
        'labGreen2
        '
        Me.labGreen2.AutoSize = True
        Me.labGreen2.BackColor = System.Drawing.Color.Transparent
        Me.labGreen2.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen2.ForeColor = System.Drawing.Color.White
        Me.labGreen2.Location = New System.Drawing.Point(520, 223)
        Me.labGreen2.Name = "labGreen2"
        Me.labGreen2.Size = New System.Drawing.Size(97, 18)
        Me.labGreen2.TabIndex = 687
        Me.labGreen2.Text = "1. Player Name"
        '
        'labGreen1
        '
        Me.labGreen1.AutoSize = True
        Me.labGreen1.BackColor = System.Drawing.Color.Transparent
        Me.labGreen1.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGreen1.ForeColor = System.Drawing.Color.White
        Me.labGreen1.Location = New System.Drawing.Point(520, 183)
        Me.labGreen1.Name = "labGreen1"
        Me.labGreen1.Size = New System.Drawing.Size(97, 18)
        Me.labGreen1.TabIndex = 686
        Me.labGreen1.Text = "1. Player Name"
        '
        'labYellow10
        '
        Me.labYellow10.AutoSize = True
        Me.labYellow10.BackColor = System.Drawing.Color.Transparent
        Me.labYellow10.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow10.ForeColor = System.Drawing.Color.White
        Me.labYellow10.Location = New System.Drawing.Point(266, 543)
        Me.labYellow10.Name = "labYellow10"
        Me.labYellow10.Size = New System.Drawing.Size(97, 18)
        Me.labYellow10.TabIndex = 685
        Me.labYellow10.Text = "1. Player Name"
        '
        'labYellow9
        '
        Me.labYellow9.AutoSize = True
        Me.labYellow9.BackColor = System.Drawing.Color.Transparent
        Me.labYellow9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow9.ForeColor = System.Drawing.Color.White
        Me.labYellow9.Location = New System.Drawing.Point(266, 503)
        Me.labYellow9.Name = "labYellow9"
        Me.labYellow9.Size = New System.Drawing.Size(97, 18)
        Me.labYellow9.TabIndex = 684
        Me.labYellow9.Text = "1. Player Name"
        '
        'labYellow8
        '
        Me.labYellow8.AutoSize = True
        Me.labYellow8.BackColor = System.Drawing.Color.Transparent
        Me.labYellow8.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow8.ForeColor = System.Drawing.Color.White
        Me.labYellow8.Location = New System.Drawing.Point(266, 463)
        Me.labYellow8.Name = "labYellow8"
        Me.labYellow8.Size = New System.Drawing.Size(97, 18)
        Me.labYellow8.TabIndex = 683
        Me.labYellow8.Text = "1. Player Name"
        '
        'labYellow7
        '
        Me.labYellow7.AutoSize = True
        Me.labYellow7.BackColor = System.Drawing.Color.Transparent
        Me.labYellow7.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow7.ForeColor = System.Drawing.Color.White
        Me.labYellow7.Location = New System.Drawing.Point(266, 423)
        Me.labYellow7.Name = "labYellow7"
        Me.labYellow7.Size = New System.Drawing.Size(97, 18)
        Me.labYellow7.TabIndex = 682
        Me.labYellow7.Text = "1. Player Name"
        '
        'labYellow6
        '
        Me.labYellow6.AutoSize = True
        Me.labYellow6.BackColor = System.Drawing.Color.Transparent
        Me.labYellow6.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow6.ForeColor = System.Drawing.Color.White
        Me.labYellow6.Location = New System.Drawing.Point(266, 383)
        Me.labYellow6.Name = "labYellow6"
        Me.labYellow6.Size = New System.Drawing.Size(97, 18)
        Me.labYellow6.TabIndex = 681
        Me.labYellow6.Text = "1. Player Name"
        '
        'labYellow5
        '
        Me.labYellow5.AutoSize = True
        Me.labYellow5.BackColor = System.Drawing.Color.Transparent
        Me.labYellow5.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow5.ForeColor = System.Drawing.Color.White
        Me.labYellow5.Location = New System.Drawing.Point(266, 343)
        Me.labYellow5.Name = "labYellow5"
        Me.labYellow5.Size = New System.Drawing.Size(97, 18)
        Me.labYellow5.TabIndex = 680
        Me.labYellow5.Text = "1. Player Name"
        '
        'labYellow4
        '
        Me.labYellow4.AutoSize = True
        Me.labYellow4.BackColor = System.Drawing.Color.Transparent
        Me.labYellow4.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow4.ForeColor = System.Drawing.Color.White
        Me.labYellow4.Location = New System.Drawing.Point(266, 303)
        Me.labYellow4.Name = "labYellow4"
        Me.labYellow4.Size = New System.Drawing.Size(97, 18)
        Me.labYellow4.TabIndex = 679
        Me.labYellow4.Text = "1. Player Name"
        '
        'labYellow3
        '
        Me.labYellow3.AutoSize = True
        Me.labYellow3.BackColor = System.Drawing.Color.Transparent
        Me.labYellow3.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow3.ForeColor = System.Drawing.Color.White
        Me.labYellow3.Location = New System.Drawing.Point(266, 263)
        Me.labYellow3.Name = "labYellow3"
        Me.labYellow3.Size = New System.Drawing.Size(97, 18)
        Me.labYellow3.TabIndex = 678
        Me.labYellow3.Text = "1. Player Name"
        '
        'labYellow2
        '
        Me.labYellow2.AutoSize = True
        Me.labYellow2.BackColor = System.Drawing.Color.Transparent
        Me.labYellow2.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow2.ForeColor = System.Drawing.Color.White
        Me.labYellow2.Location = New System.Drawing.Point(266, 223)
        Me.labYellow2.Name = "labYellow2"
        Me.labYellow2.Size = New System.Drawing.Size(97, 18)
        Me.labYellow2.TabIndex = 677
        Me.labYellow2.Text = "1. Player Name"
        '
        'labYellow1
        '
        Me.labYellow1.AutoSize = True
        Me.labYellow1.BackColor = System.Drawing.Color.Transparent
        Me.labYellow1.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYellow1.ForeColor = System.Drawing.Color.White
        Me.labYellow1.Location = New System.Drawing.Point(266, 183)
        Me.labYellow1.Name = "labYellow1"
        Me.labYellow1.Size = New System.Drawing.Size(97, 18)
        Me.labYellow1.TabIndex = 676
        Me.labYellow1.Text = "1. Player Name"
        '
        'labBlue10
        '
        Me.labBlue10.AutoSize = True
        Me.labBlue10.BackColor = System.Drawing.Color.Transparent
        Me.labBlue10.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue10.ForeColor = System.Drawing.Color.White
        Me.labBlue10.Location = New System.Drawing.Point(12, 543)
        Me.labBlue10.Name = "labBlue10"
        Me.labBlue10.Size = New System.Drawing.Size(97, 18)
        Me.labBlue10.TabIndex = 675
        Me.labBlue10.Text = "1. Player Name"
        '
        'labBlue9
        '
        Me.labBlue9.AutoSize = True
        Me.labBlue9.BackColor = System.Drawing.Color.Transparent
        Me.labBlue9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue9.ForeColor = System.Drawing.Color.White
        Me.labBlue9.Location = New System.Drawing.Point(12, 503)
        Me.labBlue9.Name = "labBlue9"
        Me.labBlue9.Size = New System.Drawing.Size(97, 18)
        Me.labBlue9.TabIndex = 674
        Me.labBlue9.Text = "1. Player Name"
        '
        'labBlue8
        '
        Me.labBlue8.AutoSize = True
        Me.labBlue8.BackColor = System.Drawing.Color.Transparent
        Me.labBlue8.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue8.ForeColor = System.Drawing.Color.White
        Me.labBlue8.Location = New System.Drawing.Point(12, 463)
        Me.labBlue8.Name = "labBlue8"
        Me.labBlue8.Size = New System.Drawing.Size(97, 18)
        Me.labBlue8.TabIndex = 673
        Me.labBlue8.Text = "1. Player Name"
        '
        'labBlue7
        '
        Me.labBlue7.AutoSize = True
        Me.labBlue7.BackColor = System.Drawing.Color.Transparent
        Me.labBlue7.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue7.ForeColor = System.Drawing.Color.White
        Me.labBlue7.Location = New System.Drawing.Point(12, 423)
        Me.labBlue7.Name = "labBlue7"
        Me.labBlue7.Size = New System.Drawing.Size(97, 18)
        Me.labBlue7.TabIndex = 672
        Me.labBlue7.Text = "1. Player Name"
        '
        'labBlue6
        '
        Me.labBlue6.AutoSize = True
        Me.labBlue6.BackColor = System.Drawing.Color.Transparent
        Me.labBlue6.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue6.ForeColor = System.Drawing.Color.White
        Me.labBlue6.Location = New System.Drawing.Point(12, 383)
        Me.labBlue6.Name = "labBlue6"
        Me.labBlue6.Size = New System.Drawing.Size(97, 18)
        Me.labBlue6.TabIndex = 671
        Me.labBlue6.Text = "1. Player Name"
        '
        'labBlue5
        '
        Me.labBlue5.AutoSize = True
        Me.labBlue5.BackColor = System.Drawing.Color.Transparent
        Me.labBlue5.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue5.ForeColor = System.Drawing.Color.White
        Me.labBlue5.Location = New System.Drawing.Point(12, 343)
        Me.labBlue5.Name = "labBlue5"
        Me.labBlue5.Size = New System.Drawing.Size(97, 18)
        Me.labBlue5.TabIndex = 670
        Me.labBlue5.Text = "1. Player Name"
        '
        'labBlue4
        '
        Me.labBlue4.AutoSize = True
        Me.labBlue4.BackColor = System.Drawing.Color.Transparent
        Me.labBlue4.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue4.ForeColor = System.Drawing.Color.White
        Me.labBlue4.Location = New System.Drawing.Point(12, 303)
        Me.labBlue4.Name = "labBlue4"
        Me.labBlue4.Size = New System.Drawing.Size(97, 18)
        Me.labBlue4.TabIndex = 669
        Me.labBlue4.Text = "1. Player Name"
        '
        'labBlue3
        '
        Me.labBlue3.AutoSize = True
        Me.labBlue3.BackColor = System.Drawing.Color.Transparent
        Me.labBlue3.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue3.ForeColor = System.Drawing.Color.White
        Me.labBlue3.Location = New System.Drawing.Point(12, 263)
        Me.labBlue3.Name = "labBlue3"
        Me.labBlue3.Size = New System.Drawing.Size(97, 18)
        Me.labBlue3.TabIndex = 668
        Me.labBlue3.Text = "1. Player Name"
        '
        'labBlue2
        '
        Me.labBlue2.AutoSize = True
        Me.labBlue2.BackColor = System.Drawing.Color.Transparent
        Me.labBlue2.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue2.ForeColor = System.Drawing.Color.White
        Me.labBlue2.Location = New System.Drawing.Point(12, 223)
        Me.labBlue2.Name = "labBlue2"
        Me.labBlue2.Size = New System.Drawing.Size(97, 18)
        Me.labBlue2.TabIndex = 667
        Me.labBlue2.Text = "1. Player Name"
        '
        'labBlue1
        '
        Me.labBlue1.AutoSize = True
        Me.labBlue1.BackColor = System.Drawing.Color.Transparent
        Me.labBlue1.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBlue1.ForeColor = System.Drawing.Color.White
        Me.labBlue1.Location = New System.Drawing.Point(12, 183)
        Me.labBlue1.Name = "labBlue1"
        Me.labBlue1.Size = New System.Drawing.Size(97, 18)
        Me.labBlue1.TabIndex = 666
        Me.labBlue1.Text = "1. Player Name"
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
        'frmReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1409, 710)
        Me.Controls.Add(Me.fraBody)
        Me.Controls.Add(Me.fraHeader)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.Name = "frmReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraHeader.ResumeLayout(False)
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraBody.ResumeLayout(False)
        Me.fraBody.PerformLayout()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraHeader As System.Windows.Forms.Panel
    Friend WithEvents imgHeader As System.Windows.Forms.PictureBox
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents butTrade As System.Windows.Forms.PictureBox
    Friend WithEvents labBlue10 As System.Windows.Forms.Label
    Friend WithEvents labBlue9 As System.Windows.Forms.Label
    Friend WithEvents labBlue8 As System.Windows.Forms.Label
    Friend WithEvents labBlue7 As System.Windows.Forms.Label
    Friend WithEvents labBlue6 As System.Windows.Forms.Label
    Friend WithEvents labBlue5 As System.Windows.Forms.Label
    Friend WithEvents labBlue4 As System.Windows.Forms.Label
    Friend WithEvents labBlue3 As System.Windows.Forms.Label
    Friend WithEvents labBlue2 As System.Windows.Forms.Label
    Friend WithEvents labBlue1 As System.Windows.Forms.Label
    Friend WithEvents labRed10 As System.Windows.Forms.Label
    Friend WithEvents labRed9 As System.Windows.Forms.Label
    Friend WithEvents labRed8 As System.Windows.Forms.Label
    Friend WithEvents labRed7 As System.Windows.Forms.Label
    Friend WithEvents labRed6 As System.Windows.Forms.Label
    Friend WithEvents labRed5 As System.Windows.Forms.Label
    Friend WithEvents labRed4 As System.Windows.Forms.Label
    Friend WithEvents labRed3 As System.Windows.Forms.Label
    Friend WithEvents labRed2 As System.Windows.Forms.Label
    Friend WithEvents labRed1 As System.Windows.Forms.Label
    Friend WithEvents labOrange10 As System.Windows.Forms.Label
    Friend WithEvents labOrange9 As System.Windows.Forms.Label
    Friend WithEvents labOrange8 As System.Windows.Forms.Label
    Friend WithEvents labOrange7 As System.Windows.Forms.Label
    Friend WithEvents labOrange6 As System.Windows.Forms.Label
    Friend WithEvents labOrange5 As System.Windows.Forms.Label
    Friend WithEvents labOrange4 As System.Windows.Forms.Label
    Friend WithEvents labOrange3 As System.Windows.Forms.Label
    Friend WithEvents labOrange2 As System.Windows.Forms.Label
    Friend WithEvents labOrange1 As System.Windows.Forms.Label
    Friend WithEvents labGreen10 As System.Windows.Forms.Label
    Friend WithEvents labGreen9 As System.Windows.Forms.Label
    Friend WithEvents labGreen8 As System.Windows.Forms.Label
    Friend WithEvents labGreen7 As System.Windows.Forms.Label
    Friend WithEvents labGreen6 As System.Windows.Forms.Label
    Friend WithEvents labGreen5 As System.Windows.Forms.Label
    Friend WithEvents labGreen4 As System.Windows.Forms.Label
    Friend WithEvents labGreen3 As System.Windows.Forms.Label
    Friend WithEvents labGreen2 As System.Windows.Forms.Label
    Friend WithEvents labGreen1 As System.Windows.Forms.Label
    Friend WithEvents labYellow10 As System.Windows.Forms.Label
    Friend WithEvents labYellow9 As System.Windows.Forms.Label
    Friend WithEvents labYellow8 As System.Windows.Forms.Label
    Friend WithEvents labYellow7 As System.Windows.Forms.Label
    Friend WithEvents labYellow6 As System.Windows.Forms.Label
    Friend WithEvents labYellow5 As System.Windows.Forms.Label
    Friend WithEvents labYellow4 As System.Windows.Forms.Label
    Friend WithEvents labYellow3 As System.Windows.Forms.Label
    Friend WithEvents labYellow2 As System.Windows.Forms.Label
    Friend WithEvents labYellow1 As System.Windows.Forms.Label
End Class
