Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.IO


Namespace MzUltimateTweaker
Public Class Form1
    Private Declare Function ExtractIcon _
     Lib "shell32.dll" _
     Alias "ExtractIconA" _
     (ByVal hInst As IntPtr, _
      ByVal lpszExeFileName As String, _
      ByVal nIconIndex As Integer) _
     As IntPtr
    Dim recycle As Boolean = True
    Dim systemroot As String
    Dim Thr As Thread
    Dim Icons As New ExtractIcons

    Private Sub WindowsTemp()
        Dim Path4 As String = systemroot + "Windows\Temp"
        Searching(Path4, "*.*", 0, "Windows Temporary Files", 0, 3, "all")
    End Sub

    Private Sub CurrentUser_XP()
        Dim pathC2 As String = My.Computer.FileSystem.SpecialDirectories.Temp
        Searching(pathC2, "*.*", 0, "User Temporary Files", 1, 3, "all")
    End Sub
    Private Sub InternetTemp()
        Dim pathC3 As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
        Searching(pathC3, "*.*", 0, "Internet Explorer Temporary Files", 2, 3, "all")
    End Sub
    Private Sub Office()
        Dim pathO As String
        pathO = systemroot + "MSOCache"
        Searching(pathO, "*.*", 1, "Office Installation Files", 3, 3, "all")
    End Sub

    Private Sub Prefetch()
        Searching(systemroot + "Windows\Prefetch", "*.*", 1, "Prefetch Files", 4, 3, "all")
    End Sub

    Private Sub CleanLogs()
        Searching(systemroot + "Windows", "KB*.*", 1, "Windows Update Log Files", 5, 2, "all")
    End Sub

    ''' <summary>
    ''' Each pattern gets its own Try so that a failure on "$*.*" still lets the "KB*.*" pass run.
    ''' </summary>
    Private Sub Hotfixes()
        Try
            Searching(systemroot + "Windows", "$*.*", 1, "Windows Update Backups", 6, 2, "fold")
        Catch
        End Try
        Try
            Searching(systemroot + "Windows", "KB*.*", 1, "Windows Update Backups", 6, 2, "fold")
        Catch
        End Try
    End Sub

    Private Sub Dump()
        Searching(systemroot + "Windows\minidump", "*.*", 1, "Windows Dump Files", 7, 3, "all")
    End Sub

    Private Sub Installations()
        Searching(systemroot + "Windows\Downloaded Installations", "*.*", 1, "Downloaded Installations", 8, 3, "all")
    End Sub

    Private Sub MozillCache()
        Dim mozPath As String
        Try
            ' Every folder named "Cache" under the profiles becomes its own row. A missing Firefox
            ' folder throws and is ignored.
            For Each sFolder In My.Computer.FileSystem.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Mozilla\Firefox\Profiles", FileIO.SearchOption.SearchAllSubDirectories, "Cache")
                mozPath = sFolder
                Searching(mozPath, "*.*", 0, "Mozilla Firefox Temporary Files", 9, 3, "all")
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


    Private Sub Button4_Delete() Handles KryptonButton4.Click
        Try
            ' options.mzc is re-read before every delete, so changes made in Options apply without
            ' a restart. A missing file, or text with neither keyword, means the recycle bin.
            ' "true" wins when both appear.
            Dim var = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If var.Contains("true") Then
                recycle = True
            ElseIf var.Contains("false") Then
                recycle = False
            Else
                recycle = True
            End If

        Catch
            recycle = True
        End Try

        For Each items As ListViewItem In ListView1.Items
            If items.Checked Then
                If items.SubItems(4).Text = "2" Then
                    Deleting(items.SubItems(3).Text, 2, "folder", "$*.*")
                    Deleting(items.SubItems(3).Text, 2, "folder", "KB*.*")
                ElseIf items.SubItems(4).Text = "1" Then
                    Deleting(items.SubItems(3).Text, 2, "file", "KB*.*")
                Else
                    Deleting(items.SubItems(3).Text, 3, "both", "*.*")
                    'to kanoume na svinei oti vriskei (de mas endiaferei to path 
                    'me to extension se auto ti periptosi tha zitisoume sin/ypo-fakeloi
                End If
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

    Private Sub Delete__() Handles KryptonButton7.Click
        Cursor = Cursors.WaitCursor

        Try
            Dim var = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If var.Contains("true") Then
                recycle = True
            ElseIf var.Contains("false") Then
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
#Region "df"

    Private Sub KryptonButton3_Click() Handles KryptonButton3.Click
        Dialog1.Show()
    End Sub

    Private Sub KryptonButton10_Click() Handles KryptonButton10.Click
        Dialog2.Show()
    End Sub

    Private Sub KryptonButton1_Scan() Handles KryptonButton1.Click
        Dim counter, Digits As Integer
        Cursor = Cursors.Arrow
        ' The button caption drives the flow: "Start Scan" scans, "Stop Scan" aborts, and "New
        ' Scan" returns to the disk list. Renaming any of these strings breaks the cycle.
        If KryptonButton1.Text = "Stop Scan" Then
            Try
                KryptonButton1.Text = "New Scan"
                ' Aborting leaves the partial results. EndUpdate pairs with the BeginUpdate done
                ' before Thr.Start so that ListView3 repaints.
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
            Me.ListView1.BeginUpdate()
            Me.KryptonPanel1.Visible = False
            Me.KryptonPanel3.Visible = True
            Me.KryptonPanel4.Visible = False
            Me.KryptonPanel5.Visible = False
            Me.KryptonPanel2.BringToFront()
            FastScan()
            KryptonButton1.Text = "New Scan"
        Else
            ' A thread can only be started once, so each scan needs a new one.
            Thr = New Thread(AddressOf Scan_HDD)
            Thr.IsBackground = True
            KryptonButton1.Text = "Stop Scan"
            ListView3.Items.Clear()
            ' Images are cleared along with the rows because Scan_HDD ties row n to image n.
            Me.ImageList2.Images.Clear()
            Me.KryptonLabel1.Text = "Gartalin Ultimate Cleaner is now scanning drive:  C:\"
            KryptonLabel3.Text = "Starting..."
            'me giro tin lista katametrame poses toulaxiston fakelous 8a 3erw na ta solarw oli/ afou einai se for
            'opote molis teleiwsw me ton ena dinw style DimDigits na ta brei ola (Digits=tis oloun==prepei vasika na doume poioi einai checked alla ean pa8w bolta
            'den 3erw an einai kala ta checked etsi pia me CHECKED property opote den antelamvanomai na dimilourgisw alli lista apla an einal mesa kati 8a
            'sti mas pei oti exei katatameti kai ti.
            counter = 0
            ' Column 4 of a disk row holds the drive root from Find_HDD. Digits counts top-level
            ' folders on the checked disks, and Scan_HDD steps once per folder. For example, disks
            ' with 12 and 8 folders give Maximum 21.
            For Each item As ListViewItem In ListView2.Items
                If item.Checked Then
                    counter = counter + 1
                    Digits = Digits + My.Computer.FileSystem.GetDirectories(item.SubItems(4).Text, FileIO.SearchOption.SearchTopLevelOnly).Count
                End If
            Next
            If counter = 0 Then
                MsgBox("Please select at least one disk to scan for junk files.", MsgBoxStyle.Critical, "Gartalin Ultimate Cleaner")
                KryptonButton1.Text = "Start Scan"
                Exit Sub
            End If
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = Digits + 1
            Me.KryptonPanel1.Visible = False
            Me.KryptonPanel3.Visible = False
            Me.KryptonPanel4.Visible = False
            Me.KryptonPanel5.Visible = True
            Me.KryptonPanel2.BringToFront()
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
#Region "f"
    Private Sub Find_HDD()
        Dim info As DriveInfo
        Dim Procentage As Integer
        Dim Item2 As ListViewItem

        For Each info In My.Computer.FileSystem.Drives '080 Cool Drives Info And Icons
            If info.DriveType = DriveType.Fixed Then
                ' This is the used percentage, and the row shows 100 minus it as free. For
                ' example, 500000 MB total with 125000 MB free is 75% used, so it shows 25%.
                Procentage = Int(((info.TotalSize - info.TotalFreeSpace) / info.TotalSize) * 100) 'Step1.2
                Item2 = ListView2.Items.Add("(" & info.Name & ") " & (info.VolumeLabel), 0) 'Step2 
                ' 1048576 bytes is one MB.
                Item2.SubItems.Add(Int(info.TotalSize / 1048576))
                Item2.SubItems.Add(Int(info.TotalFreeSpace / 1048576) & "  (" & 100 - Procentage & "%)")
                Item2.SubItems.Add(info.DriveFormat)
                Item2.SubItems.Add(info.Name)
                Item2.Checked = True
            End If
        Next
    End Sub

    Private Sub FastScan()
        KryptonPanel7.Visible = True

        ProgressBar2.Value = 0
        ' The scan runs on the UI thread, so the progress panel must be painted before it blocks.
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
        ' Only the safe group is pre-checked. Advanced entries must be checked by hand.
        For Each item As ListViewItem In ListView1.Groups.Item(0).Items
            item.Checked = True
        Next
        ' This pairs with the BeginUpdate in KryptonButton1_Scan.
        Me.ListView1.EndUpdate()
        KryptonPanel7.Visible = False

    End Sub


    Private Sub Scan_HDD()
        ' Any error moves on to the next statement, so an unreadable folder or file does not end
        ' the scan.
        On Error Resume Next
        ' Each line of ftofind.mzc is a suffix. A file is listed when its full path ends with one
        ' of them.
        Dim receptors() As String = File.ReadAllLines(My.Computer.FileSystem.CurrentDirectory + "\ftofind.mzc")
        Dim counter41 As Integer = 0
        ' This runs on its own thread, so each change to a control is made on the window's thread,
        ' through On_Window or Set_Value.
        Set_Value(Me, "Cursor", Cursors.AppStarting)
        For Each item As ListViewItem In ListView2.Items
            If item.Checked Then
                Dim var2 = item.Text
                ' Rows start with "(C:\) ", so the first five characters give "(C:\)".
                Dim disk = var2.Remove(5)
                Set_Value(KryptonLabel1, "Text", "Gartalin Ultimate Cleaner is now scanning drive: " & disk)
                For Each foldr As String In My.Computer.FileSystem.GetDirectories(item.SubItems(4).Text, FileIO.SearchOption.SearchTopLevelOnly)
                    ' Top-level folders whose path ends with one of these names are not searched,
                    ' but they still advance the progress bar.
                    If foldr.EndsWith("System Volume Information") Or foldr.EndsWith("Boot") Or foldr.EndsWith("RECYCLER") Or foldr.EndsWith("$RECYCLE.BIN") Or foldr.EndsWith("_restore") _
                    Or foldr.EndsWith("Program Files\Common Files") Or foldr.EndsWith("InstallShield Installation Information") Or foldr.EndsWith("sendto") Or foldr.EndsWith("i386") Or foldr.EndsWith("Resources\Themes") Or foldr.EndsWith("system32\usmt") _
                    Or foldr.EndsWith("system32\catroot2") Or foldr.EndsWith("Application Data\Microsoft") Or foldr.EndsWith("winsxs") Or foldr.EndsWith("MSOCache") Then
                    Else
                        For Each file As String In My.Computer.FileSystem.GetFiles(foldr, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                            Set_Value(KryptonLabel3, "Text", file)
                            For Each receptor As String In receptors
                                If file.EndsWith(receptor) Then
                                    Dim uz As FileInfo = My.Computer.FileSystem.GetFileInfo(file)
                                    ' One image is added per listed file, so counter41 stays equal
                                    ' to that file's image index.
                                    On_Window(Me, New Action(Of ImageList, String)(AddressOf Icons.Extract), Me.ImageList2, file)
                                    Dim item3 As ListViewItem = On_Window(Me, New Func(Of String, Integer, ListViewItem)(AddressOf Me.ListView3.Items.Add), uz.Name, counter41)
                                    ' Files under 1024 bytes show 1 KB. For example, 500 bytes
                                    ' gives 0 and shows "1", and 3000 bytes shows 2.
                                    If Int(uz.Length / 1024) <= 0.99 Then
                                        On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), "1")
                                    Else
                                        On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), CStr(Int(uz.Length / 1024)))
                                    End If
                                    On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), uz.Directory.FullName)
                                    ' Delete__ reads the full path from this fourth column.
                                    On_Window(Me, New Func(Of String, ListViewItem.ListViewSubItem)(AddressOf item3.SubItems.Add), file)
                                    counter41 = counter41 + 1
                                End If
                            Next
                        Next

                    End If
10:                 On_Window(Me, New MethodInvoker(AddressOf ProgressBar1.PerformStep))
                    Application.DoEvents()
                Next

            End If
        Next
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
    ''' listImage indexes ImageList3. SearchTopOR is passed on as a FileIO.SearchOption, where 2 is
    ''' top level only and 3 is all subdirectories.
    ''' </summary>
    Private Function Searching(ByVal path, ByVal extension, ByVal WhichGroup, ByVal ListName, _
                               ByVal listImage, ByVal SearchTopOR, ByVal filesorfold)
        Dim counter As Integer = 0
        Dim foundsize As Double = 0
        If filesorfold = "fold" Then
            Try
                For Each foldr As String In My.Computer.FileSystem.GetDirectories(path, FileIO.SearchOption.SearchTopLevelOnly, extension)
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
                ' If any folder fails to enumerate, the whole category is dropped without a row,
                ' even if some folders were already counted.
                Exit Function
            End Try
        Else
            Try
                For Each fil In My.Computer.FileSystem.GetFiles(path, SearchTopOR, extension)
                    ' These are substring tests on the full path, so a match anywhere in a folder
                    ' name also skips the file.
                    If fil.Contains("index") Or fil.Contains("Perflib") Or fil.Contains("vbc4") Or fil.Contains("Windows Update") Then
                    Else
                        ' Every counted file adds at least 1 KB. A 300-byte file counts as 1, and
                        ' a 5000-byte file counts as Int(4.88) = 4.
                        Dim siz As Integer = Int(My.Computer.FileSystem.GetFileInfo(fil).Length / 1024)
                        If siz = 0 Then
                            siz = 1
                        End If
                        foundsize = foundsize + siz
                        counter += 1
                    End If
