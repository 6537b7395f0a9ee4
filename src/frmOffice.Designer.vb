<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOffice))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.chkMyNewsOff = New System.Windows.Forms.PictureBox()
        Me.chkMyNewsOn = New System.Windows.Forms.PictureBox()
        Me.butTweet = New System.Windows.Forms.PictureBox()
        Me.butTrade = New System.Windows.Forms.PictureBox()
        Me.labHoldings = New System.Windows.Forms.Label()
        Me.PortfolioGrid = New System.Windows.Forms.DataGridView()
        Me.NewsGrid = New System.Windows.Forms.DataGridView()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.butAction3 = New System.Windows.Forms.Button()
        Me.butLast = New System.Windows.Forms.PictureBox()
        Me.butNext = New System.Windows.Forms.PictureBox()
        Me.butDelete = New System.Windows.Forms.PictureBox()
        Me.labDate = New System.Windows.Forms.Label()
        Me.chkDeleteAll = New System.Windows.Forms.CheckBox()
        Me.butAction2 = New System.Windows.Forms.Button()
        Me.EmailGrid = New System.Windows.Forms.DataGridView()
        Me.butAction1 = New System.Windows.Forms.Button()
        Me.labSubject = New System.Windows.Forms.Label()
        Me.labFrom = New System.Windows.Forms.Label()
        Me.fraHeader = New System.Windows.Forms.Panel()
        Me.butUpload = New System.Windows.Forms.PictureBox()
        Me.labName = New System.Windows.Forms.Label()
        Me.labCash = New System.Windows.Forms.Label()
        Me.labPoints = New System.Windows.Forms.Label()
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.EmailGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NewsGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PortfolioGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraBody.SuspendLayout()
        CType(Me.chkMyNewsOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMyNewsOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butTweet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortfolioGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butLast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHeader.SuspendLayout()
        CType(Me.butUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortfolioGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.fraBody.BackgroundImage = CType(resources.GetObject("fraBody.BackgroundImage"), System.Drawing.Image)
        Me.fraBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraBody.Controls.Add(Me.chkMyNewsOff)
        Me.fraBody.Controls.Add(Me.chkMyNewsOn)
        Me.fraBody.Controls.Add(Me.butTweet)
        Me.fraBody.Controls.Add(Me.butTrade)
        Me.fraBody.Controls.Add(Me.labHoldings)
        Me.fraBody.Controls.Add(Me.PortfolioGrid)
        Me.fraBody.Controls.Add(Me.NewsGrid)
        Me.fraBody.Controls.Add(Me.txtEmail)
        Me.fraBody.Controls.Add(Me.butAction3)
        Me.fraBody.Controls.Add(Me.butLast)
        Me.fraBody.Controls.Add(Me.butNext)
        Me.fraBody.Controls.Add(Me.butDelete)
        Me.fraBody.Controls.Add(Me.labDate)
        Me.fraBody.Controls.Add(Me.chkDeleteAll)
        Me.fraBody.Controls.Add(Me.butAction2)
        Me.fraBody.Controls.Add(Me.EmailGrid)
        Me.fraBody.Controls.Add(Me.butAction1)
        Me.fraBody.Controls.Add(Me.labSubject)
        Me.fraBody.Controls.Add(Me.labFrom)
        Me.fraBody.Location = New System.Drawing.Point(83, 49)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(1270, 576)
        Me.fraBody.TabIndex = 695
        Me.fraBody.Visible = False
        '
        'chkMyNewsOff
        '
        Me.chkMyNewsOff.BackColor = System.Drawing.Color.Transparent
        Me.chkMyNewsOff.BackgroundImage = CType(resources.GetObject("chkMyNewsOff.BackgroundImage"), System.Drawing.Image)
        Me.chkMyNewsOff.Location = New System.Drawing.Point(1117, 350)
        Me.chkMyNewsOff.Name = "chkMyNewsOff"
        Me.chkMyNewsOff.Size = New System.Drawing.Size(17, 17)
        Me.chkMyNewsOff.TabIndex = 694
        Me.chkMyNewsOff.TabStop = False
        '
        'chkMyNewsOn
        '
        Me.chkMyNewsOn.BackColor = System.Drawing.Color.Transparent
        Me.chkMyNewsOn.BackgroundImage = CType(resources.GetObject("chkMyNewsOn.BackgroundImage"), System.Drawing.Image)
        Me.chkMyNewsOn.Location = New System.Drawing.Point(1117, 351)
        Me.chkMyNewsOn.Name = "chkMyNewsOn"
        Me.chkMyNewsOn.Size = New System.Drawing.Size(17, 17)
        Me.chkMyNewsOn.TabIndex = 693
        Me.chkMyNewsOn.TabStop = False
        Me.chkMyNewsOn.Visible = False
        '
        'butTweet
        '
        Me.butTweet.BackColor = System.Drawing.Color.Transparent
        Me.butTweet.Image = CType(resources.GetObject("butTweet.Image"), System.Drawing.Image)
        Me.butTweet.Location = New System.Drawing.Point(1149, 348)
        Me.butTweet.Name = "butTweet"
        Me.butTweet.Size = New System.Drawing.Size(101, 23)
        Me.butTweet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.butTweet.TabIndex = 666
        Me.butTweet.TabStop = False
        Me.butTweet.Visible = False
        '
        'butTrade
        '
        Me.butTrade.BackColor = System.Drawing.Color.Transparent
        Me.butTrade.BackgroundImage = CType(resources.GetObject("butTrade.BackgroundImage"), System.Drawing.Image)
        Me.butTrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butTrade.Location = New System.Drawing.Point(524, 23)
        Me.butTrade.Name = "butTrade"
        Me.butTrade.Size = New System.Drawing.Size(112, 27)
        Me.butTrade.TabIndex = 665
        Me.butTrade.TabStop = False
        Me.butTrade.Visible = False
        '
        'labHoldings
        '
        Me.labHoldings.AutoSize = True
        Me.labHoldings.BackColor = System.Drawing.Color.Transparent
        Me.labHoldings.Cursor = System.Windows.Forms.Cursors.Default
        Me.labHoldings.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHoldings.ForeColor = System.Drawing.Color.White
        Me.labHoldings.Location = New System.Drawing.Point(150, 39)
        Me.labHoldings.Name = "labHoldings"
        Me.labHoldings.Size = New System.Drawing.Size(90, 22)
        Me.labHoldings.TabIndex = 664
        Me.labHoldings.Text = "$0,000,000"
        Me.labHoldings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PortfolioGrid
        '
        Me.PortfolioGrid.AllowUserToAddRows = False
        Me.PortfolioGrid.AllowUserToDeleteRows = False
        Me.PortfolioGrid.AllowUserToResizeColumns = False
        Me.PortfolioGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PortfolioGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.PortfolioGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.PortfolioGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PortfolioGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PortfolioGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.PortfolioGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PortfolioGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.PortfolioGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PortfolioGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.PortfolioGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.PortfolioGrid.EnableHeadersVisualStyles = False
        Me.PortfolioGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.PortfolioGrid.Location = New System.Drawing.Point(10, 69)
        Me.PortfolioGrid.MultiSelect = False
        Me.PortfolioGrid.Name = "PortfolioGrid"
        Me.PortfolioGrid.ReadOnly = True
        Me.PortfolioGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PortfolioGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.PortfolioGrid.RowHeadersVisible = False
        Me.PortfolioGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PortfolioGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PortfolioGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PortfolioGrid.Size = New System.Drawing.Size(650, 495)
        Me.PortfolioGrid.TabIndex = 654
        '
        'NewsGrid
        '
        Me.NewsGrid.AllowUserToAddRows = False
        Me.NewsGrid.AllowUserToDeleteRows = False
        Me.NewsGrid.AllowUserToResizeColumns = False
        Me.NewsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.NewsGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.NewsGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.NewsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NewsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.NewsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.NewsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NewsGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.NewsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.NewsGrid.EnableHeadersVisualStyles = False
        Me.NewsGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.NewsGrid.Location = New System.Drawing.Point(675, 370)
        Me.NewsGrid.MultiSelect = False
        Me.NewsGrid.Name = "NewsGrid"
        Me.NewsGrid.ReadOnly = True
        Me.NewsGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.NewsGrid.RowHeadersVisible = False
        Me.NewsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.NewsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NewsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.NewsGrid.Size = New System.Drawing.Size(584, 194)
        Me.NewsGrid.TabIndex = 653
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmail.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.White
        Me.txtEmail.Location = New System.Drawing.Point(675, 162)
        Me.txtEmail.Multiline = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmail.Size = New System.Drawing.Size(584, 147)
        Me.txtEmail.TabIndex = 239
        Me.txtEmail.Text = "Here is some sample text for the box"
        '
        'butAction3
        '
        Me.butAction3.Enabled = False
        Me.butAction3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.butAction3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAction3.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAction3.ForeColor = System.Drawing.Color.White
        Me.butAction3.Location = New System.Drawing.Point(1136, 137)
        Me.butAction3.Name = "butAction3"
        Me.butAction3.Size = New System.Drawing.Size(82, 21)
        Me.butAction3.TabIndex = 238
        Me.butAction3.UseVisualStyleBackColor = True
        Me.butAction3.Visible = False
        '
        'butLast
        '
        Me.butLast.BackColor = System.Drawing.Color.Transparent
        Me.butLast.BackgroundImage = CType(resources.GetObject("butLast.BackgroundImage"), System.Drawing.Image)
        Me.butLast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butLast.Location = New System.Drawing.Point(1072, 311)
        Me.butLast.Name = "butLast"
        Me.butLast.Size = New System.Drawing.Size(85, 21)
        Me.butLast.TabIndex = 244
        Me.butLast.TabStop = False
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.Color.Transparent
        Me.butNext.BackgroundImage = CType(resources.GetObject("butNext.BackgroundImage"), System.Drawing.Image)
        Me.butNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butNext.Location = New System.Drawing.Point(1165, 311)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(85, 21)
        Me.butNext.TabIndex = 243
        Me.butNext.TabStop = False
        '
        'butDelete
        '
        Me.butDelete.BackColor = System.Drawing.Color.Transparent
        Me.butDelete.BackgroundImage = CType(resources.GetObject("butDelete.BackgroundImage"), System.Drawing.Image)
        Me.butDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butDelete.Location = New System.Drawing.Point(964, 311)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(85, 21)
        Me.butDelete.TabIndex = 242
        Me.butDelete.TabStop = False
        '
        'labDate
        '
        Me.labDate.AutoSize = True
        Me.labDate.BackColor = System.Drawing.Color.Transparent
        Me.labDate.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDate.ForeColor = System.Drawing.Color.White
        Me.labDate.Location = New System.Drawing.Point(733, 139)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(28, 13)
        Me.labDate.TabIndex = 235
        Me.labDate.Text = "Date"
        '
        'chkDeleteAll
        '
        Me.chkDeleteAll.AutoSize = True
        Me.chkDeleteAll.BackColor = System.Drawing.Color.Transparent
        Me.chkDeleteAll.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeleteAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.chkDeleteAll.Location = New System.Drawing.Point(873, 314)
        Me.chkDeleteAll.Name = "chkDeleteAll"
        Me.chkDeleteAll.Size = New System.Drawing.Size(87, 19)
        Me.chkDeleteAll.TabIndex = 241
        Me.chkDeleteAll.Text = "DELETE ALL"
        Me.chkDeleteAll.UseVisualStyleBackColor = False
        '
        'butAction2
        '
        Me.butAction2.Enabled = False
        Me.butAction2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.butAction2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAction2.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAction2.ForeColor = System.Drawing.Color.White
        Me.butAction2.Location = New System.Drawing.Point(1048, 137)
        Me.butAction2.Name = "butAction2"
        Me.butAction2.Size = New System.Drawing.Size(82, 21)
        Me.butAction2.TabIndex = 237
        Me.butAction2.UseVisualStyleBackColor = True
        Me.butAction2.Visible = False
        '
        'EmailGrid
        '
        Me.EmailGrid.AllowUserToAddRows = False
        Me.EmailGrid.AllowUserToDeleteRows = False
        Me.EmailGrid.AllowUserToResizeColumns = False
        Me.EmailGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.EmailGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.EmailGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.EmailGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EmailGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.EmailGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.EmailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EmailGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EmailGrid.DefaultCellStyle = DataGridViewCellStyle6
        Me.EmailGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.EmailGrid.GridColor = System.Drawing.Color.Black
        Me.EmailGrid.Location = New System.Drawing.Point(675, 48)
        Me.EmailGrid.MultiSelect = False
        Me.EmailGrid.Name = "EmailGrid"
        Me.EmailGrid.ReadOnly = True
        Me.EmailGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EmailGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.EmailGrid.RowHeadersVisible = False
        Me.EmailGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.EmailGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EmailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EmailGrid.Size = New System.Drawing.Size(584, 72)
        Me.EmailGrid.TabIndex = 240
        '
        'butAction1
        '
        Me.butAction1.Enabled = False
        Me.butAction1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.butAction1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAction1.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAction1.ForeColor = System.Drawing.Color.White
        Me.butAction1.Location = New System.Drawing.Point(960, 137)
        Me.butAction1.Name = "butAction1"
        Me.butAction1.Size = New System.Drawing.Size(82, 21)
        Me.butAction1.TabIndex = 236
        Me.butAction1.UseVisualStyleBackColor = True
        Me.butAction1.Visible = False
        '
        'labSubject
        '
        Me.labSubject.AutoSize = True
        Me.labSubject.BackColor = System.Drawing.Color.Transparent
        Me.labSubject.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSubject.ForeColor = System.Drawing.Color.White
        Me.labSubject.Location = New System.Drawing.Point(946, 121)
        Me.labSubject.Name = "labSubject"
        Me.labSubject.Size = New System.Drawing.Size(41, 13)
        Me.labSubject.TabIndex = 234
        Me.labSubject.Text = "Subject"
        '
        'labFrom
        '
        Me.labFrom.AutoSize = True
        Me.labFrom.BackColor = System.Drawing.Color.Transparent
        Me.labFrom.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFrom.ForeColor = System.Drawing.Color.White
        Me.labFrom.Location = New System.Drawing.Point(725, 121)
        Me.labFrom.Name = "labFrom"
        Me.labFrom.Size = New System.Drawing.Size(31, 13)
        Me.labFrom.TabIndex = 233
        Me.labFrom.Text = "From"
        '
        'fraHeader
        '
        Me.fraHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.fraHeader.Controls.Add(Me.butUpload)
        Me.fraHeader.Controls.Add(Me.labName)
        Me.fraHeader.Controls.Add(Me.labCash)
        Me.fraHeader.Controls.Add(Me.labPoints)
        Me.fraHeader.Controls.Add(Me.imgHeader)
        Me.fraHeader.Location = New System.Drawing.Point(0, 10)
        Me.fraHeader.Name = "fraHeader"
        Me.fraHeader.Size = New System.Drawing.Size(1270, 30)
        Me.fraHeader.TabIndex = 696
        '
        'butUpload
        '
        Me.butUpload.Image = CType(resources.GetObject("butUpload.Image"), System.Drawing.Image)
        Me.butUpload.Location = New System.Drawing.Point(1136, 0)
        Me.butUpload.Name = "butUpload"
        Me.butUpload.Size = New System.Drawing.Size(111, 30)
        Me.butUpload.TabIndex = 664
        Me.butUpload.TabStop = False
        '
        'labName
        '
        Me.labName.AutoSize = True
        Me.labName.BackColor = System.Drawing.Color.Transparent
        Me.labName.Cursor = System.Windows.Forms.Cursors.Default
        Me.labName.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName.ForeColor = System.Drawing.Color.Silver
        Me.labName.Location = New System.Drawing.Point(136, 2)
        Me.labName.Name = "labName"
        Me.labName.Size = New System.Drawing.Size(348, 26)
        Me.labName.TabIndex = 663
        Me.labName.Text = "FIRSTNAME LASTNAME (USERNAME)"
        Me.labName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labCash
        '
        Me.labCash.AutoSize = True
        Me.labCash.BackColor = System.Drawing.Color.Transparent
        Me.labCash.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.labCash.Location = New System.Drawing.Point(684, 2)
        Me.labCash.Name = "labCash"
        Me.labCash.Size = New System.Drawing.Size(23, 26)
        Me.labCash.TabIndex = 661
        Me.labCash.Text = "0"
        '
        'labPoints
        '
        Me.labPoints.AutoSize = True
        Me.labPoints.BackColor = System.Drawing.Color.Transparent
        Me.labPoints.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoints.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.labPoints.Location = New System.Drawing.Point(892, 2)
        Me.labPoints.Name = "labPoints"
        Me.labPoints.Size = New System.Drawing.Size(39, 26)
        Me.labPoints.TabIndex = 662
        Me.labPoints.Text = "0.0"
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
        Me.imgBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(9, 49)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 702
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'frmOffice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1392, 756)
        Me.Controls.Add(Me.fraBody)
        Me.Controls.Add(Me.fraHeader)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOffice"
        Me.fraBody.ResumeLayout(False)
        Me.fraBody.PerformLayout()
        CType(Me.chkMyNewsOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMyNewsOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butTweet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortfolioGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butLast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHeader.ResumeLayout(False)
        Me.fraHeader.PerformLayout()
        CType(Me.butUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortfolioGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents butAction3 As System.Windows.Forms.Button
    Friend WithEvents butLast As System.Windows.Forms.PictureBox
    Friend WithEvents butNext As System.Windows.Forms.PictureBox
    Friend WithEvents butDelete As System.Windows.Forms.PictureBox
    Friend WithEvents labDate As System.Windows.Forms.Label
    Friend WithEvents chkDeleteAll As System.Windows.Forms.CheckBox
    Friend WithEvents butAction2 As System.Windows.Forms.Button
    Friend WithEvents EmailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents butAction1 As System.Windows.Forms.Button
    Friend WithEvents labSubject As System.Windows.Forms.Label
    Friend WithEvents labFrom As System.Windows.Forms.Label
    Friend WithEvents fraHeader As System.Windows.Forms.Panel
    Friend WithEvents imgHeader As System.Windows.Forms.PictureBox
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
    Friend WithEvents EmailGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butUpload As System.Windows.Forms.PictureBox
    Friend WithEvents labName As System.Windows.Forms.Label
    Friend WithEvents labCash As System.Windows.Forms.Label
    Friend WithEvents labPoints As System.Windows.Forms.Label
    Friend WithEvents butTrade As System.Windows.Forms.PictureBox
    Friend WithEvents labHoldings As System.Windows.Forms.Label
    Friend WithEvents PortfolioGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NewsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NewsGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents PortfolioGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butTweet As System.Windows.Forms.PictureBox
    Friend WithEvents chkMyNewsOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkMyNewsOn As System.Windows.Forms.PictureBox
End Class
