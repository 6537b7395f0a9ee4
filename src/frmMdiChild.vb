''' <summary>
''' The forms that open inside frmBackground. Each joins it as it is made: under Mono, setting
''' MdiParent on a form that is being shown rebuilds its window and runs its Load a second time.
''' </summary>
Public Class frmMdiChild
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.MdiParent = frmBackground
    End Sub
End Class
