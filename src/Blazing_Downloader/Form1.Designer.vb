Namespace Blazing_Downloader
Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
