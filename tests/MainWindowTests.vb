''' <summary>
''' Checks what the main window shows when it starts: its three top menus in order, the about box's
''' version line taken from the assembly with OK disposing the box, and the help window opened from
''' the Help menu. Tests that start the main window reset the registry key first, so the licence
''' agreement is already accepted.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheMainWindowWithItsMenu()
        Ui.Reset()
        Dim main As Form1 = Ui.StartMainForm()
        Assert.True(main.Visible)
        Assert.Equal({"Start", "Tools", "Help"}, main.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblysVersionAndClosesOnOk()
        Dim about As New AboutBox1
        about.Show()
        Assert.Equal("Version " & GetType(AboutBox1).Assembly.GetName().Version.ToString, about.LabelVersion.Text)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpMenuShowsTheHelpTextFromResources()
        Ui.Reset()
        Ui.StartMainForm().HelpToolStripMenuItem1.PerformClick()
        ' Single fails the test if no help window, or more than one, is open.
        Dim help As HelpForm = Application.OpenForms.OfType(Of HelpForm)().Single()
        Assert.Contains("Show History", help.HelpTextBox.Text)
        help.Close()
    End Sub
End Class
