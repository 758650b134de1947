Namespace Blazing_Downloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hstory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hstory))
        Me.DownloadList = New System.Windows.Forms.ListView
        Me.FileColumn = New System.Windows.Forms.ColumnHeader
        Me.StartedColumn = New System.Windows.Forms.ColumnHeader
        Me.FinishedColumn = New System.Windows.Forms.ColumnHeader
        Me.KilobytesColumn = New System.Windows.Forms.ColumnHeader
        Me.FileLocationColumn = New System.Windows.Forms.ColumnHeader
        Me.ItemsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RedownloadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrokenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemsContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'DownloadList
        '
        Me.DownloadList.BackColor = System.Drawing.Color.LightBlue
        Me.DownloadList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileColumn, Me.StartedColumn, Me.FinishedColumn, Me.KilobytesColumn, Me.FileLocationColumn})
        Me.DownloadList.ContextMenuStrip = Me.ItemsContextMenu
        Me.DownloadList.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.DownloadList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DownloadList.Location = New System.Drawing.Point(71, 65)
        Me.DownloadList.Name = "ListView1"
        Me.DownloadList.Size = New System.Drawing.Size(1166, 438)
        Me.DownloadList.TabIndex = 121
        Me.DownloadList.UseCompatibleStateImageBehavior = False
        Me.DownloadList.View = System.Windows.Forms.View.Details
        '
        'FileColumn
        '
        Me.FileColumn.Text = "Completed Download"
        Me.FileColumn.Width = 245
        '
        'StartedColumn
        '
        Me.StartedColumn.Text = "Started:"
        Me.StartedColumn.Width = 160
        '
        'FinishedColumn
        '
        Me.FinishedColumn.Text = "Finished:"
        Me.FinishedColumn.Width = 160
        '
        'KilobytesColumn
        '
        Me.KilobytesColumn.Text = "Kilobites/s"
        Me.KilobytesColumn.Width = 95
        '
        'FileLocationColumn
        '
        Me.FileLocationColumn.Text = "FileLocation:"
        Me.FileLocationColumn.Width = 380
        '
        'ItemsContextMenu
        '
        Me.ItemsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedownloadMenuItem, Me.BrokenMenuItem, Me.DeleteMenuItem})
        Me.ItemsContextMenu.Name = "ContextMenuStrip1"
        Me.ItemsContextMenu.Size = New System.Drawing.Size(208, 70)
        '
        'RedownloadMenuItem
        '
        Me.RedownloadMenuItem.Name = "redownloadToolStripMenuItem"
        Me.RedownloadMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.RedownloadMenuItem.Text = "Redownload File"
        '
        'BrokenMenuItem
        '
        Me.BrokenMenuItem.Name = "browkenToolStripMenuItem"
        Me.BrokenMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.BrokenMenuItem.Text = "Is Download Broken?"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Name = "daleteToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.DeleteMenuItem.Text = "Delete"
        '
        'hstory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(1316, 578)
        Me.Controls.Add(Me.DownloadList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "hstory"
        Me.Text = "Download History:"
        Me.ItemsContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DownloadList As System.Windows.Forms.ListView
    Friend WithEvents FileColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents FinishedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents KilobytesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileLocationColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ItemsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RedownloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrokenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
