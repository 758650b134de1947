' Stand-in for SHDocVw, the Windows shell's Internet Explorer automation library (COM), a host
' that is not here: only the types that Form1 names, so that the main window builds and runs.
Namespace SHDocVw
    Public Interface ShellWindows
    End Interface

    Public Class ShellWindowsClass
        Implements ShellWindows
    End Class

    Public Interface InternetExplorer
    End Interface
End Namespace
