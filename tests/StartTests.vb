Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub StartShowsTheDrivesAndEnglishTexts()
        ' The whole check runs inside OnUIThread, so the timer below can tick while the program's
        ' own message loop is running.
        OnUIThread(
            Sub()
                ' Startup must raise no dialog at all, which is checked through Seen being empty
                ' once the program returns.
                Dim modals As New Modals
                Dim shown As MzUltimateCleaner.Form1 = Nothing
                Dim isDefault = False, drives As New List(Of String), scanText = "", optionsText = ""
                ' Invoking the entry point blocks until the main window closes, so a 50 ms timer
                ' polls for the window, copies what the asserts need and then closes it to let
                ' Invoke return.
                Dim look As New Timer With {.Interval = 50, .Enabled = True}
                AddHandler look.Tick,
                    Sub()
                        shown = Application.OpenForms.OfType(Of MzUltimateCleaner.Form1).FirstOrDefault()
                        ' Waiting for Visible means the values are read only after the window has
                        ' been shown.
                        If shown Is Nothing OrElse Not shown.Visible Then Return
                        look.Stop()
                        ' The main window is the default instance, which the dialogs read.
                        isDefault = shown Is My.Forms.MzUltimateCleaner_Form1
                        ' Column 4 of each row holds a drive name, and these names are compared in
                        ' order with the fixed drives below.
                        drives = shown.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text).ToList()
                        scanText = Find(Of Button)(shown, "KryptonButton1").Text
                        optionsText = shown.KryptonButton3.Text
                        shown.Close()
                    End Sub
                ' An empty argument array starts the program as if it were launched with no
                ' arguments.
                GetType(MzUltimateCleaner.Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})

                Assert.Empty(modals.Seen)
                Assert.True(isDefault)
                ' Assert.Equal compares the two sequences in order, so the list must show exactly
                ' the fixed drives, in the order GetDrives returns them.
                Dim fixedDrives = IO.DriveInfo.GetDrives().Where(Function(d) d.DriveType = IO.DriveType.Fixed).Select(Function(d) d.Name)
                Assert.Equal(fixedDrives, drives)
                Assert.Equal("Start Scan", scanText)
                Assert.Equal("Options", optionsText)
            End Sub)
    End Sub
End Class
