<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuTop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuTop))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraMenu = New System.Windows.Forms.Panel()
        Me.butTeams = New System.Windows.Forms.Button()
        Me.labYear = New System.Windows.Forms.Label()
        Me.labQuarter = New System.Windows.Forms.Label()
        Me.labSeason = New System.Windows.Forms.Label()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.butSoundOn = New System.Windows.Forms.Button()
        Me.butCredits = New System.Windows.Forms.Button()
        Me.butHelp = New System.Windows.Forms.Button()
        Me.butSoundOff = New System.Windows.Forms.Button()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butMain = New System.Windows.Forms.Button()
        Me.imgAdvanceDisabled = New System.Windows.Forms.Button()
        Me.butTransactions = New System.Windows.Forms.Button()
        Me.butIdeas = New System.Windows.Forms.Button()
        Me.butCharts = New System.Windows.Forms.Button()
        Me.butReports = New System.Windows.Forms.Button()
        Me.butStandings = New System.Windows.Forms.Button()
        Me.butOffice = New System.Windows.Forms.Button()
        Me.butAdvance = New System.Windows.Forms.Button()
        Me.butClipboard = New System.Windows.Forms.Button()
        Me.butAction = New System.Windows.Forms.Button()
        Me.cmbUser = New System.Windows.Forms.ComboBox()
        Me.imgHeader = New System.Windows.Forms.PictureBox()
        Me.fraMenu.SuspendLayout()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraMenu
        '
        Me.fraMenu.BackColor = System.Drawing.Color.Transparent
        Me.fraMenu.BackgroundImage = CType(resources.GetObject("fraMenu.BackgroundImage"), System.Drawing.Image)
        Me.fraMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraMenu.Controls.Add(Me.butTeams)
        Me.fraMenu.Controls.Add(Me.labYear)
        Me.fraMenu.Controls.Add(Me.labQuarter)
        Me.fraMenu.Controls.Add(Me.labSeason)
        Me.fraMenu.Controls.Add(Me.butEmail)
        Me.fraMenu.Controls.Add(Me.butSoundOn)
        Me.fraMenu.Controls.Add(Me.butCredits)
        Me.fraMenu.Controls.Add(Me.butHelp)
        Me.fraMenu.Controls.Add(Me.butSoundOff)
        Me.fraMenu.Controls.Add(Me.butSave)
        Me.fraMenu.Controls.Add(Me.butMain)
        Me.fraMenu.Controls.Add(Me.imgAdvanceDisabled)
        Me.fraMenu.Controls.Add(Me.butTransactions)
        Me.fraMenu.Controls.Add(Me.butIdeas)
        Me.fraMenu.Controls.Add(Me.butCharts)
        Me.fraMenu.Controls.Add(Me.butReports)
        Me.fraMenu.Controls.Add(Me.butStandings)
        Me.fraMenu.Controls.Add(Me.butOffice)
        Me.fraMenu.Controls.Add(Me.butAdvance)
        Me.fraMenu.Controls.Add(Me.butClipboard)
        Me.fraMenu.Controls.Add(Me.butAction)
        Me.fraMenu.Controls.Add(Me.cmbUser)
        Me.fraMenu.Location = New System.Drawing.Point(36, 0)
        Me.fraMenu.Name = "fraMenu"
        Me.fraMenu.Size = New System.Drawing.Size(1220, 46)
        Me.fraMenu.TabIndex = 740
        '
        'butTeams
        '
        Me.butTeams.BackColor = System.Drawing.Color.Transparent
        Me.butTeams.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butTeams.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butTeams.FlatAppearance.BorderSize = 0
        Me.butTeams.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butTeams.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butTeams.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTeams.ForeColor = System.Drawing.Color.White
        Me.butTeams.Location = New System.Drawing.Point(938, 10)
        Me.butTeams.Name = "butTeams"
        Me.butTeams.Size = New System.Drawing.Size(23, 25)
        Me.butTeams.TabIndex = 175
        Me.butTeams.UseVisualStyleBackColor = False
        '
        'labYear
        '
        Me.labYear.AutoSize = True
        Me.labYear.Font = New System.Drawing.Font("Open Sans", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear.ForeColor = System.Drawing.Color.Black
        Me.labYear.Location = New System.Drawing.Point(1168, 12)
        Me.labYear.Name = "labYear"
        Me.labYear.Size = New System.Drawing.Size(45, 20)
        Me.labYear.TabIndex = 174
        Me.labYear.Text = "2014"
        '
        'labQuarter
        '
        Me.labQuarter.AutoSize = True
        Me.labQuarter.Font = New System.Drawing.Font("Open Sans", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQuarter.ForeColor = System.Drawing.Color.Black
        Me.labQuarter.Location = New System.Drawing.Point(1114, 12)
        Me.labQuarter.Name = "labQuarter"
        Me.labQuarter.Size = New System.Drawing.Size(18, 20)
        Me.labQuarter.TabIndex = 173
        Me.labQuarter.Text = "1"
        '
        'labSeason
        '
        Me.labSeason.AutoSize = True
        Me.labSeason.Font = New System.Drawing.Font("Open Sans", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeason.ForeColor = System.Drawing.Color.Black
        Me.labSeason.Location = New System.Drawing.Point(1035, 12)
        Me.labSeason.Name = "labSeason"
        Me.labSeason.Size = New System.Drawing.Size(27, 20)
        Me.labSeason.TabIndex = 172
        Me.labSeason.Text = "30"
        '
        'butEmail
        '
        Me.butEmail.BackColor = System.Drawing.Color.Transparent
        Me.butEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butEmail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butEmail.FlatAppearance.BorderSize = 0
        Me.butEmail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.ForeColor = System.Drawing.Color.White
        Me.butEmail.Location = New System.Drawing.Point(301, 11)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(26, 25)
        Me.butEmail.TabIndex = 171
        Me.butEmail.UseVisualStyleBackColor = False
        '
        'butSoundOn
        '
        Me.butSoundOn.BackColor = System.Drawing.Color.Transparent
        Me.butSoundOn.BackgroundImage = CType(resources.GetObject("butSoundOn.BackgroundImage"), System.Drawing.Image)
        Me.butSoundOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSoundOn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSoundOn.FlatAppearance.BorderSize = 0
        Me.butSoundOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butSoundOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butSoundOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSoundOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSoundOn.ForeColor = System.Drawing.Color.White
        Me.butSoundOn.Location = New System.Drawing.Point(109, 9)
        Me.butSoundOn.Name = "butSoundOn"
        Me.butSoundOn.Size = New System.Drawing.Size(51, 25)
        Me.butSoundOn.TabIndex = 170
        Me.butSoundOn.UseVisualStyleBackColor = False
        '
        'butCredits
        '
        Me.butCredits.BackColor = System.Drawing.Color.Transparent
        Me.butCredits.BackgroundImage = CType(resources.GetObject("butCredits.BackgroundImage"), System.Drawing.Image)
        Me.butCredits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butCredits.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCredits.FlatAppearance.BorderSize = 0
        Me.butCredits.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butCredits.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butCredits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCredits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCredits.ForeColor = System.Drawing.Color.White
        Me.butCredits.Location = New System.Drawing.Point(223, 10)
        Me.butCredits.Name = "butCredits"
        Me.butCredits.Size = New System.Drawing.Size(51, 25)
        Me.butCredits.TabIndex = 169
        Me.butCredits.UseVisualStyleBackColor = False
        '
        'butHelp
        '
        Me.butHelp.BackColor = System.Drawing.Color.Transparent
        Me.butHelp.BackgroundImage = CType(resources.GetObject("butHelp.BackgroundImage"), System.Drawing.Image)
        Me.butHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butHelp.FlatAppearance.BorderSize = 0
        Me.butHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butHelp.ForeColor = System.Drawing.Color.White
        Me.butHelp.Location = New System.Drawing.Point(169, 10)
        Me.butHelp.Name = "butHelp"
        Me.butHelp.Size = New System.Drawing.Size(51, 25)
        Me.butHelp.TabIndex = 168
        Me.butHelp.UseVisualStyleBackColor = False
        '
        'butSoundOff
        '
        Me.butSoundOff.BackColor = System.Drawing.Color.Transparent
        Me.butSoundOff.BackgroundImage = CType(resources.GetObject("butSoundOff.BackgroundImage"), System.Drawing.Image)
        Me.butSoundOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSoundOff.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSoundOff.FlatAppearance.BorderSize = 0
        Me.butSoundOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butSoundOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butSoundOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSoundOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSoundOff.ForeColor = System.Drawing.Color.White
        Me.butSoundOff.Location = New System.Drawing.Point(109, 10)
        Me.butSoundOff.Name = "butSoundOff"
        Me.butSoundOff.Size = New System.Drawing.Size(51, 25)
        Me.butSoundOff.TabIndex = 166
        Me.butSoundOff.UseVisualStyleBackColor = False
        '
        'butSave
        '
        Me.butSave.BackColor = System.Drawing.Color.Transparent
        Me.butSave.BackgroundImage = CType(resources.GetObject("butSave.BackgroundImage"), System.Drawing.Image)
        Me.butSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butSave.FlatAppearance.BorderSize = 0
        Me.butSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.ForeColor = System.Drawing.Color.White
        Me.butSave.Location = New System.Drawing.Point(55, 10)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(51, 25)
        Me.butSave.TabIndex = 165
        Me.butSave.UseVisualStyleBackColor = False
        '
        'butMain
        '
        Me.butMain.BackColor = System.Drawing.Color.Transparent
        Me.butMain.BackgroundImage = CType(resources.GetObject("butMain.BackgroundImage"), System.Drawing.Image)
        Me.butMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butMain.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butMain.FlatAppearance.BorderSize = 0
        Me.butMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.butMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMain.ForeColor = System.Drawing.Color.White
        Me.butMain.Location = New System.Drawing.Point(1, 10)
        Me.butMain.Name = "butMain"
        Me.butMain.Size = New System.Drawing.Size(51, 25)
        Me.butMain.TabIndex = 164
        Me.butMain.UseVisualStyleBackColor = False
        '
        'imgAdvanceDisabled
        '
        Me.imgAdvanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.imgAdvanceDisabled.BackgroundImage = CType(resources.GetObject("imgAdvanceDisabled.BackgroundImage"), System.Drawing.Image)
        Me.imgAdvanceDisabled.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgAdvanceDisabled.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.imgAdvanceDisabled.FlatAppearance.BorderSize = 0
        Me.imgAdvanceDisabled.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.imgAdvanceDisabled.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.imgAdvanceDisabled.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.imgAdvanceDisabled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imgAdvanceDisabled.ForeColor = System.Drawing.Color.White
        Me.imgAdvanceDisabled.Location = New System.Drawing.Point(578, 11)
        Me.imgAdvanceDisabled.Name = "imgAdvanceDisabled"
        Me.imgAdvanceDisabled.Size = New System.Drawing.Size(28, 24)
        Me.imgAdvanceDisabled.TabIndex = 162
        Me.imgAdvanceDisabled.UseVisualStyleBackColor = False
        Me.imgAdvanceDisabled.Visible = False
        '
        'butTransactions
        '
        Me.butTransactions.BackColor = System.Drawing.Color.Transparent
        Me.butTransactions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butTransactions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butTransactions.FlatAppearance.BorderSize = 0
        Me.butTransactions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butTransactions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butTransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butTransactions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTransactions.ForeColor = System.Drawing.Color.White
        Me.butTransactions.Location = New System.Drawing.Point(862, 11)
        Me.butTransactions.Name = "butTransactions"
        Me.butTransactions.Size = New System.Drawing.Size(22, 25)
        Me.butTransactions.TabIndex = 160
        Me.butTransactions.UseVisualStyleBackColor = False
        '
        'butIdeas
        '
        Me.butIdeas.BackColor = System.Drawing.Color.Transparent
        Me.butIdeas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butIdeas.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butIdeas.FlatAppearance.BorderSize = 0
        Me.butIdeas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butIdeas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butIdeas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butIdeas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butIdeas.ForeColor = System.Drawing.Color.White
        Me.butIdeas.Location = New System.Drawing.Point(826, 11)
        Me.butIdeas.Name = "butIdeas"
        Me.butIdeas.Size = New System.Drawing.Size(21, 25)
        Me.butIdeas.TabIndex = 159
        Me.butIdeas.UseVisualStyleBackColor = False
        '
        'butCharts
        '
        Me.butCharts.BackColor = System.Drawing.Color.Transparent
        Me.butCharts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butCharts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butCharts.FlatAppearance.BorderSize = 0
        Me.butCharts.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butCharts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butCharts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCharts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCharts.ForeColor = System.Drawing.Color.White
        Me.butCharts.Location = New System.Drawing.Point(786, 11)
        Me.butCharts.Name = "butCharts"
        Me.butCharts.Size = New System.Drawing.Size(26, 25)
        Me.butCharts.TabIndex = 158
        Me.butCharts.UseVisualStyleBackColor = False
        '
        'butReports
        '
        Me.butReports.BackColor = System.Drawing.Color.Transparent
        Me.butReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butReports.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butReports.FlatAppearance.BorderSize = 0
        Me.butReports.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butReports.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butReports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butReports.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butReports.ForeColor = System.Drawing.Color.White
        Me.butReports.Location = New System.Drawing.Point(749, 11)
        Me.butReports.Name = "butReports"
        Me.butReports.Size = New System.Drawing.Size(26, 25)
        Me.butReports.TabIndex = 157
        Me.butReports.UseVisualStyleBackColor = False
        '
        'butStandings
        '
        Me.butStandings.BackColor = System.Drawing.Color.Transparent
        Me.butStandings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butStandings.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butStandings.FlatAppearance.BorderSize = 0
        Me.butStandings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butStandings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butStandings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butStandings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStandings.ForeColor = System.Drawing.Color.White
        Me.butStandings.Location = New System.Drawing.Point(896, 11)
        Me.butStandings.Name = "butStandings"
        Me.butStandings.Size = New System.Drawing.Size(31, 25)
        Me.butStandings.TabIndex = 156
        Me.butStandings.UseVisualStyleBackColor = False
        '
        'butOffice
        '
        Me.butOffice.BackColor = System.Drawing.Color.Transparent
        Me.butOffice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butOffice.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butOffice.FlatAppearance.BorderSize = 0
        Me.butOffice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butOffice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butOffice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butOffice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOffice.ForeColor = System.Drawing.Color.White
        Me.butOffice.Location = New System.Drawing.Point(708, 11)
        Me.butOffice.Name = "butOffice"
        Me.butOffice.Size = New System.Drawing.Size(26, 25)
        Me.butOffice.TabIndex = 155
        Me.butOffice.UseVisualStyleBackColor = False
        '
        'butAdvance
        '
        Me.butAdvance.BackColor = System.Drawing.Color.Transparent
        Me.butAdvance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butAdvance.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butAdvance.FlatAppearance.BorderSize = 0
        Me.butAdvance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butAdvance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butAdvance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAdvance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAdvance.ForeColor = System.Drawing.Color.White
        Me.butAdvance.Location = New System.Drawing.Point(577, 11)
        Me.butAdvance.Name = "butAdvance"
        Me.butAdvance.Size = New System.Drawing.Size(28, 25)
        Me.butAdvance.TabIndex = 153
        Me.butAdvance.UseVisualStyleBackColor = False
        '
        'butClipboard
        '
        Me.butClipboard.BackColor = System.Drawing.Color.Transparent
        Me.butClipboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClipboard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.butClipboard.FlatAppearance.BorderSize = 0
        Me.butClipboard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.butClipboard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.butClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClipboard.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClipboard.ForeColor = System.Drawing.Color.White
        Me.butClipboard.Location = New System.Drawing.Point(530, 11)
        Me.butClipboard.Name = "butClipboard"
        Me.butClipboard.Size = New System.Drawing.Size(26, 25)
        Me.butClipboard.TabIndex = 152
        Me.butClipboard.UseVisualStyleBackColor = False
        '
        'butAction
        '
        Me.butAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.butAction.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butAction.Enabled = False
        Me.butAction.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAction.FlatAppearance.BorderSize = 0
        Me.butAction.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAction.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butAction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butAction.Font = New System.Drawing.Font("Open Sans", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.butAction.Location = New System.Drawing.Point(609, 13)
        Me.butAction.Name = "butAction"
        Me.butAction.Size = New System.Drawing.Size(90, 20)
        Me.butAction.TabIndex = 151
        Me.butAction.UseVisualStyleBackColor = False
        '
        'cmbUser
        '
        Me.cmbUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbUser.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUser.FormattingEnabled = True
        Me.cmbUser.Location = New System.Drawing.Point(335, 11)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(189, 25)
        Me.cmbUser.TabIndex = 109
        '
        'imgHeader
        '
        Me.imgHeader.BackColor = System.Drawing.Color.Transparent
        Me.imgHeader.BackgroundImage = CType(resources.GetObject("imgHeader.BackgroundImage"), System.Drawing.Image)
        Me.imgHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgHeader.Location = New System.Drawing.Point(0, 0)
        Me.imgHeader.Name = "imgHeader"
        Me.imgHeader.Size = New System.Drawing.Size(400, 46)
        Me.imgHeader.TabIndex = 739
        Me.imgHeader.TabStop = False
        '
        'frmMenuTop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1270, 46)
        Me.Controls.Add(Me.fraMenu)
        Me.Controls.Add(Me.imgHeader)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMenuTop"
        Me.fraMenu.ResumeLayout(False)
        Me.fraMenu.PerformLayout()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents fraMenu As System.Windows.Forms.Panel
    Friend WithEvents butEmail As System.Windows.Forms.Button
    Friend WithEvents butSoundOn As System.Windows.Forms.Button
    Friend WithEvents butCredits As System.Windows.Forms.Button
    Friend WithEvents butHelp As System.Windows.Forms.Button
    Friend WithEvents butSoundOff As System.Windows.Forms.Button
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butMain As System.Windows.Forms.Button
    Friend WithEvents imgAdvanceDisabled As System.Windows.Forms.Button
    Friend WithEvents butTransactions As System.Windows.Forms.Button
    Friend WithEvents butIdeas As System.Windows.Forms.Button
    Friend WithEvents butCharts As System.Windows.Forms.Button
    Friend WithEvents butReports As System.Windows.Forms.Button
    Friend WithEvents butStandings As System.Windows.Forms.Button
    Friend WithEvents butOffice As System.Windows.Forms.Button
    Friend WithEvents butAdvance As System.Windows.Forms.Button
    Friend WithEvents butClipboard As System.Windows.Forms.Button
    Friend WithEvents butAction As System.Windows.Forms.Button
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents imgHeader As System.Windows.Forms.PictureBox
    Friend WithEvents labYear As System.Windows.Forms.Label
    Friend WithEvents labQuarter As System.Windows.Forms.Label
    Friend WithEvents labSeason As System.Windows.Forms.Label
    Friend WithEvents butTeams As System.Windows.Forms.Button
End Class
