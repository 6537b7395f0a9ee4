<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExitGame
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExitGame))
        Me.butCancel = New System.Windows.Forms.PictureBox()
        Me.butContinue = New System.Windows.Forms.PictureBox()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.BackgroundImage = CType(resources.GetObject("butCancel.BackgroundImage"), System.Drawing.Image)
        Me.butCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCancel.Location = New System.Drawing.Point(404, 289)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(112, 27)
        Me.butCancel.TabIndex = 668
        Me.butCancel.TabStop = False
        '
        'butContinue
        '
        Me.butContinue.BackColor = System.Drawing.Color.Transparent
        Me.butContinue.BackgroundImage = CType(resources.GetObject("butContinue.BackgroundImage"), System.Drawing.Image)
        Me.butContinue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butContinue.Location = New System.Drawing.Point(273, 289)
        Me.butContinue.Name = "butContinue"
        Me.butContinue.Size = New System.Drawing.Size(112, 27)
        Me.butContinue.TabIndex = 669
        Me.butContinue.TabStop = False
        '
        'frmExitGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(553, 341)
        Me.Controls.Add(Me.butContinue)
        Me.Controls.Add(Me.butCancel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmExitGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butContinue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butCancel As System.Windows.Forms.PictureBox
    Friend WithEvents butContinue As System.Windows.Forms.PictureBox
End Class
