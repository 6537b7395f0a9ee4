<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadLeague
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoadLeague))
        Me.fraLogin = New System.Windows.Forms.Panel()
        Me.butContinue = New System.Windows.Forms.PictureBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cmbUsers = New System.Windows.Forms.ComboBox()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.fraLogin.SuspendLayout()
        CType(Me.butContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraLogin
        '
        Me.fraLogin.BackgroundImage = CType(resources.GetObject("fraLogin.BackgroundImage"), System.Drawing.Image)
        Me.fraLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraLogin.Controls.Add(Me.butContinue)
        Me.fraLogin.Controls.Add(Me.txtPassword)
        Me.fraLogin.Controls.Add(Me.cmbUsers)
        Me.fraLogin.Location = New System.Drawing.Point(460, 237)
        Me.fraLogin.Name = "fraLogin"
        Me.fraLogin.Size = New System.Drawing.Size(553, 341)
        Me.fraLogin.TabIndex = 129
        '
        'butContinue
        '
        Me.butContinue.BackColor = System.Drawing.Color.Transparent
        Me.butContinue.BackgroundImage = CType(resources.GetObject("butContinue.BackgroundImage"), System.Drawing.Image)
        Me.butContinue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butContinue.Location = New System.Drawing.Point(405, 290)
        Me.butContinue.Name = "butContinue"
        Me.butContinue.Size = New System.Drawing.Size(112, 27)
        Me.butContinue.TabIndex = 96
        Me.butContinue.TabStop = False
        '
        'txtPassword
        '
        Me.txtPassword.Enabled = False
        Me.txtPassword.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(182, 218)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(234, 24)
        Me.txtPassword.TabIndex = 94
        '
        'cmbUsers
        '
        Me.cmbUsers.BackColor = System.Drawing.Color.White
        Me.cmbUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbUsers.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUsers.FormattingEnabled = True
        Me.cmbUsers.Location = New System.Drawing.Point(182, 189)
        Me.cmbUsers.Name = "cmbUsers"
        Me.cmbUsers.Size = New System.Drawing.Size(234, 25)
        Me.cmbUsers.TabIndex = 93
        '
        'imgBG
        '
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(258, 124)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 128
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'frmLoadLeague
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1270, 702)
        Me.Controls.Add(Me.fraLogin)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLoadLeague"
        Me.fraLogin.ResumeLayout(False)
        Me.fraLogin.PerformLayout()
        CType(Me.butContinue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraLogin As System.Windows.Forms.Panel
    Friend WithEvents butContinue As System.Windows.Forms.PictureBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmbUsers As System.Windows.Forms.ComboBox
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
End Class
