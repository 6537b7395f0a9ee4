''' <summary>
''' Shows a grid of five colour rows with ten name slots each, filled from GameInfo.GetReports(row,
''' slot), where row 1 to 5 maps to Blue, Yellow, Green, Orange and Red. Each positive value is
''' looked up in StockList, and the slot shows that entry's first and last name. Load builds the
''' label arrays, wires their clicks, fills the names, attaches the form to frmBackground and then
''' lays it out. Clicking a filled slot passes the same ID to frmTradeWindow.FindID.
''' </summary>
Public Class frmReports
    ''' <summary>
    ''' Set True as the last step of Load, after sizing has finished.
    ''' </summary>
    Dim bFormLoad As Boolean
    Private lBlue() As Label
    Private lYellow() As Label
    Private lGreen() As Label
    Private lOrange() As Label
    Private lRed() As Label

    Private Sub frmReports_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The loops below index each array from 1 to 10.
        lBlue = getControlArrayPanel(Me, fraBody, "labBlue", "")
        lYellow = getControlArrayPanel(Me, fraBody, "labYellow", "")
        lGreen = getControlArrayPanel(Me, fraBody, "labGreen", "")
        lOrange = getControlArrayPanel(Me, fraBody, "labOrange", "")
        lRed = getControlArrayPanel(Me, fraBody, "labRed", "")

        Dim X As Int16
        For X = 1 To 10
            AddHandler lBlue(X).Click, AddressOf Blue_Click
            AddHandler lYellow(X).Click, AddressOf Yellow_Click
            AddHandler lGreen(X).Click, AddressOf Green_Click
            AddHandler lOrange(X).Click, AddressOf Orange_Click
            AddHandler lRed(X).Click, AddressOf Red_Click
        Next X
        ' Clearing first leaves slots with an ID of zero or less blank.
        For X = 1 To 10
            lBlue(X).Text = ""
            lYellow(X).Text = ""
            lGreen(X).Text = ""
            lOrange(X).Text = ""
            lRed(X).Text = ""
        Next X

        For X = 1 To 10
            ' An ID greater than zero marks a filled slot; the label shows first name, a space,
            ' then last name from that StockList entry.
            If GameInfo.GetReports(1, X) > 0 Then lBlue(X).Text = StockList.Item(GameInfo.GetReports(1, X)).GetFirstName & " " & StockList.Item(GameInfo.GetReports(1, X)).GetLastName
            If GameInfo.GetReports(2, X) > 0 Then lYellow(X).Text = StockList.Item(GameInfo.GetReports(2, X)).GetFirstName & " " & StockList.Item(GameInfo.GetReports(2, X)).GetLastName
            If GameInfo.GetReports(3, X) > 0 Then lGreen(X).Text = StockList.Item(GameInfo.GetReports(3, X)).GetFirstName & " " & StockList.Item(GameInfo.GetReports(3, X)).GetLastName
            If GameInfo.GetReports(4, X) > 0 Then lOrange(X).Text = StockList.Item(GameInfo.GetReports(4, X)).GetFirstName & " " & StockList.Item(GameInfo.GetReports(4, X)).GetLastName
            If GameInfo.GetReports(5, X) > 0 Then lRed(X).Text = StockList.Item(GameInfo.GetReports(5, X)).GetFirstName & " " & StockList.Item(GameInfo.GetReports(5, X)).GetLastName
        Next X

        Me.MdiParent = frmBackground
        SizeForm()

        bFormLoad = True
    End Sub
    Private Sub SizeForm()
        ' The form starts 46 pixels from the top and loses 46 plus the bottom menu's height. For
        ' example, MaxH 1080 with a 60-pixel menu gives a height of 974.
        Dim offsetY As Int16 = 46
        Me.Top = offsetY
        Me.Left = 0
        offsetY += frmMenuBottom.Height
        Me.Width = MaxW
        Me.Height = MaxH - offsetY

        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Me.Width
        imgBG.Height = Me.Height
        imgBG.Visible = True

        fraHeader.Width = Me.Width
        ' On tall screens the body sits one third of the spare height below the header, with 200
        ' pixels held back. For example, height 974, header 100 and body 600 give Int(64/3) = 21,
        ' so Top is 131. Otherwise the body is centred in the space below the header. Gap is not
        ' declared in this form.
        If MaxH >= 962 Then
            Gap = Int((Me.Height - 10 - fraHeader.Height - fraBody.Height - 200) / 3)
            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            fraBody.Top = ((Me.Height - 10 - fraHeader.Height - fraBody.Height) / 2) + 10 + fraHeader.Height
        End If
        ' At 1870 or wider the body is centred. From 1570 to 1869 it is centred in the width to
        ' the right of a 300-pixel band. Narrower widths show butTrade as the way to open the
        ' trade window.
        If Me.Width >= 1870 Then
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            butTrade.Visible = False
        ElseIf Me.Width >= 1570 Then
            fraBody.Left = ((Me.Width - fraBody.Width - 300) / 2) + 300
            butTrade.Visible = False
        Else
            fraBody.Left = (Me.Width - fraBody.Width) / 2
            butTrade.Visible = True
        End If

        fraBody.Visible = True

        ' Runs after the body has been placed and made visible.
        CheckExtraForms()
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds WS_EX_COMPOSITED, so the form and its child controls paint double-buffered,
            ' which cuts flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Turns on double-buffered painting that is done wholly in the form's own paint handling.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Private Sub butTrade_Click(sender As Object, e As EventArgs) Handles butTrade.Click
        PlayNonLoopSound(True, BEEP_SOUND)
        frmTradeWindow.Visible = True
        frmTradeWindow.BringToFront()
    End Sub
    ''' <summary>
    ''' Finds the clicked slot by matching the sender's name against the blue labels. If nothing
    ''' matches, Click stays 0. Only a positive ID reaches FindID, so an empty slot just beeps.
    ''' </summary>
    Private Sub Blue_Click(sender As Object, e As EventArgs)
        PlayNonLoopSound(True, BEEP_SOUND)
        Dim X As Int16
        Dim Click As Int16
        For X = 1 To 10
            If lBlue(X).Name = sender.name Then
                Click = X
            End If
        Next X
        If GameInfo.GetReports(1, Click) > 0 Then
            frmTradeWindow.FindID(GameInfo.GetReports(1, Click))
        End If

    End Sub
    ''' <summary>
    ''' Works like Blue_Click but reads row 2.
    ''' </summary>
    Private Sub Yellow_Click(sender As Object, e As EventArgs)
        PlayNonLoopSound(True, BEEP_SOUND)
        Dim X As Int16
        Dim Click As Int16
        For X = 1 To 10
            If lYellow(X).Name = sender.name Then
                Click = X
            End If
        Next X

        If GameInfo.GetReports(2, Click) > 0 Then
            frmTradeWindow.FindID(GameInfo.GetReports(2, Click))
        End If

    End Sub
    ''' <summary>
    ''' Works like Blue_Click but reads row 3.
    ''' </summary>
    Private Sub Green_Click(sender As Object, e As EventArgs)
        PlayNonLoopSound(True, BEEP_SOUND)
        Dim X As Int16
        Dim Click As Int16
        For X = 1 To 10
            If lGreen(X).Name = sender.name Then
                Click = X
            End If
        Next X
        If GameInfo.GetReports(3, Click) > 0 Then
            frmTradeWindow.FindID(GameInfo.GetReports(3, Click))
        End If

    End Sub
    ''' <summary>
    ''' Works like Blue_Click but reads row 4.
    ''' </summary>
    Private Sub Orange_Click(sender As Object, e As EventArgs)
        PlayNonLoopSound(True, BEEP_SOUND)
        Dim X As Int16
        Dim Click As Int16
        For X = 1 To 10
            If lOrange(X).Name = sender.name Then
                Click = X
            End If
        Next X
        If GameInfo.GetReports(4, Click) > 0 Then
            frmTradeWindow.FindID(GameInfo.GetReports(4, Click))
        End If

    End Sub
    ''' <summary>
    ''' Works like Blue_Click but reads row 5.
    ''' </summary>
    Private Sub Red_Click(sender As Object, e As EventArgs)
        PlayNonLoopSound(True, BEEP_SOUND)
        Dim X As Int16
        Dim Click As Int16
        For X = 1 To 10
            If lRed(X).Name = sender.name Then
                Click = X
            End If
        Next X
        If GameInfo.GetReports(5, Click) > 0 Then
            frmTradeWindow.FindID(GameInfo.GetReports(5, Click))
        End If

    End Sub


End Class
