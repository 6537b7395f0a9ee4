''' <summary>
''' Shows a child window inside frmBackground with an uppercase message and a progress bar image,
''' whose width MoveBar sets from the ratio of iIncrements to iProgress and then calls PSDoevents.
''' </summary>
Public Class frmPopup

    Private Sub frmPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmBackground
        Me.Visible = False 'change the form visibility to false and to true
        Me.Visible = True
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            'adds a window style
            Dim cp As CreateParams = MyBase.CreateParams
            ' With this extended style, Windows double-buffers the painting of the form and all
            ' its child controls.
            Const WS_EX_COMPOSITED As Integer = &H2000000
            cp.ExStyle = cp.ExStyle Or WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Public Sub MoveBar()

        labMessage.Text = UCase(labMessage.Text)

        ' Keeps the bar below full width, so iIncrements 12 against iProgress 10 becomes 9.
        If iIncrements > iProgress Then
            iIncrements = iProgress - 1
        End If
        ' Scales to a 260-pixel track, so 3 of 10 gives a width of 78.
        imgProgressBar.Width = (iIncrements / iProgress) * 260
        Call PSDoevents()

    End Sub

End Class
