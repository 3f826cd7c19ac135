' テストの土台：作業フォルダを作ってカレントにし、フォームのダイアログに答え、後片付けをする
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>
    ''' Work is unique per test through a new GUID, and is both the current directory and SaveDir.
    ''' </summary>
    Protected ReadOnly Work As String
    Private ReadOnly OldDir As String = Environment.CurrentDirectory
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Unexpected As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer keeps firing inside a modal dialog's message loop, which is how
    ''' dialogs get answered while PerformClick is blocked.
    ''' </summary>
    Private WithEvents Watch As New Timer With {.Interval = 100, .Enabled = True}

    Protected Sub New()
        ' ListDokan.ini などは SaveDir & "\" の名前で work の隣に置かれるので、親フォルダごと消す
        Work = IO.Path.Combine(IO.Path.GetTempPath(), "ListDokan.Tests", Guid.NewGuid().ToString("N"), "work")
        IO.Directory.CreateDirectory(Work)
        Environment.CurrentDirectory = Work
        SaveDir = Work
    End Sub

    ' 次に開くダイアログ（メッセージボックスかファイルダイアログ）でする操作
    Protected Sub Answer(ByVal action As Action(Of Form))
        Answers.Enqueue(action)
    End Sub

    Protected Shared Sub Accept(ByVal dialog As Form)
        dialog.AcceptButton.PerformClick()
    End Sub

    Protected Shared Sub Dismiss(ByVal dialog As Form)
        dialog.Close()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms
            Dim name As String = f.GetType().Name
            ' Dialogs are recognised by their form type names, and at most one is handled per
            ' tick.
            If name = "MessageBoxForm" OrElse name = "DialogForm" Then
                If Answers.Count > 0 Then
                    ' Answers are used in the order they were queued, one per dialog.
                    Answers.Dequeue()(f)
                Else
                    ' A dialog with no queued answer is closed and noted, so the test fails at
                    ' Dispose instead of hanging.
                    Unexpected.Add(name)
                    f.Close()
                End If
                Exit For
            End If
        Next
    End Sub

    ' stubs/xdg-open が作業フォルダに記録したアドレスを、count 行そろうまで待って返す
    Protected Function Opened(ByVal count As Integer) As String()
        Dim log As String = IO.Path.Combine(Work, "xdg-open.log")
        Dim lines As String() = {}
        ' The log is polled up to 100 times at 100 ms, then whatever lines exist are returned, so
        ' a shortfall shows up in the caller's assertion.
        For i As Integer = 1 To 100
            If IO.File.Exists(log) Then lines = IO.File.ReadAllLines(log)
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Results are taken first and asserted last, so the cleanup still runs when an assertion
        ' fails.
        Dim seen As String = String.Join(",", Unexpected)
        Dim answered As Integer = Answers.Count
        ' ToArray copies OpenForms, since closing a form removes it from the collection being
        ' walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
        Next
        Watch.Dispose()
        Environment.CurrentDirectory = OldDir
        ' The current directory is moved back out first, then the GUID folder above Work is
        ' deleted.
        IO.Directory.Delete(IO.Path.GetDirectoryName(Work), True)
        Assert.Equal("", seen)
        Assert.Equal(0, answered)
    End Sub
End Class
