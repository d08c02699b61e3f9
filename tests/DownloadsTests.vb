Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Awesomium.Core
Imports MelreRia

''' <summary>
''' Covers the size converter, the downloads manager's grid with its buttons and menu, and the
''' Downloader form; every UI test releases the program through Ui.Finish in its Finally, and the
''' two network tests also stop their servers there.
''' </summary>
Public Class DownloadsTests

    ' Serves each path as a zip of the given size on 127.0.0.1, slowly when asked, until stopped.
    Private Class Server
        ''' <summary>
        ''' Public so a test's Finally can call Stop; once stopped, GetContext throws and the accept
        ''' loop below returns.
        ''' </summary>
        Public ReadOnly Listener As New HttpListener
        Public ReadOnly Prefix As String

        Public Sub New(size As Integer, Optional delayPerChunk As Integer = 0)
            ' Binding a TcpListener to port 0 lets the system pick a free port; the probe is
            ' stopped at once so the HttpListener can take that port for its prefix.
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Prefix = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
            probe.Stop()
            Listener.Prefixes.Add(Prefix)
            Listener.Start()
            ' Accepts requests on one background thread and hands each to the thread pool, so a
            ' slow response never holds up the next request, such as a second download started
            ' while the first still runs.
            Dim loopThread As New Thread(
                Sub()
                    While Listener.IsListening
                        ' Declared inside the loop, so each queued lambda captures its own request
                        ' rather than the latest one.
                        Dim context As HttpListenerContext
                        Try
                            context = Listener.GetContext()
                        Catch ex As Exception
                            ' Reached when the listener is stopped while waiting; leaving ends the
                            ' thread.
                            Return
                        End Try
                        ThreadPool.QueueUserWorkItem(
                            Sub(state)
                                Try
                                    context.Response.ContentType = "application/zip"
                                    ' The length is set before any write, so the client knows the
                                    ' full size from the start; the body is all zero bytes.
                                    context.Response.ContentLength64 = size
                                    Dim chunk(16383) As Byte
                                    ' Sends size bytes in 16 KiB chunks, the last one cut to what
                                    ' is left: 300000 bytes go as 18 full chunks (294912) and one
                                    ' of 5088, while 4194304 bytes go as exactly 256 chunks.
                                    For sent As Integer = 0 To size - 1 Step chunk.Length
                                        context.Response.OutputStream.Write(chunk, 0, Math.Min(chunk.Length, size - sent))
                                        ' With a delay of 100, a 4 MiB body takes at least 25.6
                                        ' seconds (256 × 100 ms), which keeps that download active
                                        ' for a whole test; with 0 there is no wait.
                                        Thread.Sleep(delayPerChunk)
                                    Next
                                    ' A client that cancels closes the connection, so later writes
                                    ' throw; the empty Catch drops that on the pool thread.
                                    context.Response.Close()
                                Catch ex As Exception
                                End Try
                            End Sub)
                    End While
                End Sub)
            ' A background thread does not keep the test process running after the tests end.
            loopThread.IsBackground = True
            loopThread.Start()
        End Sub
    End Class

    ' Starts a download from the program's tab: its web control navigated to a file that is not a
    ' page.
    Private Shared Function DownloadFrom(url As String) As DownloadItem
        ' The program's UI is started only when no Form1 is open, so later tests reuse the running
        ' one.
        If Application.OpenForms.OfType(Of Form1).Count = 0 Then Ui.Start()
        ' Navigating the current tab's web control to a file that is not a page makes it start a
        ' download instead of showing it.
        Ui.CurrentTab(Global.MelreRia.My.MyProject.Forms.Form1).WebControlMAINLB.Source = New Uri(url)
        Dim item As DownloadItem = Nothing
        ' Polls the WebCore download list for the newest item whose URL matches; both sides go
        ' through AbsoluteUri so they compare in the same form. The result of WaitFor is not
        ' checked, so Nothing comes back when no match appeared.
        Ui.WaitFor(Function()
                       item = WebCore.Downloads.LastOrDefault(Function(d) d.Url.AbsoluteUri = New Uri(url).AbsoluteUri)
                       Return item IsNot Nothing
                   End Function)
        Return item
    End Function

    Private Shared Function Grid(manager As Form) As DataGridView
        ' Searches all nested controls by name; indexing with 0 throws when the grid is not found,
        ' failing the test at once.
        Return CType(manager.Controls.Find("downloadCollectionDataGridView", True)(0), DataGridView)
    End Function

    Private Shared Function RowOf(grid As DataGridView, item As DownloadItem) As DataGridViewRow
        ' Matches by reference on the bound object, so it finds exactly this item's row; Nothing
        ' when the row is not, or no longer, in the grid.
        Return grid.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.DataBoundItem Is item)
    End Function

    ' A click on a download's cell as the grid gets it from the mouse: press, release, click.
    Private Shared Sub ClickCell(grid As DataGridView, column As Integer, item As DownloadItem)
        ' False asks for the cell's full rectangle, not only its visible part; the click point is
        ' its centre, so a box at (100, 22) of 80 × 22 gives (140, 33).
        Dim box = grid.GetCellDisplayRectangle(column, RowOf(grid, item).Index, False)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, box.X + box.Width \ 2, box.Y + box.Height \ 2, 0)
        ' These handlers are protected, so they are called through reflection, in the order a real
        ' click raises them, all with the same arguments.
        For Each name In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            GetType(DataGridView).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
        Next
        ' Lets the messages the click queued be handled before the test checks the result.
        Ui.Pump(0.1)
    End Sub

    ''' <summary>
    ''' Text of the last button AnswerMessageBox clicked; it is Shared and never cleared, so it
    ''' keeps an earlier call's value until another box is answered.
    ''' </summary>
    Private Shared Answered As String

    ' Answers the next message box with the button of that text once it shows.
    Private Shared Sub AnswerMessageBox(button As String)
        ' A WinForms timer ticks on the UI thread, so it keeps firing while a modal message box
        ' runs its own message loop; it must be started before the call that shows the box, since
        ' that call returns only once the box is answered.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' The box is found by its form class's name, checked every 50
                                   ' ms; the timer stops on the first match, so each call answers
                                   ' a single box.
                                   Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "MessageBoxForm")
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   Answered = button
                                   ' First throws when no button has that text.
                                   box.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub ConvertBytes_GivesTheSizeInTheUnitAsked()
        ' Units are powers of 1024: 1536 / 1024 = 1.5 KB, 1572864 / 1024² = 1.5 MB, 2147483648 /
        ' 1024³ = 2 GB, 1374389534720 / 1024⁴ = 1.25 TB and 3377699720527872 / 1024⁵ = 3 PB; whole
        ' results show no decimals.
        Assert.Equal("1.5 KB", Convert_FileSize_Tool.ConvertBytes(1536, Convert_FileSize_Tool.convTo.KB))
        Assert.Equal("1.5 MB", Convert_FileSize_Tool.ConvertBytes(1572864, Convert_FileSize_Tool.convTo.MB))
        Assert.Equal("2 GB", Convert_FileSize_Tool.ConvertBytes(2147483648L, Convert_FileSize_Tool.convTo.GB))
        Assert.Equal("1.25 TB", Convert_FileSize_Tool.ConvertBytes(1374389534720L, Convert_FileSize_Tool.convTo.TB))
        Assert.Equal("3 PB", Convert_FileSize_Tool.ConvertBytes(3377699720527872L, Convert_FileSize_Tool.convTo.PB))
    End Sub

    <Fact>
    Public Sub DownloadsManager_ListsADownloadWithItsSizeAndProgress_ClearsItWhenFinished()
        Dim zip = Path.Combine(Ui.Folder, "listed.zip")
        ' 1572864 zero bytes, which is 1.5 MB in 1024-based units, the size the grid must show in
        ' column 2.
        File.WriteAllBytes(zip, New Byte(1572863) {})
        Dim item As DownloadItem = Nothing
        Try
            item = DownloadFrom(New Uri(zip).AbsoluteUri)
            ' The file download must have finished before the manager is opened.
            Assert.True(Ui.WaitFor(Function() Not item.IsActive))
            Dim manager = Global.MelreRia.My.MyProject.Forms.Downloads_Manager
            Dim errors As New List(Of Exception)
            ' Formatting errors in the grid raise DataError instead of throwing; collecting them
            ' lets the test assert at the end that no cell failed.
            AddHandler Grid(manager).DataError, Sub(s, e) errors.Add(e.Exception)
            manager.Show()
            Dim row As DataGridViewRow = Nothing
            Assert.True(Ui.WaitFor(Function()
                                       row = RowOf(Grid(manager), item)
                                       Return row IsNot Nothing
                                   End Function))
            ClickCell(Grid(manager), 1, item)
            Assert.True(Ui.WaitFor(Function() "1.5 MB".Equals(row.Cells(2).FormattedValue)))
            ' A double-click on the name opens the finished file with the desktop's opener.
            Dim opener = Path.Combine(Ui.Folder, "opener")
            Directory.CreateDirectory(opener)
            ' Removing an earlier marker makes sure the check below sees this run's file.
            File.Delete(Path.Combine(opener, "opened"))
            ' A shell script named xdg-open that writes its first argument to the file named
            ' opened, so the test can see which path the program asked to open.
            File.WriteAllText(Path.Combine(opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opener & "/opened""" & vbLf)
            Process.Start("chmod", "+x " & Path.Combine(opener, "xdg-open")).WaitForExit()
            ' Putting the folder first on PATH makes this script the xdg-open that is found; the
            ' change stays for the rest of the process.
            Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))
            ' A double-click on column 1, the name, of the download's row, raised through the
            ' protected handler.
            GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Grid(manager), {New DataGridViewCellEventArgs(1, row.Index)})
            Assert.True(Ui.WaitFor(Function() File.Exists(Path.Combine(opener, "opened"))))
            ' Trim removes the newline that echo adds.
            Assert.Equal(item.SavePath, File.ReadAllText(Path.Combine(opener, "opened")).Trim())
            Assert.Equal(item.FileName, row.Cells(1).FormattedValue)
            Assert.Equal(100, row.Cells(4).Value)
            Assert.Empty(errors)
            ' The progress cell paints its bar: full at 100%.
            Using shot As New Bitmap(manager.Width, manager.Height)
                Grid(manager).DrawToBitmap(shot, New Rectangle(0, 0, Grid(manager).Width, Grid(manager).Height))
                Dim cell = Grid(manager).GetCellDisplayRectangle(4, row.Index, False)
                ' A pixel 6 pixels in from the cell's right edge, at half its height, has the bar
                ' colour only when the bar runs the full width.
                Assert.Equal(Color.YellowGreen.ToArgb, shot.GetPixel(cell.Right - 6, cell.Y + cell.Height \ 2).ToArgb)
            End Using
            ' ButtonX1 opens the Downloader form; only its becoming visible is checked.
            manager.ButtonX1.PerformClick()
            Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of Downloader).Any(Function(f) f.Visible)))
            ' ButtonX2 clears finished downloads: the row leaves the grid and the item leaves
            ' WebCore.Downloads.
            manager.ButtonX2.PerformClick()
            Assert.True(Ui.WaitFor(Function() RowOf(Grid(manager), item) Is Nothing))
            Assert.DoesNotContain(item, WebCore.Downloads)
        Finally
            ' Deletes the downloaded copy; the source zip stays in Ui.Folder.
            If item IsNot Nothing Then File.Delete(item.SavePath)
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub DownloadsManager_StopAsksFirst_NoKeepsTheDownload_YesCancelsIt()
        ' 4194304 bytes at 100 ms per 16 KiB chunk take at least 25.6 seconds, so this download
        ' stays active through the whole test.
        Dim server As New Server(4194304, 100)
        Dim zip = Path.Combine(Ui.Folder, "finished.zip")
        ' A small download that finishes first, so the slow one joins a grid that already has a
        ' row.
        File.WriteAllBytes(zip, New Byte(99) {})
        Dim finished As DownloadItem = Nothing
        Dim item As DownloadItem = Nothing
        Try
            finished = DownloadFrom(New Uri(zip).AbsoluteUri)
            Assert.True(Ui.WaitFor(Function() Not finished.IsActive))
            item = DownloadFrom(server.Prefix & "slow.zip")
            ' Checked right away, with no wait, because the slow server keeps it running.
            Assert.True(item.IsActive)
            Dim manager = Global.MelreRia.My.MyProject.Forms.Downloads_Manager
            manager.Show()
            Dim grid = DownloadsTests.Grid(manager)
            Assert.True(Ui.WaitFor(Function() RowOf(grid, item) IsNot Nothing))
            ' The stop button of a download that is not the selected one asks; No keeps it going,
            ' and clearing keeps an active download.
            AnswerMessageBox("No")
            ' Column 5 holds the stop button.
            ClickCell(grid, 5, item)
            Assert.Equal("No", Answered)
            Assert.True(item.IsActive)
            ' Clearing with ButtonX2 must leave the still-active download in WebCore.Downloads.
            manager.ButtonX2.PerformClick()
            Assert.Contains(item, WebCore.Downloads)
            ' The context menu offers to cancel an active one (not to open its folder); Yes cancels.
            Dim menu = grid.ContextMenuStrip
            menu.Show(grid, 10, 10)
            Assert.False(menu.Items(0).Enabled)
            Assert.True(menu.Items(1).Enabled)
            AnswerMessageBox("Yes")
            ' The answer was set up before this click because the click shows the box and returns
            ' only after it is answered.
            menu.Items(1).PerformClick()
            Assert.Equal("Yes", Answered)
            Assert.True(Ui.WaitFor(Function() Not item.IsActive))
            ' Cancelling also removes the partial file.
            Assert.False(File.Exists(item.SavePath))
        Finally
            ' Stopping the listener ends the accept loop; the cancelled item has no file left, so
            ' only the finished one is deleted.
            server.Listener.Stop()
            If finished IsNot Nothing Then File.Delete(finished.SavePath)
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Downloader_ShowsTheErrorForABadUrl_SavesAUrlToTheChosenFile()
        ' A fast 300000-byte server for the saved file, and a slow 4 MiB one that stays busy while
        ' OK and Cancel are tried.
        Dim server As New Server(300000)
        Dim slow As New Server(4194304, 100)
        Dim target = Path.Combine(Ui.Folder, "saved.bin")
        ' Removes an earlier copy so the length check below measures this run's file.
        File.Delete(target)
        Try
            Dim downloader = Global.MelreRia.My.MyProject.Forms.Downloader
            downloader.Show()
            ' OK with both boxes empty must show Label1, the error label, and start nothing.
            downloader.OK_Button.PerformClick()
            Assert.True(downloader.Label1.Visible)
            downloader.TextBoxX1.Text = "not an address"
            downloader.TextBoxX2.Text = target
            ' A text that is no address, even with a target path, still shows the error and leaves
            ' IsDownloading False.
            downloader.OK_Button.PerformClick()
            Assert.True(downloader.Label1.Visible)
            Assert.False(downloader.IsDownloading)
            ' Browse asks where to save; the answer goes into the file box.
            downloader.TextBoxX1.Text = server.Prefix & "file.zip"
            downloader.TextBoxX2.Text = ""
            AnswerFile("File Location ...", target, "Save")
            ' ButtonX2 is Browse; its save dialog is answered with the target path, which must end
            ' up in TextBoxX2.
            downloader.ButtonX2.PerformClick()
            Assert.Equal(target, downloader.TextBoxX2.Text)
            downloader.OK_Button.PerformClick()
            Assert.True(Ui.WaitFor(Function() downloader.Label2.Visible))
            Assert.False(downloader.Label1.Visible)
            Assert.Equal(100, downloader.ProgressBarX1.Value)
            ' The saved file has the server's full size, 300000 bytes.
            Assert.Equal(300000, New FileInfo(target).Length)
            ' OK again while a download runs cancels it for the new one, and so does Cancel.
            downloader.TextBoxX1.Text = slow.Prefix & "file.zip"
            downloader.OK_Button.PerformClick()
            ' The first client is kept here, since the second OK click replaces DownloaderClient
            ' with a new one.
            Dim first = downloader.DownloaderClient
            downloader.OK_Button.PerformClick()
            ' The first client must stop being busy, showing it was cancelled for the new
            ' download.
            Assert.True(Ui.WaitFor(Function() Not first.IsBusy, 3))
            Dim second = downloader.DownloaderClient
            ' Gives the second download time to start before its state is checked.
            Ui.Pump(0.5)
            Assert.True(second.IsBusy AndAlso downloader.Label3.Visible)
            Assert.False(downloader.Label1.Visible)
            ' Cancel disposes the form and must also stop the running download.
            downloader.Cancel_Button.PerformClick()
            Assert.True(downloader.IsDisposed)
            Assert.True(Ui.WaitFor(Function() Not second.IsBusy, 3))
        Finally
            server.Listener.Stop()
            slow.Listener.Stop()
            File.Delete(target)
            Ui.Finish()
        End Try
    End Sub

End Class
