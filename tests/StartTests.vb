''' <summary>
''' Starts the program without files. In-process, the trial notice, the code prompt, the settings
''' window and the close question appear in that order. As a separate process, Cancel at the code
''' prompt ends the program after two windows.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartWithoutFilesShowsTrialNoticeAndCodeThenSettings()
        Dim Code As String = ""
        Module1.FilePath = ""
        Dialogs.Answer(Press("OK"),
                       Function(Window)
                           Code = Window.Controls.OfType(Of TextBox)().Single().Text
                           Return Click(Window, "OK")
                       End Function,
                       Function(Window) TypeOf Window Is Form1 AndAlso Click(Window, "閉じる"),
                       Press("Yes"))
        Module1.Main()
        Assert.Equal(0, Pending)
        Assert.StartsWith("ProDeleter 2 試用版|このソフトは試用版です。", Seen(0))
        Assert.StartsWith("ProDeleter 2 アクティベーションコード のお知らせ|", Seen(1))
        ' The code is one or two digits, a hyphen, 27 base64 characters and one '=' of padding,
        ' which is the shape of 20 bytes in base64.
        Assert.Matches("^\d{1,2}-[A-Za-z0-9+/]{27}=$", Code)
        Assert.StartsWith("Selrezo ProDeleter 2 試用版  設定|", Seen(2))
        Assert.StartsWith("ProDeleter 2 試用版|試用版の為", Seen(3))
    End Sub

    <Fact>
    Public Sub CancelAtTheCodePromptEndsTheProgram()
        Dim Answered As String() = HostRun.Run("OK|Cancel|閉じる|Yes")
        Assert.Equal(2, Answered.Length)
        Assert.StartsWith("ProDeleter 2 アクティベーションコード のお知らせ|", Answered(1))
    End Sub
End Class
