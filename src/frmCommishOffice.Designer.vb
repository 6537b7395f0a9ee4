<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommishOffice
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
        Me.butDownload = New System.Windows.Forms.Button()
        Me.butUpload = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'butDownload
        '
        Me.butDownload.Location = New System.Drawing.Point(44, 62)
        Me.butDownload.Name = "butDownload"
        Me.butDownload.Size = New System.Drawing.Size(231, 97)
        Me.butDownload.TabIndex = 0
        Me.butDownload.Text = "Download Player Exports"
        Me.butDownload.UseVisualStyleBackColor = True
        '
        'butUpload
        '
        Me.butUpload.Location = New System.Drawing.Point(503, 62)
        Me.butUpload.Name = "butUpload"
        Me.butUpload.Size = New System.Drawing.Size(231, 97)
        Me.butUpload.TabIndex = 1
        Me.butUpload.Text = "Upload Game Files"
        Me.butUpload.UseVisualStyleBackColor = True
        '
        'butDelete
        '
        Me.butDelete.Location = New System.Drawing.Point(44, 221)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(231, 97)
        Me.butDelete.TabIndex = 2
        Me.butDelete.Text = "Clear Server"
        Me.butDelete.UseVisualStyleBackColor = True
        '
        'frmCommishOffice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 560)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butUpload)
        Me.Controls.Add(Me.butDownload)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCommishOffice"
        Me.Text = "frmCommishOffice"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butDownload As System.Windows.Forms.Button
    Friend WithEvents butUpload As System.Windows.Forms.Button
    Friend WithEvents butDelete As System.Windows.Forms.Button
End Class
