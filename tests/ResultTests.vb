''' <summary>
''' Shows Form5 modally with Timer1 sped up to 10 ms and checks its countdown. Left alone, the
''' window closes itself with OK and its button reads 閉じる（0秒前）. After a click on the tree, the
''' countdown stops and the window stays open with the plain 閉じる label.
''' </summary>
Public Class ResultTests
    <Fact>
    Public Sub ResultWindowClosesItselfWhenTheCountdownEnds()
        Using Result As New Form5()
            Result.Timer1.Interval = 10
            Assert.Equal(DialogResult.OK, Result.ShowDialog())
            Assert.Equal("閉じる（0秒前）", Result.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnTheListStopsTheCountdown()
        Dim Later As New Timer() With {.Interval = 1000}
        Dim OpenAfterwards As String = ""
        Using Result As New Form5()
            Result.Timer1.Interval = 10
            Dialogs.Answer(Function(Window)
                               ' OnClick is protected, so reflection raises a click on TreeView1.
                               ' Later then waits 1000 ms, far beyond the 10 ms ticks, before it
                               ' records the window's state and closes it with Button1.
                               GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Result.TreeView1, {EventArgs.Empty})
                               AddHandler Later.Tick, Sub()
                                                          Later.Stop()
                                                          OpenAfterwards = Result.Visible & " " & Result.Button1.Text
                                                          Result.Button1.PerformClick()
                                                      End Sub
                               Later.Start()
                               Return True
                           End Function)
            Result.ShowDialog()
        End Using
        Assert.Equal("True 閉じる", OpenAfterwards)
    End Sub
End Class
