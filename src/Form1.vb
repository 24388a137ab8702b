' Backs a settings dialog for a file-erasing tool. Each event handler keeps the enabled state of
' dependent controls in step with the checkbox or radio button that governs them, and each combo
' box handler shows a description of the selected erase method. Two text boxes accept only a
' restricted character set and remember their last accepted value in a form-level field, while one
' numeric box is clamped as the user types. UiReset sets every control to its default; it runs at
' load and on a confirmed reset, and it relies on the change handlers firing to bring labels and
' enabled states into line. Closing is routed through the finish button's confirmation, and no
' setting is written anywhere in this code.
Option Explicit On

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both tooltips build an example path from the machine-wide common application data
        ' folder, so the text matches the running system rather than a fixed path.
        ToolTip1.SetToolTip(RadioButton030403, "「" & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\filename.ext」のように変更します。")
        ToolTip1.SetToolTip(RadioButton060303, "「" & Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\foldername」のように変更します。")
        ' Runs after the tooltips are set. Its SelectedIndex and Checked assignments raise the
        ' handlers below, which fill the description labels and set enabled states for the first
        ' time.
        UiReset()
    End Sub

    ''' <summary>
    ''' Maps the main-data erase method index to its description. Indexes 1 to 6 describe, in order,
    ''' a single pass of zeros, a single pass of ones, a single pass of random bits, two 3-pass
    ''' schemes and a 7-pass scheme. An index outside 0 to 6, such as -1 when nothing is selected,
    ''' leaves the label as it was.
    ''' </summary>
    Private Sub ComboBox0101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0101.SelectedIndexChanged
        Select Case ComboBox0101.SelectedIndex
            Case 0
                Label0101.Text = "通常の方法で削除します。" & vbCrLf & "推奨されません。"
            Case 1
                Label0101.Text = "0 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 2
                Label0101.Text = "2進数で言う 1 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 3
                Label0101.Text = "2進数で言う 0 か 1 のどちらかを" & vbCrLf & "ランダムに決めながら 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 4
                Label0101.Text = "乱数、別の乱数、Null の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国家安全保障局（ NSA ）が" & vbCrLf & "推奨する消去方法で、残留磁気からの" & vbCrLf & "解析に対しても強力です。3回の" & vbCrLf & "上書きを行う為、多少時間が掛かります。"
            Case 5
                Label0101.Text = "乱数、1の補数、別の乱数の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国防総省（ DoD ）の消去方法で、" & vbCrLf & "残留磁気からの解析に対しても" & vbCrLf & "強力です。3回の上書きを行う為、" & vbCrLf & "多少時間が掛かります。"
            Case 6
                Label0101.Text = "2進数で言う 0 、1 、0 、1 、0 、1 、" & vbCrLf & "乱数の順で、7回の上書きを行います。" & vbCrLf & "北大西洋条約機構（ NATO ）の" & vbCrLf & "消去方法で、残留磁気からの解析に" & vbCrLf & "対しても非常に強力です。7回の" & vbCrLf & "上書きを行う為、時間が掛かります。"
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same descriptions as ComboBox0101, shifted by one: index 0 here means "use the
    ''' main-data method", so index 2 here matches index 1 there.
    ''' </summary>
    Private Sub ComboBox0201_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0201.SelectedIndexChanged
        Select Case ComboBox0201.SelectedIndex
            Case 0
                Label0201.Text = "メインデータと同じ方法で処理します。"
            Case 1
                Label0201.Text = "通常の方法で削除します。" & vbCrLf & "推奨されません。"
            Case 2
                Label0201.Text = "0 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 3
                Label0201.Text = "2進数で言う 1 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 4
                Label0201.Text = "2進数で言う 0 か 1 のどちらかを" & vbCrLf & "ランダムに決めながら 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 5
                Label0201.Text = "乱数、別の乱数、Null の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国家安全保障局（ NSA ）が" & vbCrLf & "推奨する消去方法で、残留磁気からの" & vbCrLf & "解析に対しても強力です。3回の" & vbCrLf & "上書きを行う為、多少時間が掛かります。"
            Case 6
                Label0201.Text = "乱数、1の補数、別の乱数の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国防総省（ DoD ）の消去方法で、" & vbCrLf & "残留磁気からの解析に対しても" & vbCrLf & "強力です。3回の上書きを行う為、" & vbCrLf & "多少時間が掛かります。"
            Case 7
                Label0201.Text = "2進数で言う 0 、1 、0 、1 、0 、1 、" & vbCrLf & "乱数の順で、7回の上書きを行います。" & vbCrLf & "北大西洋条約機構（ NATO ）の" & vbCrLf & "消去方法で、残留磁気からの解析に" & vbCrLf & "対しても非常に強力です。7回の" & vbCrLf & "上書きを行う為、時間が掛かります。"
        End Select
    End Sub

    Private Sub CheckBox0301_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0301.CheckedChanged
        ' The inner numeric box needs both this checkbox and RadioButton030102, so the two
        ' conditions are combined here; the radio handlers below recompute it from the radio
        ' alone.
        Panel030101.Enabled = CheckBox0301.Checked
        NumericUpDown03010201.Enabled = CheckBox0301.Checked And RadioButton030102.Checked
        Label03010201.Enabled = CheckBox0301.Checked And RadioButton030102.Checked
    End Sub

    ''' <summary>
    ''' This handler and the next are identical, so whichever radio button raises CheckedChanged,
    ''' the numeric box and its label are enabled exactly when RadioButton030102 is the checked one.
    ''' </summary>
    Private Sub RadioButton030101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030101.CheckedChanged
        NumericUpDown03010201.Enabled = RadioButton030102.Checked
        Label03010201.Enabled = RadioButton030102.Checked
    End Sub

    Private Sub RadioButton030102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030102.CheckedChanged
        NumericUpDown03010201.Enabled = RadioButton030102.Checked
        Label03010201.Enabled = RadioButton030102.Checked
    End Sub

    ''' <summary>
    ''' Clamps the typed text into 0 to 4096 on every keystroke. Empty text becomes 0, "5000"
    ''' becomes 4096, and a negative or non-numeric entry is replaced by the last committed Value;
    ''' non-numeric text makes the comparison throw and lands in Catch. Each rewrite of Text raises
    ''' this event again, which then finds a valid number and falls through. SendKeys End puts the
    ''' caret back at the end after each programmatic change.
    ''' </summary>
    Private Sub NumericUpDown03010201_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown03010201.TextChanged
        Try
            If NumericUpDown03010201.Text = "" Then
                NumericUpDown03010201.Text = 0
                SendKeys.SendWait("{End}")
            ElseIf NumericUpDown03010201.Text > 4096 Then
                NumericUpDown03010201.Text = 4096
                SendKeys.SendWait("{End}")
            ElseIf NumericUpDown03010201.Text < 0 Then
                NumericUpDown03010201.Text = NumericUpDown03010201.Value
                SendKeys.SendWait("{End}")
            End If
        Catch
            NumericUpDown03010201.Text = NumericUpDown03010201.Value
            SendKeys.SendWait("{End}")
        End Try
        ' Commits the now-valid text to Value, which is what the Catch and negative branches
        ' restore from on later keystrokes.
        NumericUpDown03010201.Value = NumericUpDown03010201.Text
    End Sub

    Private Sub CheckBox0302_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0302.CheckedChanged
        Panel030201.Enabled = CheckBox0302.Checked
        ' Follows the same two-condition rule as the numeric box above: the custom-text box is
        ' usable only when the feature is on and RadioButton030202 is chosen.
        TextBox03020201.Enabled = CheckBox0302.Checked And RadioButton030202.Checked
    End Sub

    Private Sub RadioButton030201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030201.CheckedChanged
        TextBox03020201.Enabled = RadioButton030202.Checked
    End Sub

    Private Sub RadioButton030202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030202.CheckedChanged
        TextBox03020201.Enabled = RadioButton030202.Checked
    End Sub

    ''' <summary>
    ''' Validates a name as it is typed. And binds tighter than Or, so the long test rejects any
    ''' character whose code falls outside 46 (dot), 48-57 (digits), 65-90 (A-Z) and 97-122 (a-z). A
    ''' space (32), hyphen (45) or underscore (95) therefore rolls the whole text back to the last
    ''' accepted value.
    ''' </summary>
    Private Sub TextBox03020201_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox03020201.TextChanged
        Dim mTentative As String = TextBox03020201.Text
        If Not mTentative = "" Then
            Dim mCounter As Integer
            For mCounter = 1 To mTentative.Length
                If Asc(Mid(mTentative, mCounter, 1)) < 46 Or Asc(Mid(mTentative, mCounter, 1)) > 46 And Asc(Mid(mTentative, mCounter, 1)) < 48 Or Asc(Mid(mTentative, mCounter, 1)) > 57 And Asc(Mid(mTentative, mCounter, 1)) < 65 Or Asc(Mid(mTentative, mCounter, 1)) > 90 And Asc(Mid(mTentative, mCounter, 1)) < 97 Or Asc(Mid(mTentative, mCounter, 1)) > 122 Then
                    TextBox03020201.Text = Option03020201
                    SendKeys.SendWait("{End}")
                    Exit Sub
                End If
            Next
            ' Text that passes the character test is stored only if it neither starts nor ends
            ' with a dot. Typing "ab." stores "a" and then "ab" but not "ab."; the box still shows
            ' "ab." until Leave restores "ab".
            If Not Mid(mTentative, 1, 1) = "." And Not Mid(mTentative, mTentative.Length, 1) = "." And Not Mid(mTentative, 1, 1) = "" Then
                Option03020201 = TextBox03020201.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the last accepted text for TextBox03020201 and is used to roll back bad keystrokes and
    ''' on Leave. UiReset's assignment of "deleted" also passes through the TextChanged check and is
    ''' stored here.
    ''' </summary>
    Dim Option03020201 As String = "deleted"

    Private Sub TextBox03020201_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox03020201.Leave
        ' Replaces whatever is shown with the last accepted value, so a leading or trailing dot,
        ' or an emptied box, never survives the loss of focus.
        TextBox03020201.Text = Option03020201
    End Sub

    Private Sub CheckBox0303_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0303.CheckedChanged
        ' The date picker is usable only with RadioButton030303. Each of the three radio handlers
        ' recomputes it from that one button, so any switch among the three updates it.
        Panel030301.Enabled = CheckBox0303.Checked
        DateTimePicker03030301.Enabled = CheckBox0303.Checked And RadioButton030303.Checked
    End Sub

    Private Sub RadioButton030301_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030301.CheckedChanged
        DateTimePicker03030301.Enabled = RadioButton030303.Checked
    End Sub

    Private Sub RadioButton030302_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030302.CheckedChanged
        DateTimePicker03030301.Enabled = RadioButton030303.Checked
    End Sub

    Private Sub RadioButton030303_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton030303.CheckedChanged
        DateTimePicker03030301.Enabled = RadioButton030303.Checked
    End Sub


    Private Sub CheckBox0304_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0304.CheckedChanged
        Panel030401.Enabled = CheckBox0304.Checked
    End Sub

    ''' <summary>
    ''' Describes the folder scope: index 0 erases only files, index 1 erases the contents but keeps
    ''' the chosen folder, and index 2 erases the folder as well. UiReset picks 2.
    ''' </summary>
    Private Sub ComboBox0401_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0401.SelectedIndexChanged
        Select Case ComboBox0401.SelectedIndex
            Case 0
                Label0401.Text = "指定されたフォルダやサブフォルダは" & vbCrLf & "消去せず、ファイルのみを全て消去します。"
            Case 1
                Label0401.Text = "指定されたフォルダは消去せず、その中の" & vbCrLf & "サブフォルダやファイルを全て消去します。"
            Case 2
                Label0401.Text = "指定されたフォルダとその中の" & vbCrLf & "サブフォルダやファイルを全て消去します。"
        End Select
    End Sub

    ''' <summary>
    ''' Two extra leading options shift the shared descriptions by two relative to ComboBox0101:
    ''' index 0 follows the main-data method and index 1 follows the alternate-data-stream method.
    ''' So index 3 here matches index 1 there.
    ''' </summary>
    Private Sub ComboBox0501_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0501.SelectedIndexChanged
        Select Case ComboBox0501.SelectedIndex
            Case 0
                Label0501.Text = "ファイルのメインデータと同じ方法で" & vbCrLf & "処理します。"
            Case 1
                Label0501.Text = "ファイルの代替データストリームと" & vbCrLf & "同じ方法で処理します。"
            Case 2
                Label0501.Text = "通常の方法で削除します。" & vbCrLf & "推奨されません。"
            Case 3
                Label0501.Text = "0 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 4
                Label0501.Text = "2進数で言う 1 で 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 5
                Label0501.Text = "2進数で言う 0 か 1 のどちらかを" & vbCrLf & "ランダムに決めながら 1回上書きします。" & vbCrLf & "高速ですが、あまり推奨されません。"
            Case 6
                Label0501.Text = "乱数、別の乱数、Null の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国家安全保障局（ NSA ）が" & vbCrLf & "推奨する消去方法で、残留磁気からの" & vbCrLf & "解析に対しても強力です。3回の" & vbCrLf & "上書きを行う為、多少時間が掛かります。"
            Case 7
                Label0501.Text = "乱数、1の補数、別の乱数の順で、" & vbCrLf & "3回の上書きを行います。" & vbCrLf & "米国国防総省（ DoD ）の消去方法で、" & vbCrLf & "残留磁気からの解析に対しても" & vbCrLf & "強力です。3回の上書きを行う為、" & vbCrLf & "多少時間が掛かります。"
            Case 8
                Label0501.Text = "2進数で言う 0 、1 、0 、1 、0 、1 、" & vbCrLf & "乱数の順で、7回の上書きを行います。" & vbCrLf & "北大西洋条約機構（ NATO ）の" & vbCrLf & "消去方法で、残留磁気からの解析に" & vbCrLf & "対しても非常に強力です。7回の" & vbCrLf & "上書きを行う為、時間が掛かります。"
        End Select
    End Sub

    Private Sub CheckBox0601_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0601.CheckedChanged
        Panel060101.Enabled = CheckBox0601.Checked
        TextBox06010201.Enabled = CheckBox0601.Checked And RadioButton060102.Checked
    End Sub

    Private Sub RadioButton060101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton060101.CheckedChanged
        TextBox06010201.Enabled = RadioButton060102.Checked
    End Sub

    Private Sub RadioButton060102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton060102.CheckedChanged
        TextBox06010201.Enabled = RadioButton060102.Checked
    End Sub

    ''' <summary>
    ''' Mirrors TextBox03020201_TextChanged but uses its own stored value, Option06010201. The same
    ''' character ranges and dot rule apply, so keeping the two boxes consistent means editing both
    ''' handlers.
    ''' </summary>
    Private Sub TextBox06010201_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox06010201.TextChanged
        Dim mTentative As String = TextBox06010201.Text
        If Not mTentative = "" Then
            Dim mCounter As Integer
            For mCounter = 1 To mTentative.Length
                If Asc(Mid(mTentative, mCounter, 1)) < 46 Or Asc(Mid(mTentative, mCounter, 1)) > 46 And Asc(Mid(mTentative, mCounter, 1)) < 48 Or Asc(Mid(mTentative, mCounter, 1)) > 57 And Asc(Mid(mTentative, mCounter, 1)) < 65 Or Asc(Mid(mTentative, mCounter, 1)) > 90 And Asc(Mid(mTentative, mCounter, 1)) < 97 Or Asc(Mid(mTentative, mCounter, 1)) > 122 Then
                    TextBox06010201.Text = Option06010201
                    SendKeys.SendWait("{End}")
                    Exit Sub
                End If
            Next
            If Not Mid(mTentative, 1, 1) = "." And Not Mid(mTentative, mTentative.Length, 1) = "." And Not Mid(mTentative, 1, 1) = "" Then
                Option06010201 = TextBox06010201.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the last accepted text for TextBox06010201; it is read back on invalid input and on
    ''' Leave.
    ''' </summary>
    Dim Option06010201 As String = "deleted"

    Private Sub TextBox06010201_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox06010201.Leave
        TextBox06010201.Text = Option06010201
    End Sub

    Private Sub CheckBox0602_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0602.CheckedChanged
        Panel060201.Enabled = CheckBox0602.Checked
        ' The date picker needs both this checkbox and RadioButton060203; the three radio handlers
        ' below recompute it from that radio alone.
        DateTimePicker06020301.Enabled = CheckBox0602.Checked And RadioButton060203.Checked
    End Sub

    Private Sub RadioButton060201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton060201.CheckedChanged
        DateTimePicker06020301.Enabled = RadioButton060203.Checked
    End Sub

    Private Sub RadioButton060202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton060202.CheckedChanged
        DateTimePicker06020301.Enabled = RadioButton060203.Checked
    End Sub

    Private Sub RadioButton060203_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton060203.CheckedChanged
        DateTimePicker06020301.Enabled = RadioButton060203.Checked
    End Sub

    Private Sub CheckBox0603_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0603.CheckedChanged
        Panel060301.Enabled = CheckBox0603.Checked
    End Sub

    Private Sub CheckBox0701_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0701.CheckedChanged
        ' The logic is inverted: checking CheckBox0701 disables the whole GroupBox06 and
        ' everything inside it.
        GroupBox06.Enabled = Not CheckBox0701.Checked
    End Sub

    Private Sub CheckBox0801_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0801.CheckedChanged
        NumericUpDown080101.Enabled = CheckBox0801.Checked
        Label080101.Enabled = CheckBox0801.Checked
    End Sub

    Private Sub CheckBox1101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1101.CheckedChanged
        NumericUpDown110101.Enabled = CheckBox1101.Checked
        Label110101.Enabled = CheckBox1101.Checked
    End Sub

    Private Sub CheckBox1102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1102.CheckedChanged
        ' All four controls, the two numeric boxes and their labels, follow this one checkbox.
        NumericUpDown110201.Enabled = CheckBox1102.Checked
        Label110201.Enabled = CheckBox1102.Checked
        NumericUpDown110202.Enabled = CheckBox1102.Checked
        Label110202.Enabled = CheckBox1102.Checked
    End Sub

    Private Sub CheckBox1103_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1103.CheckedChanged
        NumericUpDown110301.Enabled = CheckBox1103.Checked
        Label110301.Enabled = CheckBox1103.Checked
    End Sub

    Private Sub CheckBox1104_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1104.CheckedChanged
        NumericUpDown110401.Enabled = CheckBox1104.Checked
        Label110401.Enabled = CheckBox1104.Checked
    End Sub

    Private Sub Button1201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1201.Click
        ' Resets only after a Yes answer. UiReset then raises the change handlers again, so labels
        ' and enabled states follow the defaults.
        If MsgBox("全ての設定を初期状態へ戻します。" & vbCrLf & "宜しいですか。", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ProDeleter 2") = MsgBoxResult.Yes Then
            UiReset()
        End If
    End Sub

    Private Sub Button1202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1202.Click
        Try
            ' Opens a topic inside a compiled help file through hh.exe, with the file path
            ' relative to the current working directory. If the process can't be started, the
            ' exception becomes a warning box.
            Process.Start("hh.exe", "./readme.chm::/conf5.htm")
        Catch
            MsgBox("ヘルプファイルが見つかりません。", MsgBoxStyle.Exclamation, "ProDeleter 2")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The prompt says changes can be tried but are not saved. On Yes, the button is disabled
        ' before Close so that Form1_Closing lets the close proceed.
        If MsgBox("試用版の為、設定内容の変更操作はお試し頂けますが、" & vbCrLf & "変更内容は保存されません。設定を終了しますか。", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ProDeleter 2 試用版") = MsgBoxResult.Yes Then
            Button1.Enabled = False
            Me.Close()
        End If
    End Sub

    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' If Button1 is still enabled, the close came from somewhere else, such as the title-bar
        ' close button. The close is cancelled and replayed through Button1's prompt, so answering
        ' No leaves the form open.
        If Button1.Enabled = True Then
            e.Cancel = True
            Button1.PerformClick()
        End If
    End Sub

    Private Sub LinkLabel1301_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1301.LinkClicked
        ' Marks the link as visited and opens the web address with the system's default handler.
        LinkLabel1301.LinkVisited = True
        System.Diagnostics.Process.Start("http://selrezo.example/")
    End Sub

    ''' <summary>
    ''' Sets every control to its default. Each checkbox is set before its radio buttons; where a
    ''' radio button then changes state, its own handler recomputes the dependent control, so
    ''' enabled states follow the final combination.
    ''' </summary>
    Private Sub UiReset()
        ComboBox0101.SelectedIndex = 1
        ComboBox0201.SelectedIndex = 1

        CheckBox0301.Checked = True
        RadioButton030101.Checked = False
        RadioButton030102.Checked = True
        NumericUpDown03010201.Value = 0
        CheckBox0302.Checked = True
        RadioButton030201.Checked = True
        RadioButton030202.Checked = False
        ' This assignment goes through TextBox03020201_TextChanged, which stores "deleted" in
        ' Option03020201 as the accepted value.
        TextBox03020201.Text = "deleted"
        CheckBox0303.Checked = True
        RadioButton030301.Checked = False
        RadioButton030302.Checked = False
        RadioButton030303.Checked = True
        ' Both pickers use a format of year, month, day, hours, minutes and seconds, and start
        ' from a fixed date parsed with the current culture.
        DateTimePicker03030301.CustomFormat = "yyyy年MM月dd日 HH:mm:ss"
        DateTimePicker03030301.Value = Date.Parse("2000/1/1")
        CheckBox0304.Checked = True
        RadioButton030401.Checked = True
        RadioButton030402.Checked = False
        RadioButton030403.Checked = False

        ComboBox0401.SelectedIndex = 2
        ComboBox0501.SelectedIndex = 1

        CheckBox0601.Checked = True
        RadioButton060101.Checked = False
        RadioButton060102.Checked = True
        TextBox06010201.Text = "deleted"
        CheckBox0602.Checked = True
        RadioButton060201.Checked = False
        RadioButton060202.Checked = True
        RadioButton060203.Checked = False
        DateTimePicker06020301.CustomFormat = "yyyy年MM月dd日 HH:mm:ss"
        DateTimePicker06020301.Value = Date.Parse("2000/1/1")
        CheckBox0603.Checked = True
        RadioButton060301.Checked = True
        RadioButton060302.Checked = False
        RadioButton060303.Checked = False

        ' Setting True and then False makes CheckedChanged fire at least once, whether or not the
        ' box was already unchecked, so the handler always leaves GroupBox06 enabled.
        CheckBox0701.Checked = True
        CheckBox0701.Checked = False

        CheckBox0801.Checked = True
        NumericUpDown080101.Value = 5
        CheckBox0802.Checked = True
        CheckBox0803.Checked = True
        CheckBox0804.Checked = False

        CheckBox0901.Checked = False
        CheckBox0902.Checked = False

        CheckBox1001.Checked = False
        CheckBox1002.Checked = False
        CheckBox1003.Checked = False
        CheckBox1004.Checked = False

        ' Uses the same True-then-False pattern as CheckBox0701, which makes sure the handler runs
        ' and leaves the paired numeric box and label disabled before the default value is set.
        CheckBox1101.Checked = True
        CheckBox1101.Checked = False
        NumericUpDown110101.Value = 10
        CheckBox1102.Checked = True
        CheckBox1102.Checked = False
        NumericUpDown110201.Value = 10
        NumericUpDown110202.Value = 3
        CheckBox1103.Checked = True
        CheckBox1103.Checked = False
        NumericUpDown110301.Value = 20
        ' Unlike the three checkboxes above, CheckBox1104 defaults to checked and is set only
        ' once, so its handler fires only if the box was unchecked before.
        CheckBox1104.Checked = True
        NumericUpDown110401.Value = 20
    End Sub
End Class
