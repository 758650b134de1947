' A countdown form centres its label and seconds box on load, then a timer lowers the number in
' the box on each tick, and the box's change handler closes the form once the value reaches zero.
Namespace Blazing_Downloader
Public Class remind

    Private Sub SecondsTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondsTextBox.TextChanged

        If CInt(SecondsTextBox.Text) = 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub CountdownLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownLabel.Click

    End Sub

    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        SecondsTextBox.Text = CStr(CInt(SecondsTextBox.Text) - 1)

    End Sub

    Private Sub remind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Integer division centres horizontally: a 300-wide form and a 100-wide label give x =
        ' 100, set a third of the way down.
        CountdownLabel.Location = New Point((Me.Width \ 2) - (CountdownLabel.Width \ 2), Me.Height \ 3)
        SecondsTextBox.Location = New Point((Me.Width \ 2) - (SecondsTextBox.Width \ 2), Me.Height \ 3 + CountdownLabel.Height)


    End Sub
End Class
End Namespace
