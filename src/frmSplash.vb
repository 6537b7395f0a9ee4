Public Class frmSplash
  Dim iCounter As Short
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, _
        ByVal lpOperation As String, _
        ByVal lpFile As String, _
        ByVal lpParameters As String, _
        ByVal lpDirectory As String, _
        ByVal nShowCmd As Integer) _
    As Integer

    Private Const PUBLISHER_ID As String = "PUB-PLACEHOLDER"
    Private Const ACTIVATION_ID As String = "ACT-PLACEHOLDER"
    Private Const SERIAL_KEY As String = "SERIAL-KEY-PLACEHOLDER"

    Private Sub frmSplash_Click(sender As System.Object, e As System.EventArgs) Handles Me.Click
        ' Setting 8 lets the next tick reach 9, so a click cuts the wait to at most one interval.
        iCounter = 8
    End Sub

    Private Sub frmSplash_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        Me.Dock = DockStyle.Fill
        MaxH = Me.Height
        MaxW = Me.Width

        iCounter = 0
        Me.Visible = True

        ' Centres the panel horizontally on the parent's width and vertically on this form's
        ' height. For example, 1270/2 - 553/2 = 358.5, which is rounded to fit the Integer
        ' position.
        fraLicense.Left = frmBackground.Width / 2 - fraLicense.Width / 2
        fraLicense.Top = Me.Height / 2 - fraLicense.Height / 2

        ' The timer starts only after the panel is positioned, so the check never runs before the
        ' layout is done.
        Timer1.Enabled = True
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which paints the form and its child controls together
            ' to reduce flicker.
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

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        iCounter = iCounter + 1
        ' The Timer1 interval is 700 ms, so the licence check starts after about 9 x 700 = 6.3
        ' seconds.
        If iCounter >= 9 Then
            Timer1.Enabled = False
            LicenseCheck()
        End If
    End Sub

''' <summary>
''' Runs once after the splash delay. It checks the saved serial and then opens the main menu or
''' shows the licence panel.
''' </summary>
Private Sub LicenseCheck()
    Dim regExp As Date
    Dim regThrough As Boolean
        ' BEGIN eSellerateControl 3.64 component initialization 
        Dim Component As ESELLERATECONTROL365Lib.eSeller
        Dim checkAct As Short
        Dim actOk As Boolean
        Dim iResponse As Object
        Dim SerialNumber1 As Object
        actOk = False

        Component = CreateObject("eSellerateControl.365") 'This creates an instance of the eSellerate component 
        ' GetSetting reads the per-user VB program settings in the registry. "nonreg" is returned
        ' when no serial has been saved.
        SerialNumber1 = GetSetting("The Sports Market", CStr(1), "SerialNumber", "nonreg") 'Gets the saved serial number
        ' A missing setting returns "nonreg", which also fails this prefix test, so this message
        ' appears on every start before a serial is saved.
        If Mid(CStr(SerialNumber1), 1, 3) <> "RENTELIO" Then
            SerialNumber1 = "nonreg"
            MsgBox("This is not a valid serial number for The Sports Market", MsgBoxStyle.Exclamation, "Error")
        End If
        ' A missing or rejected serial never reaches the component. iResponse 0 skips activation
        ' and shows the licence panel.
        If SerialNumber1 = "nonreg" Then
            iResponse = 0
        Else
            iResponse = Component.ValidateSerialNumber(CStr(SerialNumber1), "", "", SERIAL_KEY) 'This validates (not authenticates) the serial number
        End If
        If iResponse > 0 Then 'If the validation of the SN is good then continue authentication process
            'This section validates the product under our account It checks to make sure the 
            'product name and version match your settings. It is highly recommended that you
            'validate the product using this method prior to authentication.
            checkAct = Component.ValidateActivation(PUBLISHER_ID, ACTIVATION_ID, SerialNumber1)

            If checkAct <> 0 Then
                ' DateActivation returns an OLE Automation date in days, so adding 30 moves it 30
                ' days on. For example, activation at 41000 is compared as 41030 against the
                ' component's Today.
                regExp = Date.FromOADate(Component.DateActivation(PUBLISHER_ID, ACTIVATION_ID, SerialNumber1))
                If Date.FromOADate(regExp.ToOADate + 30) < Date.FromOADate(Component.Today) Then
                    regThrough = False
                End If
            End If
            ' regThrough is only ever False here, so any nonzero ValidateActivation result leads
            ' to an online ActivateSerialNumber call, whose result replaces checkAct.
            If (checkAct <> 0) And (regThrough = False) Then checkAct = Component.ActivateSerialNumber(PUBLISHER_ID, ACTIVATION_ID, SerialNumber1, 1)

            ' Only 0 counts as success. Any other value, including positive ones or codes not
            ' listed, shows no message here and leaves actOk False, so the licence panel appears.
            Select Case checkAct
                Case -25000
                    iResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25000)", MsgBoxStyle.Exclamation, "Error")
                Case -25001
                    iResponse = MsgBox("Product activation for The Sports Market failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes." & vbCrLf & vbCrLf & "(Error = -25001", MsgBoxStyle.Exclamation, "Error")
                Case -25002
                    iResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25002)", MsgBoxStyle.Exclamation, "Error")
                Case -25003
                    iResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25003)", MsgBoxStyle.Exclamation, "Error")
                Case -25004
                    iResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25004)", MsgBoxStyle.Exclamation, "Error")
                Case -25005
                    iResponse = MsgBox("Product activation for The Sports Market failed. The Sports Market has already been registered on another computer. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25005", MsgBoxStyle.Exclamation, "Error")
                Case -25009
                    iResponse = MsgBox("Product activation for The Sports Market failed. The Sports Market has already been registered on another computer. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25009", MsgBoxStyle.Exclamation, "Error")
                Case 0 'Continue with the rest of your code
                    actOk = True
            End Select
        End If
        Component = Nothing 'Clears the eSellerate Control instance from memory.
        ' END eSellerateControl 3.64 component initialization
        If actOk Then 'Before the program begins, we check the license number of the user, and otherwise display a registry prompt
            frmMainMenu.labLicense.Text = SerialNumber1
            frmMainMenu.Show()
            ' The splash is hidden, not closed, so it remains an MDI child of frmBackground.
            Me.Visible = False
        Else
            fraLicense.Visible = True
        End If
