<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that the program opens while a test runs, from a timer that ticks
''' inside their message loops: a save dialog gets SavePath, any other window the button that goes
''' on. Shown keeps the title of each window answered.
''' </summary>
Friend NotInheritable Class DialogAnswerer
    Implements IDisposable

    Private WithEvents Ticker As New Timer With {.Interval = 100, .Enabled = True}
    Friend SavePath As String
    Friend ReadOnly Shown As New List(Of String)

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
            Shown.Add(box.Text)
            Dim go As Button = box.Controls.OfType(Of Button)().First(Function(b) {"Save", "I Accept", "Yes", "OK"}.Contains(b.Text))
            If go.Text = "Save" Then box.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = SavePath
            go.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

Friend Module Ui
    Friend Const AppKey As String = "Software\blazingdownloader"

    ''' <summary>Forgets the history and accepts the licence agreement, as its "I Accept" does.</summary>
    Friend Sub Reset()
        Registry.CurrentUser.DeleteSubKeyTree(AppKey, False)
        Call New zEula().saveinfo()
    End Sub

    ''' <summary>Pumps the message loop until done() holds, for ten seconds at most.</summary>
    Friend Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>A new main window, loaded and shown as the program starts it.</summary>
    Friend Function StartMainForm() As Form1
        My.Forms.Form1.Dispose()
        My.Forms.Form1.Show()
        Return My.Forms.Form1
    End Function
End Module
