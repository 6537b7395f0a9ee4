Imports System.Collections.Concurrent
Imports System.Threading

' The tests share one UI thread and the program's global state (forms, IsDemo, message boxes), so
' test classes must not run side by side.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs test code on one thread, as the program runs its forms, and answers the modal message
' boxes that the code opens.
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UIThread As Thread
    Private WithEvents Closer As System.Windows.Forms.Timer

    ' Text of each message box closed since the last Messages.Clear().
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal action As Action)
        SyncLock Work
            If UIThread Is Nothing Then
                UIThread = New Thread(AddressOf Loop_)
                UIThread.SetApartmentState(ApartmentState.STA)
                UIThread.IsBackground = True
                UIThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         ' Each test starts from a closed program: the window and all its forms go.
                         For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
                             If f.Name = "frmBackground" Then f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' The program's default form instances, as its own code reaches them.
    Public ReadOnly Property Forms As Global.RENTELIO.My.MyProject.MyForms
        Get
            Return Global.RENTELIO.My.MyProject.Forms
        End Get
    End Property

    ' Calls a form's event handler as the click on its control does.
    Public Sub Click(ByVal form As Object, ByVal handler As String)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance) _
            .Invoke(form, New Object() {form, EventArgs.Empty})
    End Sub

    ' Lets the forms' timers run until the condition holds; False when it never did.
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > limit Then Return False
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    Private Sub Loop_()
        Closer = New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        For Each job In Work.GetConsumingEnumerable()
            job()
            System.Windows.Forms.Application.DoEvents()
        Next
    End Sub

    ' Under Mono a message box is a Form in Application.OpenForms: copy the list, then close it.
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        Dim open As New List(Of Form)
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            open.Add(f)
        Next
        For Each f In open
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
                f.DialogResult = DialogResult.OK
                f.Close()
            End If
        Next
    End Sub
End Module
