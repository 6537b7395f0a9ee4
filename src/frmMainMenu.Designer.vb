<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.butCreateNew = New System.Windows.Forms.Button()
        Me.butLoad = New System.Windows.Forms.Button()
        Me.fraLicense = New System.Windows.Forms.Panel()
        Me.butCancel = New System.Windows.Forms.PictureBox()
        Me.butDeactivateGame = New System.Windows.Forms.PictureBox()
        Me.labGameLicense = New System.Windows.Forms.Label()
        Me.butL2 = New System.Windows.Forms.PictureBox()
        Me.butC2 = New System.Windows.Forms.PictureBox()
        Me.imgBG = New System.Windows.Forms.PictureBox()
        Me.labLicense = New System.Windows.Forms.Label()
        Me.labVersion = New System.Windows.Forms.Label()
        Me.fraBody = New System.Windows.Forms.Panel()
        Me.butDownload = New System.Windows.Forms.Button()
        Me.butU2 = New System.Windows.Forms.PictureBox()
        Me.fraLicense.SuspendLayout()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butDeactivateGame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraBody.SuspendLayout()
        CType(Me.butU2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butCreateNew
        '
        Me.butCreateNew.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butCreateNew.FlatAppearance.BorderSize = 0
        Me.butCreateNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butCreateNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butCreateNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCreateNew.Image = CType(resources.GetObject("butCreateNew.Image"), System.Drawing.Image)
        Me.butCreateNew.Location = New System.Drawing.Point(235, 362)
        Me.butCreateNew.Name = "butCreateNew"
        Me.butCreateNew.Size = New System.Drawing.Size(200, 35)
        Me.butCreateNew.TabIndex = 124
        Me.butCreateNew.UseVisualStyleBackColor = False
        '
        'butLoad
        '
        Me.butLoad.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butLoad.FlatAppearance.BorderSize = 0
        Me.butLoad.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butLoad.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butLoad.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butLoad.Image = CType(resources.GetObject("butLoad.Image"), System.Drawing.Image)
        Me.butLoad.Location = New System.Drawing.Point(535, 362)
        Me.butLoad.Name = "butLoad"
        Me.butLoad.Size = New System.Drawing.Size(200, 35)
        Me.butLoad.TabIndex = 123
        Me.butLoad.UseVisualStyleBackColor = False
        '
        'fraLicense
        '
        Me.fraLicense.BackColor = System.Drawing.Color.Silver
        Me.fraLicense.BackgroundImage = CType(resources.GetObject("fraLicense.BackgroundImage"), System.Drawing.Image)
        Me.fraLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fraLicense.Controls.Add(Me.butCancel)
        Me.fraLicense.Controls.Add(Me.butDeactivateGame)
        Me.fraLicense.Controls.Add(Me.labGameLicense)
        Me.fraLicense.Location = New System.Drawing.Point(323, 469)
        Me.fraLicense.Name = "fraLicense"
        Me.fraLicense.Size = New System.Drawing.Size(553, 341)
        Me.fraLicense.TabIndex = 122
        Me.fraLicense.Visible = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.BackgroundImage = CType(resources.GetObject("butCancel.BackgroundImage"), System.Drawing.Image)
        Me.butCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCancel.Location = New System.Drawing.Point(342, 207)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(112, 27)
        Me.butCancel.TabIndex = 114
        Me.butCancel.TabStop = False
        '
        'butDeactivateGame
        '
        Me.butDeactivateGame.BackColor = System.Drawing.Color.Transparent
        Me.butDeactivateGame.BackgroundImage = CType(resources.GetObject("butDeactivateGame.BackgroundImage"), System.Drawing.Image)
        Me.butDeactivateGame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butDeactivateGame.Location = New System.Drawing.Point(95, 207)
        Me.butDeactivateGame.Name = "butDeactivateGame"
        Me.butDeactivateGame.Size = New System.Drawing.Size(112, 27)
        Me.butDeactivateGame.TabIndex = 113
        Me.butDeactivateGame.TabStop = False
        '
        'labGameLicense
        '
        Me.labGameLicense.AutoSize = True
        Me.labGameLicense.BackColor = System.Drawing.Color.Transparent
        Me.labGameLicense.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGameLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.labGameLicense.Location = New System.Drawing.Point(61, 134)
        Me.labGameLicense.Name = "labGameLicense"
        Me.labGameLicense.Size = New System.Drawing.Size(157, 26)
        Me.labGameLicense.TabIndex = 112
        Me.labGameLicense.Text = "DEMO VERSION"
        '
        'butL2
        '
        Me.butL2.Image = CType(resources.GetObject("butL2.Image"), System.Drawing.Image)
        Me.butL2.Location = New System.Drawing.Point(535, 362)
        Me.butL2.Margin = New System.Windows.Forms.Padding(0)
        Me.butL2.Name = "butL2"
        Me.butL2.Size = New System.Drawing.Size(200, 35)
        Me.butL2.TabIndex = 34
        Me.butL2.TabStop = False
        '
        'butC2
        '
        Me.butC2.Image = CType(resources.GetObject("butC2.Image"), System.Drawing.Image)
        Me.butC2.Location = New System.Drawing.Point(235, 362)
        Me.butC2.Margin = New System.Windows.Forms.Padding(0)
        Me.butC2.Name = "butC2"
        Me.butC2.Size = New System.Drawing.Size(200, 35)
        Me.butC2.TabIndex = 31
        Me.butC2.TabStop = False
        '
        'imgBG
        '
        Me.imgBG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgBG.Image = CType(resources.GetObject("imgBG.Image"), System.Drawing.Image)
        Me.imgBG.Location = New System.Drawing.Point(20, 31)
        Me.imgBG.Name = "imgBG"
        Me.imgBG.Size = New System.Drawing.Size(59, 53)
        Me.imgBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBG.TabIndex = 127
        Me.imgBG.TabStop = False
        Me.imgBG.Visible = False
        '
        'labLicense
        '
        Me.labLicense.AutoSize = True
        Me.labLicense.BackColor = System.Drawing.Color.Transparent
        Me.labLicense.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.labLicense.Location = New System.Drawing.Point(702, 329)
        Me.labLicense.Name = "labLicense"
        Me.labLicense.Size = New System.Drawing.Size(102, 17)
        Me.labLicense.TabIndex = 29
        Me.labLicense.Text = "DEMO VERSION"
        '
        'labVersion
        '
        Me.labVersion.AutoSize = True
        Me.labVersion.BackColor = System.Drawing.Color.Transparent
        Me.labVersion.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.labVersion.Location = New System.Drawing.Point(535, 329)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(73, 17)
        Me.labVersion.TabIndex = 25
        Me.labVersion.Text = "Version 1.0"
        '
        'fraBody
        '
        Me.fraBody.BackColor = System.Drawing.Color.Transparent
        Me.fraBody.BackgroundImage = CType(resources.GetObject("fraBody.BackgroundImage"), System.Drawing.Image)
        Me.fraBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fraBody.Controls.Add(Me.fraLicense)
        Me.fraBody.Controls.Add(Me.butDownload)
        Me.fraBody.Controls.Add(Me.butCreateNew)
        Me.fraBody.Controls.Add(Me.butLoad)
        Me.fraBody.Controls.Add(Me.labLicense)
        Me.fraBody.Controls.Add(Me.labVersion)
        Me.fraBody.Controls.Add(Me.butU2)
        Me.fraBody.Controls.Add(Me.butL2)
        Me.fraBody.Controls.Add(Me.butC2)
        Me.fraBody.Location = New System.Drawing.Point(141, 21)
        Me.fraBody.Name = "fraBody"
        Me.fraBody.Size = New System.Drawing.Size(1270, 702)
        Me.fraBody.TabIndex = 128
        Me.fraBody.Visible = False
        '
        'butDownload
        '
        Me.butDownload.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butDownload.FlatAppearance.BorderSize = 0
        Me.butDownload.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butDownload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butDownload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.butDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butDownload.Image = CType(resources.GetObject("butDownload.Image"), System.Drawing.Image)
        Me.butDownload.Location = New System.Drawing.Point(835, 362)
        Me.butDownload.Name = "butDownload"
        Me.butDownload.Size = New System.Drawing.Size(200, 35)
        Me.butDownload.TabIndex = 125
        Me.butDownload.UseVisualStyleBackColor = False
        '
        'butU2
        '
        Me.butU2.Image = CType(resources.GetObject("butU2.Image"), System.Drawing.Image)
        Me.butU2.Location = New System.Drawing.Point(835, 362)
        Me.butU2.Margin = New System.Windows.Forms.Padding(0)
        Me.butU2.Name = "butU2"
        Me.butU2.Size = New System.Drawing.Size(200, 35)
        Me.butU2.TabIndex = 127
        Me.butU2.TabStop = False
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1270, 702)
        Me.Controls.Add(Me.fraBody)
        Me.Controls.Add(Me.imgBG)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMainMenu"
        Me.fraLicense.ResumeLayout(False)
        Me.fraLicense.PerformLayout()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butDeactivateGame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraBody.ResumeLayout(False)
        Me.fraBody.PerformLayout()
        CType(Me.butU2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butCreateNew As System.Windows.Forms.Button
    Friend WithEvents butLoad As System.Windows.Forms.Button
    Friend WithEvents fraLicense As System.Windows.Forms.Panel
    Friend WithEvents butCancel As System.Windows.Forms.PictureBox
    Friend WithEvents butDeactivateGame As System.Windows.Forms.PictureBox
    Friend WithEvents labGameLicense As System.Windows.Forms.Label
    Friend WithEvents butL2 As System.Windows.Forms.PictureBox
    Friend WithEvents butC2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgBG As System.Windows.Forms.PictureBox
    Friend WithEvents labLicense As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents fraBody As System.Windows.Forms.Panel
    Friend WithEvents butU2 As System.Windows.Forms.PictureBox
    Friend WithEvents butDownload As System.Windows.Forms.Button
End Class
