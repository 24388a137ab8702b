''' <summary>
''' Counts down from load and then presses the close button, which sets DialogResult to OK; each
''' timer tick lowers the count and shows it on the button. Clicking the tree stops the countdown
''' and clears the count from the button, and tree nodes can never collapse.
''' </summary>
Public Class Form5
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private CountDown As Integer = 20   '残り時間（秒）
    'フォームロード
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label2.Text = "現在の処理対象の設定：フォルダとサブフォルダとファイル全て"
        Button1.Text = "閉じる（ " & CountDown & "秒前）"
        Timer1.Enabled = True
    End Sub
    'ボタンがクリックされた場合、呼び出し元に戻る
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = DialogResult.OK
    End Sub
    'タイマーでカウントダウン：ボタンラベルに反映／０になればボタンをクリック
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CountDown -= 1
        ' The timer is disabled before PerformClick so no further tick lowers the count below
        ' zero.
        If CountDown = 0 Then
            Timer1.Enabled = False
            Button1.PerformClick()
        End If
        Button1.Text = "閉じる" & "（" & CountDown & "秒前）"
    End Sub
    'TreeView1は閉じない
    Private Sub TreeView1_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeCollapse
        e.Cancel = True
    End Sub
    Private Sub TreeView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.Click
        ' The dialog then waits for a manual button click.
        Timer1.Enabled = False
        Button1.Text = "閉じる"
    End Sub
End Class
