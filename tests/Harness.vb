Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The forms share one display connection, which is not safe for two tests at once.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs on a thread of its own, where the program's default form instances (My.Forms)
''' are new, as they are at the program's start.
''' </summary>
Public Module Harness
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer

    Public Sub OnUIThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                         For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                             f.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(120000) Then Throw New TimeoutException()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>What the programs that the action starts write on standard output.</summary>
    Public Function OutputOf(ByVal action As Action) As String
        Dim file = IO.Path.GetTempFileName()
        Dim saved = dup(1)
        Using capture As New IO.FileStream(file, IO.FileMode.Create)
            dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                action()
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Public Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>Writes a file of the given size, and the folders it lies in.</summary>
    Public Function MakeFile(ByVal folder As String, ByVal name As String, Optional ByVal size As Integer = 1) As String
        Dim file = IO.Path.Combine(folder, name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, New String("x"c, size))
        Return file
    End Function

    ''' <summary>A control of the form by its name, private ones too.</summary>
    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Runs the body as OnUIThread does, with the main window shown and its modal windows answered.</summary>
    Public Sub WithMainWindow(ByVal body As Action(Of MzUltimateCleaner.Form1, Modals))
        OnUIThread(Sub()
                       Using modals As New Modals
                           Dim main = My.Forms.MzUltimateCleaner_Form1
                           main.Show()
                           body(main, modals)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Waits until the condition holds, for 60 seconds at most, handling the window's messages
    ''' meanwhile: the scan's thread hands its changes to the window through them.
    ''' </summary>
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
    Private failure As ExceptionDispatchInfo
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Public Sub Answer(Of T As Form)(ByVal action As Action(Of T))
        answers.Enqueue(Sub(f) action(CType(f, T)))
    End Sub

    Private Sub Tick() Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                ' A dialog may be shown again: it is new then.
                AddHandler f.VisibleChanged, Sub() handled.Remove(f)
                Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
                Dim action As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Sub(w) w.Close())
                ' Run after this tick, so that a window the answer opens is answered too.
                f.BeginInvoke(Sub()
                                  Try
                                      action(f)
                                  Catch ex As Exception
                                      failure = ExceptionDispatchInfo.Capture(ex)
                                      f.Close()
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        If failure IsNot Nothing Then failure.Throw()
    End Sub
End Class
