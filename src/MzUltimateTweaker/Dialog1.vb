' Lets the user edit a list of file extensions, kept one per line in ftofind.mzc in the current
' directory, and a recycle option kept in options.mzc. Loading fills the list box and radio
' buttons from both files. Adding and removing change only the list box, and nothing reaches disk
' until the apply handler rewrites both files.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace MzUltimateTweaker
Public Class Dialog1
    Dim lines As Integer
    Private Sub FormLoad() Handles MyBase.Load

        Try
            Dim extensions() As String = File.ReadAllLines(My.Computer.FileSystem.CurrentDirectory + "\ftofind.mzc") 'arunca in array toate strings din fisier
            For Each line As String In extensions
                Me.KryptonListBox1.Items.Add(line) 'le liniste
                lines += 1
            Next
        Catch
            ' ReadAllLines reads the whole file before any item is added, so a missing or
            ' unreadable file leaves the list empty.
            MsgBox("Error! Corrupted database. Please, reinstall Gartalin Ultimate Cleaner.", MsgBoxStyle.Critical, "Gartalin Ultimate Cleaner")
        End Try

        Try
            Dim opt As String = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc") 'incarca optiuni
            ' Any text containing "true", such as the "Recycle=true" written on apply, selects the
            ' first option. If the file is missing, the error is swallowed and neither button is
            ' set here.
            If opt.Contains("true") Then
                KryptonRadioButton1.Checked = True
            Else
                KryptonRadioButton2.Checked = True
            End If
        Catch
        End Try

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub KryptonButton4_Click() Handles KryptonButton4.Click
        Me.KryptonListBox1.Items.Remove(Me.KryptonListBox1.SelectedItem)
    End Sub

    Private Sub KryptonButton3_Click() Handles KryptonButton3.Click

        ' Only text that starts with a dot, such as ".tmp", is accepted.
        If KryptonTextBox1.Text = "" Or Not KryptonTextBox1.Text.StartsWith(".") Then
            MsgBox("Error! Please, enter a valid extension.", MsgBoxStyle.Critical, "Gartalin Ultimate Cleaner")
        Else
            For Each itm As String In KryptonListBox1.Items
                ' The comparison is case-sensitive, so ".TMP" is added even when ".tmp" is already
                ' listed.
                If itm = KryptonTextBox1.Text Then
                    MsgBox("This extension already exists in extension list!", MsgBoxStyle.Information, "Gartalin Ultimate Cleaner")
                    Exit Sub
                End If
            Next
            KryptonListBox1.Items.Add(KryptonTextBox1.Text)
            MsgBox("Extension added! You must click the 'Apply' button, to save changes!", MsgBoxStyle.Information, "Gartalin Ultimate Cleaner")
        End If

    End Sub

    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click


        Try
            'salveaza in ftofind.mzc
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.CurrentDirectory + "\ftofind.mzc")
        Catch
        End Try

        ' CreateText starts a new file, which is then filled with the list box items in display
        ' order.
        Using sw As StreamWriter = File.CreateText(My.Computer.FileSystem.CurrentDirectory + "\ftofind.mzc")
            For i As Integer = 0 To KryptonListBox1.Items.Count - 1
                sw.WriteLine(KryptonListBox1.Items(i))
            Next
        End Using


        Try
            'salveaza optiuni
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.CurrentDirectory + "\options.mzc", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
        Catch
        End Try

        If KryptonRadioButton1.Checked Then
            ' WriteAllText appends here, so the delete above is what keeps the file to one value.
            ' If that delete failed, the new text lands after the old one, and load's
            ' Contains("true") would still match an earlier "true".
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc", "Recycle=true", True)
        Else
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc", "Recycle=false", True)
        End If
        MsgBox("Changes saved successfully!", MsgBoxStyle.Information, "Gartalin Ultimate Cleaner")
    End Sub

End Class
End Namespace
