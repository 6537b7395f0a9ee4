<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fraLicense = New System.Windows.Forms.Panel()
        Me.butLicense = New System.Windows.Forms.PictureBox()
        Me.butDemo = New System.Windows.Forms.PictureBox()
        Me.butStore = New System.Windows.Forms.PictureBox()
        Me.txtSerialNumber = New System.Windows.Forms.TextBox()
        Me.fraLicense.SuspendLayout()
        CType(Me.butLicense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 700
        '
        'fraLicense
        '
        Me.fraLicense.BackColor = System.Drawing.Color.Silver
        Me.fraLicense.BackgroundImage = CType(resources.GetObject("fraLicense.BackgroundImage"), System.Drawing.Image)
        Me.fraLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fraLicense.Controls.Add(Me.butLicense)
        Me.fraLicense.Controls.Add(Me.butDemo)
        Me.fraLicense.Controls.Add(Me.butStore)
        Me.fraLicense.Controls.Add(Me.txtSerialNumber)
        Me.fraLicense.Location = New System.Drawing.Point(359, 186)
        Me.fraLicense.Name = "fraLicense"
        Me.fraLicense.Size = New System.Drawing.Size(553, 341)
        Me.fraLicense.TabIndex = 98
        Me.fraLicense.Visible = False
        '
        'butLicense
        '
        Me.butLicense.BackColor = System.Drawing.Color.Transparent
        Me.butLicense.BackgroundImage = CType(resources.GetObject("butLicense.BackgroundImage"), System.Drawing.Image)
        Me.butLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butLicense.Location = New System.Drawing.Point(43, 216)
        Me.butLicense.Name = "butLicense"
        Me.butLicense.Size = New System.Drawing.Size(202, 26)
        Me.butLicense.TabIndex = 114
        Me.butLicense.TabStop = False
        '
        'butDemo
        '
        Me.butDemo.BackColor = System.Drawing.Color.Transparent
        Me.butDemo.BackgroundImage = CType(resources.GetObject("butDemo.BackgroundImage"), System.Drawing.Image)
        Me.butDemo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butDemo.Location = New System.Drawing.Point(43, 174)
        Me.butDemo.Name = "butDemo"
        Me.butDemo.Size = New System.Drawing.Size(202, 26)
        Me.butDemo.TabIndex = 113
        Me.butDemo.TabStop = False
        '
        'butStore
        '
        Me.butStore.BackColor = System.Drawing.Color.Transparent
        Me.butStore.BackgroundImage = CType(resources.GetObject("butStore.BackgroundImage"), System.Drawing.Image)
        Me.butStore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butStore.Location = New System.Drawing.Point(43, 132)
        Me.butStore.Name = "butStore"
        Me.butStore.Size = New System.Drawing.Size(202, 26)
        Me.butStore.TabIndex = 112
        Me.butStore.TabStop = False
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSerialNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerialNumber.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialNumber.Location = New System.Drawing.Point(267, 217)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(214, 24)
        Me.txtSerialNumber.TabIndex = 110
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1270, 702)
        Me.Controls.Add(Me.fraLicense)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.fraLicense.ResumeLayout(False)
        Me.fraLicense.PerformLayout()
        CType(Me.butLicense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents fraLicense As System.Windows.Forms.Panel
    Friend WithEvents butLicense As System.Windows.Forms.PictureBox
    Friend WithEvents butDemo As System.Windows.Forms.PictureBox
    Friend WithEvents butStore As System.Windows.Forms.PictureBox
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
End Class
