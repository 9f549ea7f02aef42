Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one STA thread with a message loop, and answers the program's modal
''' dialogs (message boxes and input dialogs) from a timer, so that no test waits on a person.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New ConcurrentQueue(Of Action(Of Form))
    Private uiThread As Thread
    Private ReadOnly handled As New HashSet(Of Form)
    ''' <summary>Caption and text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Loop_) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         err = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Queues the handler of the next modal form (after the message boxes answered by default).</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        answers.Enqueue(handler)
    End Sub

    ''' <summary>Queues an answer (OK, Yes, No...) for the next message box.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        OnDialog(Sub(f) f.DialogResult = result)
    End Sub

    Private Sub Loop_()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        For Each a In work.GetConsumingEnumerable()
            a()
            Application.DoEvents()
        Next
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Not handled.Add(f) Then Continue For
            Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If msg IsNot Nothing Then Messages.Add(f.Text & ":" & CStr(msg.GetValue(f)))
            Dim handler As Action(Of Form) = Nothing
            If answers.TryDequeue(handler) Then
                handler(f)
            ElseIf msg IsNot Nothing Then
                f.DialogResult = DialogResult.OK
            Else
                f.Close()
            End If
        Next
    End Sub
End Module
