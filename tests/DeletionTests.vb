Imports System.Reflection

''' <summary>
''' Drives Module1.Main inside the test process on the given paths, with Dialogs answering each
''' window in turn. Run sets FilePath, puts two OK presses ahead of the test's own steps, and
''' afterwards requires that every step was used. Confirm copies Form3's list of files and then
''' clicks an answer. CloseResult copies Form5's tree, each file followed by its reasons, and then
''' presses Button1.
''' </summary>
Public Class DeletionTests
    ''' <summary>Starts the program on these paths and answers its trial notice and code prompt.</summary>
    Private Shared Sub Run(ByVal paths As String, ByVal ParamArray steps() As Func(Of Form, Boolean))
        Module1.FilePath = paths
        Dialogs.Answer({Press("OK"), Press("OK")}.Concat(steps).ToArray())
        Module1.Main()
        ' Zero means every step, the two OKs included, met its window before Main returned.
        Assert.Equal(0, Pending)
    End Sub

    Private Shared Function Confirm(ByVal listed As List(Of String), ByVal answer As String) As Func(Of Form, Boolean)
        Return Function(Window)
                   ' Returning False leaves the window alone, so the step waits for a later idle
                   ' moment when Form3 is the newest untaken window.
                   If Not TypeOf Window Is Form3 Then Return False
                   listed.AddRange(CType(Window, Form3).ListBox1.Items.Cast(Of String)())
                   Return Click(Window, answer)
               End Function
    End Function

    Private Shared Function CloseResult(ByVal reported As List(Of String)) As Func(Of Form, Boolean)
        Return Function(Window)
                   If Not TypeOf Window Is Form5 Then Return False
                   ' A list whose window was made on another thread is never painted here.
                   If CType(Window, Form5).TreeView1.InvokeRequired Then reported.Add("list window of another thread")
                   For Each Node As TreeNode In CType(Window, Form5).TreeView1.Nodes
                       reported.Add(Node.Text)
                       reported.AddRange(Node.Nodes.Cast(Of TreeNode)().Select(Function(Reason) Reason.Text))
                   Next
                   Return Push(CType(Window, Form5).Button1)
               End Function
    End Function

    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' OnLinkClicked is protected, so reflection raises the link's click without the mouse.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub FileInRootIsDeletedAndNothingElseInRootChanges()
        ' Before is read after the file exists, so the last check expects the root to differ only
        ' by losing this file.
        Dim Target As String = "/" & Path.GetRandomFileName()
        IO.File.WriteAllText(Target, New String("x"c, 10000))
        Dim Before As String() = Directory.GetFileSystemEntries("/")
        Dim Listed As New List(Of String), Reported As New List(Of String)
        ' As under a debugger, a window touched from a thread other than its own throws. Runs with
        ' popups are left out, as Mono's own modal loop disables the windows of every thread.
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            Run(Target, Confirm(Listed, "はい"), CloseResult(Reported))
            Assert.Equal({Target}, Listed)
            Assert.Equal({"問題は発生しませんでした。"}, Reported)
            Assert.Equal(Before.Where(Function(Entry) Entry <> Target), Directory.GetFileSystemEntries("/"))
        Finally
            ' This is reset in Finally so the stricter cross-thread check does not carry into
            ' later tests.
            Control.CheckForIllegalCrossThreadCalls = False
            IO.File.Delete(Target)
        End Try
    End Sub

    <Fact>
    Public Sub MissingFileIsReportedAndCancelInItsPopupCancelsTheRest()
        Dim Listed As New List(Of String), Reported As New List(Of String), Asked As String = ""
        ' Neither path exists, and Cancel in the first file's popup stops the run, so the second
        ' file is reported as cancelled rather than missing.
        Run("C:\missing-one.txt D:\missing-two.txt", Confirm(Listed, "はい"),
            Function(Window)
                Asked = CaptionOf(Window)
                Return Click(Window, "Cancel")
            End Function,
            CloseResult(Reported))
        Assert.Equal("ProDeleter 2|C:\missing-one.txt" & vbCrLf & vbCrLf & "指定されたファイルが存在しません。" & vbCrLf & "このファイルを処理せずに続行します。", Asked)
        Assert.Equal({"C:\missing-one.txt", "指定されたファイルが存在しません。", "D:\missing-two.txt", "ユーザによりキャンセルされました。"}, Reported)
    End Sub

    <Fact>
    Public Sub SeveralWindowsPathsAreSplitIntoFilesAndNoDeletesNothing()
        Dim Listed As New List(Of String)
        ' The quoted path keeps its space and the unquoted ones split at spaces, giving three
        ' files.
        Run("""C:\a b.txt"" D:\c.txt E:\d", Confirm(Listed, "いいえ"))
        Assert.Equal({"C:\a b.txt", "D:\c.txt", "E:\d"}, Listed)
    End Sub

    <Fact>
    Public Sub DetailsLinkSwitchesTheViewAndCancelStopsTheRun()
        Dim Target As String = "/" & Path.GetRandomFileName()
        Using Data As FileStream = IO.File.Create(Target)
            Data.Write({1, 2, 3}, 0, 3)
            ' The file is 1L << 30 bytes (1073741824) long, and the check at the end shows that
            ' the run stopped by Button1 left it at that length.
            Data.SetLength(1L << 30)
        End Using
        Dim Views As New List(Of String)
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            Run(Target, Confirm(New List(Of String), "はい"),
                Function(Window)
                    If Not TypeOf Window Is Form2 Then Return False
                    Dim Progress As Form2 = CType(Window, Form2)
                    ' Two clicks on the link record first the details view (height 285, fourth bar
                    ' shown) and then the plain view (height 135).
                    For Each Switch As Integer In {1, 2}
                        ClickLink(Progress.LinkLabel1)
                        Views.Add(Progress.Size.Height & " " & Progress.ProgressBar4.Visible & " " & Progress.LinkLabel1.Text)
                    Next
                    Return Push(Progress.Button1)
                End Function)
            Assert.Equal({"285 True 詳細を表示しない", "135 False 詳細を表示する"}, Views)
            Assert.Equal(1L << 30, New FileInfo(Target).Length)
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
            IO.File.Delete(Target)
        End Try
    End Sub
End Class
