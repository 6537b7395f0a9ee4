<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSocialMedia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSocialMedia))
        Me.labTwitter2 = New System.Windows.Forms.Label()
        Me.labTwitter1 = New System.Windows.Forms.Label()
        Me.labFacebook = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Browser = New System.Windows.Forms.WebBrowser()
        Me.butCloseFrame = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.butCloseFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labTwitter2
        '
        Me.labTwitter2.BackColor = System.Drawing.Color.Transparent
        Me.labTwitter2.Location = New System.Drawing.Point(25, 524)
        Me.labTwitter2.Name = "labTwitter2"
        Me.labTwitter2.Size = New System.Drawing.Size(248, 11)
        Me.labTwitter2.TabIndex = 10
        '
        'labTwitter1
        '
        Me.labTwitter1.BackColor = System.Drawing.Color.Transparent
        Me.labTwitter1.Location = New System.Drawing.Point(25, 501)
        Me.labTwitter1.Name = "labTwitter1"
        Me.labTwitter1.Size = New System.Drawing.Size(248, 11)
        Me.labTwitter1.TabIndex = 9
        '
        'labFacebook
        '
        Me.labFacebook.BackColor = System.Drawing.Color.Transparent
        Me.labFacebook.Location = New System.Drawing.Point(25, 478)
        Me.labFacebook.Name = "labFacebook"
        Me.labFacebook.Size = New System.Drawing.Size(248, 11)
        Me.labFacebook.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Browser)
        Me.Panel1.Location = New System.Drawing.Point(15, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(270, 400)
        Me.Panel1.TabIndex = 11
        '
        'Browser
        '
        Me.Browser.Location = New System.Drawing.Point(-16, -26)
        Me.Browser.Margin = New System.Windows.Forms.Padding(0)
        Me.Browser.MinimumSize = New System.Drawing.Size(270, 395)
        Me.Browser.Name = "Browser"
        Me.Browser.ScrollBarsEnabled = False
        Me.Browser.Size = New System.Drawing.Size(285, 431)
        Me.Browser.TabIndex = 8
        '
        'butCloseFrame
        '
        Me.butCloseFrame.BackgroundImage = CType(resources.GetObject("butCloseFrame.BackgroundImage"), System.Drawing.Image)
        Me.butCloseFrame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCloseFrame.Location = New System.Drawing.Point(226, 16)
        Me.butCloseFrame.Name = "butCloseFrame"
        Me.butCloseFrame.Size = New System.Drawing.Size(70, 17)
        Me.butCloseFrame.TabIndex = 37
        Me.butCloseFrame.TabStop = False
        Me.butCloseFrame.Visible = False
        '
        'frmSocialMedia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(300, 576)
        Me.Controls.Add(Me.butCloseFrame)
        Me.Controls.Add(Me.labTwitter2)
        Me.Controls.Add(Me.labTwitter1)
        Me.Controls.Add(Me.labFacebook)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.Name = "frmSocialMedia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        CType(Me.butCloseFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labTwitter2 As System.Windows.Forms.Label
    Friend WithEvents labTwitter1 As System.Windows.Forms.Label
    Friend WithEvents labFacebook As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser
    Friend WithEvents butCloseFrame As System.Windows.Forms.PictureBox
End Class
