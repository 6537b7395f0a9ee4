<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEndGame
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
        Me.labResult = New System.Windows.Forms.Label()
        Me.labPoints = New System.Windows.Forms.Label()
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
        Me.labTitle.Text = "GAME OVER"
        Me.labTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labResult
        '
        Me.labResult.BackColor = System.Drawing.Color.Transparent
        Me.labResult.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labResult.ForeColor = System.Drawing.Color.White
        Me.labResult.Location = New System.Drawing.Point(20, 56)
        Me.labResult.Name = "labResult"
        Me.labResult.Size = New System.Drawing.Size(380, 30)
        Me.labResult.TabIndex = 1
        Me.labResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labPoints
        '
        Me.labPoints.BackColor = System.Drawing.Color.Transparent
        Me.labPoints.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPoints.ForeColor = System.Drawing.Color.White
        Me.labPoints.Location = New System.Drawing.Point(20, 96)
        Me.labPoints.Name = "labPoints"
        Me.labPoints.Size = New System.Drawing.Size(380, 40)
        Me.labPoints.TabIndex = 2
        Me.labPoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butClose
        '
        Me.butClose.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.Location = New System.Drawing.Point(154, 156)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(112, 27)
        Me.butClose.TabIndex = 3
        Me.butClose.Text = "CLOSE"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'frmEndGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(420, 203)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.labPoints)
        Me.Controls.Add(Me.labResult)
        Me.Controls.Add(Me.labTitle)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEndGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents labResult As System.Windows.Forms.Label
    Friend WithEvents labPoints As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