20:
                Next
            Catch

            End Try

        End If
10:     If Not counter = 0 Then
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

    Private Sub Deleting(ByVal path, ByVal SearchOpt, ByVal deleteDOF, ByVal extension)
        Cursor = Cursors.WaitCursor
        If deleteDOF = "folder" Then
            ' 2 is SearchTopLevelOnly, so only folders directly under path are removed.
            For Each directoryToDelete As String In My.Computer.FileSystem.GetDirectories(path, 2, extension)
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
            For Each fileforDelete As String In My.Computer.FileSystem.GetFiles(path, 2, extension)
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
10:
            Next
        Else
            ' Files are removed first so that folders emptied by this pass can go afterwards.
            ' Directory.Delete without the recursive flag throws on a non-empty folder, and the
            ' catch skips it.
            Try
                For Each fileforDelete2 As String In My.Computer.FileSystem.GetFiles(path, 3, "*.*")
                    Try
                        ' These are the same exclusions as the file branch of Searching, except
                        ' "Windows Update".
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
20:
                Next
                For Each directoryToDelete As String In My.Computer.FileSystem.GetDirectories(path, 3, "*.*")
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

        ' This keeps only the drive root. For example, "C:\Windows\system32" becomes "C:\", which
        ' is why the paths here have no leading backslash.
        systemroot = Environment.SystemDirectory.Remove(3)
        Thr = New Thread(AddressOf Scan_HDD)
        Thr.IsBackground = True
        ' All four content panels share the same location, so visibility alone picks the view
        ' shown.
        KryptonPanel1.Visible = True
        KryptonPanel3.Visible = False
        KryptonPanel4.Visible = False
        KryptonPanel5.Visible = False
        KryptonPanel2.BringToFront()
        Find_HDD()
        PictureBox1.Image = ImageList1.Images.Item(1)
        Try
            Dim var = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.CurrentDirectory + "\options.mzc")
            If var.Contains("true") Then
                recycle = True
            ElseIf var.Contains("false") Then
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