End Sub

    Private Sub butStore_Click(sender As System.Object, e As System.EventArgs) Handles butStore.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' BEGIN eSellerateControl 3.64 store code example
        ' Note: this code is not required to implement functionality that opens an eSellerate store
        Dim hWnd As Integer
        Dim operation As String = ""
        Dim storeUrl As String = "http://store.eSellerate.net/s.aspx?s=STORE-ID-PLACEHOLDER"
        Dim parameters As String = ""
        Dim directory As String = ""
        ' A null operation opens the URL with its default verb, which is the default browser. Show
        ' command 1 is SW_SHOWNORMAL.
        ShellExecute(hWnd, operation, storeUrl, parameters, directory, 1)
        ' END eSellerateControl 3.64 store code example


    End Sub

 ''' <summary>
 ''' Validates and activates the serial typed by the user, and saves it on success.
 ''' </summary>
 Private Sub butLicense_Click(sender As System.Object, e As System.EventArgs) Handles butLicense.Click
        Dim iRegister As Short
        Dim RegistryOK As Boolean
        Dim regExp As Date
        Dim regThrough As Boolean

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' This stays disabled while activation runs and is enabled again only on the failure path.
        butLicense.Enabled = False
        regThrough = False
        RegistryOK = False
    ' BEGIN eSellerateControl 3.64 activation code example
    Dim eSell As ESELLERATECONTROL365Lib.eSeller
        Dim Response3 As Object
        Dim ValidResponse As Object
        Dim StandSN As Object

        eSell = CreateObject("eSellerateControl.365") 'This creates an instance of the eSellerate component
        Response3 = txtSerialNumber.Text 'This would be the code used to get the value from your registration dialog
        ' The prefix test, validation, activation and saved value all use the standardized form,
        ' not the raw text.
        StandSN = eSell.StandardizeSerialNumber(Response3)
        ' standardizes the serial number
        If Mid((StandSN), 1, 3) = "RENTELIO" Then
            ValidResponse = eSell.ValidateSerialNumber(CStr(StandSN), "", "", SERIAL_KEY)
            ' only validates that the serial number is a valid one
        Else
            ' A negative value forces the invalid branch, so a wrong prefix shows this message and
            ' then "Invalid Serial Number Entered".
            ValidResponse = -1
            MsgBox("This is not a valid serial number for The Sports Market", MsgBoxStyle.Exclamation, "Error")

        End If

        If ValidResponse > 0 Then 'If the validation of the SN is good then continue authentication process
            'This section validates the product under our account It checks to make sure the product name and version match your settings.
            'It is highly recommended that you validate the product using this method prior to authentication.
            iRegister = eSell.ValidateActivation(PUBLISHER_ID, ACTIVATION_ID, StandSN)
            If iRegister <> 0 Then
                regExp = Date.FromOADate(eSell.DateActivation(PUBLISHER_ID, ACTIVATION_ID, StandSN))
                If Date.FromOADate(regExp.ToOADate + 30) < Date.FromOADate(eSell.Today) Then
                    regThrough = False
                End If
            Else
                regExp = Date.FromOADate(eSell.DateActivation(PUBLISHER_ID, ACTIVATION_ID, StandSN))
                If Date.FromOADate(regExp.ToOADate + 30) > Date.FromOADate(eSell.Today) Then
                    iRegister = eSell.ActivateSerialNumber(PUBLISHER_ID, ACTIVATION_ID, StandSN, 1)

                End If
            End If
            ' regThrough is False on every path through this method, so this activation call
            ' always runs and its result alone decides the outcome below.
            If (iRegister <> 0) Or (regThrough = False) Then 'If validation failed, we register with the system
                iRegister = eSell.ActivateSerialNumber(PUBLISHER_ID, ACTIVATION_ID, StandSN, 1)
            End If

            Select Case iRegister
                Case -25000
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25000)", MsgBoxStyle.Exclamation, "Error")
                Case -25001
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes." & vbCrLf & vbCrLf & "(Error = -25001", MsgBoxStyle.Exclamation, "Error")
                Case -25002
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25002)", MsgBoxStyle.Exclamation, "Error")
                Case -25003
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25003)", MsgBoxStyle.Exclamation, "Error")
                Case -25004
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25004)", MsgBoxStyle.Exclamation, "Error")
                Case -25005
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. The Sports Market has already been registered on another computer. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25005", MsgBoxStyle.Exclamation, "Error")
                Case -25009
                    ValidResponse = MsgBox("Product activation for The Sports Market failed. The Sports Market has already been registered on another computer. Please contact the makers of The Sports Market for further information." & vbCrLf & vbCrLf & "(Error = -25009", MsgBoxStyle.Exclamation, "Error")
                Case 0 'Continue with the rest of your code
                    RegistryOK = True
                    ' Only a successful activation saves the serial, under the same key that
                    ' LicenseCheck reads on the next start.
                    Call SaveSetting("The Sports Market", CStr(1), "SerialNumber", CStr(StandSN))
            End Select
        Else
            ' serial number failed eSellerateControl.365 validation
            MsgBox("Invalid Serial Number Entered", MsgBoxStyle.OkOnly, "Error")
        End If
        eSell = Nothing 'Clears the eSellerate Control instance from memory.
        ' END eSellerateControl 3.64 activation code example
        If RegistryOK Then 'Before the program begins, we check the license number of the user, and otherwise display a registry prompt
            ' Once a licence is accepted, the demo path is turned off.
            butDemo.Enabled = False
            frmMainMenu.labLicense.Text = StandSN
            frmMainMenu.Show()
            Me.Visible = False
        Else
            butDemo.Enabled = True
            txtSerialNumber.Text = " "
            butLicense.Enabled = True
        End If
    End Sub

  Private Sub butDemo_Click(sender As System.Object, e As System.EventArgs) Handles butDemo.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Set before Show so the flag is already in place when the main menu loads.
        IsDemo = True
        frmMainMenu.labLicense.Text = "DEMO VERSION"
        frmMainMenu.Show()
        Me.Visible = False
  End Sub

End Class
