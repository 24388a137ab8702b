''' <summary>
''' Starts the program as a separate process on each set of paths it must refuse. It checks that the
''' refusal message is the third and last window answered, so the run ended there, and that the file
''' named with a trailing full-width space is untouched.
''' </summary>
Public Class ArgumentTests
    <Theory>
    <InlineData("C:\", "ドライブを指定することはできません。")>
    <InlineData("name　", "名前の末尾が空白のファイルやフォルダは処理できません。")>
    <InlineData("", "現在の設定では、フォルダを指定することはできません。")>
    <InlineData("C:\1.txt|C:\2.txt|C:\3.txt|C:\4.txt|C:\5.txt|C:\6.txt", "現在の設定では、同時に指定可能なファイルは 5個までです。")>
    Public Sub EachRefusalEndsTheProgramWithItsMessageAndTouchesNothing(ByVal paths As String, ByVal message As String)
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        IO.File.WriteAllText(Path.Combine(Folder, "name　"), "kept")
        Dim Arguments As String() = Split(paths, "|").Select(Function(Item) If(Item.StartsWith("C:"), Item, Path.Combine(Folder, Item))).ToArray()
        Try
            Dim Answered As String() = HostRun.Run("OK|OK|OK|いいえ", Arguments)
            Assert.Equal("ProDeleter 2|" & message, Answered.Last())
            Assert.Equal(3, Answered.Length)
            Assert.Equal("kept", IO.File.ReadAllText(Path.Combine(Folder, "name　")))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub
End Class
