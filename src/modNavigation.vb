''' <summary>
''' Closes every open form except the forms the caller wants kept. Going to the main menu keeps only
''' the background, the main menu and sName, while any other target also keeps the menu bars,
''' office, trade window, social media and bottom panels.
''' </summary>
Module modNavigation
    Public Sub UnloadActiveForms(Optional ByRef sName As String = "")
        Dim i As Short
        If sName <> "frmMainMenu" Then
            ' Counts down from the last index, because closing a form takes it out of OpenForms
            ' and would shift the indices of later forms under a forward loop.
            For i = My.Application.OpenForms.Count To 1 Step -1
                If My.Application.OpenForms.Item(i - 1).Name <> "frmBackground" And My.Application.OpenForms.Item(i - 1).Name <> "frmMenuTop" And My.Application.OpenForms.Item(i - 1).Name <> "frmMainMenu" And My.Application.OpenForms.Item(i - 1).Name <> "frmMenuBottom" And My.Application.OpenForms.Item(i - 1).Name <> "frmOffice" And My.Application.OpenForms.Item(i - 1).Name <> "frmTradeWindow" And My.Application.OpenForms.Item(i - 1).Name <> "frmSocialMedia" And My.Application.OpenForms.Item(i - 1).Name <> "frmBottomL" And My.Application.OpenForms.Item(i - 1).Name <> "frmBottom" And My.Application.OpenForms.Item(i - 1).Name <> "frmBottomR" And My.Application.OpenForms.Item(i - 1).Name <> sName Then
                    My.Application.OpenForms.Item(i - 1).Close()
                End If
            Next
        Else
            For i = My.Application.OpenForms.Count To 1 Step -1
                ' On this path the office, trade, social media and bottom forms are closed too.
                If My.Application.OpenForms.Item(i - 1).Name <> "frmBackground" And My.Application.OpenForms.Item(i - 1).Name <> "frmMainMenu" And My.Application.OpenForms.Item(i - 1).Name <> sName Then
                    My.Application.OpenForms.Item(i - 1).Close()
                End If
            Next
        End If
    End Sub
End Module
