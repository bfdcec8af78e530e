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


End Module
End Namespace
