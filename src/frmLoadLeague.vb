''' <summary>
''' Login screen where the user picks an active player, or the Game Master in multiplayer games, and
''' signs in. Load copies the active players' names and IDs from PlayerList, sorts them by name and
''' binds them to cmbUsers. Continue checks the password only in multiplayer, sets UserLoaded and
''' calls frmMenuTop.LoadUser. A player login then opens the in-game forms, while a Game Master
''' login just closes this form.
''' </summary>
Public Class frmLoadLeague

    ''' <summary>
    ''' Combo data source; each pair holds a player ID as Value and a user name as Description.
    ''' </summary>
    Private VDP_Array As New ArrayList

    Private Sub frmLoadLeague_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim y As Short
        Dim g As String
        ' Filled from index 1, leaving index 0 unused; the upper bound of PlayerList.Count leaves
        ' room for every player being active.
        Dim tmpPlayer(PlayerList.Count) As String, tmpPlayerID(PlayerList.Count) As Short
        Dim count As Short, i As Short, j As Short, k As Short, tmp As Short
        Dim found As Boolean
        imgBG.Left = 0
        imgBG.Top = 0
        Me.MdiParent = frmBackground
        Me.Dock = DockStyle.Fill
        count = 0

        If GameInfo.IsMP Then
            txtPassword.Enabled = True
        Else
            txtPassword.Enabled = False
        End If

        ' Only active players are copied, and count ends as the number kept.
        For y = 1 To PlayerList.Count
            If PlayerList.Item(y).Active = True Then
                count = count + 1
                tmpPlayer(count) = PlayerList.Item(y).GetUserName
                tmpPlayerID(count) = PlayerList.Item(y).PlayerID
            End If
        Next y

        ' Bubble sort by name that swaps the IDs alongside, so ("Zed",4),("Amy",2) becomes
        ' ("Amy",2),("Zed",4).
        For y = 1 To count
            For j = 1 To count - 1
                If tmpPlayer(j) > tmpPlayer(j + 1) Then
                    g = tmpPlayer(j)
                    tmpPlayer(j) = tmpPlayer(j + 1)
                    tmpPlayer(j + 1) = g
                    tmp = tmpPlayerID(j)
                    tmpPlayerID(j) = tmpPlayerID(j + 1)
                    tmpPlayerID(j + 1) = tmp
                End If
            Next j
        Next y

        cmbUsers.Items.Clear()

        For y = 1 To count
            VDP_Array.Add(New ValueDescriptionPair(tmpPlayerID(y), tmpPlayer(y)))
        Next y
        ' Added after sorting so it stays last; its value 0 is what Continue treats as the Game
        ' Master.
        If GameInfo.IsMP Then VDP_Array.Add(New ValueDescriptionPair(0, "***Game Master***"))
        'Add the ArrayList to the ComboBox
        With cmbUsers
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = VDP_Array
        End With

        SizeForm()
    End Sub

    Private Sub SizeForm()
        imgBG.Width = Me.Width
        imgBG.Height = Me.Height
        ' Centres the login frame: a form width of 800 and a frame width of 300 give Left 250.
        fraLogin.Left = (Me.Width - fraLogin.Width) / 2
        fraLogin.Top = (Me.Height - fraLogin.Height) / 2
        imgBG.Visible = True
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim ret As CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED makes the form and its child controls paint double-buffered
            ' together, which cuts flicker.
            ret.ExStyle = ret.ExStyle Or &H2000000
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Turns on double-buffered, user-drawn painting and applies the new styles with UpdateStyles.
    ''' </summary>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Private Sub butContinue_Click(sender As Object, e As EventArgs) Handles butContinue.Click
        Dim loaded As Boolean = False

        If IsDemo = True AndAlso GameInfo.IsMP = True Then
            MsgBox("You cannot participate in the multiplayer version with the demo")
            Exit Sub
        End If

        ' A positive selected ID is also used as the key into PlayerList for the password and
        ' PlayerID lookup.
        If cmbUsers.SelectedValue > 0 Then 'player
            If GameInfo.IsMP = False Then
                UserLoaded = PlayerList.Item(cmbUsers.SelectedValue).PlayerID
                frmMenuTop.LoadUser()
                loaded = True
            Else 'check password
                If txtPassword.Text = PlayerList.Item(cmbUsers.SelectedValue).GetPassword Then
                    UserLoaded = PlayerList.Item(cmbUsers.SelectedValue).PlayerID
                    frmMenuTop.LoadUser()
                    loaded = True
                Else
                    MsgBox("The password entered is incorrect!")
                End If
            End If
        ElseIf cmbUsers.SelectedValue = 0 Then 'game master
            If GameInfo.IsMP = False Then
                UserLoaded = 0
                frmMenuTop.LoadUser()
                loaded = True
            Else
                If txtPassword.Text = GameInfo.GetPassword Then
                    UserLoaded = 0
                    frmMenuTop.LoadUser()
                    loaded = True
                Else
                    MsgBox("The password entered is incorrect!")
                End If
            End If
        Else
            MsgBox("You need to select a valid user!")
        End If

        ' A failed password check leaves loaded False, so the form stays open for another try.
        If loaded = True And UserLoaded > 0 Then
            frmTradeWindow.Show()
            frmSocialMedia.Show()
            frmBottom.Show()
            frmBottomL.Show()
            frmBottomR.Show()
            CheckExtraForms()
            Me.Close()
        ElseIf loaded = True Then
            Me.Close()
        End If
    End Sub

    Private Sub cmbUsers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUsers.SelectedIndexChanged
        ' Continue becomes usable once any entry is selected.
        butContinue.Enabled = True
    End Sub

End Class
