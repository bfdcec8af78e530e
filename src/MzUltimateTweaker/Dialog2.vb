' Runs a privacy-cleaning dialog: the click handler walks a fixed set of list entries and, for
' each checked one, updates a status label and a progress bar, then calls one cleaning routine.
' The Firefox routines delete matching files under the local application data folder. The Internet
' Explorer routines each launch the same Internet Options control panel entry with a different
' numeric argument. The rest flush the DNS cache, remove a registry list, empty the recycle bin or
' clear the Recent folder. The load handler fills the path field that the Firefox routines read,
' so it must run before the button is clicked.
Imports Microsoft.Win32

Namespace MzUltimateTweaker
Public Class Dialog2
    ''' <summary>
    ''' This is the Ansi entry point, so the root path is marshalled as an Ansi string.
    ''' </summary>
    Private Declare Function SHEmptyRecycleBin Lib "shell32.dll" Alias "SHEmptyRecycleBinA" (ByVal hwnd As Int32, _
    ByVal pszRootPath As String, _
    ByVal dwFlags As Int32) As Int32

    Dim systemRoot As String
    ''' <summary>
    ''' Set once in Dialog2_Load; all four Firefox routines build their search roots from it.
    ''' </summary>
    Dim localApplicationData As String
    'Mozilla Firefox
    Private Sub MozillaTemp()
        ' The outer Try catches a missing Profiles folder, which makes GetDirectories throw; the
        ' inner Try per file lets a locked cache file be skipped.
        Try
            ' Every directory named Cache at any depth below Profiles is visited, but only files
            ' directly inside it are deleted, so subfolders of a cache are left.
            For Each folder_ As String In My.Computer.FileSystem.GetDirectories(localApplicationData & "\Mozilla\Firefox\Profiles", FileIO.SearchOption.SearchAllSubDirectories, "Cache")
                For Each file As String In My.Computer.FileSystem.GetFiles(folder_, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                    Try
                        FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                    Catch : End Try
                Next
            Next
        Catch : End Try
    End Sub
    Private Sub MozillaHistory()
        Try
            ' The inner Try lets a file that fails to delete be skipped without stopping the rest.
            For Each file As String In My.Computer.FileSystem.GetFiles(localApplicationData & "\Mozilla", FileIO.SearchOption.SearchAllSubDirectories, "history.dat")
                Try
                    FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch : End Try
            Next
        Catch : End Try
    End Sub
    Private Sub MozillaForm()
        Try
            ' This follows the same pattern as MozillaHistory: the file name is the search pattern
            ' and the whole Mozilla folder is searched recursively.
            For Each file As String In My.Computer.FileSystem.GetFiles(localApplicationData & "\Mozilla", FileIO.SearchOption.SearchAllSubDirectories, "formhistory")
                Try
                    FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch : End Try
            Next
        Catch : End Try
    End Sub
    Private Sub MozillaCookies()
        Try
            For Each file As String In My.Computer.FileSystem.GetFiles(localApplicationData & "\Mozilla", FileIO.SearchOption.SearchAllSubDirectories, "cookies")
                Try
                    FileIO.FileSystem.DeleteFile(file, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch : End Try
            Next
        Catch : End Try
    End Sub
    'IE
    Private Sub IETemp()
        ' Shell waits for RunDll32 to exit, so the click handler does not move on until this
        ' finishes. The five IE routines differ only in the number passed. None of them has a Try,
        ' so a failure to start the process reaches the click handler.
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 8", AppWinStyle.Hide, True)
    End Sub
    Private Sub IECookies()
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 2", AppWinStyle.Hide, True)
    End Sub
    Private Sub IEHistoryIE()
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 1", AppWinStyle.Hide, True)
    End Sub
    Private Sub IEPasswords()
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 32", AppWinStyle.Hide, True)

    End Sub
    Private Sub IEFormData()
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 16", AppWinStyle.Hide, True)

    End Sub
    'MISC
    Private Sub CleanDNS()
        Try
            ' The wait keeps the steps sequential, and any failure to launch ipconfig is ignored.
            Shell("ipconfig /flushdns", AppWinStyle.Hide, True)
        Catch : End Try
    End Sub
    Private Sub CleanWMP()
        Try
            ' The key is opened writable under HKLM. If it is absent, OpenSubKey returns Nothing
            ' and DeleteSubKey throws; that exception, like a denied write, is swallowed by the
            ' Catch.
            Using key As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\MediaPlayer\Player", True)
                ' False means a missing RecentFileList is not treated as an error.
                key.DeleteSubKey("RecentFileList", False)
            End Using
        Catch : End Try
    End Sub
    Private Sub CleanRecent()
        Try
            ' Only the top level of the Recent folder is cleared.
            For Each filename As String In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent), FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                Try
                    FileIO.FileSystem.DeleteFile(filename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Catch : End Try
            Next
        Catch : End Try
    End Sub
    Private Sub Dialog2_Load() Handles MyBase.Load
        ListView1.BringToFront()
        ' Left(…, 3) keeps only the drive root, e.g. "C:\Windows\system32" becomes "C:\"; where there is
        ' no system folder (Mono) it gives "".
        systemRoot = Strings.Left(Environment.GetFolderPath(Environment.SpecialFolder.System), 3)
        localApplicationData = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    End Sub
    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click
        ' Hiding the list and disabling the button keep the DoEvents calls below from letting the
        ' user change the selection or start a second run.
        ListView1.Visible = False
        KryptonButton1.Enabled = False
        ProgressBar1.Minimum = 0
        ' Maximum equals the number of checked items, and each checked block steps once. For
        ' example, 3 checked items take the bar from 0 to 1 to 2 to 3. Because the step comes
        ' before the work, the bar is full while the last task still runs. With nothing checked,
        ' the maximum is 0, no block runs and the success message still appears.
        ProgressBar1.Maximum = ListView1.CheckedItems.Count
        ProgressBar1.Value = 0
        ProgressBar1.Step = 1
        Application.DoEvents()
        Me.Refresh()

        ' Items are addressed by fixed index, so the list must hold at least 13 entries in this
        ' layout. Blocks run in the order written here, not in index order: 4 runs before 3, 8
        ' before 7, and 11 before 9 and 10.
        If ListView1.Items(0).Checked = True Then
            KryptonLabel3.Text = "IE Temporary Files..."
            ' DoEvents plus Refresh repaint the label now, because the cleaning call that follows
            ' blocks the UI thread until it returns.
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            IETemp()
        End If

        If ListView1.Items(1).Checked = True Then
            KryptonLabel3.Text = "IE Cookies..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            IECookies()
        End If

        If ListView1.Items(2).Checked = True Then
            KryptonLabel3.Text = "IE history..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            IEHistoryIE()
        End If

        If ListView1.Items(4).Checked = True Then
            KryptonLabel3.Text = "IE Form Data..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            IEFormData()
        End If

        If ListView1.Items(3).Checked = True Then
            KryptonLabel3.Text = "IE Passwords..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            IEPasswords()
        End If

        If ListView1.Items(5).Checked = True Then
            KryptonLabel3.Text = "Firefox Temporary Files..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            MozillaTemp()
        End If

        If ListView1.Items(6).Checked = True Then
            KryptonLabel3.Text = "Firefox Cookies..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            MozillaCookies()
        End If

        If ListView1.Items(8).Checked = True Then
            KryptonLabel3.Text = "Firefox Form Data..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            MozillaForm()
        End If

        If ListView1.Items(7).Checked = True Then
            KryptonLabel3.Text = "Firefox Passwords..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            MozillaHistory()
        End If

        If ListView1.Items(11).Checked = True Then
            KryptonLabel3.Text = "DNS Cache..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            CleanDNS()
        End If

        If ListView1.Items(9).Checked = True Then
            KryptonLabel3.Text = "WMP Recent Files List..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            CleanWMP()
        End If

        If ListView1.Items(10).Checked = True Then
            KryptonLabel3.Text = "Emptying Recycle Bin..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            ' The handle is 0 and the root path is empty, which applies to the recycle bins of all
            ' drives (Mono cannot hand a Nothing string to a Declare). The return code is not checked.
            SHEmptyRecycleBin(0, "", 1)
        End If

        If ListView1.Items(12).Checked = True Then
            KryptonLabel3.Text = "Windows Recent Used Files..."
            Application.DoEvents()
            KryptonLabel3.Refresh()
            ProgressBar1.PerformStep()
            CleanRecent()
        End If

        ' This is reached only if no step threw. Errors swallowed inside the routines and the
        ' unchecked recycle bin result do not affect it.
        MsgBox("Traces cleaned successfully!", MsgBoxStyle.Information, "Gartalin Ultimate Cleaner")
        KryptonButton1.Enabled = True
        ListView1.Visible = True
        ListView1.BringToFront()
        ' The dialog closes after a run, so each opening allows one cleaning pass.
        Me.Close()
    End Sub

End Class
End Namespace
