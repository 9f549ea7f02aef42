Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one STA thread with a message loop, and answers the program's modal
''' dialogs (message boxes and input dialogs) from a timer, so that no test waits on a person.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New ConcurrentQueue(Of DialogResult)
    Private ReadOnly dialogs As New ConcurrentQueue(Of Action(Of Form))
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

    ''' <summary>Queues the handler of the next modal form that is not a message box (run once it is shown).</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        dialogs.Enqueue(handler)
    End Sub

    ''' <summary>Queues an answer (OK, Yes, No...) for the next message box.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        answers.Enqueue(result)
    End Sub

    ''' <summary>Raises a control's Click (LinkLabel: LinkClicked), as a mouse click does.</summary>
    Public Sub Click(ByVal c As Control)
        If TypeOf c Is LinkLabel Then
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New LinkLabelLinkClickedEventArgs(DirectCast(c, LinkLabel).Links(0))})
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        End If
    End Sub

    Private Sub Loop_()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        For Each a In work.GetConsumingEnumerable()
            a()
            Application.DoEvents()
            ' Dialogs shown with ShowDialog are hidden, not disposed: dispose them here, as Mono's
            ' finalizer of an owned form crashes the process.
            For Each f In handled
                If Not f.IsDisposed Then f.Dispose()
            Next
            handled.Clear()
        Next
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms = Application.OpenForms.Cast(Of Form).ToList()
        For Each f In forms
            Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' A dialog is handled once its Load is over, i.e. when no box it opened is above it.
            If Not f.Modal OrElse Not f.Visible OrElse (msg Is Nothing AndAlso f IsNot forms.Last()) OrElse Not handled.Add(f) Then Continue For
            Dim r As DialogResult, handler As Action(Of Form) = Nothing
            If msg IsNot Nothing Then
                Messages.Add(f.Text & ":" & CStr(msg.GetValue(f)))
                f.DialogResult = If(answers.TryDequeue(r), r, DialogResult.OK)
            ElseIf dialogs.TryDequeue(handler) Then
                f.BeginInvoke(handler, f)
            Else
                f.Close()
            End If
        Next
    End Sub
End Module
