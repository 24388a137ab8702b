''' <summary>
''' Tests Form1, the settings window, through its controls. The constructor shows a fresh form for
''' each test and Dispose disposes it. Setting values, checks and text drives the form's own
''' handlers, while Dialogs answers the message boxes some buttons raise and Seen holds each box's
''' title and text.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly Settings As New Form1()

    Public Sub New()
        Settings.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Settings.Button1.Enabled = False
        Settings.Dispose()
    End Sub

    ''' <summary>Brings forward the tab that holds the control, since a hidden button does not click.</summary>
    Private Sub Reveal(ByVal item As Control)
        ' A control that lies outside every tab page climbs to Nothing, and its Parent then throws
        ' NullReferenceException.
        Do Until TypeOf item Is TabPage
            item = item.Parent
        Loop
        Settings.TabControl1.SelectedTab = CType(item, TabPage)
    End Sub

    <Fact>
    Public Sub EachMethodListDescribesEveryMethodAndEachBoxEnablesItsControls()
        For Each List In {Tuple.Create(Settings.ComboBox0101, Settings.Label0101), Tuple.Create(Settings.ComboBox0201, Settings.Label0201),
                          Tuple.Create(Settings.ComboBox0401, Settings.Label0401), Tuple.Create(Settings.ComboBox0501, Settings.Label0501)}
            Dim Descriptions As New HashSet(Of String)
            ' Each item must give the label a text that no other item gives, so the set grows as
            ' large as the list; a repeated or unchanged description fails.
            For Index As Integer = 0 To List.Item1.Items.Count - 1
                List.Item1.SelectedIndex = Index
                Descriptions.Add(List.Item2.Text)
            Next
            Assert.Equal(List.Item1.Items.Count, Descriptions.Count)
        Next

        Dim Ties As New Dictionary(Of CheckBox, Control()) From {
            {Settings.CheckBox0301, {Settings.Panel030101, Settings.NumericUpDown03010201, Settings.Label03010201}},
            {Settings.CheckBox0304, {Settings.Panel030401}},
            {Settings.CheckBox0603, {Settings.Panel060301}},
            {Settings.CheckBox0801, {Settings.NumericUpDown080101, Settings.Label080101}},
            {Settings.CheckBox1104, {Settings.NumericUpDown110401, Settings.Label110401}}}
        For Each Tie In Ties
            ' Unchecking and then checking catches a control that is enabled from the start or
            ' that the box never switches.
            Tie.Key.Checked = False
            Assert.All(Tie.Value, Sub(Item) Assert.False(Item.Enabled))
            Tie.Key.Checked = True
            Assert.All(Tie.Value, Sub(Item) Assert.True(Item.Enabled))
        Next

        Settings.RadioButton030201.Checked = True
        Assert.False(Settings.TextBox03020201.Enabled)
        Settings.RadioButton030202.Checked = True
        Assert.True(Settings.TextBox03020201.Enabled)
        ' Unchecking CheckBox0302 disables the text box even with RadioButton030202 still
        ' selected, so the box overrides the radio choice.
        Settings.CheckBox0302.Checked = False
        Assert.False(Settings.TextBox03020201.Enabled)

        Settings.RadioButton060101.Checked = True
        Assert.False(Settings.TextBox06010201.Enabled)
        ' The date picker stays off under RadioButton060202 and comes on only under
        ' RadioButton060203.
        Settings.RadioButton060202.Checked = True
        Assert.False(Settings.DateTimePicker06020301.Enabled)
        Settings.RadioButton060203.Checked = True
        Assert.True(Settings.DateTimePicker06020301.Enabled)

        Settings.CheckBox1102.Checked = True
        Assert.True(Settings.NumericUpDown110202.Enabled)
    End Sub

    <Fact>
    Public Sub ReusingFileSettingsLocksTheFolderTraceGroup()
        Settings.CheckBox0701.Checked = True
        Assert.False(Settings.GroupBox06.Enabled)
        Settings.CheckBox0701.Checked = False
        Assert.True(Settings.GroupBox06.Enabled)
    End Sub

    <Fact>
    Public Sub ByteCountClampsToZeroAnd4096AndRevertsOtherwise()
        ' Worked values: 12 is kept, 5000 shows as 4096, -3 and 7a both leave 4096 (the last
        ' accepted value), and an empty box gives 0.
        Dim Box As NumericUpDown = Settings.NumericUpDown03010201
        Box.Text = "12"
        Assert.Equal(12D, Box.Value)
        Box.Text = "5000"
        Assert.Equal("4096", Box.Text)
        Assert.Equal(4096D, Box.Value)
        Box.Text = "-3"
        Assert.Equal(4096D, Box.Value)
        Box.Text = "7a"
        Assert.Equal("4096", Box.Text)
        Box.Text = ""
        Assert.Equal(0D, Box.Value)
    End Sub

    <Fact>
    Public Sub NameBoxesKeepOnlyDotsDigitsAndAsciiLettersAndNoDotAtEitherEnd()
        For Each Box In {Settings.TextBox03020201, Settings.TextBox06010201}
            Box.Enabled = True
            ' The sample holds a dot, the first and last digits and the first and last letters of
            ' each case. Each refused character lies just outside one of those ASCII ranges, such
            ' as '/' before '0' and '{' after 'z', and 'あ' is not ASCII; a refused text restores
            ' the last accepted one.
            Box.Text = "a.09AZz"
            For Each Refused In {"-", "/", ":", "@", "[", "`", "{", "あ"}
                Box.Text = "x" & Refused
                Assert.Equal("a.09AZz", Box.Text)
            Next
            ' A trailing dot passes while typing, but once focus leaves the box the text reverts
            ' to a.09AZz, the text it held before.
            Box.Text = "tail."
            Assert.Equal("tail.", Box.Text)
            ' Focus has to move into the box and then out of it, with DoEvents running the events
            ' in between, for that check to happen.
            Reveal(Box)
            Box.Focus()
            Application.DoEvents()
            Settings.TabControl1.Focus()
            Application.DoEvents()
            Assert.Equal("a.09AZz", Box.Text)
        Next
    End Sub

    <Fact>
    Public Sub ResetAsksAndOnYesRestoresTheDefaults()
        ' These three values are moved off their defaults; after Yes they return to index 1, a
        ' checked CheckBox0301 and 20.
        Settings.ComboBox0101.SelectedIndex = 6
        Settings.CheckBox0301.Checked = False
        Settings.NumericUpDown110401.Value = 30
        Reveal(Settings.Button1201)
        Dialogs.Answer(Press("No"))
        Settings.Button1201.PerformClick()
        Assert.Equal("ProDeleter 2|全ての設定を初期状態へ戻します。" & vbCrLf & "宜しいですか。", Seen.Single())
        Assert.Equal(6, Settings.ComboBox0101.SelectedIndex)

        Dialogs.Answer(Press("Yes"))
        Settings.Button1201.PerformClick()
        Assert.Equal(1, Settings.ComboBox0101.SelectedIndex)
        Assert.True(Settings.CheckBox0301.Checked)
        ' Reset also reapplies the ties, so this box is enabled again together with CheckBox0301.
        Assert.True(Settings.NumericUpDown03010201.Enabled)
        Assert.Equal(20D, Settings.NumericUpDown110401.Value)
        Assert.Equal(New Date(2000, 1, 1), Settings.DateTimePicker03030301.Value)
        Assert.True(Settings.GroupBox06.Enabled)
        Assert.False(Settings.NumericUpDown110101.Enabled)
    End Sub

    <Fact>
    Public Sub HelpWithoutTheHelpViewerSaysTheHelpFileIsMissing()
        Reveal(Settings.Button1202)
        Dialogs.Answer(Press("OK"))
        Settings.Button1202.PerformClick()
        Assert.Equal("ProDeleter 2|ヘルプファイルが見つかりません。", Seen.Single())
    End Sub

    <Fact>
    Public Sub CloseButtonAsksAndClosesOnlyOnYes()
        Dialogs.Answer(Press("No"))
        Settings.Button1.PerformClick()
        Assert.StartsWith("ProDeleter 2 試用版|試用版の為", Seen.Single())
        Assert.True(Settings.Visible)

        Dialogs.Answer(Press("Yes"))
        Settings.Button1.PerformClick()
        Assert.True(Settings.IsDisposed)
    End Sub

    <Fact>
    Public Sub TitleBarCloseGoesThroughTheCloseButtonsQuestion()
        Dialogs.Answer(Press("No"))
        ' Closing the form raises the same question as Button1, and No cancels the close.
        Settings.Close()
        Assert.StartsWith("ProDeleter 2 試用版|試用版の為", Seen.Single())
        Assert.True(Settings.Visible)

        Dialogs.Answer(Press("Yes"))
        Settings.Close()
        Assert.True(Settings.IsDisposed)
    End Sub
End Class
