''' <summary>
''' Shows a side panel inside the frmBackground MDI parent, with an embedded browser that loads a
''' page of posts, plus labels that open social pages in the default browser through ShellExecute.
''' On load the form stays hidden while SizeForm positions it against frmOffice and uses MaxW to
''' decide whether it shows and whether the close button appears. Each click plays a beep before
''' acting. RefreshPage lets other code reload the browser.
''' </summary>
Public Class frmSocialMedia
    ''' <summary>
    ''' An empty operation uses the default verb, hWnd 0 gives no owner window and nShowCmd 1 opens
    ''' a normal window.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" _
   Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation _
   As String, ByVal lpFile As String, ByVal lpParameters As String, _
   ByVal lpDirectory As String, ByVal nShowCmd As Integer) _
   As Integer
    Private Sub frmSocialMedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hidden first so SizeForm alone decides whether it appears.
        Me.Visible = False
        Me.MdiParent = frmBackground

        SizeForm()

        Browser.Navigate("www.samplegames.example/tweets.html")

    End Sub

    Private Sub SizeForm()
        ' For example, a frmOffice width of 1920 puts Left at 1620.
        Me.Left = frmOffice.Width - 300
        Me.Top = frmOffice.fraBody.Top + frmOffice.Top

        ' Only widths of 1870 or more keep the panel shown without a close button and set
        ' BTF_SocialMedia.
        If MaxW >= 1870 Then
            Me.Visible = True
            BTF_SocialMedia = True
            butCloseFrame.Visible = False
        ElseIf MaxW >= 1570 Then
            Me.Visible = False
            BTF_SocialMedia = False
            butCloseFrame.Visible = True
        Else
            Me.Visible = False
            BTF_SocialMedia = False
            butCloseFrame.Visible = True
        End If

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get

            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which double-buffers the form and its children
            ' together to reduce flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp

        End Get
    End Property

    Private Sub PreVentFlicker()

        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            ' Applies the styles set above.
            .UpdateStyles()
        End With

    End Sub

    Private Sub labFacebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labFacebook.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        ShellExecute(0, "", "www.facebook.com/pages/Sample-Games/100000000000001", "", "", 1)
    End Sub

    Private Sub labTwitter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labTwitter1.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        ShellExecute(0, "", "www.twitter.com/samplegames", "", "", 1)
    End Sub

    Private Sub labTwitter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labTwitter2.Click
        PlayNonLoopSound(True, BEEP_SOUND)

        ShellExecute(0, "", "www.twitter.com/samplegamesnews", "", "", 1)
    End Sub

    Private Sub butCloseFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseFrame.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        ' Hides rather than closes, so the form and its browser stay available to RefreshPage.
        Me.Visible = False
    End Sub

    Public Sub RefreshPage()

        Browser.Refresh()

    End Sub

End Class
