' Finds leftover files and lets the user delete them. A deep scan searches the checked fixed
' drives for file names that end in listed suffixes, and a quick scan looks through known
' temporary and cache folders. The deep scan runs Slow_Scan on the Thr thread and adds one
' ListView2 row per file through Add_Item. The quick scan runs on the window's thread: Fast_Scan
' calls Fast_Scan_Functions once per folder, and each folder gets one ListView3 summary row. Both
' scans list files through Readable_Files, and the delete handler reads back the paths, counts,
' sizes and search settings stored in those rows. Theme, language and the recycle choice are kept
' in the current user's registry.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Xml
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit

Namespace MzUltimateCleaner
Public Class Form1
    ''' <summary>
    ''' Handed ImageList1 and a file path by Add_Item, once for each file the deep scan finds.
    ''' </summary>
    Dim Icons As New ExtractIcons

    Private Declare Function ExtractIcon Lib "shell32.dll" Alias _
  "ExtractIconA" (ByVal hInst As IntPtr, ByVal lpszExeFileName _
  As String, ByVal nIconIndex As Integer) As IntPtr
    ''' <summary>
    ''' The deep-scan thread. It stays Nothing until the first deep scan, which is why On_Close
    ''' wraps its Abort in a Try.
    ''' </summary>
    Dim Thr As Thread
    ''' <summary>
    ''' Image index for the next ListView2 row. Slow_Scan resets it to 0, and Add_Item adds one per
    ''' row, so the nth file found points at image n-1.
    ''' </summary>
    Dim icon_index As Integer
    ''' <summary>
    ''' Files examined so far. The deep scan counts every file it tests, and the quick scan counts
    ''' every file it lists and shows that number as its running total.
    ''' </summary>
    Dim items_count As Double
    ''' <summary>
    ''' Matches found by the deep scan, shown on KryptonLabel9 as they come in.
    ''' </summary>
    Dim items_found As Double

    ''' <summary>
    ''' True when the registry value "Recycle" is "1". The delete handler then hands paths to
    ''' Module1.Recycle1 instead of deleting them outright.
    ''' </summary>
    Public Recycle_Items As Boolean
    ''' <summary>
    ''' Current language name, which is also the XML file name under Languages. The language menu
    ''' compares it with each item's text to tick the active one.
    ''' </summary>
    Public _Language_ As String
    Private xmlDoc As New System.Xml.XmlDocument()

    ''' <summary>
    ''' These arrays are filled by Load_Translation from slot 1 upward, and slot 0 is never set.
    ''' scan_modes holds the three captions of KryptonButton1 (start, new scan, stop), and the click
    ''' handler compares against them to pick its action.
    ''' </summary>
    Private scan_modes(3) As String
    Private scan_txts(3) As String
    Private dones(3) As String

    ''' <summary>
    ''' Public translated strings that Load_Translation fills for code outside this form to read.
    ''' dlg2_tmps(2), (3) and (10) also label some quick-scan rows.
    ''' </summary>
    Public dlg1_tmps(4) As String
    Public dlg2_tmps(12) As String

    ''' <summary>
    ''' Translated display names of the quick-scan folders, used in slots 1 to 11.
    ''' </summary>
    Private fmain_tmps(15) As String
    '---------------------------------------
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Diagnostics.Process.GetCurrentProcess.PriorityBoostEnabled = True

        ' Another running process with this executable's name makes the new instance close
        ' straight away, so only the first window stays.
        If Diagnostics.Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Me.Close()
            Exit Sub
        End If

        ' The deep-scan thread touches controls such as ListView1.CheckedItems and PB.Maximum
        ' directly. This setting stops WinForms from throwing for those cross-thread reads.
        CheckForIllegalCrossThreadCalls = False
        StartPanel.Visible = True
        ScanPanel.Visible = False
        ResultsPanel.Visible = False
        KryptonPanel1.Visible = False

        Dim str1 As String
        ' A missing value gives the default "0", so recycling is off unless "1" was stored.
        str1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", "0")
        If str1 = "1" Then
            Recycle_Items = True
        Else
            Recycle_Items = False
        End If

        ' The theme is applied before the translation, and the drive list is built last.
        ' Load_Translation can close the form when no language file loads.
        Load_Theme()
        _Language_ = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzUltimateCleaner_Language", "English")
        Load_Translation(_Language_)
        Find_HDD()
    End Sub
    '---------------------------------------
    Private Sub On_Close() Handles Me.FormClosing
        Try
            ' Stops a deep scan that is still running. When no scan was ever started, Thr is
            ' Nothing and the error is swallowed.
            Thr.Abort()
        Catch
        End Try
    End Sub
    '---------------------------------------
    Private Sub Find_HDD()
        Dim d As DriveInfo
        Dim itmx As ListViewItem
        For Each d In My.Computer.FileSystem.Drives
            ' Only fixed drives are listed, and each starts checked. SubItems(4) holds the root
            ' path, such as "C:\", which Slow_Scan searches.
            If d.DriveType = DriveType.Fixed Then
                Dim used_space As Integer
                ' This holds the used percentage; the free column shows 100 minus it. Example: 100
                ' GB total and 25.4 GB free gives Int(74.6) = 74, so the column shows 26%.
                used_space = Int(((d.TotalSize - d.TotalFreeSpace) / d.TotalSize) * 100)
                itmx = ListView1.Items.Add("(" & d.Name & ") " & d.VolumeLabel, 0)
                ' Sizes are shown in whole MB. For example, 500107862016 bytes / 1024 / 1024 =
                ' 476940.02, and Int gives 476940.
                itmx.SubItems.Add(Int(d.TotalSize / 1024 / 1024) & " " & "MB")
                itmx.SubItems.Add(Int(d.TotalFreeSpace / 1024 / 1024) & " " & "MB (" & 100 - used_space & "%)")
                itmx.SubItems.Add(d.DriveFormat)
                itmx.SubItems.Add(d.Name)
                itmx.Checked = True
            End If
        Next
    End Sub
    '---------------------------------------
    Private Sub Slow_Scan()
        ' This runs on its own thread, so each change to a control is made on the window's thread,
        ' through On_Window or Set_Value.
        On_Window(Me, New MethodInvoker(AddressOf ListView2.Items.Clear))
        ' Each scan starts with empty counters. Because icon_index returns to 0, the first row of
        ' the new list uses image 0 again.
        icon_index = 0
        items_count = 0
        items_found = 0
        Set_Value(PB, "Maximum", 0)
        Dim device As ListViewItem
        Dim folder As String
        Dim file As String
        Dim suffixes() As String
        Dim suffix As String
        For Each device In ListView1.CheckedItems
            ' The progress maximum is the number of top-level folders on all checked drives. PB
            ' steps once per top-level folder below, so two drives with 20 and 30 root folders
            ' give 50 steps.
            Set_Value(PB, "Maximum", PB.Maximum + (My.Computer.FileSystem.GetDirectories(device.SubItems(4).Text).Count))
        Next
        ' Each line of ftofind.mzc in the program folder is a name ending to look for. A missing
        ' file throws here, before On Error Resume Next takes effect.
        suffixes = System.IO.File.ReadAllLines(Application.StartupPath & "\ftofind.mzc")
        ' From here on a failing statement is skipped, and the scan carries on with the next one.
        On Error Resume Next
        For Each device In ListView1.CheckedItems
            Set_Value(KryptonLabel2, "Text", scan_txts(1) & " " & device.Text)
            On_Window(Me, New MethodInvoker(AddressOf KryptonLabel2.Refresh))
            For Each folder In My.Computer.FileSystem.GetDirectories(device.SubItems(4).Text)
                Set_Value(KryptonLabel3, "Text", scan_txts(2) & " " & folder)
                On_Window(Me, New MethodInvoker(AddressOf KryptonLabel3.Refresh))
                For Each file In Readable_Files(folder, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                    ' A scan that is being stopped ends here by itself (see Stopping).
                    If Stopping() Then Exit Sub
                    For Each suffix In suffixes
                        ' The comparison is case-sensitive. The Exit For makes sure a file that
                        ' ends in several listed suffixes is added and counted once.
                        If file.EndsWith(suffix) = True Then
                            On_Window(Me, New Action(Of Object)(AddressOf Add_Item), file)
                            items_found = items_found + 1
                            Set_Value(KryptonLabel9, "Text", scan_txts(3) & " " & items_found)
                            On_Window(Me, New MethodInvoker(AddressOf KryptonLabel9.Refresh))
                            Exit For
                        End If
                    Next
                    items_count = items_count + 1
                Next
                On_Window(Me, New MethodInvoker(AddressOf PB.PerformStep))
            Next
        Next
        ' The finished scan leaves the results panel showing ListView2 and puts the "new scan"
        ' caption on the button. End_Slow_Scan does the same when the user stops the scan.
        Set_Value(Me, "Cursor", Cursors.Arrow)
        Set_Value(KryptonButton1, "Text", scan_modes(2))
        Set_Value(ScanPanel, "Visible", False)
        Set_Value(StartPanel, "Visible", False)
        Set_Value(ResultsPanel, "Visible", True)
        Set_Value(ListView2, "Visible", True)
        Set_Value(ListView3, "Visible", False)
    End Sub
    '---------------------------------------
    Private Function Readable_Files(ByVal folder As String, ByVal search As FileIO.SearchOption, ByVal pattern As String) As List(Of String)
        ' The files that GetFiles gives, but a subfolder that cannot be read is left out by itself
        ' instead of failing the whole search.
        Dim found As New List(Of String)
        ' A deep scan that is being stopped ends its search here, as in Slow_Scan.
        If Stopping() Then Return found
        Try
            ' Top-level files are added first, then each subfolder's files depth-first. If
            ' GetDirectories fails after GetFiles succeeded, the files already added are kept. A
            ' subfolder that fails inside its own recursive call loses only its own files.
            found.AddRange(My.Computer.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, pattern))
            If search = FileIO.SearchOption.SearchAllSubDirectories Then
                For Each subfolder As String In My.Computer.FileSystem.GetDirectories(folder)
                    found.AddRange(Readable_Files(subfolder, search, pattern))
                Next
            End If
        Catch
        End Try
        Return found
    End Function
    '---------------------------------------
    Private Sub Add_Item(ByVal file1 As Object)
        Dim file1_info As IO.FileInfo
        ' Called on the window's thread through On_Window with the full path. The row's columns
        ' are name, size in KB, folder and full path, and the delete handler reads SubItems(1) and
        ' SubItems(3).
        file1_info = My.Computer.FileSystem.GetFileInfo(file1)
        Icons.Extract(ImageList1, file1)
        Dim itmx As ListViewItem
        itmx = ListView2.Items.Add(file1_info.Name, icon_index)
        ' A zero-length file shows "1". Any other size is whole KB truncated, so 3000 bytes gives
        ' Int(2.93) = 2.
        If Int(file1_info.Length) < 1 Then
            itmx.SubItems.Add("1")
        Else
            itmx.SubItems.Add(Int(file1_info.Length / 1024))
        End If
        itmx.SubItems.Add(file1_info.Directory.FullName)
        itmx.SubItems.Add(file1)
        icon_index = icon_index + 1
    End Sub
    '---------------------------------------
    Private Sub End_Slow_Scan()
        Cursor = Cursors.Arrow
        ' The thread is stopped where it is, and whatever it had already added to ListView2 stays
        ' in the results.
        Thr.Abort()
        KryptonButton1.Text = scan_modes(2)
        ScanPanel.Visible = False
        StartPanel.Visible = False
        ResultsPanel.Visible = True
        ListView2.Visible = True
        ListView3.Visible = False
    End Sub
    '---------------------------------------
    Private Sub Fast_Scan()
        ' Runs entirely on the window's thread. The button is disabled so it cannot be clicked
        ' again during the scan, and the DoEvents calls keep the window painting.
        items_count = 0
        KryptonButton1.Enabled = False
        ListView3.Items.Clear()
        ' Each Fast_Scan_Functions call steps PB once. End_Fast_Scan sets the bar to full whatever
        ' the final count of calls is.
        PB.Maximum = 17

        Application.DoEvents()

        ' After the pattern and search option come the image index and the group. Group 0 rows are
        ' pre-checked by End_Fast_Scan, while group 1 rows start unchecked. The last argument is
        ' "all", meaning files and then emptied subfolders go on delete, or "files", meaning files
        ' only.
        Fast_Scan_Functions(System.Environment.ExpandEnvironmentVariables("%windir%\Temp"), _
        fmain_tmps(1), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        0, 0, "all")

        Fast_Scan_Functions(My.Computer.FileSystem.SpecialDirectories.Temp, _
        fmain_tmps(2), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        1, 0, "all")

        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), _
         fmain_tmps(3), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
         2, 0, "files")

        ' Left(…, 3) keeps the drive root, so "C:\Windows\system32" gives "C:\MSOCache"; where there is
        ' no system folder (Mono) it gives "", and the folder is then "MSOCache".
        Fast_Scan_Functions(Strings.Left(Environment.SystemDirectory, 3) & "MSOCache", _
        fmain_tmps(4), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        3, 1, "all")

        Fast_Scan_Functions(Environment.ExpandEnvironmentVariables("%windir%\Prefetch"), _
        fmain_tmps(5), "*.pf", FileIO.SearchOption.SearchAllSubDirectories, _
        4, 1, "files")

        ' Only files named KB*.log directly in the Windows folder are matched, and subfolders are
        ' not searched.
        Fast_Scan_Functions(Environment.ExpandEnvironmentVariables("%windir%"), _
        fmain_tmps(6), "KB*.log", FileIO.SearchOption.SearchTopLevelOnly, _
        5, 1, "files")

        Fast_Scan_Functions(Environment.ExpandEnvironmentVariables("%windir%\minidump"), _
        fmain_tmps(7), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        6, 1, "all")

        Fast_Scan_Functions(Environment.ExpandEnvironmentVariables("%windir%\Downloaded Installations"), _
        fmain_tmps(8), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        7, 0, "all")

        Fast_Scan_Functions(Environment.ExpandEnvironmentVariables("%windir%\SoftwareDistribution\Download"), _
        fmain_tmps(9), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
        8, 0, "all")

        Dim Moz_Dirs As String
        Try
            ' Every folder named Cache at any depth under the profiles folder gets its own row. A
            ' missing profiles folder throws, and the Try skips this source.
            For Each Moz_Dirs In My.Computer.FileSystem.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla\Firefox\Profiles", FileIO.SearchOption.SearchAllSubDirectories, "Cache")
                Fast_Scan_Functions(Moz_Dirs, _
                fmain_tmps(10), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
                9, 0, "all")
            Next
        Catch
        End Try

        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Google\Chrome\User Data\Default\Cache", _
        "Google Chrome" & " " & dlg2_tmps(2), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
         10, 0, "all")

        Dim Opera_Cache As String
        Try
            ' A missing key or value gives Nothing or "", and both compare equal to "" in VB. In
            ' either case the per-user roaming folder is used instead.
            Opera_Cache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Opera\Prefs\User Prefs", "Cache Directory4", "")
            If Opera_Cache = "" Then Opera_Cache = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Opera\Cache"

            Fast_Scan_Functions(Opera_Cache, _
            "Opera" & " " & dlg2_tmps(2), "*.*", FileIO.SearchOption.SearchAllSubDirectories, _
            11, 0, "all")
        Catch
        End Try

        ' Only files named cache.db are matched, at any depth below this folder.
        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Apple Computer\Safari", _
        "Safari" & " " & dlg2_tmps(2), "cache.db", FileIO.SearchOption.SearchAllSubDirectories, _
         17, 0, "files")

        ' Recent-items folders are searched at their top level only.
        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.Recent), _
        dlg2_tmps(10), "*.*", FileIO.SearchOption.SearchTopLevelOnly, _
        12, 0, "all")

        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Office\Recent", _
        "Office" & " " & dlg2_tmps(3), "*.*", FileIO.SearchOption.SearchTopLevelOnly, _
         13, 0, "all")

        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\MSN Messenger", _
        "MSN Messenger" & " " & fmain_tmps(11), "*.sqm", FileIO.SearchOption.SearchTopLevelOnly, _
        14, 0, "files")

        Fast_Scan_Functions(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Macromedia\Flash Player\", _
        "Adobe Flash Player" & " " & dlg2_tmps(3), "*.sol", FileIO.SearchOption.SearchAllSubDirectories, _
          15, 0, "files")

        End_Fast_Scan()
    End Sub
    '---------------------------------------
    Private Sub Fast_Scan_Functions(ByVal Dir_Name As Object, ByVal Display_Name As Object, ByVal Extens As Object, _
                                      ByVal Search_Opt As Object, ByVal List_Icon As Object, ByVal Lvi_Group As Object, ByVal What_to_Delete As Object)
        On Error Resume Next
        Dim cnt As Double = 0
        Dim len As Double = 0
        ' The drive label always reads "C:\", whichever folder is being scanned.
        KryptonLabel2.Text = scan_txts(1) & " " & "C:\"
        KryptonLabel2.Refresh()
        KryptonLabel3.Text = scan_txts(2) & " " & Dir_Name
        KryptonLabel3.Refresh()

        Application.DoEvents()
        Dim cache_file As String
        ' A missing or unreadable folder gives an empty list, so it adds no row, but PB still
        ' steps below.
        For Each cache_file In Readable_Files(Dir_Name, Search_Opt, Extens)
            items_count = items_count + 1
            KryptonLabel9.Text = scan_txts(3) & " " & items_count
            KryptonLabel9.Refresh()
            Application.DoEvents()
            Dim cache_file_info As IO.FileInfo
            cache_file_info = My.Computer.FileSystem.GetFileInfo(cache_file)
            ' len adds up bytes and cnt counts files for this source only, while items_count keeps
            ' the total across all sources.
            len = len + cache_file_info.Length
            cnt = cnt + 1
        Next
        If cnt > 0 Then

            Dim itmx As ListViewItem
            ' Columns 0 to 6 are name, file count, size in MB, folder, what to delete, search
            ' option and pattern. The delete handler repeats the search from columns 3, 5 and 6.
            itmx = ListView3.Items.Add(Display_Name, List_Icon)
            itmx.SubItems.Add(cnt)
            ' Whole MB under 2 shows as "1". For example, 1.9 MB gives Int = 1 and so "1", and 5.7
            ' MB shows "5".
            If Int((len / 1024) / 1024) <= 1.5 Then
                itmx.SubItems.Add("1")
            Else
                itmx.SubItems.Add(Int((len / 1024) / 1024))
            End If
            itmx.SubItems.Add(Dir_Name)
            itmx.SubItems.Add(What_to_Delete)
            ' The search option is stored as text, and the delete handler converts it back when it
            ' passes SubItems(5) to Readable_Files.
            itmx.SubItems.Add(Search_Opt)
            itmx.SubItems.Add(Extens)
            itmx.Group = ListView3.Groups(Lvi_Group)
        End If
        PB.PerformStep()
    End Sub
    '---------------------------------------
    Private Sub End_Fast_Scan()
        ' Sets the bar to full however many steps ran. The Mozilla loop makes the number of steps
        ' vary with the number of cache folders found.
        PB.Value = PB.Maximum
        Cursor = Cursors.Arrow
        KryptonButton1.Text = scan_modes(2)
        ScanPanel.Visible = False
        StartPanel.Visible = False
        ResultsPanel.Visible = True
        ListView2.Visible = False
        ListView3.Visible = True
        KryptonButton1.Enabled = True
        Dim itm As ListViewItem
        ' Only the first group's rows are checked. Group 1 rows stay unchecked until the user
        ' checks them.
        For Each itm In ListView3.Groups(0).Items
            itm.Checked = True
        Next
    End Sub
    '---------------------------------------
    Private Sub KryptonButton1_ScanButton() Handles KryptonButton1.Click
        PB.Value = 0
        ' With no drive checked and the quick scan off, the warning shows, but the method returns
        ' only when the button has its start caption. A stop or new-scan click still goes on to
        ' its branch.
        If ListView1.CheckedItems.Count = 0 And KryptonCheckBox2.Checked = False Then
            KryptonMessageBox.Show("Please, check at least one drive to scan for temporary files.", "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            If KryptonButton1.Text = scan_modes(1) Then Exit Sub
        End If
        ' The caption works as the state: scan_modes(1) starts a scan, scan_modes(3) stops a deep
        ' scan, and scan_modes(2) returns to the start panel. A caption that matches none of them
        ' does nothing.
        If KryptonButton1.Text = scan_modes(1) Then
            KryptonLabel2.Text = scan_txts(1)
            KryptonLabel3.Text = scan_txts(2)
            KryptonLabel9.Text = scan_txts(3) & " 0"
            KryptonButton1.Text = scan_modes(3)
            ScanPanel.Visible = True
            StartPanel.Visible = False
            ResultsPanel.Visible = False
            Cursor = Cursors.AppStarting
            ' The quick scan runs here on the window's thread and ends by itself. The deep scan
            ' runs on a new thread so that this button can still be clicked to stop it.
            If KryptonCheckBox2.Checked = True Then
                Fast_Scan()
            Else
                Thr = New Thread(AddressOf Slow_Scan)
                Thr.Start()
            End If
        ElseIf KryptonButton1.Text = scan_modes(3) Then
            End_Slow_Scan()
        ElseIf KryptonButton1.Text = scan_modes(2) Then
            KryptonButton1.Text = scan_modes(1)
            ScanPanel.Visible = False
            StartPanel.Visible = True
            ResultsPanel.Visible = False
        End If
    End Sub
    '---------------------------------------
    Private Sub KryptonButton2_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub
    '---------------------------------------
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub
    '---------------------------------------
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    '---------------------------------------
    Private Sub ScanOptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ScanOptionsToolStripMenuItem.Click
        Dialog1.ShowDialog()
    End Sub
    '---------------------------------------
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        LanguageToolStripMenuItem.DropDownItems.Clear()
        Dim FileNames As String
        Dim lang_menu As ToolStripMenuItem
        Try
            For Each FileNames In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Languages", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
                ' This reuses the shared xmlDoc. Load_Translation always reloads its own file
                ' before reading, so overwriting the document here has no effect on it.
                xmlDoc.Load(FileNames)
                ' A file is listed only if it has exactly one MzUltimateTools/MzUltimateCleaner
                ' node. Its menu text is the file name without ".xml", which is the name
                ' Load_Translation builds the path back from.
                If xmlDoc.SelectNodes("MzUltimateTools/MzUltimateCleaner").Count = 1 Then
                    LanguageToolStripMenuItem.DropDownItems.Add(My.Computer.FileSystem.GetFileInfo(FileNames).Name.Replace(".xml", ""))
                End If
            Next
        Catch
        End Try

        Try
            ' The theme and language ticks are refreshed each time the menu opens, so they follow
            ' changes made since the last opening.
            Check_Theme()
        Catch
        End Try

        Try
            For Each lang_menu In LanguageToolStripMenuItem.DropDownItems
                If lang_menu.Text = _Language_ Then
                    lang_menu.Checked = True
                    Exit For
                End If
            Next
        Catch
        End Try
    End Sub
    '---------------------------------------
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' Arguments are the product name, version and language, each prefixed with "-". Wait is
        ' True with a timeout of -1, so this form waits until the hidden updater process exits.
        Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_, AppWinStyle.Hide, True, -1)
    End Sub
    '---------------------------------------
    Private Sub LanToolStripMenuItem_Click(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LanguageToolStripMenuItem.DropDownItemClicked
        ' The choice is saved so that the next start loads the same language.
        _Language_ = e.ClickedItem.Text
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzUltimateCleaner_Language", e.ClickedItem.Text)
        Load_Translation(e.ClickedItem.Text)
        ' Load_Translation has just set the start caption. Switching to the "new scan" caption and
        ' clicking takes the branch that shows the start panel again.
        KryptonButton1.Text = scan_modes(2)
        KryptonButton1.PerformClick()
    End Sub
    '---------------------------------------
    Private Sub Change_Theme(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ThemeToolStripMenuItem.DropDownItemClicked
        ' The clicked item's text is stored as the theme name, so it must equal one of
        ' Load_Theme's strings exactly; any other text applies the default palette.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzUltimateCleaner_Theme", e.ClickedItem.Text)
        Load_Theme()
    End Sub
    '---------------------------------------
    Private Sub Check_Theme()
        ' All eleven items are cleared first, so at most one stays ticked. A palette mode with no
        ' branch below leaves none ticked.
        Office2010BlueToolStripMenuItem.Checked = False
        Office2010BlackToolStripMenuItem.Checked = False
        Office2010SilverToolStripMenuItem.Checked = False
        Office2007BlueToolStripMenuItem.Checked = False
        Office2007BlackToolStripMenuItem.Checked = False
        Office2007SilverToolStripMenuItem.Checked = False
        SparkleToolStripMenuItem.Checked = False
        SparkleOrangeToolStripMenuItem.Checked = False
        SparklePurpleToolStripMenuItem.Checked = False
        Office2003ToolStripMenuItem.Checked = False
        ProfessionalSystemToolStripMenuItem.Checked = False
        If KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue Then
            Office2010BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black Then
            Office2010BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver Then
            Office2010SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue Then
            Office2007BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black Then
            Office2007BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver Then
            Office2007SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue Then
            SparkleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange Then
            SparkleOrangeToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple Then
            SparklePurpleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003 Then
            Office2003ToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem Then
            ProfessionalSystemToolStripMenuItem.Checked = True
        End If
    End Sub
    '---------------------------------------
    Private Sub Load_Theme()
        Dim Theme As String
        ' The default name is used when the value is missing, and any stored name not matched
        ' below also falls back to the same palette.
        Theme = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzUltimateCleaner_Theme", "Office 2010 - Blue")
        If Theme = "Office 2007 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        ElseIf Theme = "Office 2007 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver
        ElseIf Theme = "Office 2007 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black
        ElseIf Theme = "Office 2010 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        ElseIf Theme = "Office 2010 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        ElseIf Theme = "Office 2010 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black
        ElseIf Theme = "Sparkle - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
        ElseIf Theme = "Sparkle - Orange" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange
        ElseIf Theme = "Sparkle - Purple" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple
        ElseIf Theme = "Professional - Office 2003" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        ElseIf Theme = "Professional - System" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
        Else
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        End If
    End Sub
    '---------------------------------------
    Private Sub Load_Translation(ByVal Language As Object)
        ' Counts failed loads. The first failure warns and retries with English, and a second
        ' failure reports a fatal error and closes the form.
        Dim attemps As Integer = 0
Check_Lang:
        Try
            If attemps = 2 Then
                KryptonMessageBox.Show("Fatal error while loading language file (" & Language & ")", "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            Else
                ' An empty or Nothing language means English. For example, "French" is read from
                ' Languages\French.xml in the program folder.
                If Language = "" Or Language Is Nothing Then Language = "English"

                Dim lang_path As String
                lang_path = Application.StartupPath & "\Languages\" & Language & ".xml"
                xmlDoc.Load(lang_path)
                Dim nodeTemp As XmlNode

                ' Any missing element makes Item return Nothing, so .InnerText throws and the
                ' whole language falls back to English. If a file has two matching nodes, the
                ' second one's texts win.
                For Each nodeTemp In xmlDoc.SelectNodes("MzUltimateTools/MzUltimateCleaner")

                    KryptonLinkLabel1.Text = nodeTemp.Item("about").InnerText
                    KryptonLabel1.Text = nodeTemp.Item("psc").InnerText
                    ListView1.Columns(0).Text = nodeTemp.Item("cola1").InnerText
                    ListView1.Columns(1).Text = nodeTemp.Item("cola2").InnerText
                    ListView1.Columns(2).Text = nodeTemp.Item("cola3").InnerText
                    ListView1.Columns(3).Text = nodeTemp.Item("cola4").InnerText
                    KryptonCheckBox2.Text = nodeTemp.Item("intl").InnerText

                    KryptonButton3.Text = nodeTemp.Item("opt").InnerText
                    KryptonButton10.Text = nodeTemp.Item("trs").InnerText

                    KryptonButton2.Text = nodeTemp.Item("cls").InnerText

                    ' These three captions are what the scan button compares against, so they must
                    ' differ from each other for its branches to be told apart.
                    scan_modes(1) = nodeTemp.Item("scan").InnerText
                    scan_modes(2) = nodeTemp.Item("nscan").InnerText
                    scan_modes(3) = nodeTemp.Item("sscan").InnerText

                    KryptonButton1.Text = nodeTemp.Item("scan").InnerText

                    KryptonHeader1.Values.Description = nodeTemp.Item("inp").InnerText
                    scan_txts(1) = nodeTemp.Item("curd").InnerText
                    scan_txts(2) = nodeTemp.Item("curf").InnerText
                    scan_txts(3) = nodeTemp.Item("ffound").InnerText
                    KryptonLabel2.Text = nodeTemp.Item("curd").InnerText
                    KryptonLabel3.Text = nodeTemp.Item("curf").InnerText
                    KryptonLabel9.Text = nodeTemp.Item("ffound").InnerText
                    KryptonLabel6.Text = nodeTemp.Item("totp").InnerText

                    KryptonLabel4.Text = nodeTemp.Item("tfound").InnerText
                    ListView3.Columns(0).Text = nodeTemp.Item("colb1").InnerText
                    ListView3.Columns(1).Text = nodeTemp.Item("colb2").InnerText
                    ListView3.Columns(2).Text = nodeTemp.Item("colb3").InnerText
                    ListView3.Groups(0).Header = nodeTemp.Item("colba").InnerText
                    ListView3.Groups(1).Header = nodeTemp.Item("colbb").InnerText
                    KryptonButton4.Text = nodeTemp.Item("sall").InnerText
                    KryptonButton5.Text = nodeTemp.Item("snone").InnerText
                    KryptonButton6.Text = nodeTemp.Item("dsel").InnerText

                    ListView2.Columns(0).Text = nodeTemp.Item("colc1").InnerText
                    ListView2.Columns(1).Text = nodeTemp.Item("colc2").InnerText
                    ListView2.Columns(2).Text = nodeTemp.Item("colc3").InnerText
                    dones(1) = nodeTemp.Item("done1").InnerText
                    dones(2) = nodeTemp.Item("done2").InnerText
                    dones(3) = nodeTemp.Item("done3").InnerText


                    ScanOptionsToolStripMenuItem.Text = nodeTemp.Item("sopts").InnerText
                    LanguageToolStripMenuItem.Text = nodeTemp.Item("lang").InnerText
                    ThemeToolStripMenuItem.Text = nodeTemp.Item("thm").InnerText
                    CheckForUpdatesToolStripMenuItem.Text = nodeTemp.Item("updts").InnerText
                    AboutToolStripMenuItem.Text = nodeTemp.Item("about").InnerText
                    ExitToolStripMenuItem.Text = nodeTemp.Item("exit").InnerText

                    ' Dialog1 and Dialog2 are translated through their default instances, before
                    ' either is shown.
                    Dialog1.Text = nodeTemp.Item("opt").InnerText
                    Dialog1.KryptonLabel1.Text = nodeTemp.Item("ffindb").InnerText
                    Dialog1.KryptonLabel2.Text = nodeTemp.Item("extn").InnerText
                    Dialog1.KryptonLabel3.Text = nodeTemp.Item("ex").InnerText & " " & ".tmp"
                    Dialog1.KryptonButton3.Text = nodeTemp.Item("addnew").InnerText
                    Dialog1.KryptonButton4.Text = nodeTemp.Item("rems").InnerText
                    Dialog1.GroupBox1.Text = nodeTemp.Item("dlta").InnerText
                    Dialog1.KryptonRadioButton1.Text = nodeTemp.Item("move").InnerText
                    Dialog1.KryptonRadioButton2.Text = nodeTemp.Item("perm").InnerText
                    Dialog1.KryptonButton1.Text = nodeTemp.Item("apply").InnerText
                    Dialog1.KryptonButton2.Text = nodeTemp.Item("cls").InnerText
                    dlg1_tmps(1) = nodeTemp.Item("saved").InnerText
                    dlg1_tmps(2) = nodeTemp.Item("errora").InnerText
                    dlg1_tmps(3) = nodeTemp.Item("errorb").InnerText
                    dlg1_tmps(4) = nodeTemp.Item("errorc").InnerText

                    Dialog2.Text = nodeTemp.Item("dlg2").InnerText
                    Dialog2.ListView1.Columns(0).Text = nodeTemp.Item("seltr").InnerText
                    Dialog2.ListView1.Groups(2).Header = nodeTemp.Item("oth").InnerText
                    Dialog2.KryptonButton1.Text = nodeTemp.Item("clnow").InnerText
                    Dialog2.KryptonLabel1.Text = nodeTemp.Item("clin").InnerText
                    Dialog2.KryptonLabel2.Text = nodeTemp.Item("curcln").InnerText
                    Dialog2.KryptonLabel5.Text = nodeTemp.Item("totp").InnerText
                    dlg2_tmps(1) = nodeTemp.Item("trdone").InnerText
                    dlg2_tmps(2) = nodeTemp.Item("tmp").InnerText
                    dlg2_tmps(3) = nodeTemp.Item("hst").InnerText
                    dlg2_tmps(4) = nodeTemp.Item("pass").InnerText
                    dlg2_tmps(5) = nodeTemp.Item("fdata").InnerText
                    dlg2_tmps(6) = nodeTemp.Item("oth").InnerText
                    dlg2_tmps(7) = nodeTemp.Item("wmp").InnerText
                    dlg2_tmps(8) = nodeTemp.Item("recl").InnerText
                    dlg2_tmps(9) = nodeTemp.Item("dns").InnerText
                    dlg2_tmps(10) = nodeTemp.Item("recu").InnerText
                    dlg2_tmps(11) = nodeTemp.Item("clin").InnerText
                    dlg2_tmps(12) = nodeTemp.Item("curcln").InnerText

                    fmain_tmps(1) = nodeTemp.Item("wintmp").InnerText
                    fmain_tmps(2) = nodeTemp.Item("utmp").InnerText
                    fmain_tmps(3) = nodeTemp.Item("intmp").InnerText
                    fmain_tmps(4) = nodeTemp.Item("off").InnerText
                    fmain_tmps(5) = nodeTemp.Item("pref").InnerText
                    fmain_tmps(6) = nodeTemp.Item("winlog").InnerText
                    fmain_tmps(7) = nodeTemp.Item("windmp").InnerText
                    fmain_tmps(8) = nodeTemp.Item("down").InnerText
                    fmain_tmps(9) = nodeTemp.Item("winupd").InnerText
                    fmain_tmps(10) = nodeTemp.Item("moz").InnerText
                    fmain_tmps(11) = nodeTemp.Item("msn").InnerText

                    KryptonLabel7.Text = nodeTemp.Item("dlting").InnerText

                Next
            End If

        Catch
            ' The message appears only after the first failure. Setting Language to English and
            ' jumping back retries the whole Try.
            If attemps = 0 Then KryptonMessageBox.Show("An error has occurred, while loading the language file. The default language file (English) will be loaded.", "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Language = "English"
            attemps = attemps + 1
            GoTo Check_Lang
        End Try
    End Sub
    '---------------------------------------
    Private Sub KryptonButton3_Options(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton3.Click
        ContextMenuStrip1.Show(KryptonButton3, 0, 0)
    End Sub
    '---------------------------------------
    Private Sub KryptonButton10_Traces(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton10.Click
        Dialog2.ShowDialog()
    End Sub
    '---------------------------------------
    Private Sub KryptonLinkLabel1_About(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonLinkLabel1.LinkClicked
        About.ShowDialog()
    End Sub
    '---------------------------------------
    Private Sub KryptonButton4_CheckAll(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton4.Click
        Dim itm1 As ListViewItem
        Dim itm2 As ListViewItem
        ' Acts only on whichever result list is showing, deep-scan files or quick-scan sources.
        If ListView2.Visible = True Then
            For Each itm1 In ListView2.Items
                itm1.Checked = True
            Next
        ElseIf ListView3.Visible = True Then
            For Each itm2 In ListView3.Items
                itm2.Checked = True
            Next
        End If
    End Sub
    '---------------------------------------
    Private Sub KryptonButton5_CheckNone(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton5.Click
        Dim itm1 As ListViewItem
        Dim itm2 As ListViewItem
        If ListView2.Visible = True Then
            For Each itm1 In ListView2.Items
                itm1.Checked = False
            Next
        ElseIf ListView3.Visible = True Then
            For Each itm2 In ListView3.Items
                itm2.Checked = False
            Next
        End If
    End Sub
    '---------------------------------------
    Private Sub KryptonButton6_Delete(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton6.Click
        KryptonPanel1.Visible = True
        KryptonPanel2.BringToFront()
        ' The bar starts at 1 with a maximum of the checked rows plus one, so each handled row
        ' moves it one step. For example, 3 checked rows give a maximum of 4, and the bar goes
        ' from 1 to 4.
        ProgressBar1.Value = 1
        If ListView3.Visible = True Then
            ProgressBar1.Maximum = ListView3.CheckedItems.Count + 1
        Else
            ProgressBar1.Maximum = ListView2.CheckedItems.Count + 1
        End If
        KryptonButton1.Enabled = False
        PB.Refresh()
        Application.DoEvents()

        Dim items_deleted As Double
        Dim space_cleared As Double
        items_deleted = 0
        space_cleared = 0
        If ListView2.Visible = True Then
            Dim files_to_recycle As System.Windows.Forms.ListViewItem
            For Each files_to_recycle In ListView2.CheckedItems
                Try
                    If Recycle_Items = True Then Module1.Recycle1(files_to_recycle.SubItems(3).Text)
                    If Recycle_Items = False Then System.IO.File.Delete(files_to_recycle.SubItems(3).Text)
                Catch
                    ' The file is still there: its row stays and it is not counted.
                    Continue For
                End Try

                ' Column 1 holds KB, so dividing by 1024 gives MB. For example, rows of 512 KB and
                ' 1536 KB add up to 2 MB.
                space_cleared = space_cleared + CDbl(files_to_recycle.SubItems(1).Text) / 1024
                items_deleted = items_deleted + 1
                files_to_recycle.Remove()
                ProgressBar1.Value = ProgressBar1.Value + 1
                ProgressBar1.Refresh()
            Next
            KryptonButton1.Enabled = True
            KryptonPanel1.Visible = False
            Dim Done_Msg As String
            ' A total under 1 MB is reported as "(<1 MB)". Otherwise the MB total is rounded to
            ' two places.
            If space_cleared < 1 Then
                Done_Msg = dones(1) & vbCr & dones(2) & " " & items_deleted & " " & dones(3) & " " & "(<1 MB)"
                KryptonMessageBox.Show(Done_Msg, "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Done_Msg = dones(1) & vbCr & dones(2) & " " & items_deleted & " " & dones(3) & " " & "(" & Math.Round(space_cleared, 2) & " " & "MB" & ")"
                KryptonMessageBox.Show(Done_Msg, "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf ListView3.Visible = True Then
            Dim files_to_recycle As System.Windows.Forms.ListViewItem
            For Each files_to_recycle In ListView3.CheckedItems
                Dim file_ As String
                ' The folder is searched again with the search option and pattern stored in the
                ' row. Files that appeared after the scan are therefore deleted too, and each file
                ' that fails is skipped.
                For Each file_ In Readable_Files(files_to_recycle.SubItems(3).Text, files_to_recycle.SubItems(5).Text, files_to_recycle.SubItems(6).Text)
                    Try
                        If Recycle_Items = True Then Module1.Recycle1(file_)
                        If Recycle_Items = False Then System.IO.File.Delete(file_)
                    Catch
                    End Try
                Next

                ' Only "all" rows also delete top-level subfolders. "files" rows leave every
                ' folder in place.
                If files_to_recycle.SubItems(4).Text = "all" Then
                    Dim dirs_ As String
                    For Each dirs_ In My.Computer.FileSystem.GetDirectories(files_to_recycle.SubItems(3).Text, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                        ' A subfolder goes, with its own empty subfolders, once no file is left in it.
                        If Readable_Files(dirs_, FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count = 0 Then
                            Try
                                If Recycle_Items = True Then Module1.Recycle1(dirs_)
                                If Recycle_Items = False Then System.IO.Directory.Delete(dirs_, True)
                            Catch
                            End Try
                        End If
                    Next
                End If
                ' Count and size come from the scan row, not from what was actually deleted. For
                ' example, rows of 120 files at 1 MB and 40 files at 5 MB report 160 files and 6
                ' MB.
                items_deleted = items_deleted + CDbl(files_to_recycle.SubItems(1).Text)
                space_cleared = space_cleared + CDbl(files_to_recycle.SubItems(2).Text)
                files_to_recycle.Remove()
                ProgressBar1.Value = ProgressBar1.Value + 1
                ProgressBar1.Refresh()
            Next
            KryptonButton1.Enabled = True
            KryptonPanel1.Visible = False
            Dim Done_Msg As String
            If space_cleared < 1 Then
                Done_Msg = dones(1) & vbCr & dones(2) & " " & items_deleted & " " & dones(3) & " " & "(<1 MB)"
                KryptonMessageBox.Show(Done_Msg, "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Done_Msg = dones(1) & vbCr & dones(2) & " " & items_deleted & " " & dones(3) & " " & "(" & space_cleared & " " & "MB" & ")"
                KryptonMessageBox.Show(Done_Msg, "Gartalin Ultimate Cleaner", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
End Class
End Namespace
