Imports System.Windows.Forms.DataVisualization.Charting

Public Class frmTransactions

    Dim bFormLoad As Boolean
    Dim dtTransactions As New DataTable

    Private Sub frmTransactions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        dtTransactions.Columns.Add("Transaction", GetType(String))
        TransactionGridSource.DataSource = dtTransactions

        TransactionGrid.DataSource = TransactionGridSource

        ' Column 0 exists only after the grid is bound. Its width equals the grid's width, so the
        ' one column fills it.
        TransactionGrid.Columns(0).Width = 1250

        Call ShowTransactions()

        MdiParent = frmBackground
        Call SizeForm()

        bFormLoad = True

    End Sub
    Private Sub SizeForm()

        Dim j As Int16
        j = 46
        Top = j
        Left = 0
        ' The height leaves room for the 46-pixel top offset plus the bottom menu.
        j = j + frmMenuBottom.Height
        Width = MaxW
        Height = MaxH - j

        imgBG.Left = 0
        imgBG.Top = 40
        imgBG.Width = Width
        imgBG.Height = Height
        imgBG.Visible = True
        fraHeader.Width = Me.Width
        ' figure out how much extra space each panel could have
        If MaxH >= 962 Then
            ' this is computer
            Gap = Int((Me.Height - 10 - fraHeader.Height - fraBody.Height - 200) / 3)
            fraBody.Top = 10 + fraHeader.Height + Gap
        Else
            fraBody.Top = (Me.Height - 10 - fraHeader.Height - fraBody.Height) / 2 + 10 + fraHeader.Height
        End If
        '# Center the tables 
        ' First center within the left screen
        If Width >= 1870 Then
            fraBody.Left = (Width - fraBody.Width) / 2
        ElseIf Width >= 1570 Then
            ' if the page is not large enough, shift to the right as we really want to see resource
            fraBody.Left = (Width - fraBody.Width - 300) / 2 + 300
        Else
            fraBody.Left = (Width - fraBody.Width) / 2
        End If
        fraBody.Visible = True

        CheckExtraForms()

    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Disable the complete form flickering
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub PreVentFlicker()
        ' As a little extra also add this for this form only
        ' some input boxes still flicker
        With Me
            .SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(ControlStyles.UserPaint, True)
            .SetStyle(ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub
    Private Sub ShowTransactions()
        dtTransactions.Clear()

        ' Walking from Count down to 1 adds the last entry first, so the grid shows the newest
        ' first. The indexes are 1-based.
        For i = TransactionList.Count To 1 Step -1
            ' Only entries whose PlayerID matches UserLoaded are listed.
            If TransactionList.Item(i).PlayerID = UserLoaded Then
                dtTransactions.Rows.Add(TransactionList.Item(i).GetAction)

            End If
        Next i

    End Sub
End Class
