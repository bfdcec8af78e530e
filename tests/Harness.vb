Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Each test runs on a thread of its own, where the program's default form instances (My.Forms)
''' are new, as they are at the program's start.
''' </summary>
Public Module Harness
    Public Sub OnUIThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>A control of the form by its name, private ones too.</summary>
    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Lets the window work until the condition holds, for 60 seconds at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(60)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub
End Module

''' <summary>
''' Answers the modal windows that the program opens, in the order they open: each answer gets the
''' window, and a window with no answer left is closed. Seen holds each window's text (for a message
''' box, its message).
''' </summary>
Public Class Modals
    Implements IDisposable
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New List(Of Form)
    Public ReadOnly Seen As New List(Of String)
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Public Sub Answer(ByVal action As Action(Of Form))
        answers.Enqueue(action)
    End Sub

    Private Sub Tick() Handles timer.Tick
        handled.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
                Dim action As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Sub(w) w.Close())
                ' Run after this tick, so that a window the answer opens is answered too.
                f.BeginInvoke(action, f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
