''' <summary>
''' Runs the main menu as a full-size child of frmBackground: loading centres a body panel over a
''' background image and sets the global sound flag. The create, load and update actions run from
''' the click handlers of butC2, butL2 and butU2. Hovering butCreateNew, butLoad or butDownload
''' hides it, and moving the mouse over the form or fraBody shows all three again. Loading a save
''' resets the game structure before reading the file and then opens frmLoadLeague. A license panel
''' shows the current license text and can deactivate the stored serial number, exiting the app on
''' success.
''' </summary>
Public Class frmMainMenu

    Dim bExhibition As Boolean

    Private Declare Ansi Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    '********************************************************************************************
    '* FORM  LOAD
    '********************************************************************************************
    Private Sub frmMainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        imgBG.Left = 0
        imgBG.Top = 0

        fraBody.Left = 0
        fraBody.Top = 0
        ' Moves fraBody into imgBG's coordinate space before reparenting it, so the panel keeps
        ' its place on screen once imgBG becomes its parent.
        fraBody.Location = imgBG.PointToClient(Me.PointToScreen(fraBody.Location))
        fraBody.Parent = imgBG

        Me.MdiParent = frmBackground
        ' Docking happens before SizeForm so that the sizes it reads are the filled MDI client
        ' area.
        Me.Dock = DockStyle.Fill

        ' Centred across frmBackground's width but on this form's height; for example, a width of
        ' 1024 and a panel width of 400 gives Left = 312.
        fraLicense.Left = (frmBackground.Width / 2) - (fraLicense.Width / 2)
        fraLicense.Top = (Me.Height / 2) - (fraLicense.Height / 2)

        ' A soundoff.txt file beside the executable turns sound off (0); without it sound is on
        ' (1).
        If (fileExists(My.Application.Info.DirectoryPath & "\soundoff.txt")) Then
            g_iSound = 0
        Else
            g_iSound = 1
        End If

        IsSaved = True

        SizeForm()
    End Sub
    Private Sub SizeForm()


        imgBG.Width = Me.Width
        imgBG.Height = Me.Height

        ' Centres the body panel; for example, a form width of 1024 and a panel width of 800 gives
        ' Left = 112.
        fraBody.Left = (Me.Width - fraBody.Width) / 2
        fraBody.Top = (Me.Height - fraBody.Height) / 2

        imgBG.Visible = True
        fraBody.Visible = True

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORs one extra extended window style into every window this form creates.
            cp.ExStyle = cp.ExStyle Or &H2000000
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

    Private Sub butLoadClick()
        Dim formResult As Integer
        Dim fileOpener As New OpenFileDialog()

        Call PlayNonLoopSound(True, BEEP_SOUND)

        'hide buttons
        Me.butLoad.Visible = False
        Me.butCreateNew.Visible = False
        Me.butDownload.Visible = False
        Me.butL2.Visible = False
        Me.butC2.Visible = False
        Me.butU2.Visible = False



        ' Deletes any leftover working save before a new one is loaded.
        If (fileExists(My.Application.Info.DirectoryPath & "\saves\working.rentelio")) Then
            Kill(My.Application.Info.DirectoryPath & "\saves\working.rentelio")
        End If

        bExhibition = False

        fileOpener.InitialDirectory = My.Application.Info.DirectoryPath & "\saves"
        fileOpener.Title = "Available Saved Games"
        fileOpener.Filter = "RENTELIO Saves|*.rentelio"

        formResult = fileOpener.ShowDialog()

        ' Only Cancel stops the load; any other dialog result goes on with the chosen file name.
        If formResult <> DialogResult.Cancel Then
            Dim filename As String
            filename = fileOpener.FileName

            'clean structure
            Call CleanStructure()

            'load dem bitch
            Call LoadGameBinary(filename)

            'open league window
            frmLoadLeague.Show()

        End If

        Me.butLoad.Visible = True
        Me.butCreateNew.Visible = True
        Me.butDownload.Visible = True
        Me.butL2.Visible = True
        Me.butC2.Visible = True
        Me.butU2.Visible = True

    End Sub

    Private Sub butCreateNewClick()

        Call PlayNonLoopSound(True, BEEP_SOUND)

        frmCreate.Show()

    End Sub

    Private Sub butDownloadClick()

        Call PlayNonLoopSound(True, BEEP_SOUND)

        ' The three downloads run one after another, and the confirmation appears only after all
        ' three calls return.
        DownloadGameFiles(1)
        DownloadGameFiles(2)
        DownloadGameFiles(3)
        MsgBox("The WSX has been updated!")

    End Sub

    Private Sub frmMainMenu_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' Restores the hover-hidden buttons whenever the mouse moves over the form background.
        butCreateNew.Visible = True
        butLoad.Visible = True
        butDownload.Visible = True

    End Sub

    Private Sub fraBody_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fraBody.MouseMove

        butCreateNew.Visible = True
        butLoad.Visible = True
        butDownload.Visible = True

    End Sub

    Private Sub butC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butC2.Click
        butCreateNewClick()
        butCreateNew.Visible = True
    End Sub

    Private Sub butCreateNew_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCreateNew.MouseHover
        ' Hiding the button on hover is undone by the MouseMove handlers once the pointer leaves
        ' it.
        butCreateNew.Visible = False
    End Sub

    Private Sub butL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butL2.Click
        butLoadClick()
        butLoad.Visible = True
    End Sub

    Private Sub butLoad_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLoad.MouseHover
        butLoad.Visible = False
    End Sub

    Private Sub butU2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butU2.Click
        butDownloadClick()
        butDownload.Visible = True
    End Sub

    Private Sub butDownload_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDownload.MouseHover
        butDownload.Visible = False
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Call PlayNonLoopSound(True, BEEP_SOUND)
        fraLicense.Visible = False
    End Sub
    Private Sub labLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labLicense.Click

        Call PlayNonLoopSound(True, BEEP_SOUND)

        labGameLicense.Text = labLicense.Text
        ' Only the exact text "DEMO VERSION" disables deactivation; any other license text enables
        ' it.
        If labGameLicense.Text = "DEMO VERSION" Then
            butDeactivateGame.Enabled = False
        Else
            butDeactivateGame.Enabled = True
        End If

        fraLicense.Visible = True

    End Sub

    Private Sub butDeactivateGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDeactivateGame.Click
        Dim OBJESELLERATE As ESELLERATECONTROL365Lib.eSeller
        Dim sProductKey As String
        Dim sPublisherKey As String
        Dim bSerialDeactivated As Boolean
        Dim sLicenseNumber As Object


        sPublisherKey = "PUBLISHER_KEY_PLACEHOLDER"
        sProductKey = "PRODUCT_KEY_PLACEHOLDER"

        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Disabled during the call so the request cannot be sent twice; it is re-enabled only if
        ' deactivation fails.
        butDeactivateGame.Enabled = False

        bSerialDeactivated = False

        OBJESELLERATE = CreateObject("eSellerateControl.365")
        ' Reads the stored serial from the application's settings, falling back to "nonreg" when
        ' none is saved.
        sLicenseNumber = GetSetting("The Sports Market", CStr(1), "SerialNumber", "nonreg")
        Dim iDeactivateResult As Object
        iDeactivateResult = OBJESELLERATE.DeactivateSerialNumber(sPublisherKey, sProductKey, sLicenseNumber, 0)
        Select Case iDeactivateResult
            ' A result of 0 is taken as success; every other value is reported as a failure.
            Case 0
                bSerialDeactivated = True
                MsgBox("Serial Number Deactivated", 0, "Deactivate Serial Number")
                ' Resets the stored serial to the "nonreg" default, so the next read sees no
                ' registered serial.
                SaveSetting("The Sports Market", CStr(1), "SerialNumber", "nonreg")
            Case Else
                MsgBox("Deactivation Failed", 0, "Deactivate Serial Number")
        End Select

        'Destroy the object
        OBJESELLERATE = Nothing

        If bSerialDeactivated = True Then
            ' After a successful deactivation the app exits instead of returning to the menu.
            Call ExitApp()
        Else
            butDeactivateGame.Enabled = True
        End If

    End Sub

End Class
