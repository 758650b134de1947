Namespace Licensing.AppHost
    ''' <summary>
    ''' The program's main window, the same Form1 that My.MyApplication runs.
    ''' </summary>
    Friend Module AppForms
        Friend ReadOnly Property MainForm() As Blazing_Downloader.Form1
            Get
                Return My.Forms.Form1
            End Get
        End Property
    End Module
End Namespace
