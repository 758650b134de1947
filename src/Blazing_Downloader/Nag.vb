' A timer counts ticks in TimeTextBox, and its change handler acts on the count: at 2 the form
' loads a page and shows, at 15 it hides, and at 45 the count resets so the cycle repeats. Once
' paidbox on Form1 is checked, the next count of 1 or more stops the timer and hides the form.
Imports Blazing_Downloader
Namespace Blazing_Downloader
Public Class Nag

    Public myCaller As Form1


    Private Sub Nag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
    End Sub
    Private Sub TimeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTextBox.TextChanged
        ' The text must always hold an integer.
        Dim i As Integer = CInt(TimeTextBox.Text)

        If i >= 1 And My.Forms.Form1.paidbox.CheckState = CheckState.Checked Then
            TickTimer.Stop()
            TickTimer.Enabled = False
            Me.Hide()


        End If


        If i = 2 Then


            Browser.Navigate("http://www.nordavia.com/userpage.php?redirect&affiliate=nag")

        End If

        If i = 2 Then
            Me.Visible = True
        End If

        If i = 15 Then
            Me.Visible = False
        End If

        If i = 45 Then
            ' This re-raises TextChanged with 0, and the next tick makes it 1, restarting the
            ' 45-tick cycle.
            TimeTextBox.Text = 0
        End If


    End Sub

    Private Sub TickTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TickTimer.Tick
        Dim i As Integer = CInt(TimeTextBox.Text)
        ' Writing the text raises TextChanged, which is where each count takes effect.
        TimeTextBox.Text = i + 1



    End Sub


    Private Sub Browser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Browser.DocumentCompleted

    End Sub
End Class
End Namespace
