Module ControlArrayUtils
    ''' <summary>
    ''' Gathers the controls of container named prefix + number + suffix (labTicker1..labTicker10)
    ''' into an array indexed by that number, typed as the controls are (Label(), Button()), so it
    ''' assigns to the callers' arrays. Index 0 and any missing number stay Nothing.
    ''' </summary>
    Public Function getControlArrayPanel(ByVal frm As Form, ByVal container As Control, ByVal prefix As String, ByVal suffix As String) As Array
        Dim found As New SortedList(Of Integer, Control)
        Dim elementType As Type = Nothing
        Dim sNumber As String
        Dim iNumber As Integer
        Dim ctl As Control
        Dim result As Array

        For Each ctl In container.Controls
            If ctl.Name.Length > prefix.Length + suffix.Length _
                AndAlso ctl.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) _
                AndAlso ctl.Name.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) Then
                sNumber = ctl.Name.Substring(prefix.Length, ctl.Name.Length - prefix.Length - suffix.Length)
                ' Only digits between prefix and suffix, so labBlue10 is not taken as labBlue1 + "0".
                If sNumber.All(AddressOf Char.IsDigit) AndAlso Integer.TryParse(sNumber, iNumber) Then
                    found(iNumber) = ctl
                    ' Mixed control types fall back to a Control array.
                    If elementType Is Nothing Then
                        elementType = ctl.GetType()
                    ElseIf elementType IsNot ctl.GetType() Then
                        elementType = GetType(Control)
                    End If
                End If
            End If
        Next ctl

        If found.Count = 0 Then Return Array.CreateInstance(GetType(Control), 0)

        result = Array.CreateInstance(elementType, found.Keys(found.Count - 1) + 1)
        For Each pair In found
            result.SetValue(pair.Value, pair.Key)
        Next pair
        Return result
    End Function
End Module
