' Shows the download history and routes actions on a chosen entry back into the main form, Form1,
' through its default instance. Redownload and link-check both put the first selected row's text
' into Form1's link textbox and click its download button. Delete removes the row, trims Form1's
' five parallel lists at the same index and saves each of them. Closing only hides the window, and
' each show or hide asks Form1 to rebuild the list.
Namespace Blazing_Downloader
Partial Public Class hstory

    Private Sub DownloadList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadList.SelectedIndexChanged

    End Sub

    Private Sub history_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request is cancelled, so the same form instance and its list survive for the
        ' next time it is shown.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub history_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub RedownloadMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedownloadMenuItem.Click
        Dim rslt As Windows.Forms.DialogResult
        If DownloadList.SelectedItems.Count = 0 Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        ' Only the first selected row is used, and its Text is the first column, which holds the
        ' link.
        Dim url As String = DownloadList.SelectedItems(0).Text

        If url = "" Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        rslt = MessageBox.Show("Do you want to Redownld " + url, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If rslt = Windows.Forms.DialogResult.No Then
            Exit Sub

        Else
            ' The URL reaches the download only through Form1's textbox, so the text must be set
            ' before PerformClick raises the button's Click; DoEvents pumps pending messages in
            ' between.
            My.Forms.Form1.flelinkTextbox.Text = url
            Application.DoEvents()
            My.Forms.Form1.btnDownload.PerformClick()
            Me.WindowState = FormWindowState.Minimized

        End If
    End Sub

    'BROKEN
    Private Sub BrokenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrokenMenuItem.Click
        Dim rslt As Windows.Forms.DialogResult
        If DownloadList.SelectedItems.Count = 0 Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        Dim url As String = DownloadList.SelectedItems(0).Text
        If url = "" Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        rslt = MessageBox.Show("Do you want to see if " + url + " link works", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If rslt = Windows.Forms.DialogResult.No Then
            Exit Sub

        Else
            ' Checking a link uses the same path as Redownload, starting a real download of the
            ' URL in Form1.
            My.Forms.Form1.flelinkTextbox.Text = url
            Application.DoEvents()
            My.Forms.Form1.btnDownload.PerformClick()
            Me.WindowState = FormWindowState.Minimized

        End If
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Dim rslt As Windows.Forms.DialogResult
        If DownloadList.SelectedItems.Count = 0 Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        ' The index is read before Remove, because once the row is gone the selection no longer
        ' holds it.
        Dim selectedrr As Integer = DownloadList.SelectedIndices(0)
        Dim url As String = DownloadList.SelectedItems(0).Text
        If url = "" Then
            MsgBox("Select a link then try it")
            Exit Sub
        End If
        rslt = MessageBox.Show("Are You sure you want to Remove " + url + " From history", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rslt = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        DownloadList.SelectedItems(0).Remove()
        ' Each Form1 list is trimmed at the same index, so every list must hold the same
        ' entries in the same order as DownloadList.
        My.Forms.Form1.lnkListBox.Items.RemoveAt(selectedrr)
        My.Forms.Form1.srtTimeListBox.Items.RemoveAt(selectedrr)
        My.Forms.Form1.fnshTimeListBox.Items.RemoveAt(selectedrr)
        My.Forms.Form1.kilobitesListBox.Items.RemoveAt(selectedrr)
        My.Forms.Form1.fleloctnListBox.Items.RemoveAt(selectedrr)
        Application.DoEvents()
        ' Saving starts only after all five removals have run, so each saved list reflects the
        ' deletion.
        My.Forms.Form1.savedownloadlinks()
        Application.DoEvents()
        My.Forms.Form1.savelistviewstrttime()
        Application.DoEvents()
        My.Forms.Form1.savefinishtime()
        Application.DoEvents()
        My.Forms.Form1.savelistviewkbs()
        Application.DoEvents()
        My.Forms.Form1.savelistviewdrvlocs()
        Application.DoEvents()

    End Sub

    Private Sub history_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on both showing and hiding, so Form1 reloads the list view at each
        ' change.
        My.Forms.Form1.lodelstviewcntrl()
    End Sub

End Class
End Namespace
