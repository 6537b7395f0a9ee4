Module modMultiplayer
    'Stock Transactions File:
    Private Structure Transactions_Type
        Dim PlayerID As Short
        Dim NumTransactions As Short
        Dim NumShares() As Integer
        Dim StockID() As Integer
        Dim Turn As Short

        Public Sub Initialize()
            ReDim NumShares(500)
            ReDim StockID(500)
        End Sub
    End Structure

    Public Sub CreateMPBinary()
        'This will create a file with all of your current transactions
        Dim TransactionFile As New Transactions_Type
        Call TransactionFile.Initialize()
        Dim i As Short

        Dim FileName As String, pathname As String, shortName As String
        Dim sPlayerName As String = PlayerList.Item(UserLoaded).GetUserName

        FileName = Dir(My.Application.Info.DirectoryPath & "\Multiplayer", FileAttribute.Directory) 'Check for the directory, and create it if needed
        If FileName = vbNullString Then
            MkDir(My.Application.Info.DirectoryPath + "\Multiplayer\")
        End If

        pathname = My.Application.Info.DirectoryPath + "\Multiplayer\" + GameInfo.GetSaveName 'Check for the game directory, and create it if needed
        FileName = Dir(pathname, FileAttribute.Directory)
        If FileName = vbNullString Then
            MkDir(pathname & "\")
        End If

        pathname = pathname + "\" + sPlayerName + ".smx"
        shortName = sPlayerName & ".smx"

        FileOpen(7, pathname, OpenMode.Binary, OpenAccess.Write)

        TransactionFile.Turn = GameInfo.Turn
        TransactionFile.PlayerID = UserLoaded
        For i = 1 To 500
            If PlayerList.Item(UserLoaded).GetMPStockID(i) > 0 Then
                TransactionFile.NumShares(i) = PlayerList.Item(UserLoaded).GetMPStockAmount(i)
                TransactionFile.StockID(i) = PlayerList.Item(UserLoaded).GetMPStockID(i)
            Else
                TransactionFile.NumTransactions = i - 1
                i = 500
            End If
        Next

        FilePut(7, TransactionFile)
        FileClose(7)

        UploadFile(pathname, shortName)

    End Sub

    Public Sub ReadMPBinary(ByVal iPlayerID As Short)
        Dim i As Short
        Dim TransactionFile As New Transactions_Type, FileName As String, pathname As String
        Dim bPass As Boolean
        Dim sPlayerName As String = PlayerList.Item(iPlayerID).GetUserName

        pathname = My.Application.Info.DirectoryPath + "\Multiplayer\" + GameInfo.GetSaveName + "\" + sPlayerName + ".smx"
        FileName = Dir(pathname)
        If FileName = vbNullString Then
            Exit Sub
        End If

        bPass = True

        FileOpen(7, pathname, OpenMode.Binary, OpenAccess.Read)
        FileGet(7, TransactionFile)
        If TransactionFile.Turn <> GameInfo.Turn Then
            MsgBox("The file for the " & PlayerList.Item(TransactionFile.PlayerID).GetUserName & " is not a current file", , )
            bPass = False
        End If
        If bPass Then
            With PlayerList.Item(TransactionFile.PlayerID)
                For i = 1 To TransactionFile.NumTransactions
                    .SetMPStockID(TransactionFile.StockID(i), i)
                    .SetMPStockAmount(TransactionFile.NumShares(i), i)
                Next
            End With
        End If

        FileClose(7)
        'Once it is complete, we want to kill this file
        Kill(pathname)
    End Sub

    Private Sub UploadFile(ByVal sFile As String, ByVal sShortFile As String)
        Dim sFtpServerIP As String
        Dim sFileNameToUpload As String
        Dim sFileNameOnServer As String
        Dim sFtpUsername As String
        Dim sFtpPassword As String

        sFileNameToUpload = sFile 'the file you upload to ftp (eg. "c:\mysection.zip")
        sFileNameOnServer = sShortFile 'the filename on the server (eg. "mysection.zip")

        sFtpServerIP = "ftp://gamefiles.example/"
        sFtpUsername = "<FTP_USERNAME>"
        sFtpPassword = "<FTP_PASSWORD>"

        Try
            Dim url As String = sFtpServerIP & sFileNameOnServer

            Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)
            ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
            ftp.KeepAlive = False
            ftp.UseBinary = True
            ftp.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            ftp.UsePassive = False
            Dim buffer(2047) As Byte
            Using fs As System.IO.FileStream = System.IO.File.OpenRead(sFileNameToUpload)
                Dim dataRead As Integer

                Using stream As IO.Stream = ftp.GetRequestStream
                    dataRead = fs.Read(buffer, 0, buffer.Length)
                    Do While dataRead <> 0
                        stream.Write(buffer, 0, dataRead)
                        dataRead = fs.Read(buffer, 0, buffer.Length)
                    Loop
                    stream.Close()
                End Using
            End Using
            MsgBox("Your file has been successfully uploaded!")
        Catch ex As Net.WebException
            MsgBox(ex.Response?.ToString & vbCrLf & CInt(ex.Status) & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub DownloadFiles(ByVal sFile As String)

        Dim sFileNameToSave As String
        Dim sFileNameToGet As String
        Dim sFtpServerIP As String
        Dim sFtpUsername As String
        Dim sFtpPassword As String

        sFileNameToSave = My.Application.Info.DirectoryPath + "\Multiplayer\" + GameInfo.GetSaveName + "\" + sFile
        ' The Game Master's computer may hold no orders folder yet: only CreateMPBinary makes one.
        IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\Multiplayer\" + GameInfo.GetSaveName)
        sFileNameToGet = sFile

        sFtpServerIP = "ftp://gamefiles.example/"
        sFtpUsername = "<FTP_USERNAME>"
        sFtpPassword = "<FTP_PASSWORD>"

        Try
            'Use the Net.WebRequest object with input of the Ftp file
            'to create FtpWebRequest object
            Dim url As String = sFtpServerIP & sFileNameToGet
            Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)

            'Set up FtpWebRequest object
            ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
            ftp.KeepAlive = False
            ftp.UseBinary = True
            ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
            ftp.UsePassive = False

            'Retrieve file response
            Using response As Net.FtpWebResponse = ftp.GetResponse
                'create an stream with which to download the file
                Using responseStream As IO.Stream = response.GetResponseStream
                    'Use the FileStream object with FileMode.Create: orders already here
                    'from an earlier download are replaced, not added to.

                    Using reader As New System.IO.FileStream(sFileNameToSave, IO.FileMode.Create)
                        'Allocate input buffer and write initial zero count
                        Dim buffer(2047) As Byte
                        Dim dataBytes As Integer = 0
                        Do
                            'use the filestream Read() function read from the
                            'responseStream and write to the reader filestream
                            'Returns the number of bytes read, with zero (0) being EOF
                            dataBytes = responseStream.Read(buffer, 0, buffer.Length)
                            reader.Write(buffer, 0, dataBytes)
                        Loop Until dataBytes = 0
                        'Shut it down!!
                        responseStream.Close()
                        reader.Flush()
                        reader.Close()
                    End Using
                    responseStream.Close()
                End Using
                response.Close()
            End Using
        Catch exi As System.Net.WebException
        End Try
    End Sub

    Public Sub DeleteFile(ByVal remotefile As String)
        Dim sFtpServerIP As String
        Dim sFtpUsername As String
        Dim sFtpPassword As String
        sFtpServerIP = "ftp://gamefiles.example/"
        sFtpUsername = "<FTP_USERNAME>"
        sFtpPassword = "<FTP_PASSWORD>"

        Try
            Dim url As String = sFtpServerIP & remotefile
            Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)
            ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
            ftp.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
            Dim FtpResponse As System.Net.FtpWebResponse = ftp.GetResponse
            Console.WriteLine("Delete status: {0}", FtpResponse.StatusDescription)
            FtpResponse.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub UploadGameFiles(ByVal sFile As String, ByVal sShortFile As String, ByVal iType As Short)
        Dim sFtpServerIP As String
        Dim sFileNameToUpload As String
        Dim sFileNameOnServer As String
        Dim sFtpUsername As String
        Dim sFtpPassword As String

        sFileNameToUpload = My.Application.Info.DirectoryPath + "\saves\" + sFile 'the file you upload to ftp (eg. "c:\mysection.zip")
        If iType = 1 Or iType = 2 Then
            sFileNameOnServer = "GameFiles\" + sShortFile 'the filename on the server (eg. "mysection.zip")
        Else
            sFileNameOnServer = "GameFiles\Players\" + sShortFile 'the filename on the server (eg. "mysection.zip")
        End If

        sFtpServerIP = "ftp://gamefiles.example/"
        sFtpUsername = "<FTP_USERNAME>"
        sFtpPassword = "<FTP_PASSWORD>"

        Try
            Dim url As String = sFtpServerIP & sFileNameOnServer

            Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)
            ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
            ftp.KeepAlive = False
            ftp.UseBinary = True
            ftp.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            ftp.UsePassive = False
            Dim buffer(2047) As Byte
            Using fs As System.IO.FileStream = System.IO.File.OpenRead(sFileNameToUpload)
                Dim dataRead As Integer
                Using stream As IO.Stream = ftp.GetRequestStream
                    dataRead = fs.Read(buffer, 0, buffer.Length)
                    Do While dataRead <> 0
                        stream.Write(buffer, 0, dataRead)
                        dataRead = fs.Read(buffer, 0, buffer.Length)
                    Loop
                    stream.Close()
                End Using
            End Using
        Catch ex As Net.WebException
            MsgBox(ex.Response?.ToString & vbCrLf & CInt(ex.Status) & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub DownloadGameFiles(ByVal iType As Short)
        Dim sFileNameToSave As String
        Dim sFileNameToGet As String
        Dim sFtpServerIP As String
        Dim sFtpUsername As String
        Dim sFtpPassword As String
        Dim i As Short
        Dim iMax As Short
        Dim sNames(1000) As String
        Dim sNewDir As String

        sNewDir = Dir(My.Application.Info.DirectoryPath + "\saves\" + "MELBERO", FileAttribute.Directory)
        If sNewDir = vbNullString Then
            MkDir(My.Application.Info.DirectoryPath + "\saves\" + "MELBERO")
        End If

        sFileNameToSave = ""
        sFileNameToGet = ""
        If iType = 1 Then
            sFileNameToSave = My.Application.Info.DirectoryPath + "\saves\" + "MELBERO.rentelio"
            sFileNameToGet = "GameFiles\MELBERO.rentelio"
        ElseIf iType = 2 Then
            sFileNameToSave = My.Application.Info.DirectoryPath + "\saves\MELBERO\" + "career.rentelio"
            sFileNameToGet = "GameFiles\career.rentelio"
        ElseIf iType = 3 Then

        Else

        End If

        sFtpServerIP = "ftp://gamefiles.example/"
        sFtpUsername = "<FTP_USERNAME>"
        sFtpPassword = "<FTP_PASSWORD>"

        If iType = 1 Or iType = 2 Then
            Try
                'Use the Net.WebRequest object with input of the Ftp file
                'to create FtpWebRequest object
                Dim url As String = sFtpServerIP & sFileNameToGet
                Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)

                'Set up FtpWebRequest object
                ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
                ftp.KeepAlive = False
                ftp.UseBinary = True
                ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                ftp.UsePassive = False

                'Retrieve file response
                Using response As Net.FtpWebResponse = ftp.GetResponse
                    'create an stream with which to download the file
                    Using responseStream As IO.Stream = response.GetResponseStream
                        'Use the FileStream object with FileMode.Create: a league already here
                        'from an earlier download is replaced, not added to.

                        Using reader As New System.IO.FileStream(sFileNameToSave, IO.FileMode.Create)
                            'Allocate input buffer and write initial zero count
                            Dim buffer(2047) As Byte
                            Dim dataBytes As Integer = 0
                            Do
                                'use the filestream Read() function read from the
                                'responseStream and write to the reader filestream
                                'Returns the number of bytes read, with zero (0) being EOF
                                dataBytes = responseStream.Read(buffer, 0, buffer.Length)
                                reader.Write(buffer, 0, dataBytes)
                            Loop Until dataBytes = 0
                            'Shut it down!!
                            responseStream.Close()
                            reader.Flush()
                            reader.Close()
                        End Using
                        responseStream.Close()
                    End Using
                    response.Close()
                End Using
            Catch exi As System.Net.WebException
            End Try
        Else
            i = 0
            For iMax = 1 To 1000
                sNames(iMax) = ""
            Next

            sFileNameToSave = My.Application.Info.DirectoryPath + "/saves/MELBERO/"
            sFileNameToGet = "GameFiles/Players/"
            Dim url As String = sFtpServerIP & sFileNameToGet

            Dim ftp As System.Net.FtpWebRequest = Net.WebRequest.Create(url)
            ftp.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
            ftp.KeepAlive = True
            ftp.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
            ftp.Proxy = Nothing

            Try
                Using reader As New System.IO.StreamReader(ftp.GetResponse().GetResponseStream())
                    Dim contents As String = reader.ReadToEnd
                    Dim files() As String = contents.Split(vbCr)
                    For Each file As String In files
                        file = file.Trim
                        If file = ".." Then

                        ElseIf file = "." Then

                        Else
                            i = i + 1
                            sNames(i) = file
                        End If
                    Next
                End Using
            Catch Ex As Exception
            End Try

            For iMax = 1 To i
                sFileNameToSave = My.Application.Info.DirectoryPath + "\saves\" + "MELBERO\" + sNames(iMax)
                sFileNameToGet = "GameFiles\Players\" + sNames(iMax)
                If Not IsInsideFolder(My.Application.Info.DirectoryPath + "\saves\" + "MELBERO", sFileNameToSave) Then
                    Continue For
                End If

                Try
                    'Use the Net.WebRequest object with input of the Ftp file
                    'to create FtpWebRequest object
                    Dim url2 As String = sFtpServerIP & sFileNameToGet
                    Dim ftp2 As System.Net.FtpWebRequest = Net.WebRequest.Create(url2)

                    'Set up FtpWebRequest object
                    ftp2.Credentials = New System.Net.NetworkCredential(sFtpUsername, sFtpPassword)
                    ftp2.KeepAlive = False
                    ftp2.UseBinary = True
                    ftp2.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                    ftp2.UsePassive = False

                    'Retrieve file response
                    Using response As Net.FtpWebResponse = ftp2.GetResponse
                        'create an stream with which to download the file
                        Using responseStream As IO.Stream = response.GetResponseStream
                            'Use the FileStream object with FileMode.Create: a league already here
                            'from an earlier download is replaced, not added to.

                            Using reader As New System.IO.FileStream(sFileNameToSave, IO.FileMode.Create)
                                'Allocate input buffer and write initial zero count
                                Dim buffer(2047) As Byte
                                Dim dataBytes As Integer = 0
                                Do
                                    'use the filestream Read() function read from the
                                    'responseStream and write to the reader filestream
                                    'Returns the number of bytes read, with zero (0) being EOF
                                    dataBytes = responseStream.Read(buffer, 0, buffer.Length)
                                    reader.Write(buffer, 0, dataBytes)
                                Loop Until dataBytes = 0
                                'Shut it down!!
                                responseStream.Close()
                                reader.Flush()
                                reader.Close()
                            End Using
                            responseStream.Close()
                        End Using
                        response.Close()
                    End Using
                Catch exi As System.Net.WebException
                End Try
            Next
        End If

    End Sub

    Private Function IsInsideFolder(ByVal sBase As String, ByVal sPath As String) As Boolean
        Try
            Dim sFullBase As String = IO.Path.GetFullPath(sBase).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            Dim sFullPath As String = IO.Path.GetFullPath(sPath)
            Return sFullPath.StartsWith(sFullBase, StringComparison.OrdinalIgnoreCase) AndAlso sFullPath.Length > sFullBase.Length
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
