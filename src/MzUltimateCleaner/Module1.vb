Option Strict Off
Option Explicit On
Namespace MzUltimateCleaner
Module Module1

#Region "Recycle Bin"
    Private Structure SHFILEOPSTRUCT
        Dim hwnd As Integer
        Dim wFunc As Integer
        Dim pFrom As String
        Dim pTo As String
        Dim fFlags As Short
        Dim fAnyOperationsAborted As Boolean
        Dim hNameMappings As Integer
        Dim lpszProgressTitle As String

    End Structure
    Private Declare Function SHFileOperation Lib "shell32.dll" Alias "SHFileOperationA" (ByRef lpFileOp As SHFILEOPSTRUCT) As Integer

    Const FO_DELETE As Short = 3
    Const FOF_ALLOWUNDO As Short = 64
    Const FOF_NOCONFIRMATION As Short = 16
    Const FOF_SILENT As Short = 4
    Const FOF_NOERRORUI As Short = 1024

    Public Function Recycle1(ByRef sPath As String) As Integer
        Dim Action As SHFILEOPSTRUCT
        Action.wFunc = FO_DELETE
        ' The shell reads pFrom as a list ended by two nulls; marshaling adds one, and this
        ' appended null supplies the second.
        Action.pFrom = sPath & vbNullChar
        Action.pTo = vbNullChar
        ' ALLOWUNDO recycles instead of deleting; the other flags suppress confirmation, progress
        ' and error dialogs.
        Action.fFlags = FOF_ALLOWUNDO Or FOF_NOCONFIRMATION Or FOF_SILENT Or FOF_NOERRORUI
        Action.lpszProgressTitle = ""
        Try
            SHFileOperation(Action)
        Catch
        End Try
        Return 0
    End Function

#End Region 'Recycle Bin

    ''' <summary>
    ''' Runs the work on the thread that made the control, and waits for it: the scans run on a thread
    ''' of their own. Once that thread is being stopped nothing more is handed on, since the window may
    ''' be closing and would never run it.
    ''' </summary>
    Public Function On_Window(ByVal target As Control, ByVal work As [Delegate], ByVal ParamArray args() As Object) As Object
        If Not Stopping() Then Return target.Invoke(work, args)
        Return Nothing
    End Function

    ''' <summary>
    ''' True on a scan's thread once Stop Scan or closing has aborted it. Under Mono, On Error Resume
    ''' Next catches the abort again and again, so the scan has to look for itself.
    ''' </summary>
    Public Function Stopping() As Boolean
        Return (Threading.Thread.CurrentThread.ThreadState And Threading.ThreadState.AbortRequested) <> 0
    End Function

    ''' <summary>Sets a property of a control through On_Window.</summary>
    Public Sub Set_Value(ByVal target As Control, ByVal name As String, ByVal value As Object)
        On_Window(target, New Func(Of Object, String, CallType, Object(), Object)(AddressOf CallByName), target, name, CallType.Let, New Object() {value})
    End Sub


End Module
End Namespace
