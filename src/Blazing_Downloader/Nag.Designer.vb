Namespace Blazing_Downloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.TimeTextBox = New System.Windows.Forms.TextBox
        Me.TickTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Browser = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'TimeTextBox
        '
        Me.TimeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TimeTextBox.Location = New System.Drawing.Point(607, 211)
        Me.TimeTextBox.Name = "txtTime"
        Me.TimeTextBox.Size = New System.Drawing.Size(25, 20)
        Me.TimeTextBox.TabIndex = 127
        Me.TimeTextBox.Text = "0"
        Me.TimeTextBox.Visible = False
        '
        'TickTimer
        '
        Me.TickTimer.Enabled = True
        Me.TickTimer.Interval = 900
        '
        'Browser
        '
        Me.Browser.Location = New System.Drawing.Point(0, 0)
        Me.Browser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Browser.Name = "WebBrowser1"
        Me.Browser.Size = New System.Drawing.Size(400, 300)
        Me.Browser.TabIndex = 128
        '
        'Nag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.Browser)
        Me.Controls.Add(Me.TimeTextBox)
        Me.Name = "Nag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TickTimer As System.Windows.Forms.Timer
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser
End Class
End Namespace
