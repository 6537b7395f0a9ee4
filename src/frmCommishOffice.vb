''' <summary>
''' A child form of frmBackground that fills the area below the menu bar and acts on each player in
''' PlayerList. Download fetches every player's .smx file and then imports each one by its list
''' position through ReadMPBinary. Upload sends the save's game info file, its career file and each
''' player's .pyr file. Delete removes the same .smx names that Download fetches.
''' </summary>
Public Class frmCommishOffice
    Private Sub frmCommishOffice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = frmBackground
        SizeForm()
    End Sub
    ''' <summary>
    ''' Sizes the form based on maxwidth and maxheight modGlobal
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SizeForm()
        Dim topPos As Int16

        topPos = 46
        'Resize the form
        Me.Top = topPos
        Me.Left = 0
        topPos = topPos + frmMenuBottom.Height
        Me.Width = MaxW
        ' Height subtracts the fixed 46 plus frmMenuBottom's height; for example, MaxH 800 with a
        ' 30-high menu gives 800 - 76 = 724.
        Me.Height = MaxH - topPos
    End Sub
    ''' <summary>
    ''' Prevents flickering
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which has Windows paint the form and its children
            ' double-buffered.
            cp.ExStyle = (cp.ExStyle Or &H2000000)
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Prevents flickering
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PreVentFlicker()
        With Me
            .SetStyle(System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
            .SetStyle(System.Windows.Forms.ControlStyles.UserPaint, True)
            .SetStyle(System.Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)
            .UpdateStyles()
        End With
    End Sub

    Private Sub butDownload_Click(sender As System.Object, e As System.EventArgs) Handles butDownload.Click
        Dim u As Int16

        PlayNonLoopSound(True, BEEP_SOUND)

        ' PlayerList is indexed from 1. If it is empty, nothing is downloaded, but both messages
        ' still appear.
        For u = 1 To PlayerList.Count
            DownloadFiles(PlayerList.Item(u).GetUserName & ".smx")
        Next

        MsgBox("Downloads Complete!")

        ' Importing starts only after every download has finished, and it passes the player's
        ' position u rather than the file name.
        For u = 1 To PlayerList.Count
            ReadMPBinary(u)
        Next

        MsgBox("Files Imported!")
    End Sub

    Private Sub butUpload_Click(sender As System.Object, e As System.EventArgs) Handles butUpload.Click
        Dim u As Int32

        'Upload the game info file
        UploadGameFiles(GameInfo.GetSaveName() & ".rentelio", GameInfo.GetSaveName() & ".rentelio", 1)

        'Upload the career information
        UploadGameFiles(GameInfo.GetSaveName() & "\career.rentelio", "career.rentelio", 2)

        'Upload player files
        For u = 1 To PlayerList.Count
            ' The local path includes the save-name folder, but the uploaded name is the bare file
            ' name.
            UploadGameFiles(GameInfo.GetSaveName() & "\" & PlayerList.Item(u).GetUserName() & ".pyr", PlayerList.Item(u).GetUserName() & ".pyr", 3)
        Next

        MsgBox("Files Uploaded!")
    End Sub

    Private Sub butDelete_Click(sender As System.Object, e As System.EventArgs) Handles butDelete.Click
        Dim u As Int16

        PlayNonLoopSound(True, BEEP_SOUND)

        ' The file names match the ones Download fetches, so this clears the same files.
        For u = 1 To PlayerList.Count
            DeleteFile(PlayerList.Item(u).GetUserName & ".smx")
        Next

        MsgBox("Server Cleared!")
    End Sub
End Class
