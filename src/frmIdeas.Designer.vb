<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdeas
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIdeas))
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.txtMaxExp = New System.Windows.Forms.TextBox()
        Me.cmbTeam = New System.Windows.Forms.ComboBox()
        Me.txtMinExp = New System.Windows.Forms.TextBox()
        Me.IdeaGrid3 = New System.Windows.Forms.DataGridView()
        Me.IdeaGrid2 = New System.Windows.Forms.DataGridView()
        Me.IdeaGrid1 = New System.Windows.Forms.DataGridView()
        Me.chkCOff = New System.Windows.Forms.PictureBox()
        Me.chkFOff = New System.Windows.Forms.PictureBox()
        Me.chkGOff = New System.Windows.Forms.PictureBox()
        Me.chkCOn = New System.Windows.Forms.PictureBox()
        Me.chkFOn = New System.Windows.Forms.PictureBox()
        Me.chkGOn = New System.Windows.Forms.PictureBox()
        Me.chkDividendOff = New System.Windows.Forms.PictureBox()
        Me.chkDividendOn = New System.Windows.Forms.PictureBox()
        Me.txtMaxFTP = New System.Windows.Forms.TextBox()
        Me.txtMinFTP = New System.Windows.Forms.TextBox()
        Me.txtMax3PP = New System.Windows.Forms.TextBox()
        Me.txtMin3PP = New System.Windows.Forms.TextBox()
        Me.txtMaxFGP = New System.Windows.Forms.TextBox()
        Me.txtMinFGP = New System.Windows.Forms.TextBox()
        Me.txtMaxTOPG = New System.Windows.Forms.TextBox()
        Me.txtMinTOPG = New System.Windows.Forms.TextBox()
        Me.txtMaxBPG = New System.Windows.Forms.TextBox()
        Me.txtMinBPG = New System.Windows.Forms.TextBox()
        Me.txtMaxSPG = New System.Windows.Forms.TextBox()
        Me.txtMinSPG = New System.Windows.Forms.TextBox()
        Me.txtMaxRPG = New System.Windows.Forms.TextBox()
        Me.txtMinRPG = New System.Windows.Forms.TextBox()
        Me.txtMaxAPG = New System.Windows.Forms.TextBox()
        Me.txtMinAPG = New System.Windows.Forms.TextBox()
        Me.txtMaxPPG = New System.Windows.Forms.TextBox()
        Me.cmbMaxStar = New System.Windows.Forms.ComboBox()
        Me.cmbMinStar = New System.Windows.Forms.ComboBox()
        Me.txtMinPPG = New System.Windows.Forms.TextBox()
        Me.txtMaxPrice = New System.Windows.Forms.TextBox()
        Me.txtMinPrice = New System.Windows.Forms.TextBox()
        Me.butSearch = New System.Windows.Forms.PictureBox()
        Me.butTrade = New System.Windows.Forms.PictureBox()
        Me.fraHeader = New System.Windows.Forms.Panel()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.IdeaGrid1Source = New System.Windows.Forms.BindingSource(Me.components)
        Me.IdeaGrid2Source = New System.Windows.Forms.BindingSource(Me.components)
        Me.IdeaGrid3Source = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraBody.SuspendLayout()
        CType(Me.IdeaGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdeaGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdeaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDividendOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDividendOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHeader.SuspendLayout()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdeaGrid1Source, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdeaGrid2Source, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdeaGrid3Source, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgHeader
        '
        Me.imgHeader.Image = CType(resources.GetObject("imgHeader.Image"), System.Drawing.Image)
        Me.imgHeader.Location = New System.Drawing.Point(59, 0)
        Me.imgHeader.Name = "imgHeader"
        Me.imgHeader.Size = New System.Drawing.Size(1270, 30)
        Me.imgHeader.TabIndex = 0
        Me.imgHeader.TabStop = False
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.fraBody.BackgroundImage = CType(resources.GetObject("fraBody.BackgroundImage"), System.Drawing.Image)
        Me.fraBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraBody.Controls.Add(Me.txtMaxExp)
        Me.fraBody.Controls.Add(Me.cmbTeam)
        Me.fraBody.Controls.Add(Me.txtMinExp)
        Me.fraBody.Controls.Add(Me.IdeaGrid3)
        Me.fraBody.Controls.Add(Me.IdeaGrid2)
        Me.fraBody.Controls.Add(Me.IdeaGrid1)
        Me.fraBody.Controls.Add(Me.chkCOff)
        Me.fraBody.Controls.Add(Me.chkFOff)
        Me.fraBody.Controls.Add(Me.chkGOff)
        Me.fraBody.Controls.Add(Me.chkCOn)
        Me.fraBody.Controls.Add(Me.chkFOn)
        Me.fraBody.Controls.Add(Me.chkGOn)
        Me.fraBody.Controls.Add(Me.chkDividendOff)
        Me.fraBody.Controls.Add(Me.chkDividendOn)
        Me.fraBody.Controls.Add(Me.txtMaxFTP)
        Me.fraBody.Controls.Add(Me.txtMinFTP)
        Me.fraBody.Controls.Add(Me.txtMax3PP)
        Me.fraBody.Controls.Add(Me.txtMin3PP)
        Me.fraBody.Controls.Add(Me.txtMaxFGP)
        Me.fraBody.Controls.Add(Me.txtMinFGP)
        Me.fraBody.Controls.Add(Me.txtMaxTOPG)
        Me.fraBody.Controls.Add(Me.txtMinTOPG)
        Me.fraBody.Controls.Add(Me.txtMaxBPG)
        Me.fraBody.Controls.Add(Me.txtMinBPG)
        Me.fraBody.Controls.Add(Me.txtMaxSPG)
        Me.fraBody.Controls.Add(Me.txtMinSPG)
        Me.fraBody.Controls.Add(Me.txtMaxRPG)
        Me.fraBody.Controls.Add(Me.txtMinRPG)
        Me.fraBody.Controls.Add(Me.txtMaxAPG)
        Me.fraBody.Controls.Add(Me.txtMinAPG)
        Me.fraBody.Controls.Add(Me.txtMaxPPG)
        Me.fraBody.Controls.Add(Me.cmbMaxStar)
        Me.fraBody.Controls.Add(Me.cmbMinStar)
        Me.fraBody.Controls.Add(Me.txtMinPPG)
        Me.fraBody.Controls.Add(Me.txtMaxPrice)
        Me.fraBody.Controls.Add(Me.txtMinPrice)
        Me.fraBody.Controls.Add(Me.butSearch)
        Me.fraBody.Controls.Add(Me.butTrade)
        Me.fraBody.Location = New System.Drawing.Point(79, 86)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(1270, 576)
        Me.fraBody.TabIndex = 711
        Me.fraBody.Visible = False
        '
        'txtMaxExp
        '
        Me.txtMaxExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxExp.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxExp.Location = New System.Drawing.Point(141, 93)
        Me.txtMaxExp.Name = "txtMaxExp"
        Me.txtMaxExp.Size = New System.Drawing.Size(31, 24)
        Me.txtMaxExp.TabIndex = 712
        Me.txtMaxExp.Text = "20"
        Me.txtMaxExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbTeam
        '
        Me.cmbTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTeam.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeam.FormattingEnabled = True
        Me.cmbTeam.Location = New System.Drawing.Point(231, 179)
        Me.cmbTeam.Name = "cmbTeam"
        Me.cmbTeam.Size = New System.Drawing.Size(112, 25)
        Me.cmbTeam.TabIndex = 706
        '
        'txtMinExp
        '
        Me.txtMinExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinExp.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinExp.Location = New System.Drawing.Point(83, 93)
        Me.txtMinExp.Name = "txtMinExp"
        Me.txtMinExp.Size = New System.Drawing.Size(31, 24)
        Me.txtMinExp.TabIndex = 707
        Me.txtMinExp.Text = "0"
        Me.txtMinExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IdeaGrid3
        '
        Me.IdeaGrid3.AllowUserToAddRows = False
        Me.IdeaGrid3.AllowUserToDeleteRows = False
        Me.IdeaGrid3.AllowUserToResizeColumns = False
        Me.IdeaGrid3.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.IdeaGrid3.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.IdeaGrid3.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.IdeaGrid3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdeaGrid3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.IdeaGrid3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.IdeaGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid3.DefaultCellStyle = DataGridViewCellStyle6
        Me.IdeaGrid3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.IdeaGrid3.EnableHeadersVisualStyles = False
        Me.IdeaGrid3.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.IdeaGrid3.Location = New System.Drawing.Point(855, 235)
        Me.IdeaGrid3.MultiSelect = False
        Me.IdeaGrid3.Name = "IdeaGrid3"
        Me.IdeaGrid3.ReadOnly = True
        Me.IdeaGrid3.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid3.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.IdeaGrid3.RowHeadersVisible = False
        Me.IdeaGrid3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.IdeaGrid3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IdeaGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.IdeaGrid3.Size = New System.Drawing.Size(400, 333)
        Me.IdeaGrid3.TabIndex = 705
        '
        'IdeaGrid2
        '
        Me.IdeaGrid2.AllowUserToAddRows = False
        Me.IdeaGrid2.AllowUserToDeleteRows = False
        Me.IdeaGrid2.AllowUserToResizeColumns = False
        Me.IdeaGrid2.AllowUserToResizeRows = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.IdeaGrid2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.IdeaGrid2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.IdeaGrid2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdeaGrid2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.IdeaGrid2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.IdeaGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid2.DefaultCellStyle = DataGridViewCellStyle10
        Me.IdeaGrid2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.IdeaGrid2.EnableHeadersVisualStyles = False
        Me.IdeaGrid2.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.IdeaGrid2.Location = New System.Drawing.Point(435, 235)
        Me.IdeaGrid2.MultiSelect = False
        Me.IdeaGrid2.Name = "IdeaGrid2"
        Me.IdeaGrid2.ReadOnly = True
        Me.IdeaGrid2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid2.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.IdeaGrid2.RowHeadersVisible = False
        Me.IdeaGrid2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.IdeaGrid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IdeaGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.IdeaGrid2.Size = New System.Drawing.Size(400, 333)
        Me.IdeaGrid2.TabIndex = 704
        '
        'IdeaGrid1
        '
        Me.IdeaGrid1.AllowUserToAddRows = False
        Me.IdeaGrid1.AllowUserToDeleteRows = False
        Me.IdeaGrid1.AllowUserToResizeColumns = False
        Me.IdeaGrid1.AllowUserToResizeRows = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.IdeaGrid1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.IdeaGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.IdeaGrid1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IdeaGrid1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.IdeaGrid1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.IdeaGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(17, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid1.DefaultCellStyle = DataGridViewCellStyle2
        Me.IdeaGrid1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.IdeaGrid1.EnableHeadersVisualStyles = False
        Me.IdeaGrid1.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.IdeaGrid1.Location = New System.Drawing.Point(15, 235)
        Me.IdeaGrid1.MultiSelect = False
        Me.IdeaGrid1.Name = "IdeaGrid1"
        Me.IdeaGrid1.ReadOnly = True
        Me.IdeaGrid1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IdeaGrid1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.IdeaGrid1.RowHeadersVisible = False
        Me.IdeaGrid1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.IdeaGrid1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IdeaGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.IdeaGrid1.Size = New System.Drawing.Size(400, 333)
        Me.IdeaGrid1.TabIndex = 703
        '
        'chkCOff
        '
        Me.chkCOff.BackColor = System.Drawing.Color.Transparent
        Me.chkCOff.BackgroundImage = CType(resources.GetObject("chkCOff.BackgroundImage"), System.Drawing.Image)
        Me.chkCOff.Image = CType(resources.GetObject("chkCOff.Image"), System.Drawing.Image)
        Me.chkCOff.Location = New System.Drawing.Point(271, 125)
        Me.chkCOff.Name = "chkCOff"
        Me.chkCOff.Size = New System.Drawing.Size(17, 17)
        Me.chkCOff.TabIndex = 702
        Me.chkCOff.TabStop = False
        Me.chkCOff.Visible = False
        '
        'chkFOff
        '
        Me.chkFOff.BackColor = System.Drawing.Color.Transparent
        Me.chkFOff.BackgroundImage = CType(resources.GetObject("chkFOff.BackgroundImage"), System.Drawing.Image)
        Me.chkFOff.Image = CType(resources.GetObject("chkFOff.Image"), System.Drawing.Image)
        Me.chkFOff.Location = New System.Drawing.Point(271, 95)
        Me.chkFOff.Name = "chkFOff"
        Me.chkFOff.Size = New System.Drawing.Size(17, 17)
        Me.chkFOff.TabIndex = 700
        Me.chkFOff.TabStop = False
        Me.chkFOff.Visible = False
        '
        'chkGOff
        '
        Me.chkGOff.BackColor = System.Drawing.Color.Transparent
        Me.chkGOff.BackgroundImage = CType(resources.GetObject("chkGOff.BackgroundImage"), System.Drawing.Image)
        Me.chkGOff.Image = CType(resources.GetObject("chkGOff.Image"), System.Drawing.Image)
        Me.chkGOff.Location = New System.Drawing.Point(271, 66)
        Me.chkGOff.Name = "chkGOff"
        Me.chkGOff.Size = New System.Drawing.Size(17, 17)
        Me.chkGOff.TabIndex = 698
        Me.chkGOff.TabStop = False
        Me.chkGOff.Visible = False
        '
        'chkCOn
        '
        Me.chkCOn.BackColor = System.Drawing.Color.Transparent
        Me.chkCOn.BackgroundImage = CType(resources.GetObject("chkCOn.BackgroundImage"), System.Drawing.Image)
        Me.chkCOn.Location = New System.Drawing.Point(271, 125)
        Me.chkCOn.Name = "chkCOn"
        Me.chkCOn.Size = New System.Drawing.Size(17, 17)
        Me.chkCOn.TabIndex = 697
        Me.chkCOn.TabStop = False
        '
        'chkFOn
        '
        Me.chkFOn.BackColor = System.Drawing.Color.Transparent
        Me.chkFOn.BackgroundImage = CType(resources.GetObject("chkFOn.BackgroundImage"), System.Drawing.Image)
        Me.chkFOn.Location = New System.Drawing.Point(271, 95)
        Me.chkFOn.Name = "chkFOn"
        Me.chkFOn.Size = New System.Drawing.Size(17, 17)
        Me.chkFOn.TabIndex = 695
        Me.chkFOn.TabStop = False
        '
        'chkGOn
        '
        Me.chkGOn.BackColor = System.Drawing.Color.Transparent
        Me.chkGOn.BackgroundImage = CType(resources.GetObject("chkGOn.BackgroundImage"), System.Drawing.Image)
        Me.chkGOn.Location = New System.Drawing.Point(271, 66)
        Me.chkGOn.Name = "chkGOn"
        Me.chkGOn.Size = New System.Drawing.Size(17, 17)
        Me.chkGOn.TabIndex = 693
        Me.chkGOn.TabStop = False
        '
        'chkDividendOff
        '
        Me.chkDividendOff.BackColor = System.Drawing.Color.Transparent
        Me.chkDividendOff.BackgroundImage = CType(resources.GetObject("chkDividendOff.BackgroundImage"), System.Drawing.Image)
        Me.chkDividendOff.Location = New System.Drawing.Point(126, 124)
        Me.chkDividendOff.Name = "chkDividendOff"
        Me.chkDividendOff.Size = New System.Drawing.Size(17, 17)
        Me.chkDividendOff.TabIndex = 692
        Me.chkDividendOff.TabStop = False
        '
        'chkDividendOn
        '
        Me.chkDividendOn.BackColor = System.Drawing.Color.Transparent
        Me.chkDividendOn.BackgroundImage = CType(resources.GetObject("chkDividendOn.BackgroundImage"), System.Drawing.Image)
        Me.chkDividendOn.Location = New System.Drawing.Point(126, 124)
        Me.chkDividendOn.Name = "chkDividendOn"
        Me.chkDividendOn.Size = New System.Drawing.Size(17, 17)
        Me.chkDividendOn.TabIndex = 691
        Me.chkDividendOn.TabStop = False
        Me.chkDividendOn.Visible = False
        '
        'txtMaxFTP
        '
        Me.txtMaxFTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxFTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxFTP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxFTP.Location = New System.Drawing.Point(1135, 169)
        Me.txtMaxFTP.Name = "txtMaxFTP"
        Me.txtMaxFTP.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxFTP.TabIndex = 690
        Me.txtMaxFTP.Text = "100.0"
        Me.txtMaxFTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinFTP
        '
        Me.txtMinFTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinFTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinFTP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinFTP.Location = New System.Drawing.Point(1062, 169)
        Me.txtMinFTP.Name = "txtMinFTP"
        Me.txtMinFTP.Size = New System.Drawing.Size(39, 24)
        Me.txtMinFTP.TabIndex = 689
        Me.txtMinFTP.Text = "0.0"
        Me.txtMinFTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMax3PP
        '
        Me.txtMax3PP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMax3PP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMax3PP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMax3PP.Location = New System.Drawing.Point(1135, 122)
        Me.txtMax3PP.Name = "txtMax3PP"
        Me.txtMax3PP.Size = New System.Drawing.Size(39, 24)
        Me.txtMax3PP.TabIndex = 688
        Me.txtMax3PP.Text = "100.0"
        Me.txtMax3PP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMin3PP
        '
        Me.txtMin3PP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMin3PP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMin3PP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMin3PP.Location = New System.Drawing.Point(1062, 122)
        Me.txtMin3PP.Name = "txtMin3PP"
        Me.txtMin3PP.Size = New System.Drawing.Size(39, 24)
        Me.txtMin3PP.TabIndex = 687
        Me.txtMin3PP.Text = "0.0"
        Me.txtMin3PP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxFGP
        '
        Me.txtMaxFGP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxFGP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxFGP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxFGP.Location = New System.Drawing.Point(1135, 75)
        Me.txtMaxFGP.Name = "txtMaxFGP"
        Me.txtMaxFGP.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxFGP.TabIndex = 686
        Me.txtMaxFGP.Text = "100.0"
        Me.txtMaxFGP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinFGP
        '
        Me.txtMinFGP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinFGP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinFGP.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinFGP.Location = New System.Drawing.Point(1062, 75)
        Me.txtMinFGP.Name = "txtMinFGP"
        Me.txtMinFGP.Size = New System.Drawing.Size(39, 24)
        Me.txtMinFGP.TabIndex = 685
        Me.txtMinFGP.Text = "0.0"
        Me.txtMinFGP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxTOPG
        '
        Me.txtMaxTOPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxTOPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxTOPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxTOPG.Location = New System.Drawing.Point(835, 169)
        Me.txtMaxTOPG.Name = "txtMaxTOPG"
        Me.txtMaxTOPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxTOPG.TabIndex = 684
        Me.txtMaxTOPG.Text = "10.0"
        Me.txtMaxTOPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinTOPG
        '
        Me.txtMinTOPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinTOPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinTOPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinTOPG.Location = New System.Drawing.Point(762, 169)
        Me.txtMinTOPG.Name = "txtMinTOPG"
        Me.txtMinTOPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinTOPG.TabIndex = 683
        Me.txtMinTOPG.Text = "0.0"
        Me.txtMinTOPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxBPG
        '
        Me.txtMaxBPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxBPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxBPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxBPG.Location = New System.Drawing.Point(835, 122)
        Me.txtMaxBPG.Name = "txtMaxBPG"
        Me.txtMaxBPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxBPG.TabIndex = 682
        Me.txtMaxBPG.Text = "5.0"
        Me.txtMaxBPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinBPG
        '
        Me.txtMinBPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinBPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinBPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinBPG.Location = New System.Drawing.Point(762, 122)
        Me.txtMinBPG.Name = "txtMinBPG"
        Me.txtMinBPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinBPG.TabIndex = 681
        Me.txtMinBPG.Text = "0.0"
        Me.txtMinBPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxSPG
        '
        Me.txtMaxSPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxSPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxSPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxSPG.Location = New System.Drawing.Point(835, 75)
        Me.txtMaxSPG.Name = "txtMaxSPG"
        Me.txtMaxSPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxSPG.TabIndex = 680
        Me.txtMaxSPG.Text = "5.0"
        Me.txtMaxSPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinSPG
        '
        Me.txtMinSPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinSPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinSPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinSPG.Location = New System.Drawing.Point(762, 75)
        Me.txtMinSPG.Name = "txtMinSPG"
        Me.txtMinSPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinSPG.TabIndex = 679
        Me.txtMinSPG.Text = "0.0"
        Me.txtMinSPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxRPG
        '
        Me.txtMaxRPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxRPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxRPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxRPG.Location = New System.Drawing.Point(533, 169)
        Me.txtMaxRPG.Name = "txtMaxRPG"
        Me.txtMaxRPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxRPG.TabIndex = 678
        Me.txtMaxRPG.Text = "20.0"
        Me.txtMaxRPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinRPG
        '
        Me.txtMinRPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinRPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinRPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinRPG.Location = New System.Drawing.Point(460, 169)
        Me.txtMinRPG.Name = "txtMinRPG"
        Me.txtMinRPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinRPG.TabIndex = 677
        Me.txtMinRPG.Text = "0.0"
        Me.txtMinRPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxAPG
        '
        Me.txtMaxAPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxAPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxAPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxAPG.Location = New System.Drawing.Point(533, 122)
        Me.txtMaxAPG.Name = "txtMaxAPG"
        Me.txtMaxAPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxAPG.TabIndex = 676
        Me.txtMaxAPG.Text = "20.0"
        Me.txtMaxAPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinAPG
        '
        Me.txtMinAPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinAPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinAPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinAPG.Location = New System.Drawing.Point(460, 122)
        Me.txtMinAPG.Name = "txtMinAPG"
        Me.txtMinAPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinAPG.TabIndex = 675
        Me.txtMinAPG.Text = "0.0"
        Me.txtMinAPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxPPG
        '
        Me.txtMaxPPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxPPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxPPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxPPG.Location = New System.Drawing.Point(533, 75)
        Me.txtMaxPPG.Name = "txtMaxPPG"
        Me.txtMaxPPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMaxPPG.TabIndex = 674
        Me.txtMaxPPG.Text = "50.0"
        Me.txtMaxPPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbMaxStar
        '
        Me.cmbMaxStar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMaxStar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbMaxStar.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMaxStar.FormattingEnabled = True
        Me.cmbMaxStar.Location = New System.Drawing.Point(111, 179)
        Me.cmbMaxStar.Name = "cmbMaxStar"
        Me.cmbMaxStar.Size = New System.Drawing.Size(54, 25)
        Me.cmbMaxStar.TabIndex = 673
        '
        'cmbMinStar
        '
        Me.cmbMinStar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMinStar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbMinStar.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMinStar.FormattingEnabled = True
        Me.cmbMinStar.Location = New System.Drawing.Point(111, 149)
        Me.cmbMinStar.Name = "cmbMinStar"
        Me.cmbMinStar.Size = New System.Drawing.Size(54, 25)
        Me.cmbMinStar.TabIndex = 672
        '
        'txtMinPPG
        '
        Me.txtMinPPG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinPPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinPPG.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinPPG.Location = New System.Drawing.Point(460, 75)
        Me.txtMinPPG.Name = "txtMinPPG"
        Me.txtMinPPG.Size = New System.Drawing.Size(39, 24)
        Me.txtMinPPG.TabIndex = 671
        Me.txtMinPPG.Text = "0.0"
        Me.txtMinPPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxPrice
        '
        Me.txtMaxPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxPrice.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxPrice.Location = New System.Drawing.Point(127, 63)
        Me.txtMaxPrice.Name = "txtMaxPrice"
        Me.txtMaxPrice.Size = New System.Drawing.Size(45, 24)
        Me.txtMaxPrice.TabIndex = 668
        Me.txtMaxPrice.Text = "999.99"
        Me.txtMaxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinPrice
        '
        Me.txtMinPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinPrice.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinPrice.Location = New System.Drawing.Point(83, 63)
        Me.txtMinPrice.Name = "txtMinPrice"
        Me.txtMinPrice.Size = New System.Drawing.Size(35, 24)
        Me.txtMinPrice.TabIndex = 667
        Me.txtMinPrice.Text = "0.00"
        Me.txtMinPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'butSearch
        '
        Me.butSearch.BackColor = System.Drawing.Color.Transparent
        Me.butSearch.BackgroundImage = CType(resources.GetObject("butSearch.BackgroundImage"), System.Drawing.Image)
        Me.butSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butSearch.Location = New System.Drawing.Point(878, 9)
        Me.butSearch.Name = "butSearch"
        Me.butSearch.Size = New System.Drawing.Size(112, 27)
        Me.butSearch.TabIndex = 666
        Me.butSearch.TabStop = False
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
        'fraHeader
        '
        Me.fraHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.fraHeader.Controls.Add(Me.imgHeader)
        Me.fraHeader.Location = New System.Drawing.Point(0, 10)
        Me.fraHeader.Name = "fraHeader"
        Me.fraHeader.Size = New System.Drawing.Size(1270, 30)
        Me.fraHeader.TabIndex = 709
        '
        'imgBG
        '
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(14, 77)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 710
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'frmIdeas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1493, 705)
        Me.Controls.Add(Me.fraBody)
        Me.Controls.Add(Me.fraHeader)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.Name = "frmIdeas"
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraBody.ResumeLayout(False)
        Me.fraBody.PerformLayout()
        CType(Me.IdeaGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdeaGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdeaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDividendOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDividendOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butTrade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHeader.ResumeLayout(False)
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdeaGrid1Source, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdeaGrid2Source, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdeaGrid3Source, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgHeader As System.Windows.Forms.PictureBox
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents butTrade As System.Windows.Forms.PictureBox
    Friend WithEvents fraHeader As System.Windows.Forms.Panel
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
    Friend WithEvents butSearch As System.Windows.Forms.PictureBox
    Friend WithEvents txtMinPPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtMinPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxFTP As System.Windows.Forms.TextBox
    Friend WithEvents txtMinFTP As System.Windows.Forms.TextBox
    Friend WithEvents txtMax3PP As System.Windows.Forms.TextBox
    Friend WithEvents txtMin3PP As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxFGP As System.Windows.Forms.TextBox
    Friend WithEvents txtMinFGP As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxTOPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMinTOPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxBPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMinBPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxSPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMinSPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxRPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMinRPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxAPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMinAPG As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxPPG As System.Windows.Forms.TextBox
    Friend WithEvents cmbMaxStar As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMinStar As System.Windows.Forms.ComboBox
    Friend WithEvents chkFOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkGOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkFOn As System.Windows.Forms.PictureBox
    Friend WithEvents chkGOn As System.Windows.Forms.PictureBox
    Friend WithEvents chkDividendOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkDividendOn As System.Windows.Forms.PictureBox
    Friend WithEvents IdeaGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents IdeaGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents IdeaGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents IdeaGrid1Source As System.Windows.Forms.BindingSource
    Friend WithEvents IdeaGrid2Source As System.Windows.Forms.BindingSource
    Friend WithEvents IdeaGrid3Source As System.Windows.Forms.BindingSource
    Friend WithEvents chkCOff As System.Windows.Forms.PictureBox
    Friend WithEvents chkCOn As System.Windows.Forms.PictureBox
    Friend WithEvents cmbTeam As System.Windows.Forms.ComboBox
    Friend WithEvents txtMaxExp As System.Windows.Forms.TextBox
    Friend WithEvents txtMinExp As System.Windows.Forms.TextBox
End Class
