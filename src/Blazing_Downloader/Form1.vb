' Downloads one URL at a time to a file the user chooses, on a background worker, and keeps a
' history of finished downloads in five list boxes that are also stored as multi-string values
' under the current user's blazingdownloader registry key. On load the lists are filled from those
' values. After each successful download the completed handler adds one entry to every list and
' rewrites all five values. The lists are aligned by index, so entry i in each describes the same
' download, and lodelstviewcntrl depends on that when it builds the history view. The worker reads
' _currentUrl, which the UI thread sets before the worker starts.
Imports System.Threading
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Shell32

Imports SHDocVw
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging.EncoderParameter
Imports System.Drawing.Imaging.EncoderParameters


Namespace Blazing_Downloader
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposed together with the form in Dispose, but only when disposing is True and the field is
    ''' not Nothing.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents hiddenbox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents paidbox As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents currentIEBox As System.Windows.Forms.TextBox
    Friend WithEvents downloadactiveBox As System.Windows.Forms.CheckBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents utubeButton As System.Windows.Forms.Button
    Friend WithEvents Web1 As System.Windows.Forms.WebBrowser
    Friend WithEvents flvBox As System.Windows.Forms.TextBox
    Friend WithEvents mpfourBox As System.Windows.Forms.TextBox
    Friend WithEvents utubeTimer As System.Windows.Forms.Timer
    Friend WithEvents txtutube As System.Windows.Forms.TextBox
    Friend WithEvents localregval As System.Windows.Forms.TextBox
    Friend WithEvents usedBox As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents batchButton As System.Windows.Forms.Button
    Friend WithEvents removeButton As System.Windows.Forms.Button
    Friend WithEvents batchTimer As System.Windows.Forms.Timer
    Friend WithEvents txtBatch As System.Windows.Forms.TextBox
    Friend WithEvents existsBox As System.Windows.Forms.TextBox
    Friend WithEvents firstdate As System.Windows.Forms.TextBox
    Friend WithEvents downloadButton As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents hidbox As System.Windows.Forms.TextBox
    Friend WithEvents killTimer As System.Windows.Forms.Timer
    Friend WithEvents killtxttime As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' lnkListBox and the srtTimeListBox, fnshTimeListBox, kilobitesListBox and fleloctnListBox
    ''' boxes declared below are parallel: the same index in each belongs to one download, so
    ''' entries must be added or removed in all five together.
    ''' </summary>
    Friend WithEvents lnkListBox As System.Windows.Forms.ListBox
    Friend WithEvents kilobitesListBox As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents voiceBox As System.Windows.Forms.TextBox
    Friend WithEvents bitesredTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents bytsListBox As System.Windows.Forms.ListBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents redownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents browkenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents daleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents flelinkTextbox As System.Windows.Forms.TextBox
    Friend WithEvents fleloctnListBox As System.Windows.Forms.ListBox
    Friend WithEvents srtTimeListBox As System.Windows.Forms.ListBox
    Friend WithEvents fnshTimeListBox As System.Windows.Forms.ListBox
    Friend WithEvents DetectIEtimer As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ipaddrssTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebDateBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents datusedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents dattdyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeBrokenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeBrokenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Const BaseKey As String = "SOFTWARE\Microsoft\Internet Explorer\Extensions"
    Private _ieStatusText As String
    Private _retryCount As Integer
    ''' <summary>
    ''' Set in btnDownload_Click and read by both the worker and the completed handler, so it must
    ''' not change while a download runs; disabling btnDownload keeps that button from changing it
    ''' mid-download.
    ''' </summary>
    Private _currentUrl As String
    Private _fileOffset As Long
    Private _shellWindows As SHDocVw.ShellWindows = New SHDocVw.ShellWindowsClass()
    Private _internetExplorer As SHDocVw.InternetExplorer

    Private Declare Ansi Function FindWindowA Lib "user32" (ByRef lpClassName As String, ByRef lpWindowName As String) As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        HelpForm.Show()
    End Sub

    Private Sub ShowHistoryMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHistoryMenuItem.Click
        hstory.Show()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A missing value returns the "" default, so on first run the agreement is shown and
        ' acceptance is checked again afterwards.
        If Registry.GetValue("HKEY_CURRENT_USER\Software\blazingdownloader", "AcceptEula", "") <> "TRUE" Then
            zEula.ShowDialog()
            ' zEula ends by hiding itself, after which Mono leaves this window disabled.
            Me.Enabled = True
            ' Closing the agreement without "I Accept" ends the program, as "I Decline" does.
            If Registry.GetValue("HKEY_CURRENT_USER\Software\blazingdownloader", "AcceptEula", "") <> "TRUE" Then End
        End If
        ' CreateSubKey opens the key or creates it, so on first run each GetValue returns its
        ' empty-array default and the lists start empty.
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\blazingdownloader\")
        lnkListBox.Items.AddRange(regkey.GetValue("DownloadLinks", New String() {}))
        srtTimeListBox.Items.AddRange(regkey.GetValue("StartTimes", New String() {}))
        fnshTimeListBox.Items.AddRange(regkey.GetValue("FinishTimes", New String() {}))
        kilobitesListBox.Items.AddRange(regkey.GetValue("KilobytesPerSecond", New String() {}))
        fleloctnListBox.Items.AddRange(regkey.GetValue("FileLocations", New String() {}))
        regkey.Close()
        ' Shown without blocking, with this form passed to it as myCaller.
        Dim sponsor As New Nag
        sponsor.myCaller = Me
        sponsor.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' "No" ends the program inside notefy; "Yes" closes it, and the countdown closes itself at 0.
        notefy.ShowDialog()
        ' This runs only after notefy returns; Me.Close is reached only if neither dialog ended
        ' the program.
        remind.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        _currentUrl = flelinkTextbox.Text
        SaveFileDialog1.FileName = System.IO.Path.GetFileName(_currentUrl)
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' A second download may start only when this one has completed.
        btnDownload.Enabled = False
        ProgressBar1.Value = 0
        ' The chosen path goes to the worker as its argument, so the worker never touches the
        ' dialog from its own thread.
        BackgroundWorker1.RunWorkerAsync(SaveFileDialog1.FileName)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim started As Date = Now
        Dim total As Long = 0
        ' Using disposes the file, the stream and the response even when a read or write throws;
        ' the exception then reaches RunWorkerCompleted as e.Error. File.Create overwrites any
        ' existing file at the path.
        Using response As Net.WebResponse = Net.WebRequest.Create(_currentUrl).GetResponse(), input As System.IO.Stream = response.GetResponseStream(), output As System.IO.Stream = System.IO.File.Create(e.Argument)
            Dim buffer(8191) As Byte
            Dim count As Integer = input.Read(buffer, 0, buffer.Length)
            Do While count > 0
                output.Write(buffer, 0, count)
                total += count
                ' ContentLength is -1 when the server sends no length, and in that case no
                ' progress is reported. Otherwise integer division gives a whole percent, so 40960
                ' bytes of 102400 gives 4096000 \ 102400 = 40.
                If response.ContentLength > 0 Then BackgroundWorker1.ReportProgress(CInt(total * 100 \ response.ContentLength))
                count = input.Read(buffer, 0, buffer.Length)
            Loop
        End Using
        ' The completed handler reads these by position: start time, finish time, byte count, then
        ' the saved path.
        e.Result = New Object() {started, Now, total, e.Argument}
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressChanged runs on the UI thread, so the bar can be set here; the values come from
        ' the percent calculation in DoWork, which stays between 0 and 100.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The button is re-enabled before the error check, so a failed download can be retried.
        btnDownload.Enabled = True
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Result is read only after confirming there is no error, because reading it when the
        ' worker failed throws instead of returning a value.
        Dim started As Date = e.Result(0)
        Dim finished As Date = e.Result(1)
        lnkListBox.Items.Add(_currentUrl)
        srtTimeListBox.Items.Add(started.ToString)
        fnshTimeListBox.Items.Add(finished.ToString)
        ' Speed is bytes divided by 1024, then by elapsed seconds, with a floor of 0.001 s to
        ' avoid dividing by zero; for example, 2097152 bytes over 4 s gives 2048 / 4 = 512.00.
        kilobitesListBox.Items.Add(Format(e.Result(2) / 1024 / Math.Max((finished - started).TotalSeconds, 0.001), "0.00"))
        fleloctnListBox.Items.Add(e.Result(3))
        ' All five values are rewritten together so the stored lists stay the same length and
        ' aligned by index.
        savedownloadlinks()
        savelistviewstrttime()
        savefinishtime()
        savelistviewkbs()
        savelistviewdrvlocs()
    End Sub

    ''' <summary>
    ''' Each history list is one multi-string value under the key where zEula keeps AcceptEula.
    ''' </summary>
    Private Sub savelist(ByVal name As String, ByVal list As ListBox)
        ' For an empty list the upper bound is -1, which gives a zero-length array, so an empty
        ' multi-string is stored rather than an error.
        Dim items(list.Items.Count - 1) As String
        list.Items.CopyTo(items, 0)
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\blazingdownloader\")
        ' Each save replaces the whole value with the list's current contents.
        regkey.SetValue(name, items, RegistryValueKind.MultiString)
        regkey.Close()
    End Sub

    Public Sub savedownloadlinks()
        savelist("DownloadLinks", lnkListBox)
    End Sub

    Public Sub savelistviewstrttime()
        savelist("StartTimes", srtTimeListBox)
    End Sub

    Public Sub savefinishtime()
        savelist("FinishTimes", fnshTimeListBox)
    End Sub

    Public Sub savelistviewkbs()
        savelist("KilobytesPerSecond", kilobitesListBox)
    End Sub

    Public Sub savelistviewdrvlocs()
        savelist("FileLocations", fleloctnListBox)
    End Sub

    ''' <summary>
    ''' One history row a download: the link, then its start, finish, speed and file location.
    ''' </summary>
    Public Sub lodelstviewcntrl()
        ' Clearing first lets this be called repeatedly without duplicating rows.
        hstory.DownloadList.Items.Clear()
        For i As Integer = 0 To lnkListBox.Items.Count - 1
            ' The other four lists are indexed up to the link count, so each must hold at least as
            ' many entries as lnkListBox or this throws.
            hstory.DownloadList.Items.Add(lnkListBox.Items(i)).SubItems.AddRange(New String() {srtTimeListBox.Items(i), fnshTimeListBox.Items(i), kilobitesListBox.Items(i), fleloctnListBox.Items(i)})
        Next
    End Sub
End Class
End Namespace
