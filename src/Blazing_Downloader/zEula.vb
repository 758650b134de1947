' Saves acceptance to the current user's registry: the accept button writes AcceptEula as the
' string TRUE under Software\blazingdownloader and hides the form, while the exit button ends the
' process at once.
Imports Microsoft.Win32

Namespace Blazing_Downloader
Public Class zEula

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    Private Sub AcceptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptButton.Click
        saveinfo()
    End Sub
    Public Sub saveinfo()
        Dim localvalue As String
        Dim regkey As RegistryKey
        localvalue = "TRUE"
        ' Opens the key writable, and creates it when it is absent, so that SetValue has a key.
        regkey = Registry.CurrentUser.OpenSubKey("Software\blazingdownloader\", True)
        If regkey Is Nothing Then
            regkey = Registry.CurrentUser.CreateSubKey("Software\blazingdownloader\")
        End If
        regkey.SetValue("AcceptEula", localvalue)
        regkey.Close()
        Application.DoEvents()
        Me.Hide()
    End Sub
End Class
End Namespace
