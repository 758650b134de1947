Namespace Blazing_Downloader
Public Class remind

    Private Sub SecondsTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondsTextBox.TextChanged

        Dim textValue As String = SecondsTextBox.Text
        Dim numValue As Integer
        numValue = CInt(textValue)

        ' Zero closes the reminder; counting down from 59 with one-second ticks, that takes about
        ' 59 seconds.
        If (Not (numValue = 0)) Then
        Else
            Me.Close()
        End If

    End Sub

    Private Sub CountdownLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownLabel.Click

    End Sub

    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        Dim textValue As String = SecondsTextBox.Text

        Dim numValue As Integer
        numValue = CInt(textValue) - 1
        SecondsTextBox.Text = CStr(numValue)

    End Sub

    Private Sub remind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Integer division centres the label, e.g. form width 926 and label width 675 give x = 463
        ' - 337 = 126.
        CountdownLabel.Location = New Point((Me.Width \ 2) - (CountdownLabel.Width \ 2), Me.Height \ 3)
        SecondsTextBox.Location = New Point((Me.Width \ 2) - (SecondsTextBox.Width \ 2), Me.Height \ 3 + CountdownLabel.Height)


    End Sub
End Class
End Namespace
