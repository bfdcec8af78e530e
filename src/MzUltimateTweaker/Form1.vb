' Finds junk files and removes them in one of two modes. In fast mode, FastScan calls ten category
' methods, and each calls Searching to total the matching files under one known folder into a
' summary row of ListView1. Button4_Delete later passes each checked row's path and mode code to
' Deleting. In full mode, KryptonButton1_Scan counts the top-level folders on the drives that
' Find_HDD listed in ListView2, then starts Scan_HDD on a background thread. Scan_HDD lists in
' ListView3 each file whose path ends with a suffix from ftofind.mzc, and Button7_Delete removes
' the checked ones. Both delete paths reread options.mzc into the shared recycle flag, and
' KryptonButton1's Text ("Start Scan", "Stop Scan", "New Scan") is the state that decides what its
' next click does.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.IO


Namespace MzUltimateTweaker
Public Class Form1
    ''' <summary>
    ''' Declares the ANSI ExtractIconA export of shell32.dll, which returns a handle to the icon at
    ''' nIconIndex inside the named file.
    ''' </summary>
    Private Declare Function ExtractIcon _
     Lib "shell32.dll" _
     Alias "ExtractIconA" _
     (ByVal hInst As IntPtr, _
      ByVal lpszExeFileName As String, _
      ByVal nIconIndex As Integer) _
     As IntPtr
    ''' <summary>
    ''' When True, removals are handed to Recycle1; when False, File.Delete or Directory.Delete is
    ''' called instead. Form1_Load and both delete handlers reset it from options.mzc.
    ''' </summary>
    Dim recycle As Boolean = True
    ''' <summary>
    ''' Drive root of the system directory, ending in a backslash, so the category methods can
    ''' append paths such as "Windows\Temp" directly.
    ''' </summary>
    Dim systemroot As String
    ''' <summary>
    ''' Background scan thread. A Thread object can be started only once, so a fresh one is made
    ''' before every full scan.
    ''' </summary>
    Dim Thr As Thread
    ''' <summary>
    ''' Scan_HDD calls its Extract method with ImageList2 and each listed file, keeping ImageList2
    ''' in step with ListView3's rows.
    ''' </summary>
    Dim Icons As New ExtractIcons

    ''' <summary>
    ''' Each category method passes a group (0 or 1), a distinct ImageList3 index from 0 to 9 and a
    ''' search pattern to Searching. Searching adds a row only when at least one file is counted.
    ''' </summary>
    Private Sub WindowsTemp()
        Searching(systemroot + "Windows\Temp", "*.*", 0, "Windows Temporary Files", 0, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub

    Private Sub CurrentUser_XP()
        Searching(My.Computer.FileSystem.SpecialDirectories.Temp, "*.*", 0, "User Temporary Files", 1, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub
    Private Sub InternetTemp()
        Searching(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), "*.*", 0, "Internet Explorer Temporary Files", 2, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub
    Private Sub Office()
        Searching(systemroot + "MSOCache", "*.*", 1, "Office Installation Files", 3, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub

    Private Sub Prefetch()
        Searching(systemroot + "Windows\Prefetch", "*.*", 1, "Prefetch Files", 4, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub

    Private Sub CleanLogs()
        ' Takes only top-level KB*.* files in the Windows folder. Because the pattern is "KB*.*"
        ' and the mode is not "fold", Searching tags the row "1", so deletion later touches only
        ' those top-level files.
        Searching(systemroot + "Windows", "KB*.*", 1, "Windows Update Log Files", 5, FileIO.SearchOption.SearchTopLevelOnly, "all")
    End Sub

    ''' <summary>
    ''' Two separate searches that may each add a row under the same name and image. Each is wrapped
    ''' on its own, so a failure in the first does not prevent the second.
    ''' </summary>
    Private Sub Hotfixes()
        Try
            Searching(systemroot + "Windows", "$*.*", 1, "Windows Update Backups", 6, FileIO.SearchOption.SearchTopLevelOnly, "fold")
        Catch
        End Try
        Try
            Searching(systemroot + "Windows", "KB*.*", 1, "Windows Update Backups", 6, FileIO.SearchOption.SearchTopLevelOnly, "fold")
        Catch
        End Try
    End Sub

    Private Sub Dump()
        Searching(systemroot + "Windows\minidump", "*.*", 1, "Windows Dump Files", 7, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub

    Private Sub Installations()
        Searching(systemroot + "Windows\Downloaded Installations", "*.*", 1, "Downloaded Installations", 8, FileIO.SearchOption.SearchAllSubDirectories, "all")
    End Sub

    ''' <summary>
    ''' Collects every folder named "Cache" at any depth under the Firefox Profiles folder in local
    ''' application data, and searches each one separately, so each cache folder with files gets its
    ''' own row. If the Profiles folder is missing, GetDirectories throws and no rows are added.
    ''' </summary>
    Private Sub MozillCache()
        Try
            For Each sFolder In My.Computer.FileSystem.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Mozilla\Firefox\Profiles", FileIO.SearchOption.SearchAllSubDirectories, "Cache")
                Searching(sFolder, "*.*", 0, "Mozilla Firefox Temporary Files", 9, FileIO.SearchOption.SearchAllSubDirectories, "all")
            Next
        Catch
        End Try
    End Sub

    Private Sub SelectAll_Click() Handles KryptonButton9.Click
        For Each item As ListViewItem In ListView1.Items
            item.Checked = True
        Next
    End Sub 'SelectAll_Click


    Private Sub SelectNone_Click() Handles KryptonButton8.Click
        For Each item As ListViewItem In ListView1.Items
            item.Checked = False
        Next
    End Sub


    ''' <summary>
    ''' Options rule: text containing "true" gives True, otherwise text containing "false" gives
    ''' False, and any other text or a read failure gives True. "true" is tested first, so a file
    ''' containing both words recycles.
    ''' </summary>
    Private Sub Button4_Delete() Handles KryptonButton4.Click
        Try
            Dim options = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If options.Contains("true") Then
                recycle = True
            ElseIf options.Contains("false") Then
                recycle = False
            Else
                recycle = True
            End If

        Catch
            recycle = True
        End Try

        For Each items As ListViewItem In ListView1.Items
            If items.Checked Then
                ' Mode "2" clears matching folders for both patterns, because the row records only
                ' the path and not which pattern found it.
                If items.SubItems(4).Text = "2" Then
                    Deleting(items.SubItems(3).Text, FileIO.SearchOption.SearchTopLevelOnly, "folder", "$*.*")
                    Deleting(items.SubItems(3).Text, FileIO.SearchOption.SearchTopLevelOnly, "folder", "KB*.*")
                ElseIf items.SubItems(4).Text = "1" Then
                    Deleting(items.SubItems(3).Text, FileIO.SearchOption.SearchTopLevelOnly, "file", "KB*.*")
                Else
                    ' Default mode removes every file under the path, except paths containing
                    ' "index", "Perflib" or "vbc4". It then removes the subfolders.
                    Deleting(items.SubItems(3).Text, FileIO.SearchOption.SearchAllSubDirectories, "both", "*.*")
                    'to kanoume na svinei oti vriskei (de mas endiaferei to path 
                    'me to extension se auto ti periptosi tha zitisoume sin/ypo-fakeloi
                End If
                ' The row is dropped once Deleting returns, whether or not each item in it could
                ' be removed, since Deleting ignores per-item errors.
                items.Remove()

            End If
        Next
    End Sub

    Private Sub SAll() Handles KryptonButton5.Click
        For Each item As ListViewItem In ListView3.Items
            item.Checked = True
        Next
    End Sub

    Private Sub SNone() Handles KryptonButton6.Click
        For Each item As ListViewItem In ListView3.Items
            item.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Column 3 of each ListView3 row holds a file's full path. A failed delete is ignored and the
    ''' row is removed anyway.
    ''' </summary>
    Private Sub Button7_Delete() Handles KryptonButton7.Click
        Cursor = Cursors.WaitCursor

        Try
            Dim options = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If options.Contains("true") Then
                recycle = True
            ElseIf options.Contains("false") Then
                recycle = False
            Else
                recycle = True
            End If

        Catch
            recycle = True
        End Try


        For Each Item As ListViewItem In ListView3.Items
            If Item.Checked Then
                Try
                    If recycle = False Then

                        File.Delete(Item.SubItems(3).Text)

                    Else
                        Recycle1(Item.SubItems(3).Text)
                    End If
                Catch
                End Try
                Item.Remove()
            End If
        Next
        Cursor = Cursors.Default
    End Sub
#Region "Buttons"

    Private Sub KryptonButton3_Click() Handles KryptonButton3.Click
        Dialog1.Show()
    End Sub

    Private Sub KryptonButton10_Click() Handles KryptonButton10.Click
        Dialog2.Show()
    End Sub

    ''' <summary>
    ''' The button's Text selects the action. "Stop Scan" aborts the running thread and shows the
    ''' results panel. "New Scan" relists drives and returns to the start panel. Otherwise a scan
    ''' begins: a fast scan on this thread when KryptonCheckBox1 is checked, else a full scan on
    ''' Thr.
    ''' </summary>
    Private Sub KryptonButton1_Scan() Handles KryptonButton1.Click
        Dim counter, folderCount As Integer
        Cursor = Cursors.Arrow
        If KryptonButton1.Text = "Stop Scan" Then
            Try
                KryptonButton1.Text = "New Scan"
                ' Ending the update started before Thr.Start lets ListView3 draw the rows found
                ' before the abort.
                Thr.Abort()
                Me.ListView3.EndUpdate()
                Me.KryptonPanel1.Visible = False
                Me.KryptonPanel3.Visible = False
                Me.KryptonPanel4.Visible = True
                Me.KryptonPanel5.Visible = False
                Me.KryptonPanel2.BringToFront()
                Exit Sub
            Catch

            End Try
        End If
        If KryptonButton1.Text = "New Scan" Then
            ListView2.Items.Clear()
            ' Find_HDD appends rows, so ListView2 is cleared first to keep drives from being
            ' listed twice.
            Find_HDD()
            Try
                KryptonButton1.Text = "Start Scan"
                KryptonPanel1.Visible = True
                KryptonPanel3.Visible = False
                KryptonPanel4.Visible = False
                KryptonPanel5.Visible = False
                KryptonPanel2.BringToFront()
                Exit Sub
            Catch

            End Try
        End If
        If KryptonCheckBox1.Checked = True Then
            Me.ListView1.Items.Clear()
            ' Matched by the EndUpdate at the end of FastScan, which runs to completion before
            ' this handler continues.
            Me.ListView1.BeginUpdate()
            Me.KryptonPanel1.Visible = False
            Me.KryptonPanel3.Visible = True
            Me.KryptonPanel4.Visible = False
            Me.KryptonPanel5.Visible = False
            Me.KryptonPanel2.BringToFront()
            FastScan()
            KryptonButton1.Text = "New Scan"
        Else
            ' A new Thread is needed because the one from Form1_Load, or from an earlier scan,
            ' cannot be started again.
            Thr = New Thread(AddressOf Scan_HDD)
            Thr.IsBackground = True
            KryptonButton1.Text = "Stop Scan"
            ListView3.Items.Clear()
            Me.ImageList2.Images.Clear()
            Me.KryptonLabel1.Text = "Gartalin Ultimate Cleaner is now scanning drive:  C:\"
            KryptonLabel3.Text = "Starting..."
            'me giro tin lista katametrame poses toulaxiston fakelous 8a 3erw na ta solarw oli/ afou einai se for
            'opote molis teleiwsw me ton ena dinw style DimDigits na ta brei ola (Digits=tis oloun==prepei vasika na doume poioi einai checked alla ean pa8w bolta
            'den 3erw an einai kala ta checked etsi pia me CHECKED property opote den antelamvanomai na dimilourgisw alli lista apla an einal mesa kati 8a
            'sti mas pei oti exei katatameti kai ti.
            counter = 0
            ' Column 4 of a disk row holds the drive root from Find_HDD. folderCount counts top-level
            ' folders on the checked disks, and Scan_HDD steps once per folder. For example, disks
            ' with 12 and 8 folders give Maximum 21.
            For Each item As ListViewItem In ListView2.Items
                If item.Checked Then
                    counter = counter + 1
                    folderCount = folderCount + My.Computer.FileSystem.GetDirectories(item.SubItems(4).Text, FileIO.SearchOption.SearchTopLevelOnly).Count
                End If
            Next
            ' With no disk checked, the new thread is left unstarted and the button goes back to
            ' "Start Scan".
            If counter = 0 Then
                MsgBox("Please select at least one disk to scan for junk files.", MsgBoxStyle.Critical, "Gartalin Ultimate Cleaner")
                KryptonButton1.Text = "Start Scan"
                Exit Sub
            End If
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = folderCount + 1
            Me.KryptonPanel1.Visible = False
            Me.KryptonPanel3.Visible = False
            Me.KryptonPanel4.Visible = False
            Me.KryptonPanel5.Visible = True
            Me.KryptonPanel2.BringToFront()
            ' Drawing stays suspended while Scan_HDD adds rows. The EndUpdate comes at the end of
            ' Scan_HDD or in the stop branch above.
            Me.ListView3.BeginUpdate()
            Thr.Start()

        End If
    End Sub

    Private Sub KryptonButton2_Click() Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked() Handles KryptonLinkLabel1.LinkClicked
        Process.Start("http://www.junkfree.example")
    End Sub
#End Region
#Region "Scanning"
    ''' <summary>
    ''' Adds one checked row per fixed drive with columns: "(root) label", total MB, free MB with
    ''' free percentage, file system, and root path. Column 4 is read back by both scan methods.
    ''' </summary>
    Private Sub Find_HDD()
        Dim info As DriveInfo
        Dim usedPercentage As Integer
        Dim Item2 As ListViewItem

        For Each info In My.Computer.FileSystem.Drives
            If info.DriveType = DriveType.Fixed Then
                ' Int floors the used share. For example, a 1000 MB drive with 333 MB free gives
                ' 667/1000*100 = 66.7, so 66. The free column then shows "333  (34%)", as 100 - 66
                ' = 34.
                usedPercentage = Int(((info.TotalSize - info.TotalFreeSpace) / info.TotalSize) * 100)
                Item2 = ListView2.Items.Add("(" & info.Name & ") " & (info.VolumeLabel), 0)
                Item2.SubItems.Add(Int(info.TotalSize / 1048576))
                Item2.SubItems.Add(Int(info.TotalFreeSpace / 1048576) & "  (" & 100 - usedPercentage & "%)")
                Item2.SubItems.Add(info.DriveFormat)
                Item2.SubItems.Add(info.Name)
                Item2.Checked = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on the window's thread. Each category is wrapped on its own, so one failing category
    ''' still lets the rest run and the bar still steps. There are ten steps, one per category.
    ''' </summary>
    Private Sub FastScan()
        KryptonPanel7.Visible = True

        ProgressBar2.Value = 0
        ' DoEvents and Refresh let panel 7 and the reset bar appear before the blocking searches
        ' start.
        Application.DoEvents()
        Refresh()
        '------------------------tmima 1 o patent 
        '---------------------------------------------------------------'
        Try
            WindowsTemp()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------tmima 2 o patent
        Try
            CurrentUser_XP()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------tmima 3 o patent
        Try
            InternetTemp()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------ 
        Try
            Prefetch()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------ 
        Try
            Office()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------
        Try
            CleanLogs()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------
        Try
            Hotfixes()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------
        Try
            Dump()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------
        Try
            Installations()
        Catch
        End Try
        ProgressBar2.PerformStep()
        '------------------------------------------
        Try
            MozillCache()
        Catch
        End Try
        ProgressBar2.PerformStep()
        ' Only rows in group 0 are pre-checked after the scan; group 1 rows stay unchecked until
        ' the user picks them.
        For Each item As ListViewItem In ListView1.Groups.Item(0).Items
            item.Checked = True
        Next
        Me.ListView1.EndUpdate()
        KryptonPanel7.Visible = False

    End Sub


    ''' <summary>
    ''' Runs on Thr. On Error Resume Next means a failing statement, such as reading a locked
    ''' folder, moves on to the next statement instead of ending the scan.
    ''' </summary>
    Private Sub Scan_HDD()
        On Error Resume Next
        ' Each line is a suffix matched with EndsWith against the full path, and the match is
        ' case-sensitive: ".tmp" matches "a.tmp" but not "A.TMP".
        Dim suffixes() As String = File.ReadAllLines(My.Computer.FileSystem.CurrentDirectory + "\ftofind.mzc")
        Dim imageIndex As Integer = 0
        ' This runs on its own thread, so each change to a control is made on the window's thread,
        ' through On_Window or Set_Value.
        Set_Value(Me, "Cursor", Cursors.AppStarting)
        For Each item As ListViewItem In ListView2.Items
            If item.Checked Then
                ' Keeps the first five characters of the drive row's text, so "(C:\) Data" becomes
                ' "(C:\)".
                Dim disk = item.Text.Remove(5)
                Set_Value(KryptonLabel1, "Text", "Gartalin Ultimate Cleaner is now scanning drive: " & disk)
                ' Only top-level folders are walked, so files lying directly in the drive root are
                ' never examined. A folder whose path ends with one of the listed names is skipped
                ' as a whole.
                For Each foldr As String In My.Computer.FileSystem.GetDirectories(item.SubItems(4).Text, FileIO.SearchOption.SearchTopLevelOnly)
                    If foldr.EndsWith("System Volume Information") Or foldr.EndsWith("Boot") Or foldr.EndsWith("RECYCLER") Or foldr.EndsWith("$RECYCLE.BIN") Or foldr.EndsWith("_restore") _
                    Or foldr.EndsWith("Program Files\Common Files") Or foldr.EndsWith("InstallShield Installation Information") Or foldr.EndsWith("sendto") Or foldr.EndsWith("i386") Or foldr.EndsWith("Resources\Themes") Or foldr.EndsWith("system32\usmt") _
                    Or foldr.EndsWith("system32\catroot2") Or foldr.EndsWith("Application Data\Microsoft") Or foldr.EndsWith("winsxs") Or foldr.EndsWith("MSOCache") Then
                    Else
                        For Each file As String In My.Computer.FileSystem.GetFiles(foldr, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                            Set_Value(KryptonLabel3, "Text", file)
                            For Each suffix As String In suffixes
                                If file.EndsWith(suffix) Then
                                    Dim fileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(file)
                                    ' One image is added per listed file, so imageIndex stays equal
                                    ' to that file's image index.
                                    On_Window(Me, New Action(Of ImageList, String)(AddressOf Icons.Extract), Me.ImageList2, file)
                                    ' Through On_Window, ListView3.Items.Add returns the new row,
                                    ' so the following calls can append its columns.
                                    Dim item3 As ListViewItem = On_Window(Me, New Func(Of String, Integer, ListViewItem)(AddressOf Me.ListView3.Items.Add), fileInfo.Name, imageIndex)
                                    ' Size is floored to whole KB with a floor of 1. For example,
                                    ' 500 bytes shows "1" and 3000 bytes shows "2".
                                    If Int(fileInfo.Length / 1024) <= 0.99 Then
                                        On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), "1")
                                    Else
                                        On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), CStr(Int(fileInfo.Length / 1024)))
                                    End If
                                    On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), fileInfo.Directory.FullName)
                                    ' Button7_Delete reads the full path from this fourth column.
                                    On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), file)
                                    imageIndex = imageIndex + 1
                                End If
                            Next
                        Next

                    End If
                    ' Steps once per top-level folder, skipped ones included, so the count matches
                    ' the folderCount used to set Maximum.
                    On_Window(Me, New MethodInvoker(AddressOf ProgressBar1.PerformStep))
                    Application.DoEvents()
                Next

            End If
        Next
        ' After all drives are done, the results panel is shown and the button is set to "New
        ' Scan", the same end state as a stopped scan.
        Set_Value(KryptonPanel1, "Visible", False)
        Set_Value(KryptonPanel3, "Visible", False)
        Set_Value(KryptonPanel4, "Visible", True)
        Set_Value(KryptonPanel5, "Visible", False)
        On_Window(Me, New MethodInvoker(AddressOf KryptonPanel2.BringToFront))
        On_Window(Me, New MethodInvoker(AddressOf Me.ListView3.EndUpdate))
        Set_Value(Me, "Cursor", Cursors.Arrow)
        Set_Value(Me.KryptonButton1, "Text", "New Scan")

    End Sub

    ''' <summary>
    ''' WhichGroup indexes ListView1.Groups (0 is "Safe Cleaning", 1 is "Advance Cleaning").
    ''' listImage indexes ImageList3. SearchTopOR is the FileIO.SearchOption of the file search.
    ''' </summary>
    Private Function Searching(ByVal path, ByVal extension, ByVal WhichGroup, ByVal ListName, _
                               ByVal listImage, ByVal SearchTopOR, ByVal filesorfold)
        ' In "fold" mode, each top-level folder matching the pattern is totalled from the files
        ' directly inside it, not its subfolders. Any error there leaves without adding a row. In
        ' other modes, files are matched with the given search option. Paths containing "index",
        ' "Perflib", "vbc4" or "Windows Update" are skipped, and an error keeps whatever was
        ' counted so far.
        Dim counter As Integer = 0
        Dim foundsize As Double = 0
        If filesorfold = "fold" Then
            Try
                For Each foldr As String In My.Computer.FileSystem.GetDirectories(path, FileIO.SearchOption.SearchTopLevelOnly, extension)
                    ' Each folder counts at least 1 KB. For example, a folder with files of 200
                    ' and 300 bytes gives Int(500/1024) = 0, which becomes 1.
                    Dim siz As Integer = Int(My.Computer.FileSystem.GetDirectoryInfo(foldr).GetFiles.Sum(Function(f) f.Length) / 1024)
                    If siz = 0 Then
                        siz = 1
                    End If
                    foundsize = foundsize + siz
                    For Each fil In My.Computer.FileSystem.GetFiles(foldr)
                        counter += 1
                    Next
                Next
            Catch
                Exit Function
            End Try
        Else
            Try
                For Each fil In My.Computer.FileSystem.GetFiles(path, SearchTopOR, extension)
                    If fil.Contains("index") Or fil.Contains("Perflib") Or fil.Contains("vbc4") Or fil.Contains("Windows Update") Then
                    Else
                        ' Per-file KB is floored with a minimum of 1. For example, files of 500
                        ' and 3000 bytes total 1 + 2 = 3 KB with a count of 2.
                        Dim siz As Integer = Int(My.Computer.FileSystem.GetFileInfo(fil).Length / 1024)
                        If siz = 0 Then
                            siz = 1
                        End If
                        foundsize = foundsize + siz
                        counter += 1
                    End If
                Next
            Catch

            End Try

        End If
        ' Categories with nothing counted produce no row, so the list only ever shows categories
        ' that have something to delete.
        If Not counter = 0 Then
            Dim item As ListViewItem = ListView1.Items.Add(ListName, listImage)
            item.SubItems.Add(counter)
            item.SubItems.Add(foundsize)
            item.SubItems.Add(path)
            ' Column 4 chooses the delete mode in Button4_Delete: "KB*.*" file rows get "1", folder
            ' rows ("$*.*" or "KB*.*") get "2", and everything else gets 0.
            If extension = "KB*.*" And filesorfold <> "fold" Then
                item.SubItems.Add("1")
            ElseIf extension = "$*.*" Or extension = "KB*.*" Then
                item.SubItems.Add("2")
            Else
                item.SubItems.Add(0)
            End If
            item.Group = ListView1.Groups.Item(WhichGroup)
        End If

    End Function

    ''' <summary>
    ''' deleteDOF picks the mode. "folder" removes matching top-level folders with all their
    ''' contents. "file" removes matching top-level files whose path lacks "WindowsUpdate". Any
    ''' other value removes all files below path and then its subfolders.
    ''' </summary>
    Private Sub Deleting(ByVal path, ByVal SearchOpt, ByVal deleteDOF, ByVal extension)
        Cursor = Cursors.WaitCursor
        If deleteDOF = "folder" Then
            ' Only folders directly under path are removed.
            For Each directoryToDelete As String In My.Computer.FileSystem.GetDirectories(path, FileIO.SearchOption.SearchTopLevelOnly, extension)
                Try
                    If recycle = False Then
                        Directory.Delete(directoryToDelete, True)
                    Else
                        Recycle1(directoryToDelete)
                    End If
                Catch
                End Try
            Next
        ElseIf deleteDOF = "file" Then
            For Each fileforDelete As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchTopLevelOnly, extension)
                If fileforDelete.Contains("WindowsUpdate") Then
                Else
                    Try
                        If recycle = False Then
                            File.Delete(fileforDelete)
                        Else
                            Recycle1(fileforDelete)
                        End If
                    Catch
                    End Try
                End If
            Next
        Else
            Try
                ' Files go first so that folders are empty when the second loop reaches them.
                For Each fileforDelete2 As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                    Try
                        If fileforDelete2.Contains("index") _
                        Or fileforDelete2.Contains("Perflib") Or fileforDelete2.Contains("vbc4") Then
                        Else
                            If recycle = False Then
                                File.Delete(fileforDelete2)
                            Else
                                Recycle1(fileforDelete2)
                            End If
                        End If
                    Catch
                    End Try
                Next
                ' Directory.Delete without the recursive flag only removes empty folders. A folder
                ' that still holds a skipped file throws, and it is left in place.
                For Each directoryToDelete As String In My.Computer.FileSystem.GetDirectories(path, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                    Try
                        If recycle = False Then
                            Directory.Delete(directoryToDelete)
                        Else
                            Recycle1(directoryToDelete)
                        End If
                    Catch
                    End Try
                Next
            Catch
            End Try
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub Form1_Load() Handles MyBase.Load

        ' Keeps the first three characters, so "C:\Windows\system32" gives "C:\", the value the
        ' category methods build paths on.
        systemroot = Environment.SystemDirectory.Remove(3)
        Thr = New Thread(AddressOf Scan_HDD)
        Thr.IsBackground = True
        KryptonPanel1.Visible = True
        KryptonPanel3.Visible = False
        KryptonPanel4.Visible = False
        KryptonPanel5.Visible = False
        KryptonPanel2.BringToFront()
        ' Fills ListView2 so a full scan can start from the first click without a "New Scan" step.
        Find_HDD()
        PictureBox1.Image = ImageList1.Images.Item(1)
        Try
            Dim options = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If options.Contains("true") Then
                recycle = True
            ElseIf options.Contains("false") Then
                recycle = False
            Else
                recycle = True
            End If

        Catch
            recycle = True
        End Try
        Me.KryptonPanel7.Visible = False
    End Sub
#End Region

End Class
End Namespace
