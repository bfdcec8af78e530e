Imports System.IO
Imports Xunit

Public Class OptionsTests
    ''' <summary>
    ''' Registry key under the current user where the program keeps its settings; tests read it to
    ''' see what was saved and write the defaults back in Finally, since later tests and later
    ''' starts of the window read the same values.
    ''' </summary>
    Private Const ToolsKey = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools"

    ''' <summary>
    ''' A language is an XML file in the Languages folder beside the program, and the menu shows its
    ''' file name without ".xml", as the names asserted at 401 show.
    ''' </summary>
    Private Shared Function Language(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, "Languages", name & ".xml")
    End Function

    <Fact>
    Public Sub ChoosingALanguageSavesItReloadsEveryTextAndReturnsToTheDrives()
        Dim english = File.ReadAllText(Language("English"))
        ' Each text is replaced with its surrounding > and <, so only whole element contents
        ' change; the Test language then differs from English in these five texts only.
        File.WriteAllText(Language("Test"), english.Replace(">Start Scan<", ">Begin<").Replace(">New Scan<", ">Again<").Replace(">Options<", ">Settings<") _
                          .Replace(">Files to find:<", ">Suffixes:<").Replace(">Clean traces<", ">Wipe traces<"))
        File.WriteAllText(Language("Two"), english.Replace("</MzUltimateTools>", "<MzUltimateCleaner /></MzUltimateTools>"))
        Try
            WithMainWindow(
                Sub(main, modals)
                    ' A scan first takes the window off its start panel, so the assert at 407
                    ' shows that choosing a language brings it back.
                    ScanTests.DeepScan(main, NewFolder())
                    ' The language menu is read after clicking the options button, here and again
                    ' at 408, so each assert sees the items as that click leaves them.
                    main.KryptonButton3.PerformClick()
                    Dim languages = main.LanguageToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem)
                    ' A file with two program nodes is not a language.
                    Assert.Equal({"English", "Test"}, languages.Select(Function(i) i.Text).OrderBy(Function(n) n))
                    Assert.Equal({"English"}, languages.Where(Function(i) i.Checked).Select(Function(i) i.Text))
                    languages.Single(Function(i) i.Text = "Test").PerformClick()
                    Assert.Equal("Test", My.Computer.Registry.GetValue(ToolsKey, "MzUltimateCleaner_Language", ""))
                    ' The texts come from three windows, two of them never shown here, so the
                    ' reload must reach the default form instances, not only the main window.
                    Assert.Equal({"Begin", "Settings", "Suffixes:", "Wipe traces"},
                                 {Find(Of Button)(main, "KryptonButton1").Text, main.KryptonButton3.Text, My.Forms.MzUltimateCleaner_Dialog1.KryptonLabel1.Text, My.Forms.Dialog2.Text})
                    Assert.True(Find(Of Control)(main, "StartPanel").Visible)
                    main.KryptonButton3.PerformClick()
                    Assert.True(main.LanguageToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).Single(Function(i) i.Text = "Test").Checked)
                End Sub)
            ' The next start loads the saved language.
            WithMainWindow(
                Sub(main, modals)
                    Assert.Equal("Begin", Find(Of Button)(main, "KryptonButton1").Text)
                End Sub)
        Finally
            File.Delete(Language("Test"))
            File.Delete(Language("Two"))
            My.Computer.Registry.SetValue(ToolsKey, "MzUltimateCleaner_Language", "English")
        End Try
    End Sub

    <Fact>
    Public Sub ASavedLanguageThatFailsToLoadFallsBackToEnglish()
        ' The elements are never closed, so reading the file fails.
        File.WriteAllText(Language("Broken"), "<MzUltimateTools><MzUltimateCleaner><about>")
        My.Computer.Registry.SetValue(ToolsKey, "MzUltimateCleaner_Language", "Broken")
        Try
            WithMainWindow(
                Sub(main, modals)
                    ' The error box opens while the window loads; with no answer queued, Modals
                    ' closes it, and it is the only modal window seen.
                    Assert.Equal({"An error has occurred, while loading the language file. The default language file (English) will be loaded."}, modals.Seen)
                    Assert.Equal("Start Scan", Find(Of Button)(main, "KryptonButton1").Text)
                End Sub)
        Finally
            File.Delete(Language("Broken"))
            My.Computer.Registry.SetValue(ToolsKey, "MzUltimateCleaner_Language", "English")
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingAThemeSavesAndAppliesItAndTheMenuTicksIt()
        Try
            WithMainWindow(
                Sub(main, modals)
                    main.SparkleOrangeToolStripMenuItem.PerformClick()
                    Assert.Equal("Sparkle - Orange", My.Computer.Registry.GetValue(ToolsKey, "MzUltimateCleaner_Theme", ""))
                    Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange, main.KryptonManager1.GlobalPaletteMode)
                    main.KryptonButton3.PerformClick()
                    Assert.Equal({"Sparkle - Orange"}, main.ThemeToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i.Checked).Select(Function(i) i.Text))
                    ' GlobalPaletteMode is shared by every manager in the process, so it is set
                    ' back here; otherwise the new window at 454 would show SparkleOrange even if
                    ' the saved theme were never read.
                    main.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
                End Sub)
            ' The next start applies the saved theme.
            WithMainWindow(
                Sub(main, modals)
                    Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange, main.KryptonManager1.GlobalPaletteMode)
                End Sub)
        Finally
            My.Computer.Registry.SetValue(ToolsKey, "MzUltimateCleaner_Theme", "Office 2010 - Blue")
        End Try
    End Sub

    <Fact>
    Public Sub CheckForUpdatesRunsTheUpdaterWithTheProductAndLanguage()
        ' OutputOf redirects the process's standard output while the window lives, so it also
        ' catches what the programs it starts print.
        Dim output = OutputOf(
            Sub() WithMainWindow(
                Sub(main, modals)
                    main.CheckForUpdatesToolStripMenuItem.PerformClick()
                End Sub))
        ' The program started as MzUltimateToolsUpdater.exe prints its file name and its arguments
        ' joined by spaces; picking that one line skips any other output.
        Dim report = output.Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("MzUltimateToolsUpdater.exe"))
        ' Product name, version and language each carry a leading "-"; since the name holds spaces
        ' and arguments are joined with spaces, this line cannot tell how they were split.
        Assert.Equal("MzUltimateToolsUpdater.exe -Gartalin Ultimate Cleaner -1.0.0 -English", report)
    End Sub

    <Fact>
    Public Sub TheAboutLinkAndMenuItemOpenTheAboutBox()
        WithMainWindow(
            Sub(main, modals)
                Dim texts As New List(Of String)
                ' One answer is queued for each way of opening the box; each records both labels,
                ' then closes the box so the next can open.
                For i = 1 To 2
                    modals.Answer(Of MzUltimateCleaner.About)(
                        Sub(about)
                            texts.Add(about.KryptonLabel1.Text & " " & about.KryptonLabel2.Text)
                            about.KryptonButton1.PerformClick()
                        End Sub)
                Next
                ' LinkLabel has no public way to click a link, so its protected OnLinkClicked is
                ' called by reflection with the first link, raising LinkClicked as a click would.
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                    .Invoke(main.KryptonLinkLabel1, {New LinkLabelLinkClickedEventArgs(main.KryptonLinkLabel1.Links(0))})
                main.AboutToolStripMenuItem.PerformClick()
                Assert.Equal({"About", "About"}, modals.Seen)
                Dim version = GetType(MzUltimateCleaner.About).Assembly.GetName().Version
                Assert.Equal({"Gartalin Ultimate Cleaner Version " & version.ToString, "Gartalin Ultimate Cleaner Version " & version.ToString}, texts)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseAndExitCloseTheMainWindowAlsoDuringADeepScan()
        Dim root = ""
        WithMainWindow(
            Sub(main, modals)
                root = ScanTests.StartLongDeepScan(main)
                ' The private field Thr holds the scan's thread; it is taken before closing so the
                ' test can check that the thread ends once the window is gone.
                Dim scan = CType(GetType(MzUltimateCleaner.Form1).GetField("Thr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Threading.Thread)
                ' KryptonButton2 is the close button; the window must be disposed right after the
                ' click, while the scan is still running.
                Find(Of Button)(main, "KryptonButton2").PerformClick()
                Assert.True(main.IsDisposed)
                Assert.True(scan.Join(5000))

                ' My.Forms gives a new instance once the default one is disposed, so this is a
                ' fresh main window for the Exit item.
                main = My.Forms.MzUltimateCleaner_Form1
                main.Show()
                main.ExitToolStripMenuItem.PerformClick()
                Assert.True(main.IsDisposed)
            End Sub)
        ' Deleted only after the window and its scan are gone, so no thread still reads the
        ' folder.
        Directory.Delete(root, True)
    End Sub
End Class
