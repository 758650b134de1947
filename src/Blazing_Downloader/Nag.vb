Imports Blazing_Downloader
Namespace Blazing_Downloader
Public Class Nag

    Public myCaller As Form1


    Private Sub Nag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The hidden text box serves as the tick counter, and each change drives the show and hide
    ''' cycle. At 900 ms per tick, the page is visible from tick 2 to 15 (about 11.7 s).
    ''' </summary>
    Private Sub txtTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTextBox.TextChanged
        Dim s As String = TimeTextBox.Text
        Dim i As Integer = CInt(s)

        ' Nothing here restarts the timer once it is stopped.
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

        ' Resetting to 0 gives a 45-tick cycle of about 40.5 s.
        If i = 45 Then
            TimeTextBox.Text = 0
        End If


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TickTimer.Tick
        Dim s As String = TimeTextBox.Text
        ' CInt throws if the text is not numeric.
        Dim i As Integer = CInt(s)
        Dim INTB As Integer = i + 1
        TimeTextBox.Text = INTB



    End Sub


    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Browser.DocumentCompleted

    End Sub
End Class
End Namespace
