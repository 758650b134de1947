' Declares the form's text boxes, list boxes, buttons, timers, menu items, web browser and
' background worker as WithEvents fields. Any method whose Handles clause names one of these
' fields is attached to the instance assigned to it, and is moved to a new instance if the field
' is reassigned.
Imports System.Threading
Imports Microsoft.Win32

Namespace Blazing_Downloader
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers for this timer,
    ''' RefreshTimer and StatusTimer can read and update controls directly.
    ''' </summary>
    Friend WithEvents UpdateTimer2 As System.Windows.Forms.Timer
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SizeTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch controls. ProgressChanged and
    ''' RunWorkerCompleted are raised back on the UI thread when the worker was started from it.
    ''' </summary>
    Friend WithEvents DownloadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents FileNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents StatusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents QueueListBox As System.Windows.Forms.ListBox
    Friend WithEvents LogListBox As System.Windows.Forms.ListBox
    Friend WithEvents StopButton2 As System.Windows.Forms.Button
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents UrlTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ProxyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents HistoryListBox As System.Windows.Forms.ListBox
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only over controls whose ContextMenuStrip property
    ''' refers to it.
    ''' </summary>
    Friend WithEvents ListContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A TextBox accepts any text, so values read from this box, TimeoutTextBox2 and PortTextBox
    ''' arrive as strings. Empty or non-numeric input must be handled when parsing them.
    ''' </summary>
    Friend WithEvents ThreadsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ErrorListBox As System.Windows.Forms.ListBox
    Friend WithEvents PendingListBox As System.Windows.Forms.ListBox
    Friend WithEvents CompletedListBox As System.Windows.Forms.ListBox
    Friend WithEvents StatusTimer As System.Windows.Forms.Timer
    Friend WithEvents TimeoutTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents UserAgentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RefererTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettingsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

End Namespace
