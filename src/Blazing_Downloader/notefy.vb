' Lets the user opt into starting the program with Windows by writing its executable path under
' the current user's Run registry key when a checkbox is ticked. The No button ends the whole
' application at once, while Yes closes only this form.
Imports Microsoft.Win32
Namespace Blazing_Downloader
Public Class notefy


    Private Sub NeverShowCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeverShowCheckBox.CheckedChanged
        ' Only a tick writes the entry; unticking removes nothing from the registry.
        If NeverShowCheckBox.CheckState = CheckState.Checked Then
            Dim RK As RegistryKey
            RK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run\", True)
            ' A missing Run key is created; either way the program's startup entry is written to it.
            If RK Is Nothing Then
                RK = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run\")
            End If
            RK.SetValue("blazingdownloader", Application.ExecutablePath)
            RK.Close()
            MsgBox("Blazing download will start with windows by himself", MsgBoxStyle.Information)

        End If
    End Sub

 
    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        End
    End Sub

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
