<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreate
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
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.labTitle = New System.Windows.Forms.Label()
        Me.labLeague = New System.Windows.Forms.Label()
        Me.txtLeague = New System.Windows.Forms.TextBox()
        Me.labLength = New System.Windows.Forms.Label()
        Me.cmbLength = New System.Windows.Forms.ComboBox()
        Me.labDifficulty = New System.Windows.Forms.Label()
        Me.cmbDifficulty = New System.Windows.Forms.ComboBox()
        Me.chkMultiplayer = New System.Windows.Forms.CheckBox()
        Me.labGMPassword = New System.Windows.Forms.Label()
        Me.txtGMPassword = New System.Windows.Forms.TextBox()
        Me.labUserName = New System.Windows.Forms.Label()
        Me.labFirstName = New System.Windows.Forms.Label()
        Me.labLastName = New System.Windows.Forms.Label()
        Me.labPassword = New System.Windows.Forms.Label()
        Me.txtUserName1 = New System.Windows.Forms.TextBox()
        Me.txtFirstName1 = New System.Windows.Forms.TextBox()
        Me.txtLastName1 = New System.Windows.Forms.TextBox()
        Me.txtPassword1 = New System.Windows.Forms.TextBox()
        Me.txtUserName2 = New System.Windows.Forms.TextBox()
        Me.txtFirstName2 = New System.Windows.Forms.TextBox()
        Me.txtLastName2 = New System.Windows.Forms.TextBox()
        Me.txtPassword2 = New System.Windows.Forms.TextBox()
        Me.txtUserName3 = New System.Windows.Forms.TextBox()
        Me.txtFirstName3 = New System.Windows.Forms.TextBox()
        Me.txtLastName3 = New System.Windows.Forms.TextBox()
        Me.txtPassword3 = New System.Windows.Forms.TextBox()
        Me.txtUserName4 = New System.Windows.Forms.TextBox()
        Me.txtFirstName4 = New System.Windows.Forms.TextBox()
        Me.txtLastName4 = New System.Windows.Forms.TextBox()
        Me.txtPassword4 = New System.Windows.Forms.TextBox()
        Me.butCreate = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.fraBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.fraBody.Controls.Add(Me.butCancel)
        Me.fraBody.Controls.Add(Me.butCreate)
        Me.fraBody.Controls.Add(Me.txtPassword4)
        Me.fraBody.Controls.Add(Me.txtLastName4)
        Me.fraBody.Controls.Add(Me.txtFirstName4)
        Me.fraBody.Controls.Add(Me.txtUserName4)
        Me.fraBody.Controls.Add(Me.txtPassword3)
        Me.fraBody.Controls.Add(Me.txtLastName3)
        Me.fraBody.Controls.Add(Me.txtFirstName3)
        Me.fraBody.Controls.Add(Me.txtUserName3)
        Me.fraBody.Controls.Add(Me.txtPassword2)
        Me.fraBody.Controls.Add(Me.txtLastName2)
        Me.fraBody.Controls.Add(Me.txtFirstName2)
        Me.fraBody.Controls.Add(Me.txtUserName2)
        Me.fraBody.Controls.Add(Me.txtPassword1)
        Me.fraBody.Controls.Add(Me.txtLastName1)
        Me.fraBody.Controls.Add(Me.txtFirstName1)
        Me.fraBody.Controls.Add(Me.txtUserName1)
        Me.fraBody.Controls.Add(Me.labPassword)
        Me.fraBody.Controls.Add(Me.labLastName)
        Me.fraBody.Controls.Add(Me.labFirstName)
        Me.fraBody.Controls.Add(Me.labUserName)
        Me.fraBody.Controls.Add(Me.txtGMPassword)
        Me.fraBody.Controls.Add(Me.labGMPassword)
        Me.fraBody.Controls.Add(Me.chkMultiplayer)
        Me.fraBody.Controls.Add(Me.cmbDifficulty)
        Me.fraBody.Controls.Add(Me.labDifficulty)
        Me.fraBody.Controls.Add(Me.cmbLength)
        Me.fraBody.Controls.Add(Me.labLength)
        Me.fraBody.Controls.Add(Me.txtLeague)
        Me.fraBody.Controls.Add(Me.labLeague)
        Me.fraBody.Controls.Add(Me.labTitle)
        Me.fraBody.Location = New System.Drawing.Point(358, 136)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(553, 430)
        Me.fraBody.TabIndex = 0
        '
        'labTitle
        '
        Me.labTitle.Font = New System.Drawing.Font("Open Sans", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.ForeColor = System.Drawing.Color.White
        Me.labTitle.Location = New System.Drawing.Point(20, 12)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(513, 32)
        Me.labTitle.Text = "CREATE A NEW LEAGUE"
        Me.labTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labLeague
        '
        Me.labLeague.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeague.ForeColor = System.Drawing.Color.White
        Me.labLeague.Location = New System.Drawing.Point(20, 56)
        Me.labLeague.Name = "labLeague"
        Me.labLeague.Size = New System.Drawing.Size(170, 24)
        Me.labLeague.Text = "LEAGUE NAME"
        Me.labLeague.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLeague
        '
        Me.txtLeague.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeague.Location = New System.Drawing.Point(210, 56)
        Me.txtLeague.MaxLength = 25
        Me.txtLeague.Name = "txtLeague"
        Me.txtLeague.Size = New System.Drawing.Size(250, 24)
        Me.txtLeague.TabIndex = 1
        '
        'labLength
        '
        Me.labLength.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLength.ForeColor = System.Drawing.Color.White
        Me.labLength.Location = New System.Drawing.Point(20, 88)
        Me.labLength.Name = "labLength"
        Me.labLength.Size = New System.Drawing.Size(170, 24)
        Me.labLength.Text = "LENGTH"
        Me.labLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbLength
        '
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLength.FormattingEnabled = True
        Me.cmbLength.Items.AddRange(New Object() {"3 YEARS", "5 YEARS", "10 YEARS"})
        Me.cmbLength.Location = New System.Drawing.Point(210, 88)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(170, 25)
        Me.cmbLength.TabIndex = 2
        '
        'labDifficulty
        '
        Me.labDifficulty.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDifficulty.ForeColor = System.Drawing.Color.White
        Me.labDifficulty.Location = New System.Drawing.Point(20, 120)
        Me.labDifficulty.Name = "labDifficulty"
        Me.labDifficulty.Size = New System.Drawing.Size(170, 24)
        Me.labDifficulty.Text = "DIFFICULTY"
        Me.labDifficulty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDifficulty
        '
        Me.cmbDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDifficulty.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDifficulty.FormattingEnabled = True
        Me.cmbDifficulty.Items.AddRange(New Object() {"1 - EASY", "2 - MEDIUM", "3 - HARD", "4 - EXPERT"})
        Me.cmbDifficulty.Location = New System.Drawing.Point(210, 120)
        Me.cmbDifficulty.Name = "cmbDifficulty"
        Me.cmbDifficulty.Size = New System.Drawing.Size(170, 25)
        Me.cmbDifficulty.TabIndex = 3
        '
        'chkMultiplayer
        '
        Me.chkMultiplayer.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiplayer.ForeColor = System.Drawing.Color.White
        Me.chkMultiplayer.Location = New System.Drawing.Point(20, 152)
        Me.chkMultiplayer.Name = "chkMultiplayer"
        Me.chkMultiplayer.Size = New System.Drawing.Size(170, 24)
        Me.chkMultiplayer.TabIndex = 4
        Me.chkMultiplayer.Text = "MULTIPLAYER"
        Me.chkMultiplayer.UseVisualStyleBackColor = True
        '
        'labGMPassword
        '
        Me.labGMPassword.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGMPassword.ForeColor = System.Drawing.Color.White
        Me.labGMPassword.Location = New System.Drawing.Point(20, 184)
        Me.labGMPassword.Name = "labGMPassword"
        Me.labGMPassword.Size = New System.Drawing.Size(170, 24)
        Me.labGMPassword.Text = "GAME MASTER PASSWORD"
        Me.labGMPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGMPassword
        '
        Me.txtGMPassword.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGMPassword.Location = New System.Drawing.Point(210, 184)
        Me.txtGMPassword.MaxLength = 25
        Me.txtGMPassword.Name = "txtGMPassword"
        Me.txtGMPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGMPassword.Size = New System.Drawing.Size(170, 24)
        Me.txtGMPassword.TabIndex = 5
        '
        'labUserName
        '
        Me.labUserName.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labUserName.ForeColor = System.Drawing.Color.White
        Me.labUserName.Location = New System.Drawing.Point(20, 222)
        Me.labUserName.Name = "labUserName"
        Me.labUserName.Size = New System.Drawing.Size(120, 24)
        Me.labUserName.Text = "USER NAME"
        Me.labUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labFirstName
        '
        Me.labFirstName.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFirstName.ForeColor = System.Drawing.Color.White
        Me.labFirstName.Location = New System.Drawing.Point(148, 222)
        Me.labFirstName.Name = "labFirstName"
        Me.labFirstName.Size = New System.Drawing.Size(120, 24)
        Me.labFirstName.Text = "FIRST NAME"
        Me.labFirstName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labLastName
        '
        Me.labLastName.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastName.ForeColor = System.Drawing.Color.White
        Me.labLastName.Location = New System.Drawing.Point(276, 222)
        Me.labLastName.Name = "labLastName"
        Me.labLastName.Size = New System.Drawing.Size(120, 24)
        Me.labLastName.Text = "LAST NAME"
        Me.labLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labPassword
        '
        Me.labPassword.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPassword.ForeColor = System.Drawing.Color.White
        Me.labPassword.Location = New System.Drawing.Point(404, 222)
        Me.labPassword.Name = "labPassword"
        Me.labPassword.Size = New System.Drawing.Size(120, 24)
        Me.labPassword.Text = "PASSWORD"
        Me.labPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName1
        '
        Me.txtUserName1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName1.Location = New System.Drawing.Point(20, 252)
        Me.txtUserName1.MaxLength = 25
        Me.txtUserName1.Name = "txtUserName1"
        Me.txtUserName1.Size = New System.Drawing.Size(120, 24)
        Me.txtUserName1.TabIndex = 6
        '
        'txtFirstName1
        '
        Me.txtFirstName1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName1.Location = New System.Drawing.Point(148, 252)
        Me.txtFirstName1.MaxLength = 25
        Me.txtFirstName1.Name = "txtFirstName1"
        Me.txtFirstName1.Size = New System.Drawing.Size(120, 24)
        Me.txtFirstName1.TabIndex = 7
        '
        'txtLastName1
        '
        Me.txtLastName1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName1.Location = New System.Drawing.Point(276, 252)
        Me.txtLastName1.MaxLength = 25
        Me.txtLastName1.Name = "txtLastName1"
        Me.txtLastName1.Size = New System.Drawing.Size(120, 24)
        Me.txtLastName1.TabIndex = 8
        '
        'txtPassword1
        '
        Me.txtPassword1.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword1.Location = New System.Drawing.Point(404, 252)
        Me.txtPassword1.MaxLength = 25
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(120, 24)
        Me.txtPassword1.TabIndex = 9
        '
        'txtUserName2
        '
        Me.txtUserName2.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName2.Location = New System.Drawing.Point(20, 282)
        Me.txtUserName2.MaxLength = 25
        Me.txtUserName2.Name = "txtUserName2"
        Me.txtUserName2.Size = New System.Drawing.Size(120, 24)
        Me.txtUserName2.TabIndex = 10
        '
        'txtFirstName2
        '
        Me.txtFirstName2.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName2.Location = New System.Drawing.Point(148, 282)
        Me.txtFirstName2.MaxLength = 25
        Me.txtFirstName2.Name = "txtFirstName2"
        Me.txtFirstName2.Size = New System.Drawing.Size(120, 24)
        Me.txtFirstName2.TabIndex = 11
        '
        'txtLastName2
        '
        Me.txtLastName2.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName2.Location = New System.Drawing.Point(276, 282)
        Me.txtLastName2.MaxLength = 25
        Me.txtLastName2.Name = "txtLastName2"
        Me.txtLastName2.Size = New System.Drawing.Size(120, 24)
        Me.txtLastName2.TabIndex = 12
        '
        'txtPassword2
        '
        Me.txtPassword2.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2.Location = New System.Drawing.Point(404, 282)
        Me.txtPassword2.MaxLength = 25
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(120, 24)
        Me.txtPassword2.TabIndex = 13
        '
        'txtUserName3
        '
        Me.txtUserName3.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName3.Location = New System.Drawing.Point(20, 312)
        Me.txtUserName3.MaxLength = 25
        Me.txtUserName3.Name = "txtUserName3"
        Me.txtUserName3.Size = New System.Drawing.Size(120, 24)
        Me.txtUserName3.TabIndex = 14
        '
        'txtFirstName3
        '
        Me.txtFirstName3.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName3.Location = New System.Drawing.Point(148, 312)
        Me.txtFirstName3.MaxLength = 25
        Me.txtFirstName3.Name = "txtFirstName3"
        Me.txtFirstName3.Size = New System.Drawing.Size(120, 24)
        Me.txtFirstName3.TabIndex = 15
        '
        'txtLastName3
        '
        Me.txtLastName3.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName3.Location = New System.Drawing.Point(276, 312)
        Me.txtLastName3.MaxLength = 25
        Me.txtLastName3.Name = "txtLastName3"
        Me.txtLastName3.Size = New System.Drawing.Size(120, 24)
        Me.txtLastName3.TabIndex = 16
        '
        'txtPassword3
        '
        Me.txtPassword3.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword3.Location = New System.Drawing.Point(404, 312)
        Me.txtPassword3.MaxLength = 25
        Me.txtPassword3.Name = "txtPassword3"
        Me.txtPassword3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword3.Size = New System.Drawing.Size(120, 24)
        Me.txtPassword3.TabIndex = 17
        '
        'txtUserName4
        '
        Me.txtUserName4.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName4.Location = New System.Drawing.Point(20, 342)
        Me.txtUserName4.MaxLength = 25
        Me.txtUserName4.Name = "txtUserName4"
        Me.txtUserName4.Size = New System.Drawing.Size(120, 24)
        Me.txtUserName4.TabIndex = 18
        '
        'txtFirstName4
        '
        Me.txtFirstName4.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName4.Location = New System.Drawing.Point(148, 342)
        Me.txtFirstName4.MaxLength = 25
        Me.txtFirstName4.Name = "txtFirstName4"
        Me.txtFirstName4.Size = New System.Drawing.Size(120, 24)
        Me.txtFirstName4.TabIndex = 19
        '
        'txtLastName4
        '
        Me.txtLastName4.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName4.Location = New System.Drawing.Point(276, 342)
        Me.txtLastName4.MaxLength = 25
        Me.txtLastName4.Name = "txtLastName4"
        Me.txtLastName4.Size = New System.Drawing.Size(120, 24)
        Me.txtLastName4.TabIndex = 20
        '
        'txtPassword4
        '
        Me.txtPassword4.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword4.Location = New System.Drawing.Point(404, 342)
        Me.txtPassword4.MaxLength = 25
        Me.txtPassword4.Name = "txtPassword4"
        Me.txtPassword4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword4.Size = New System.Drawing.Size(120, 24)
        Me.txtPassword4.TabIndex = 21
        '
        'butCreate
        '
        Me.butCreate.BackColor = System.Drawing.Color.LightGray
        Me.butCreate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCreate.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCreate.Location = New System.Drawing.Point(284, 390)
        Me.butCreate.Name = "butCreate"
        Me.butCreate.Size = New System.Drawing.Size(112, 27)
        Me.butCreate.TabIndex = 22
        Me.butCreate.Text = "CREATE"
        Me.butCreate.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.LightGray
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCancel.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.Location = New System.Drawing.Point(412, 390)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(112, 27)
        Me.butCancel.TabIndex = 23
        Me.butCancel.Text = "CANCEL"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'frmCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1270, 702)
        Me.Controls.Add(Me.fraBody)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCreate"
        Me.fraBody.ResumeLayout(False)
        Me.fraBody.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents labLeague As System.Windows.Forms.Label
    Friend WithEvents txtLeague As System.Windows.Forms.TextBox
    Friend WithEvents labLength As System.Windows.Forms.Label
    Friend WithEvents cmbLength As System.Windows.Forms.ComboBox
    Friend WithEvents labDifficulty As System.Windows.Forms.Label
    Friend WithEvents cmbDifficulty As System.Windows.Forms.ComboBox
    Friend WithEvents chkMultiplayer As System.Windows.Forms.CheckBox
    Friend WithEvents labGMPassword As System.Windows.Forms.Label
    Friend WithEvents txtGMPassword As System.Windows.Forms.TextBox
    Friend WithEvents labUserName As System.Windows.Forms.Label
    Friend WithEvents labFirstName As System.Windows.Forms.Label
    Friend WithEvents labLastName As System.Windows.Forms.Label
    Friend WithEvents labPassword As System.Windows.Forms.Label
    Friend WithEvents txtUserName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword3 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword4 As System.Windows.Forms.TextBox
    Friend WithEvents butCreate As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
End Class
