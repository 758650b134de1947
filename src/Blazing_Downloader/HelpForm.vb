' Declares the HelpForm class in the Blazing_Downloader namespace; it has no members.
Namespace Blazing_Downloader
Public Class HelpForm

End Class
End Namespace
