''' <summary>
''' On load, fills ListBox1 with File(1) to File(FileCount1), skipping File(0); a count of zero
''' lists nothing.
''' </summary>
Public Class Form3
    'フォームロード：削除するファイルを一覧に表示する
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        For Index As Integer = 1 To FileCount1
            ListBox1.Items.Add(File(Index))
        Next
    End Sub
End Class
