''' <summary>
''' Covers the licence agreement on first start, the sponsor window's show-and-hide cycle, the
''' startup entry written from the notify prompt, and the countdown window. Most tests set a
''' window's text box and check the result right away, so the behaviour under test follows from each
''' text change, not from waiting on timers.
''' </summary>
Public Class StartAndExitTests

    <Fact>
    Public Sub LicenceAgreementIsShownUntilAcceptedOnce()
        ' The False argument lets this pass when the key does not exist, so the first start finds
        ' no stored acceptance.
        Registry.CurrentUser.DeleteSubKeyTree(Ui.AppKey, False)
        Using answerer As New DialogAnswerer
            Assert.True(Ui.StartMainForm().Enabled)
            Assert.Equal({"EULA"}, answerer.Shown)
            Assert.Equal("TRUE", Registry.CurrentUser.OpenSubKey(Ui.AppKey).GetValue("AcceptEula"))
            ' A second start must not show the agreement again, so Shown still holds only the one
            ' "EULA" title.
            Ui.StartMainForm()
            Assert.Equal({"EULA"}, answerer.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub SponsorWindowComesAndGoesOnItsCycleUntilPaid()
        Dim main As Form1 = My.Forms.Form1
        Dim sponsor As New Nag With {.myCaller = main}
        sponsor.Show()
        ' A count of 2 keeps the sponsor window visible, 15 hides it, and 45 sets the count back
        ' to "0".
        sponsor.TimeTextBox.Text = "2"
        Assert.True(sponsor.Visible)
        sponsor.TimeTextBox.Text = "15"
        Assert.False(sponsor.Visible)
        sponsor.TimeTextBox.Text = "45"
        Assert.Equal("0", sponsor.TimeTextBox.Text)
        ' Once paid is checked, the next text change stops the timer and leaves the window hidden.
        main.paidbox.Checked = True
        sponsor.TimeTextBox.Text = "3"
        Assert.False(sponsor.TickTimer.Enabled)
        Assert.False(sponsor.Visible)
        sponsor.Dispose()
    End Sub

    <Fact>
    Public Sub RunAfterWindowsStartWritesTheStartupEntryAndSaysSo()
        Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        Registry.CurrentUser.DeleteSubKeyTree(RunKey, False)
        Using answerer As New DialogAnswerer, prompt As New notefy
            prompt.Show()
            prompt.NeverShowCheckBox.Checked = True
            Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey(RunKey).GetValue("blazingdownloader"))
            Assert.Single(answerer.Shown)
            ' The key is deleted and then created again empty, so the second write must add the
            ' value to an existing key that lacks it.
            Registry.CurrentUser.DeleteSubKeyTree(RunKey)
            Registry.CurrentUser.CreateSubKey(RunKey).Close()
            ' Unchecking and then checking again raises the change that writes the entry, and it
            ' shows a second message.
            prompt.NeverShowCheckBox.Checked = False
            prompt.NeverShowCheckBox.Checked = True
            Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey(RunKey).GetValue("blazingdownloader"))
            Assert.Equal(2, answerer.Shown.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CountdownClosesItselfAtZero()
        Dim countdown As New remind
        countdown.Show()
        countdown.SecondsTextBox.Text = "2"
        ' Closing at zero takes time from a count of 2, so this waits, for ten seconds at most.
        Assert.True(Ui.WaitFor(Function() countdown.IsDisposed))
    End Sub
End Class
