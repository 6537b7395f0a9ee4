''' <summary>
''' The forms that open inside frmBackground. Each joins it just before it is first shown: under
''' Mono, setting MdiParent on a form that is being shown rebuilds its window and runs its Load a
''' second time, and a form that joins before its designer has set its size is made larger by the
''' border and title bar of an MDI window.
''' </summary>
Public Class frmMdiChild
    Inherits System.Windows.Forms.Form

    ' Set once the code has brought this form to the front (the side panels, the notepad).
    Private BroughtToFront As Boolean

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If MdiParent Is Nothing Then MdiParent = frmBackground
        MyBase.SetVisibleCore(value)
    End Sub

    ''' <summary>
    ''' Under Mono a grid makes its columns again when its window is made (as its hidden frame is
    ''' shown), so every control gets its window before the Load sets the grids' columns.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MakeWindows(Me)
        MyBase.OnLoad(e)
    End Sub

    Private Shared Sub MakeWindows(ByVal parent As Control)
        For Each ctl As Control In parent.Controls
            ' Reading Handle makes the window.
            ctl.Handle.ToInt32()
            MakeWindows(ctl)
        Next
    End Sub

    ''' <summary>
    ''' Marks the forms that the code brings to the front, which OnActivated keeps there. Mono
    ''' raises a form on the screen only when its place among the MDI children changes, so one
    ''' that is first already is sent back before it is raised.
    ''' </summary>
    Public Shadows Sub BringToFront()
        BroughtToFront = True
        MyBase.SendToBack()
        MyBase.BringToFront()
    End Sub

    ''' <summary>
    ''' Mono raises each MDI child that is shown or clicked, after its Load: once that is done, the
    ''' forms the code brought to the front are raised over it again.
    ''' </summary>
    Protected Overrides Sub OnActivated(ByVal e As System.EventArgs)
        MyBase.OnActivated(e)
        If Not BroughtToFront Then
            Dim frmParent As Form = MdiParent
            frmParent.BeginInvoke(New MethodInvoker(Sub()
                                                        For Each frm As frmMdiChild In frmParent.MdiChildren.OfType(Of frmMdiChild)()
                                                            If frm.BroughtToFront And frm.Visible Then frm.BringToFront()
                                                        Next
                                                    End Sub))
        End If
    End Sub
End Class
