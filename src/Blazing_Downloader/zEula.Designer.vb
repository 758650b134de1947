Namespace Blazing_Downloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zEula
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(zEula))
        Me.EulaTextBox = New System.Windows.Forms.RichTextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.AcceptButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'EulaTextBox
        '
        Me.EulaTextBox.Location = New System.Drawing.Point(17, 35)
        Me.EulaTextBox.Name = "EulaTextBox"
        Me.EulaTextBox.ReadOnly = True
        Me.EulaTextBox.Size = New System.Drawing.Size(476, 361)
        Me.EulaTextBox.TabIndex = 8
        Me.EulaTextBox.Text = resources.GetString("RichTextBox1.Text")
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ExitButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Location = New System.Drawing.Point(87, 402)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(89, 23)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Text = "I Decline"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'AcceptButton
        '
        Me.AcceptButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.AcceptButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcceptButton.Location = New System.Drawing.Point(314, 402)
        Me.AcceptButton.Name = "AcceptButton"
        Me.AcceptButton.Size = New System.Drawing.Size(87, 23)
        Me.AcceptButton.TabIndex = 6
        Me.AcceptButton.Text = "I Accept"
        Me.AcceptButton.UseVisualStyleBackColor = False
        '
        'zEula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(511, 460)
        Me.Controls.Add(Me.EulaTextBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AcceptButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "zEula"
        Me.Text = "EULA"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EulaTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents AcceptButton As System.Windows.Forms.Button
End Class
End Namespace
