<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemo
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
        Me.labTitle = New System.Windows.Forms.Label()
        Me.labMessage = New System.Windows.Forms.Label()
        Me.butClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'labTitle
        '
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.ForeColor = System.Drawing.Color.White
        Me.labTitle.Location = New System.Drawing.Point(20, 20)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(380, 26)
        Me.labTitle.TabIndex = 0
        Me.labTitle.Text = "END OF DEMO"
        Me.labTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labMessage
        '
        Me.labMessage.BackColor = System.Drawing.Color.Transparent
        Me.labMessage.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMessage.ForeColor = System.Drawing.Color.White
        Me.labMessage.Location = New System.Drawing.Point(20, 56)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(380, 60)
        Me.labMessage.TabIndex = 1
        Me.labMessage.Text = "The demo ends here. To advance further you need the full version of The Sports Market."
        Me.labMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butClose
        '
        Me.butClose.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.Location = New System.Drawing.Point(154, 136)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(112, 27)
        Me.butClose.TabIndex = 2
        Me.butClose.Text = "CLOSE"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'frmDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(420, 183)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.labMessage)
        Me.Controls.Add(Me.labTitle)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
