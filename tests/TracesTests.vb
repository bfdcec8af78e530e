Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class TracesTests
    ''' <summary>
    ''' The full clean is expected to delete the RecentFileList subkey under this key in
    ''' LocalMachine, while a partial clean leaves it in place.
    ''' </summary>
    Private Const PlayerKey = "Software\Microsoft\MediaPlayer\Player"

    ''' <summary>Makes traces under the test's folder: Firefox files, the player's recent list and a recycled file.</summary>
    Private Shared Function MakeTraces(ByVal root As String) As Dictionary(Of String, String)
        ' Pointing XDG_DATA_HOME at the test folder makes both the Firefox profile and the trash
        ' resolve under root/local, so the test touches only its own files.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(root, "local"))
        ' The stubs folder is put first on PATH, joined with ":", so the commands the cleaner runs
        ' are found there and their output lines can be checked.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Application.StartupPath, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Registry.LocalMachine.CreateSubKey(PlayerKey & "\RecentFileList").SetValue("File0", "song.mp3")
        Dim traces As New Dictionary(Of String, String) From {
            {"cache", MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/Cache/entry")},
            {"cookies", MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/cookies")},
            {"form", MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/formhistory")},
            {"history", MakeFile(root, "local/Mozilla/Firefox/Profiles/x.default/history.dat")}}
        ' Recycle1 must move the file into Trash/files under the data folder, and the assert below
        ' confirms it, so its later absence shows that cleaning emptied the trash.
        MzUltimateCleaner.Module1.Recycle1(MakeFile(root, "recycled.tmp"))
        traces("recycled") = Path.Combine(root, "local", "Trash", "files", "recycled.tmp")
        Assert.True(File.Exists(traces("recycled")))
        Return traces
    End Function

    ''' <summary>Clicks Traces, ticks the items that the test names (by position) and cleans.</summary>
    Private Shared Function CleanTraces(ByVal ticked As Func(Of Integer, Boolean), Optional ByRef output As String = Nothing) As List(Of String)
        Dim seen As List(Of String) = Nothing
        output = OutputOf(Sub() WithMainWindow(
            Sub(main, modals)
                ' The handler is registered before the click because Dialog2 opens modally; it
                ' ticks the chosen rows and presses clean while the dialog is open.
                modals.Answer(Of MzUltimateTweaker.Dialog2)(
                    Sub(traces)
                        For Each item As ListViewItem In traces.ListView1.Items
                            item.Checked = ticked(item.Index)
                        Next
                        traces.KryptonButton1.PerformClick()
                    End Sub)
                main.KryptonButton10.PerformClick()
                Assert.Equal("Clean selected traces now", My.Forms.Dialog2.KryptonButton1.Text)
                ' seen is copied out of the callback so it can be returned after WithMainWindow
                ' finishes.
                seen = modals.Seen
            End Sub))
        Return seen
    End Function

    <Fact>
    Public Sub CleaningEveryTraceRemovesThemAll()
        Dim traces = MakeTraces(NewFolder())
        Dim output As String = Nothing
        Dim seen = CleanTraces(Function(i) True, output)
        Assert.Equal({"Clean traces", "Traces cleaned successfully!"}, seen)
        ' Only the lines starting with RunDll32 or ipconfig are kept, split on LF, and they must
        ' appear in this exact order: flags 8, 2, 1, 16, 32, then the DNS flush.
        Assert.Equal({"RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 8", "RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 2",
                      "RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 1", "RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 16",
                      "RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 32", "ipconfig /flushdns"}, output.Split({vbLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("RunDll32") OrElse l.StartsWith("ipconfig")))
        Assert.All(traces.Values, Sub(f) Assert.False(File.Exists(f), f))
        ' OpenSubKey returns Nothing once the subkey has been deleted.
        Assert.Null(Registry.LocalMachine.OpenSubKey(PlayerKey & "\RecentFileList"))
    End Sub

    <Fact>
    Public Sub CleaningSomeTracesLeavesTheOthers()
        Dim traces = MakeTraces(NewFolder())
        ' 6 is Firefox's cookies; 8 its form data.
        CleanTraces(Function(i) i = 6 OrElse i = 8)
        Assert.False(File.Exists(traces("cookies")))
        Assert.False(File.Exists(traces("form")))
        Assert.All({traces("cache"), traces("history"), traces("recycled")}, Sub(f) Assert.True(File.Exists(f), f))
        Assert.NotNull(Registry.LocalMachine.OpenSubKey(PlayerKey & "\RecentFileList"))
        ' The key is removed here because this partial clean leaves it behind, and the next test
        ' would otherwise start with it already present.
        Registry.LocalMachine.DeleteSubKey(PlayerKey & "\RecentFileList")
    End Sub
End Class
