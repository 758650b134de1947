Imports System.Net

''' <summary>
''' Downloads go through the main window's Download button and its save dialog, from a small HTTP
''' server that each test starts on 127.0.0.1.
''' </summary>
Public Class HistoryTests
    Implements IDisposable

    ''' <summary>
    ''' one.bin holds 20000 bytes counting 0 to 250 and wrapping (byte 251 is 0 again), so a shifted
    ''' or cut copy fails the byte comparison; two.bin is only three bytes.
    ''' </summary>
    Private ReadOnly Files As New Dictionary(Of String, Byte()) From {{"/one.bin", Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray()}, {"/two.bin", {1, 2, 3}}}
    Private ReadOnly Server As New HttpListener
    Private ReadOnly Prefix As String
    ''' <summary>
    ''' A new random folder under the temp path for each test instance; Dispose deletes it with
    ''' everything saved in it.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    Private ReadOnly Answerer As New DialogAnswerer

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        ' Port 0 makes the system pick a free port, and the probe is stopped so the HttpListener
        ' can bind that port.
        Prefix = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Server.Prefixes.Add(Prefix)
        Server.Start()
        Task.Run(AddressOf Serve)
        ' Each test starts with no saved history, so list counts begin at zero.
        Ui.Reset()
    End Sub

    Private Sub Serve()
        ' GetContext blocks until a request comes; once Dispose closes the server it throws, and
        ' the filter swallows only that case, ending the loop.
        Try
            Do
                Dim context As HttpListenerContext = Server.GetContext()
                Dim body As Byte() = Nothing
                If Files.TryGetValue(context.Request.Url.AbsolutePath, body) Then
                    context.Response.ContentLength64 = body.Length
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    ' Any path not in Files gets a 404 with an empty body, which the failing-link
                    ' test relies on.
                    context.Response.StatusCode = 404
                End If
                context.Response.Close()
            Loop
        Catch ex As Exception When Not Server.IsListening
        End Try
    End Sub

    ''' <summary>Types the link, clicks Download, saves as name in Folder and waits for the end.</summary>
    Private Function Download(ByVal main As Form1, ByVal link As String, ByVal name As String) As String
        ' Must be set before the click, because the answerer types it into the save dialog while
        ' that dialog's modal loop runs.
        Answerer.SavePath = IO.Path.Combine(Folder, name)
        main.flelinkTextbox.Text = link
        main.btnDownload.PerformClick()
        ' The download counts as finished once the Download button is enabled again.
        Assert.True(Ui.WaitFor(Function() main.btnDownload.Enabled))
        Return Answerer.SavePath
    End Function

    ''' <summary>
    ''' Each row needs five entries, put into the lists in the order link, start, finish, kilobits,
    ''' location, and then each list is saved.
    ''' </summary>
    Private Shared Sub SaveHistory(ByVal ParamArray rows As String()())
        Dim main As Form1 = Ui.StartMainForm()
        Dim lists As ListBox() = {main.lnkListBox, main.srtTimeListBox, main.fnshTimeListBox, main.kilobitesListBox, main.fleloctnListBox}
        For Each row As String() In rows
            For i As Integer = 0 To 4
                lists(i).Items.Add(row(i))
            Next
        Next
        main.savedownloadlinks()
        main.savelistviewstrttime()
        main.savefinishtime()
        main.savelistviewkbs()
        main.savelistviewdrvlocs()
    End Sub

    ''' <summary>Restarts the main window and opens Tools > Show History.</summary>
    Private Shared Function OpenHistory() As hstory
        ' A fresh main window is started, so the history shown comes from what was saved, not from
        ' the old window's lists.
        Ui.StartMainForm().ShowHistoryMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of hstory)().Single(Function(h) h.Visible)
    End Function

    Private Shared Function RowsOf(ByVal history As hstory) As String()()
        ' Each row becomes the texts of its subitems, the first being the item's own text, so
        ' column 4 is the save location.
        Return history.DownloadList.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray()).ToArray()
    End Function

    <Fact>
    Public Sub DownloadsLandOnDiskAndEachAddsOneEntryToEveryList()
        Dim main As Form1 = Ui.StartMainForm()
        Dim first As String = Download(main, Prefix & "one.bin", "a.bin")
        Dim second As String = Download(main, Prefix & "two.bin", "b.bin")
        Assert.Equal(Files("/one.bin"), IO.File.ReadAllBytes(first))
        Assert.Equal(Files("/two.bin"), IO.File.ReadAllBytes(second))
        Assert.Equal({Prefix & "one.bin", Prefix & "two.bin"}, main.lnkListBox.Items.Cast(Of String)())
        Assert.Equal({first, second}, main.fleloctnListBox.Items.Cast(Of String)())
        ' The other three lists get exactly one entry per download.
        Assert.All({main.srtTimeListBox, main.fnshTimeListBox, main.kilobitesListBox}, Sub(l) Assert.Equal(2, l.Items.Count))
        Dim history As hstory = OpenHistory()
        Assert.Equal({first, second}, RowsOf(history).Select(Function(r) r(4)))
        history.Close()
    End Sub

    <Fact>
    Public Sub FailingLinkSaysSoAndRecordsNothing()
        Dim main As Form1 = Ui.StartMainForm()
        Dim target As String = Download(main, Prefix & "missing.bin", "missing.bin")
        ' The save dialog and one more modal window are answered for the 404.
        Assert.Equal(2, Answerer.Shown.Count)
        Assert.False(IO.File.Exists(target))
        Assert.Empty(main.lnkListBox.Items)
    End Sub

    <Fact>
    Public Sub SavedHistoryLoadsIntoANewMainWindowAndShowsAsRowsInOrder()
        Dim rows As String()() = {New String() {"http://a/1", "s1", "f1", "1.00", "/tmp/1"}, New String() {"http://a/2", "s2", "f2", "2.00", "/tmp/2"}}
        SaveHistory(rows)
        Dim history As hstory = OpenHistory()
        Assert.Equal(rows, RowsOf(history))
        history.Close()
        Assert.False(history.Visible)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowFromTheWindowAndFromWhatIsSaved()
        Dim rows As String()() = {New String() {"l0", "s0", "f0", "0", "p0"}, New String() {"l1", "s1", "f1", "1", "p1"}, New String() {"l2", "s2", "f2", "2", "p2"}}
        SaveHistory(rows)
        Dim history As hstory = OpenHistory()
        ' Deleting the middle row checks that the rows on both sides keep their order.
        history.DownloadList.Items(1).Selected = True
        history.DeleteMenuItem.PerformClick()
        Assert.Equal({rows(0), rows(2)}, RowsOf(history))
        history.Close()
        ' A new main window reloads the history, showing that the deletion was saved.
        Assert.Equal({rows(0), rows(2)}, RowsOf(OpenHistory()))
        ' OpenHistory needs exactly one visible history window at this point.
        OpenHistory().Close()
    End Sub

    <Fact>
    Public Sub RedownloadNeedsASelectedRowThenDownloadsItsLinkAgain()
        ' One row, passed through ParamArray, whose link points at two.bin on this test's server.
        SaveHistory({Prefix & "two.bin", "s", "f", "1", "p"})
        Dim history As hstory = OpenHistory()
        ' With no row selected, only one modal window appears and nothing downloads.
        history.RedownloadMenuItem.PerformClick()
        Assert.Equal(1, Answerer.Shown.Count)
        history.DownloadList.Items(0).Selected = True
        Answerer.SavePath = IO.Path.Combine(Folder, "again.bin")
        history.RedownloadMenuItem.PerformClick()
        Dim main As Form1 = My.Forms.Form1
        ' Two entries: the one saved row loaded at start plus the new download.
        Assert.True(Ui.WaitFor(Function() main.lnkListBox.Items.Count = 2))
        Assert.Equal(Files("/two.bin"), IO.File.ReadAllBytes(Answerer.SavePath))
        history.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        ' Closing the server ends Serve through its exception filter before the folder is deleted.
        Server.Close()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
