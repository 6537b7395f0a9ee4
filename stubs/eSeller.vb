' Stand-in for the eSellerate licence component (COM, ProgId "eSellerateControl.365"), which
' asks the eSellerate licence server. That server cannot be had, so this one always refuses:
' no serial number validates, activates or deactivates.
Namespace Global.ESELLERATECONTROL365Lib

    <System.Runtime.InteropServices.ProgId("eSellerateControl.365")>
    Public Class eSeller
        ' eSellerate's "activation failed" answer.
        Private Const Refused As Short = -25000

        Public Function StandardizeSerialNumber(ByVal SerialNumber As Object) As String
            Return UCase(Trim(CStr(SerialNumber)))
        End Function

        ' Zero or less means the serial number is not valid.
        Public Function ValidateSerialNumber(ByVal SerialNumber As String, ByVal NameBasedKey As String,
                                             ByVal ExtraDataKey As String, ByVal PublisherKey As String) As Integer
            Return 0
        End Function

        Public Function ValidateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Short
            Return Refused
        End Function

        Public Function ActivateSerialNumber(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object, ByVal AskToConnect As Object) As Short
            Return Refused
        End Function

        Public Function DeactivateSerialNumber(ByVal PublisherKey As Object, ByVal ProductKey As Object, ByVal SerialNumber As Object, ByVal AskToConnect As Object) As Short
            Return Refused
        End Function

        ' OLE Automation dates, in days; never activated.
        Public Function DateActivation(ByVal PublisherID As Object, ByVal ActivationID As Object, ByVal SerialNumber As Object) As Double
            Return 0
        End Function

        Public Function Today() As Double
            Return Date.Today.ToOADate()
        End Function
    End Class

End Namespace
