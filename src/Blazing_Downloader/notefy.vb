Imports Microsoft.Win32
Namespace Blazing_Downloader
Public Class notefy


    Private Sub NeverShowCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeverShowCheckBox.CheckedChanged
        If NeverShowCheckBox.CheckState = CheckState.Checked Then
            Dim RK As RegistryKey
            RK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
            ' Only a missing Run key is created and the message shown; an existing key is opened
            ' and nothing more happens.
            If RK Is Nothing Then
                RK = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run\")
                RK.Close()
                MsgBox("Blazing download will start with windows by himself", MsgBoxStyle.Information)
            End If

        End If
    End Sub

 
    ''' <summary>
    ''' End stops the whole process at once, without closing other forms.
    ''' </summary>
    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        End
    End Sub

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
