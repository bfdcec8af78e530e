' Settings dialog that loads the file-type list from ftofind.mzc beside the executable into a list
' box, lets the user add or remove entries, and writes the whole list back on save. It also reads
' and writes a Recycle registry value under HKCU, which picks one of two radio buttons and sets
' Form1.Recycle_Items. Messages come from Form1.dlg1_tmps.
Imports System.IO

Namespace MzUltimateCleaner
Public Class Dialog1
    Dim lines As Integer

    Private Sub FormLoad() Handles MyBase.Load
        KryptonListBox1.Items.Clear()

        Try
            ' A missing or unreadable file is reported by the Catch, and the list box stays empty.
            Dim dblines() As String = File.ReadAllLines(Application.StartupPath & "\ftofind.mzc")
            For Each element As String In dblines
                KryptonListBox1.Items.Add(element)
                lines = lines + 1
            Next
        Catch
            MsgBox("Error! Corrupted database. Please, reinstall Gartalin Ultimate Cleaner.", MsgBoxStyle.Critical, Form1.Text)
        End Try

        Try

            Dim value As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", "0")
            ' Any value other than "1", including Nothing when the key is absent, selects the
            ' second radio button.
            If value = "1" Then
                KryptonRadioButton1.Checked = True
            Else
                KryptonRadioButton2.Checked = True
            End If

        Catch

        End Try
    End Sub

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub KryptonButton4_Click() Handles KryptonButton4.Click
        KryptonListBox1.Items.Remove(KryptonListBox1.SelectedItem)
    End Sub

    Private Sub KryptonButton3_Click() Handles KryptonButton3.Click
        ' Entries must be non-empty and start with a dot, so ".tmp" passes and "tmp" is rejected.
        If KryptonTextBox1.Text = "" Or KryptonTextBox1.Text.StartsWith(".") = False Then
            MsgBox(Form1.dlg1_tmps(2), vbCritical, Form1.Text)
            Exit Sub
        Else
            Dim element As String

            ' Rejects an entry whose text exactly equals one already listed.
            For Each element In KryptonListBox1.Items
                If element = KryptonTextBox1.Text Then
                    MsgBox(Form1.dlg1_tmps(3), MsgBoxStyle.Information, Form1.Text)
                    Exit Sub
                End If

            Next
        End If

        KryptonListBox1.Items.Add(KryptonTextBox1.Text)
        MsgBox(Form1.dlg1_tmps(4), MsgBoxStyle.Information, Form1.Text)
    End Sub

    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click
        Try
            ' A failed delete is ignored because CreateText replaces the file anyway.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\ftofind.mzc")
        Catch
        End Try

        ' Each item is written as one line, in list order, which is the format FormLoad reads
        ' back.
        Using sw As StreamWriter = File.CreateText(Application.StartupPath & "\ftofind.mzc")
            For i As Integer = 0 To KryptonListBox1.Items.Count - 1
                sw.WriteLine(KryptonListBox1.Items.Item(i))
            Next
        End Using

        If KryptonRadioButton1.Checked = True Then
            ' The value "1" or "0" is stored as a DWord.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", "1", Microsoft.Win32.RegistryValueKind.DWord)
            Form1.Recycle_Items = True
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", "0", Microsoft.Win32.RegistryValueKind.DWord)
            Form1.Recycle_Items = False
        End If

        MsgBox(Form1.dlg1_tmps(1), vbInformation, Form1.Text)
        Me.Close()
    End Sub
End Class
End Namespace
