Namespace Blazing_Downloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class remind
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(remind))

        Me.CountdownLabel = New System.Windows.Forms.Label
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SecondsTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CountdownLabel
        '
        Me.CountdownLabel.AutoSize = True
        Me.CountdownLabel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CountdownLabel.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Bold)
        Me.CountdownLabel.ForeColor = System.Drawing.Color.Teal
        Me.CountdownLabel.Location = New System.Drawing.Point(197, 240)
        Me.CountdownLabel.Name = "Label1"
        Me.CountdownLabel.Size = New System.Drawing.Size(675, 17)
        Me.CountdownLabel.TabIndex = 0
        Me.CountdownLabel.Text = "Please don't close Today's blazing windows!!!! Please wait  ........Do you want t" & _
            "o close automatically in"
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Enabled = True
        Me.CountdownTimer.Interval = 1000
        '
        'SecondsTextBox
        '
        Me.SecondsTextBox.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Bold)
        Me.SecondsTextBox.ForeColor = System.Drawing.Color.Red
        Me.SecondsTextBox.Location = New System.Drawing.Point(477, 269)
        Me.SecondsTextBox.Name = "txtTime"
        Me.SecondsTextBox.ReadOnly = True
        Me.SecondsTextBox.Size = New System.Drawing.Size(37, 23)
        Me.SecondsTextBox.TabIndex = 87
        Me.SecondsTextBox.Text = "59"
        '
        'remind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(926, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.SecondsTextBox)
        Me.Controls.Add(Me.CountdownLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "remind"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blazing Downloader"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CountdownLabel As System.Windows.Forms.Label
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents SecondsTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
