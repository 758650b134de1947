Namespace Blazing_Downloader
Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowHistoryMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.flelinkTextbox = New System.Windows.Forms.TextBox
        Me.btnDownload = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.paidbox = New System.Windows.Forms.CheckBox
        Me.lnkListBox = New System.Windows.Forms.ListBox
        Me.srtTimeListBox = New System.Windows.Forms.ListBox
        Me.fnshTimeListBox = New System.Windows.Forms.ListBox
        Me.kilobitesListBox = New System.Windows.Forms.ListBox
        Me.fleloctnListBox = New System.Windows.Forms.ListBox
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.ToToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(504, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToToolStripMenuItem
        '
        Me.ToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHistoryMenuItem})
        Me.ToToolStripMenuItem.Name = "ToToolStripMenuItem"
        Me.ToToolStripMenuItem.Text = "Tools"
        '
        'ShowHistoryMenuItem
        '
        Me.ShowHistoryMenuItem.Name = "ShowHistoryMenuItem"
        Me.ShowHistoryMenuItem.Text = "Show History"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Link to download:"
        '
        'flelinkTextbox
        '
        Me.flelinkTextbox.Location = New System.Drawing.Point(12, 54)
        Me.flelinkTextbox.Name = "flelinkTextbox"
        Me.flelinkTextbox.Size = New System.Drawing.Size(480, 20)
        Me.flelinkTextbox.TabIndex = 2
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(417, 84)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload.TabIndex = 3
        Me.btnDownload.Text = "Download"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 84)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(395, 23)
        Me.ProgressBar1.TabIndex = 4
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'paidbox
        '
        Me.paidbox.Name = "paidbox"
        Me.paidbox.Visible = False
        '
        'lnkListBox
        '
        Me.lnkListBox.Name = "lnkListBox"
        Me.lnkListBox.Visible = False
        '
        'srtTimeListBox
        '
        Me.srtTimeListBox.Name = "srtTimeListBox"
        Me.srtTimeListBox.Visible = False
        '
        'fnshTimeListBox
        '
        Me.fnshTimeListBox.Name = "fnshTimeListBox"
        Me.fnshTimeListBox.Visible = False
        '
        'kilobitesListBox
        '
        Me.kilobitesListBox.Name = "kilobitesListBox"
        Me.kilobitesListBox.Visible = False
        '
        'fleloctnListBox
        '
        Me.fleloctnListBox.Name = "fleloctnListBox"
        Me.fleloctnListBox.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 122)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.flelinkTextbox)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.paidbox)
        Me.Controls.Add(Me.lnkListBox)
        Me.Controls.Add(Me.srtTimeListBox)
        Me.Controls.Add(Me.fnshTimeListBox)
        Me.Controls.Add(Me.kilobitesListBox)
        Me.Controls.Add(Me.fleloctnListBox)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Downloader"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SpeedLabel As System.Windows.Forms.Label
    Friend WithEvents DownloadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents UrlLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton2 As System.Windows.Forms.Button
    Friend WithEvents DownloadButton2 As System.Windows.Forms.Button
    Friend WithEvents DownloadWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UrlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents FileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResumeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProxyTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ShutdownCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RetryTimer As System.Windows.Forms.Timer
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PageBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents TimeoutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThreadsTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents OutputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LogTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OverwriteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ScheduleDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StartButton2 As System.Windows.Forms.Button
    Friend WithEvents PauseButton As System.Windows.Forms.Button
    Friend WithEvents StopButton As System.Windows.Forms.Button
#End Region
End Class
End Namespace
