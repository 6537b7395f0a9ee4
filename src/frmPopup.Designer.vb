<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopup))
        Me.labMessage = New System.Windows.Forms.Label()
        Me.imgProgressBar = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labMessage
        '
        Me.labMessage.BackColor = System.Drawing.Color.Transparent
        Me.labMessage.Font = New System.Drawing.Font("Open Sans", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMessage.ForeColor = System.Drawing.Color.White
        Me.labMessage.Location = New System.Drawing.Point(36, 106)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(481, 30)
        Me.labMessage.TabIndex = 21
        Me.labMessage.Text = "Loading..."
        Me.labMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgProgressBar
        '
        Me.imgProgressBar.BackColor = System.Drawing.Color.Transparent
        Me.imgProgressBar.Image = CType(resources.GetObject("imgProgressBar.Image"), System.Drawing.Image)
        Me.imgProgressBar.Location = New System.Drawing.Point(36, 224)
        Me.imgProgressBar.Name = "imgProgressBar"
        Me.imgProgressBar.Size = New System.Drawing.Size(481, 10)
        Me.imgProgressBar.TabIndex = 20
        Me.imgProgressBar.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(36, 224)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(481, 10)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'frmPopup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(553, 341)
        Me.Controls.Add(Me.labMessage)
        Me.Controls.Add(Me.imgProgressBar)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents imgProgressBar As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
