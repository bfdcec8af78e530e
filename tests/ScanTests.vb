Imports System.IO
Imports Xunit

''' <summary>
''' Drives the main window's scans and cleaning through its buttons as a user would and checks the
''' rows and files that result; the English texts waited for hold because OptionsTests writes
''' English back as the saved language.
''' </summary>
Public Class ScanTests
    ''' <summary>Starts a deep scan of the test's folder as if it were the one checked drive, searching its subfolders.</summary>
    Private Shared Sub StartDeepScan(ByVal main As MzUltimateCleaner.Form1, ByVal root As String)
        ' Overwriting the path column of the first drive row is what makes the scan start from the
        ' test's folder instead of a real drive.
        main.ListView1.Items(0).SubItems(4).Text = root
        ' With this box unchecked the button starts a deep scan; the quick-scan tests leave it as
        ' it is.
        main.KryptonCheckBox2.Checked = False
        Find(Of Button)(main, "KryptonButton1").PerformClick()
    End Sub

    ''' <summary>A deep scan of the test's folder, to its end.</summary>
    Friend Shared Sub DeepScan(ByVal main As MzUltimateCleaner.Form1, ByVal root As String)
        StartDeepScan(main, root)
        ' The button reads "New Scan" only once the scan has ended, so this waits for the scan's
        ' last row.
        WaitFor(Function() Find(Of Button)(main, "KryptonButton1").Text = "New Scan")
    End Sub

    ''' <summary>Starts a deep scan of a new folder of 3000 matching files and waits for its first row; returns the folder.</summary>
    Friend Shared Function StartLongDeepScan(ByVal main As MzUltimateCleaner.Form1) As String
        Dim root = NewFolder()
        ' i Mod 30 spreads the 3000 files over 30 folders, f0 to f29, 100 in each, so the scan
        ' lasts long enough to be stopped or closed while still going.
        For i = 1 To 3000
            MakeFile(root, "f" & (i Mod 30) & "/" & i & ".tmp")
        Next
        StartDeepScan(main, root)
        WaitFor(Function() main.ListView2.Items.Count > 0)
        Return root
    End Function

    ''' <summary>Points the quick scan's places at the test's folder: %windir%, and the user folders under $HOME.</summary>
    Private Shared Sub PointPlacesAt(ByVal root As String)
        ' The Windows folder comes from %windir%; on this platform .NET takes the local and
        ' roaming application data folders from XDG_DATA_HOME and XDG_CONFIG_HOME, so all three
        ' lead into the test's folder.
        Environment.SetEnvironmentVariable("windir", Path.Combine(root, "win"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(root, "local"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(root, "roaming"))
    End Sub

    Private Shared Function Names(ByVal list As ListView) As String()
        ' Sorted, so the asserts don't depend on the order the scan found the files in.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub DeepScanListsMatchingFilesThenNewScanReturnsToTheDrives()
        Dim root = NewFolder()
        ' 5000 bytes so the size column can be checked at 569: it shows 4, as 5000 / 1024 = 4.88
        ' is kept as whole kilobytes.
        MakeFile(root, "a/one.tmp", 5000)
        MakeFile(root, "a/b/two.bak")
        ' keep.txt has no suffix from the list and top.tmp lies right in the root, so neither may
        ' be listed.
        MakeFile(root, "a/keep.txt")
        MakeFile(root, "top.tmp")
        WithMainWindow(
            Sub(main, modals)
                ' The scan's thread hands each change to a control to the window's thread.
                Dim offThread = False
                ' InvokeRequired is true when the event is raised on a thread other than the
                ' window's; Or keeps any such case until the assert.
                AddHandler main.KryptonLabel9.TextChanged, Sub() offThread = offThread Or main.KryptonLabel9.InvokeRequired
                DeepScan(main, root)
                Assert.False(offThread)
                ' Files right in the drive's root are not searched, only its folders.
                Assert.Equal({"one.tmp", "two.bak"}, Names(main.ListView2))
                Dim one = main.ListView2.FindItemWithText("one.tmp")
                Assert.Equal({"4", Path.Combine(root, "a")}, {one.SubItems(1).Text, one.SubItems(2).Text})
                ' Two rows and two images: the image list holds one icon per row.
                Assert.Equal(2, main.ImageList1.Images.Count)
                ' The same button, now reading "New Scan", returns the window to the drive list.
                Find(Of Button)(main, "KryptonButton1").PerformClick()
                Assert.True(Find(Of Control)(main, "StartPanel").Visible)
                Assert.Equal("Start Scan", Find(Of Button)(main, "KryptonButton1").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopDuringADeepScanKeepsTheRowsFoundSoFar()
        Dim root = ""
        WithMainWindow(
            Sub(main, modals)
                root = StartLongDeepScan(main)
                Dim scan = Find(Of Button)(main, "KryptonButton1")
                Assert.Equal("Stop Scan", scan.Text)
                scan.PerformClick()
                ' The text is already "New Scan" when the click returns, with no wait in between.
                Assert.Equal("New Scan", scan.Text)
                Assert.True(main.ListView2.Visible)
                Dim found = main.ListView2.Items.Count
                ' Half a second with no message handling; an unchanged count shows no rows were
                ' added after the stop.
                Threading.Thread.Sleep(500)
                Assert.Equal(found, main.ListView2.Items.Count)
                ' At least the row waited for, and fewer than all 3000 files.
                Assert.InRange(found, 1, 2999)
            End Sub)
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub QuickScanListsEachPlaceWithAMatchInItsGroup()
        Dim root = NewFolder()
        PointPlacesAt(root)
        ' Only Temp has a subfolder, and Prefetch holds one file, c.txt, with no matching suffix.
        MakeFile(root, "win/Temp/a.log") : MakeFile(root, "win/Temp/sub/b.log")
        MakeFile(root, "win/Prefetch/a.pf") : MakeFile(root, "win/Prefetch/b.pf") : MakeFile(root, "win/Prefetch/c.txt")
        MakeFile(root, "win/minidump/only.dmp")
        MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/Cache/1") : MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/Cache/2")
        WithMainWindow(
            Sub(main, modals)
                Find(Of Button)(main, "KryptonButton1").PerformClick()
                Assert.Equal("New Scan", Find(Of Button)(main, "KryptonButton1").Text)
                Assert.True(main.ListView3.Visible)
                ' Only rows whose path column lies under the test's folder are kept; other places,
                ' such as the system's temporary folder, may be listed too and their contents are
                ' not the test's.
                Dim rows = main.ListView3.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(3).Text.StartsWith(root)).ToDictionary(Function(i) i.Text)
                ' Exactly the four places where a file was made have rows under the test's folder.
                Assert.Equal({"Mozilla Firefox Temporary Files", "Prefetch Files", "Windows Dump Files", "Windows Temporary Files"}, rows.Keys.OrderBy(Function(n) n))
                Assert.Equal("1", rows("Windows Dump Files").SubItems(1).Text)
                ' Prefetch counts 2 of its 3 files: c.txt doesn't match.
                Assert.Equal({"2", "1"}, {rows("Prefetch Files").SubItems(1).Text, rows("Prefetch Files").SubItems(2).Text})
                Assert.Equal("Advance Cleaning", rows("Prefetch Files").Group.Header)
                ' Rows in the Advance Cleaning group start unticked, those under Safe Cleaning
                ' ticked.
                Assert.False(rows("Prefetch Files").Checked)
                Assert.Equal("Safe Cleaning", rows("Windows Temporary Files").Group.Header)
                Assert.True(rows("Windows Temporary Files").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectAllAndSelectNoneTickEveryRowOfTheShownList()
        ' The places lead into an empty folder, so none of the test's own files are listed.
        PointPlacesAt(NewFolder())
        WithMainWindow(
            Sub(main, modals)
                Find(Of Button)(main, "KryptonButton1").PerformClick()
                ' A row in the deep scan's list, hidden during a quick scan, shows at 632 that the
                ' buttons tick only the shown list.
                main.ListView2.Items.Add("hidden list")
                main.KryptonButton4.PerformClick()
                Assert.All(main.ListView3.Items.Cast(Of ListViewItem), Sub(i) Assert.True(i.Checked))
                main.KryptonButton5.PerformClick()
                Assert.All(main.ListView3.Items.Cast(Of ListViewItem), Sub(i) Assert.False(i.Checked))
                ' Both Assert.All calls pass on an empty list, so this makes sure there were rows
                ' to tick.
                Assert.NotEmpty(main.ListView3.Items)
                Assert.False(main.ListView2.Items(0).Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSelectedDeletesTheTickedDeepScanFilesForGood()
        Dim root = NewFolder()
        ' The trash would lie under XDG_DATA_HOME, here inside the test's folder, so the assert at
        ' 653 can show nothing was moved there.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(root, "local"))
        Dim one = MakeFile(root, "a/one.tmp", 5000)
        Dim two = MakeFile(root, "a/two.bak")
        WithMainWindow(
            Sub(main, modals)
                DeepScan(main, root)
                ' Select None first, so that only the row ticked next is deleted.
                main.KryptonButton5.PerformClick()
                Assert.All(main.ListView2.Items.Cast(Of ListViewItem), Sub(i) Assert.False(i.Checked))
                main.ListView2.FindItemWithText("one.tmp").Checked = True
                main.KryptonButton6.PerformClick()
                Assert.Equal({"two.bak"}, Names(main.ListView2))
                ' vbCr joins the box's two lines; 5000 bytes show as "<1 MB". The deleted row
                ' leaves the list, the unticked one stays.
                Assert.Equal({"Cleaning completed successfully!" & vbCr & "Deleted: 1 items (<1 MB)"}, modals.Seen)
            End Sub)
        Assert.False(File.Exists(one))
        Assert.False(Directory.Exists(Path.Combine(root, "local", "Trash")))
        Assert.True(File.Exists(two))
    End Sub

    <Fact>
    Public Sub DeleteSelectedDeletesWhatTheTickedQuickScanRowsMatch()
        Dim root = NewFolder()
        PointPlacesAt(root)
        Dim temps = {MakeFile(root, "win/Temp/a.log"), MakeFile(root, "win/Temp/sub/deep/b.log")}
        Dim prefetch = {MakeFile(root, "win/Prefetch/a.pf"), MakeFile(root, "win/Prefetch/b.pf")}
        Dim other = MakeFile(root, "win/Prefetch/c.txt")
        WithMainWindow(
            Sub(main, modals)
                Find(Of Button)(main, "KryptonButton1").PerformClick()
                ' Only the test's own places are ticked: the temporary folder may be anybody's.
                For Each row As ListViewItem In main.ListView3.Items
                    row.Checked = row.SubItems(3).Text.StartsWith(root)
                Next
                main.KryptonButton6.PerformClick()
                ' Four items: both log files, one of them two folders deep, and the two .pf files;
                ' c.txt doesn't match and stays.
                Assert.Equal({"Cleaning completed successfully!" & vbCr & "Deleted: 4 items (2 MB)"}, modals.Seen)
            End Sub)
        Assert.All(temps.Concat(prefetch), Sub(f) Assert.False(File.Exists(f)))
        ' A row that deletes all takes the subfolders that its files leave empty, not the place itself.
        Assert.False(Directory.Exists(Path.Combine(root, "win", "Temp", "sub")))
        Assert.True(Directory.Exists(Path.Combine(root, "win", "Temp")))
        Assert.True(File.Exists(other))
    End Sub

    <Fact>
    Public Sub WithTheRecycleOptionDeletedFilesGoToTheTrash()
        Dim root = NewFolder()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(root, "local"))
        Dim one = MakeFile(root, "a/one.tmp")
        ' Apply in the options dialog writes the suffix list file, so its text is kept and written
        ' back in Finally.
        Dim list = File.ReadAllText(Path.Combine(Application.StartupPath, "ftofind.mzc"))
        Try
            WithMainWindow(
                Sub(main, modals)
                    modals.Answer(Of MzUltimateCleaner.Dialog1)(
                        Sub(options)
                            ' The first radio button is the recycle option, and KryptonButton1
                            ' applies the options and closes the dialog.
                            options.KryptonRadioButton1.Checked = True
                            options.KryptonButton1.PerformClick()
                        End Sub)
                    main.ScanOptionsToolStripMenuItem.PerformClick()
                    Assert.True(main.Recycle_Items)
                    DeepScan(main, root)
                    ' Select All, then Delete Selected, so the only found file goes to the trash.
                    main.KryptonButton4.PerformClick()
                    main.KryptonButton6.PerformClick()
                End Sub)
            Assert.False(File.Exists(one))
            ' Trash/files under XDG_DATA_HOME is where the freedesktop.org trash keeps moved
            ' files.
            Assert.True(File.Exists(Path.Combine(root, "local", "Trash", "files", "one.tmp")))
            ' The choice is saved as 1 under the program's own subkey; Finally sets it back to 0
            ' so other tests delete for good.
            Assert.Equal(1, My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", 0))
        Finally
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzUltimateCleaner", "Recycle", 0)
            File.WriteAllText(Path.Combine(Application.StartupPath, "ftofind.mzc"), list)
        End Try
    End Sub

    <Fact>
    Public Sub ScanOptionsEditTheSuffixListAndApplySavesItForTheNextScan()
        Dim root = NewFolder()
        MakeFile(root, "a/new.zzz")
        MakeFile(root, "a/old.bak")
        Dim listFile = Path.Combine(Application.StartupPath, "ftofind.mzc")
        Dim list = File.ReadAllText(listFile)
        ' The file holds one suffix per line; the dialog must show the same suffixes, in any
        ' order.
        Dim suffixes = File.ReadAllLines(listFile)
        Try
            WithMainWindow(
                Sub(main, modals)
                    Dim shown As String() = Nothing
                    modals.Answer(Of MzUltimateCleaner.Dialog1)(
                        Sub(options)
                            shown = options.KryptonListBox1.Items.Cast(Of String).ToArray()
                            ' These four tries give the four messages after "Options" at 735: ""
                            ' and "zzz" are refused as invalid, ".tmp" is already listed and
                            ' ".zzz" is added; no answers are left for these boxes, so Modals
                            ' closes each.
                            For Each suffix In {"", "zzz", ".tmp", ".zzz"}
                                options.KryptonTextBox1.Text = suffix
                                options.KryptonButton3.PerformClick()
                            Next
                            ' Removing .bak shows that removals are saved too, as 742 and 744
                            ' check.
                            options.KryptonListBox1.SelectedItem = ".bak"
                            options.KryptonButton4.PerformClick()
                            ' KryptonButton1 is Apply: it saves the list and shows the last
                            ' message.
                            options.KryptonButton1.PerformClick()
                        End Sub)
                    main.ScanOptionsToolStripMenuItem.PerformClick()
                    Assert.Equal(suffixes.OrderBy(Function(x) x), shown.OrderBy(Function(x) x))
                    ' "Options" is the dialog's own title, the first modal window seen.
                    Assert.Equal({"Options",
                                  "Error! Please, enter a valid extension.",
                                  "Error! Please, enter a valid extension.",
                                  "This extension already exists in extension list!",
                                  "Extension added! You must click the 'Apply' button, to save changes!",
                                  "Changes saved successfully!"}, modals.Seen)
                    Assert.Contains(".zzz", File.ReadAllLines(listFile))
                    Assert.DoesNotContain(".bak", File.ReadAllLines(listFile))
                    DeepScan(main, root)
                    ' old.bak is no longer found and new.zzz now is, so the scan uses the saved
                    ' list.
                    Assert.Equal({"new.zzz"}, Names(main.ListView2))

                    ' Close leaves the saved list as it was.
                    modals.Answer(Of MzUltimateCleaner.Dialog1)(
                        Sub(options)
                            options.KryptonTextBox1.Text = ".yyy"
                            options.KryptonButton3.PerformClick()
                            options.KryptonButton2.PerformClick()
                        End Sub)
                    main.ScanOptionsToolStripMenuItem.PerformClick()
                    Assert.DoesNotContain(".yyy", File.ReadAllLines(listFile))
                End Sub)
        Finally
            ' The saved suffix list is written back whatever the asserts did.
            File.WriteAllText(listFile, list)
        End Try
    End Sub
End Class
