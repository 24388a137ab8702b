<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ファイル As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox0101 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox03 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton030202 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030201 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030403 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030402 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030401 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox0304 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0301 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0303 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0302 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox02 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox01 As System.Windows.Forms.GroupBox
    Friend WithEvents Label0101 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel030201 As System.Windows.Forms.Panel
    Friend WithEvents Panel030401 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox07 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox0701 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox04 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox0401 As System.Windows.Forms.ComboBox
    Friend WithEvents Label0401 As System.Windows.Forms.Label
    Friend WithEvents GroupBox05 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox0501 As System.Windows.Forms.ComboBox
    Friend WithEvents Label0501 As System.Windows.Forms.Label
    Friend WithEvents GroupBox06 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox0603 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0602 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0601 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel060101 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton060102 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton060101 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel060301 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton060301 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton060303 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton060302 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox08 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox0802 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0803 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0804 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0801 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1104 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1103 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1102 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1101 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1004 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1003 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1002 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1001 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox09 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox0902 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0901 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1301 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1303 As System.Windows.Forms.Label
    Friend WithEvents Label1302 As System.Windows.Forms.Label
    Friend WithEvents Label1301 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1301 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1202 As System.Windows.Forms.Button
    Friend WithEvents Label1202 As System.Windows.Forms.Label
    Friend WithEvents Button1201 As System.Windows.Forms.Button
    Friend WithEvents Label1201 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown080101 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown110401 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown110301 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown110202 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown110201 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown110101 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox03020201 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox06010201 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox0201 As System.Windows.Forms.ComboBox
    Friend WithEvents Label0201 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker03030301 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel030301 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton030302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030301 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel030101 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton030102 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030101 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton030303 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker06020301 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel060201 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton060203 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton060202 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton060201 As System.Windows.Forms.RadioButton
    Friend WithEvents Label03010201 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown03010201 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label080101 As System.Windows.Forms.Label
    Friend WithEvents Label110401 As System.Windows.Forms.Label
    Friend WithEvents Label110301 As System.Windows.Forms.Label
    Friend WithEvents Label110202 As System.Windows.Forms.Label
    Friend WithEvents Label110201 As System.Windows.Forms.Label
    Friend WithEvents Label110101 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ComboBox0101 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ファイル = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox03 = New System.Windows.Forms.GroupBox()
        Me.Panel030401 = New System.Windows.Forms.Panel()
        Me.RadioButton030401 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030403 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030402 = New System.Windows.Forms.RadioButton()
        Me.Panel030201 = New System.Windows.Forms.Panel()
        Me.RadioButton030202 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030201 = New System.Windows.Forms.RadioButton()
        Me.Label03010201 = New System.Windows.Forms.Label()
        Me.TextBox03020201 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown03010201 = New System.Windows.Forms.NumericUpDown()
        Me.DateTimePicker03030301 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox0304 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0301 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0303 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0302 = New System.Windows.Forms.CheckBox()
        Me.Panel030301 = New System.Windows.Forms.Panel()
        Me.RadioButton030303 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030302 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030301 = New System.Windows.Forms.RadioButton()
        Me.Panel030101 = New System.Windows.Forms.Panel()
        Me.RadioButton030102 = New System.Windows.Forms.RadioButton()
        Me.RadioButton030101 = New System.Windows.Forms.RadioButton()
        Me.GroupBox02 = New System.Windows.Forms.GroupBox()
        Me.ComboBox0201 = New System.Windows.Forms.ComboBox()
        Me.Label0201 = New System.Windows.Forms.Label()
        Me.GroupBox01 = New System.Windows.Forms.GroupBox()
        Me.Label0101 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox07 = New System.Windows.Forms.GroupBox()
        Me.CheckBox0701 = New System.Windows.Forms.CheckBox()
        Me.GroupBox04 = New System.Windows.Forms.GroupBox()
        Me.ComboBox0401 = New System.Windows.Forms.ComboBox()
        Me.Label0401 = New System.Windows.Forms.Label()
        Me.GroupBox05 = New System.Windows.Forms.GroupBox()
        Me.ComboBox0501 = New System.Windows.Forms.ComboBox()
        Me.Label0501 = New System.Windows.Forms.Label()
        Me.GroupBox06 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker06020301 = New System.Windows.Forms.DateTimePicker()
        Me.Panel060201 = New System.Windows.Forms.Panel()
        Me.RadioButton060203 = New System.Windows.Forms.RadioButton()
        Me.RadioButton060202 = New System.Windows.Forms.RadioButton()
        Me.RadioButton060201 = New System.Windows.Forms.RadioButton()
        Me.Panel060301 = New System.Windows.Forms.Panel()
        Me.RadioButton060301 = New System.Windows.Forms.RadioButton()
        Me.RadioButton060303 = New System.Windows.Forms.RadioButton()
        Me.RadioButton060302 = New System.Windows.Forms.RadioButton()
        Me.Panel060101 = New System.Windows.Forms.Panel()
        Me.RadioButton060102 = New System.Windows.Forms.RadioButton()
        Me.RadioButton060101 = New System.Windows.Forms.RadioButton()
        Me.TextBox06010201 = New System.Windows.Forms.TextBox()
        Me.CheckBox0603 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0602 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0601 = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox08 = New System.Windows.Forms.GroupBox()
        Me.CheckBox0802 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0803 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0804 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0801 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown080101 = New System.Windows.Forms.NumericUpDown()
        Me.Label080101 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label110401 = New System.Windows.Forms.Label()
        Me.NumericUpDown110401 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox1104 = New System.Windows.Forms.CheckBox()
        Me.Label110301 = New System.Windows.Forms.Label()
        Me.NumericUpDown110301 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox1103 = New System.Windows.Forms.CheckBox()
        Me.Label110202 = New System.Windows.Forms.Label()
        Me.NumericUpDown110202 = New System.Windows.Forms.NumericUpDown()
        Me.Label110201 = New System.Windows.Forms.Label()
        Me.Label110101 = New System.Windows.Forms.Label()
        Me.NumericUpDown110201 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown110101 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox1102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1101 = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1004 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1003 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1002 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1001 = New System.Windows.Forms.CheckBox()
        Me.GroupBox09 = New System.Windows.Forms.GroupBox()
        Me.CheckBox0902 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0901 = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1301 = New System.Windows.Forms.PictureBox()
        Me.Label1303 = New System.Windows.Forms.Label()
        Me.Label1302 = New System.Windows.Forms.Label()
        Me.Label1301 = New System.Windows.Forms.Label()
        Me.LinkLabel1301 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button1202 = New System.Windows.Forms.Button()
        Me.Label1202 = New System.Windows.Forms.Label()
        Me.Button1201 = New System.Windows.Forms.Button()
        Me.Label1201 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox03.SuspendLayout()
        Me.Panel030401.SuspendLayout()
        Me.Panel030201.SuspendLayout()
        CType(Me.NumericUpDown03010201, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel030301.SuspendLayout()
        Me.Panel030101.SuspendLayout()
        Me.GroupBox02.SuspendLayout()
        Me.GroupBox01.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox07.SuspendLayout()
        Me.GroupBox04.SuspendLayout()
        Me.GroupBox05.SuspendLayout()
        Me.GroupBox06.SuspendLayout()
        Me.Panel060201.SuspendLayout()
        Me.Panel060301.SuspendLayout()
        Me.Panel060101.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox08.SuspendLayout()
        CType(Me.NumericUpDown080101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumericUpDown110401, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown110301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown110202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown110201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown110101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox09.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureBox1301, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox0101
        '
        Me.ComboBox0101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0101.Items.AddRange(New Object() {"通常削除", "Null（ゼロ）値での上書き", "2進数 1 （ 16進数 F ）での上書き", "乱数（ランダム）値での上書き", "米国国家安全保障局方式（ NSA ）", "米国国防総省方式（ DoD 5220.22-M ）", "北大西洋条約機構方式（ NATO ）"})
        Me.ComboBox0101.Location = New System.Drawing.Point(15, 25)
        Me.ComboBox0101.Name = "ComboBox0101"
        Me.ComboBox0101.Size = New System.Drawing.Size(220, 20)
        Me.ComboBox0101.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(232, 416)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 21)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = "閉じる"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ファイル
        '
        Me.ファイル.Location = New System.Drawing.Point(66, 4)
        Me.ファイル.Name = "ファイル"
        Me.ファイル.Size = New System.Drawing.Size(394, 136)
        Me.ファイル.TabIndex = 0
        Me.ファイル.Text = "TabPage1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(538, 395)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox03)
        Me.TabPage1.Controls.Add(Me.GroupBox02)
        Me.TabPage1.Controls.Add(Me.GroupBox01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(530, 369)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ファイル"
        '
        'GroupBox03
        '
        Me.GroupBox03.Controls.Add(Me.Panel030401)
        Me.GroupBox03.Controls.Add(Me.Panel030201)
        Me.GroupBox03.Controls.Add(Me.Label03010201)
        Me.GroupBox03.Controls.Add(Me.TextBox03020201)
        Me.GroupBox03.Controls.Add(Me.NumericUpDown03010201)
        Me.GroupBox03.Controls.Add(Me.DateTimePicker03030301)
        Me.GroupBox03.Controls.Add(Me.CheckBox0304)
        Me.GroupBox03.Controls.Add(Me.CheckBox0301)
        Me.GroupBox03.Controls.Add(Me.CheckBox0303)
        Me.GroupBox03.Controls.Add(Me.CheckBox0302)
        Me.GroupBox03.Controls.Add(Me.Panel030301)
        Me.GroupBox03.Controls.Add(Me.Panel030101)
        Me.GroupBox03.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox03.Location = New System.Drawing.Point(10, 165)
        Me.GroupBox03.Name = "GroupBox03"
        Me.GroupBox03.Size = New System.Drawing.Size(510, 195)
        Me.GroupBox03.TabIndex = 7
        Me.GroupBox03.TabStop = False
        Me.GroupBox03.Text = "痕跡情報"
        '
        'Panel030401
        '
        Me.Panel030401.Controls.Add(Me.RadioButton030401)
        Me.Panel030401.Controls.Add(Me.RadioButton030403)
        Me.Panel030401.Controls.Add(Me.RadioButton030402)
        Me.Panel030401.Location = New System.Drawing.Point(275, 110)
        Me.Panel030401.Name = "Panel030401"
        Me.Panel030401.Size = New System.Drawing.Size(180, 65)
        Me.Panel030401.TabIndex = 26
        '
        'RadioButton030401
        '
        Me.RadioButton030401.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030401.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton030401.Name = "RadioButton030401"
        Me.RadioButton030401.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton030401.TabIndex = 27
        Me.RadioButton030401.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton030401, "システムドライブのみアプリケーション データ フォルダ、それ以外はルートディレクトリに変更します。")
        '
        'RadioButton030403
        '
        Me.RadioButton030403.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030403.Location = New System.Drawing.Point(0, 50)
        Me.RadioButton030403.Name = "RadioButton030403"
        Me.RadioButton030403.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton030403.TabIndex = 29
        Me.RadioButton030403.Text = "アプリケーション データ フォルダ"
        '
        'RadioButton030402
        '
        Me.RadioButton030402.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030402.Location = New System.Drawing.Point(0, 25)
        Me.RadioButton030402.Name = "RadioButton030402"
        Me.RadioButton030402.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton030402.TabIndex = 28
        Me.RadioButton030402.Text = "ルートディレクトリ"
        Me.ToolTip1.SetToolTip(Me.RadioButton030402, "「C:\filename.ext」のように変更します。")
        '
        'Panel030201
        '
        Me.Panel030201.Controls.Add(Me.RadioButton030202)
        Me.Panel030201.Controls.Add(Me.RadioButton030201)
        Me.Panel030201.Location = New System.Drawing.Point(275, 50)
        Me.Panel030201.Name = "Panel030201"
        Me.Panel030201.Size = New System.Drawing.Size(105, 16)
        Me.Panel030201.TabIndex = 15
        '
        'RadioButton030202
        '
        Me.RadioButton030202.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030202.Location = New System.Drawing.Point(55, 0)
        Me.RadioButton030202.Name = "RadioButton030202"
        Me.RadioButton030202.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030202.TabIndex = 17
        Me.RadioButton030202.Text = "固定"
        Me.ToolTip1.SetToolTip(Me.RadioButton030202, "設定された名前に変更します。")
        '
        'RadioButton030201
        '
        Me.RadioButton030201.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030201.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton030201.Name = "RadioButton030201"
        Me.RadioButton030201.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030201.TabIndex = 16
        Me.RadioButton030201.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton030201, "「jqxrmucd.ets」のような、毎回異なるランダムな名前に変更します。")
        '
        'Label03010201
        '
        Me.Label03010201.Location = New System.Drawing.Point(215, 52)
        Me.Label03010201.Name = "Label03010201"
        Me.Label03010201.Size = New System.Drawing.Size(40, 12)
        Me.Label03010201.TabIndex = 13
        Me.Label03010201.Text = "バイト"
        '
        'TextBox03020201
        '
        Me.TextBox03020201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox03020201.Location = New System.Drawing.Point(385, 47)
        Me.TextBox03020201.MaxLength = 12
        Me.TextBox03020201.Name = "TextBox03020201"
        Me.TextBox03020201.Size = New System.Drawing.Size(100, 19)
        Me.TextBox03020201.TabIndex = 18
        '
        'NumericUpDown03010201
        '
        Me.NumericUpDown03010201.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown03010201.Location = New System.Drawing.Point(140, 49)
        Me.NumericUpDown03010201.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumericUpDown03010201.Name = "NumericUpDown03010201"
        Me.NumericUpDown03010201.Size = New System.Drawing.Size(70, 19)
        Me.NumericUpDown03010201.TabIndex = 12
        '
        'DateTimePicker03030301
        '
        Me.DateTimePicker03030301.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker03030301.Location = New System.Drawing.Point(85, 158)
        Me.DateTimePicker03030301.Name = "DateTimePicker03030301"
        Me.DateTimePicker03030301.Size = New System.Drawing.Size(165, 19)
        Me.DateTimePicker03030301.TabIndex = 24
        '
        'CheckBox0304
        '
        Me.CheckBox0304.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0304.Location = New System.Drawing.Point(260, 85)
        Me.CheckBox0304.Name = "CheckBox0304"
        Me.CheckBox0304.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox0304.TabIndex = 25
        Me.CheckBox0304.Text = "位置"
        Me.ToolTip1.SetToolTip(Me.CheckBox0304, "ファイルの位置を変更します。")
        '
        'CheckBox0301
        '
        Me.CheckBox0301.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0301.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox0301.Name = "CheckBox0301"
        Me.CheckBox0301.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox0301.TabIndex = 8
        Me.CheckBox0301.Text = "サイズ"
        Me.ToolTip1.SetToolTip(Me.CheckBox0301, "ファイルのサイズを変更します。")
        '
        'CheckBox0303
        '
        Me.CheckBox0303.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0303.Location = New System.Drawing.Point(15, 85)
        Me.CheckBox0303.Name = "CheckBox0303"
        Me.CheckBox0303.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0303.TabIndex = 19
        Me.CheckBox0303.Text = "タイムスタンプ（作成/更新/アクセス日時）"
        Me.ToolTip1.SetToolTip(Me.CheckBox0303, "ファイルのタイムスタンプを変更します。")
        '
        'CheckBox0302
        '
        Me.CheckBox0302.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0302.Location = New System.Drawing.Point(260, 25)
        Me.CheckBox0302.Name = "CheckBox0302"
        Me.CheckBox0302.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox0302.TabIndex = 14
        Me.CheckBox0302.Text = "名前"
        Me.ToolTip1.SetToolTip(Me.CheckBox0302, "ファイルの名前を変更します。")
        '
        'Panel030301
        '
        Me.Panel030301.Controls.Add(Me.RadioButton030303)
        Me.Panel030301.Controls.Add(Me.RadioButton030302)
        Me.Panel030301.Controls.Add(Me.RadioButton030301)
        Me.Panel030301.Location = New System.Drawing.Point(30, 110)
        Me.Panel030301.Name = "Panel030301"
        Me.Panel030301.Size = New System.Drawing.Size(50, 65)
        Me.Panel030301.TabIndex = 20
        '
        'RadioButton030303
        '
        Me.RadioButton030303.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030303.Location = New System.Drawing.Point(0, 50)
        Me.RadioButton030303.Name = "RadioButton030303"
        Me.RadioButton030303.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030303.TabIndex = 23
        Me.RadioButton030303.Text = "固定"
        Me.ToolTip1.SetToolTip(Me.RadioButton030303, "設定された年月日時分秒に変更します。")
        '
        'RadioButton030302
        '
        Me.RadioButton030302.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030302.Location = New System.Drawing.Point(0, 25)
        Me.RadioButton030302.Name = "RadioButton030302"
        Me.RadioButton030302.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030302.TabIndex = 22
        Me.RadioButton030302.Text = "現在"
        Me.ToolTip1.SetToolTip(Me.RadioButton030302, "処理時の年月日時分秒に変更します。")
        '
        'RadioButton030301
        '
        Me.RadioButton030301.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030301.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton030301.Name = "RadioButton030301"
        Me.RadioButton030301.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030301.TabIndex = 21
        Me.RadioButton030301.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton030301, "ランダムに2000年1月1日0時00分00秒から処理時の前年の12月31日23時59分59秒までの間に変更します。")
        '
        'Panel030101
        '
        Me.Panel030101.Controls.Add(Me.RadioButton030102)
        Me.Panel030101.Controls.Add(Me.RadioButton030101)
        Me.Panel030101.Location = New System.Drawing.Point(30, 50)
        Me.Panel030101.Name = "Panel030101"
        Me.Panel030101.Size = New System.Drawing.Size(105, 16)
        Me.Panel030101.TabIndex = 9
        '
        'RadioButton030102
        '
        Me.RadioButton030102.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030102.Location = New System.Drawing.Point(55, 0)
        Me.RadioButton030102.Name = "RadioButton030102"
        Me.RadioButton030102.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030102.TabIndex = 11
        Me.RadioButton030102.Text = "固定"
        Me.ToolTip1.SetToolTip(Me.RadioButton030102, "設定されたサイズに変更します。")
        '
        'RadioButton030101
        '
        Me.RadioButton030101.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton030101.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton030101.Name = "RadioButton030101"
        Me.RadioButton030101.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton030101.TabIndex = 10
        Me.RadioButton030101.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton030101, "ランダムに 0 から 4096バイトの間に変更します。")
        '
        'GroupBox02
        '
        Me.GroupBox02.Controls.Add(Me.ComboBox0201)
        Me.GroupBox02.Controls.Add(Me.Label0201)
        Me.GroupBox02.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox02.Location = New System.Drawing.Point(270, 10)
        Me.GroupBox02.Name = "GroupBox02"
        Me.GroupBox02.Size = New System.Drawing.Size(250, 150)
        Me.GroupBox02.TabIndex = 4
        Me.GroupBox02.TabStop = False
        Me.GroupBox02.Text = "代替データストリーム（ ADS ）"
        '
        'ComboBox0201
        '
        Me.ComboBox0201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0201.Items.AddRange(New Object() {"メインデータと同じ", "通常削除", "Null（ゼロ）値での上書き", "2進数 1 （ 16進数 F ）での上書き", "乱数（ランダム）値での上書き", "米国国家安全保障局方式（ NSA ）", "米国国防総省方式（ DoD 5220.22-M ）", "北大西洋条約機構方式（ NATO ）"})
        Me.ComboBox0201.Location = New System.Drawing.Point(15, 25)
        Me.ComboBox0201.Name = "ComboBox0201"
        Me.ComboBox0201.Size = New System.Drawing.Size(220, 20)
        Me.ComboBox0201.TabIndex = 5
        '
        'Label0201
        '
        Me.Label0201.Location = New System.Drawing.Point(20, 60)
        Me.Label0201.Name = "Label0201"
        Me.Label0201.Size = New System.Drawing.Size(210, 75)
        Me.Label0201.TabIndex = 6
        '
        'GroupBox01
        '
        Me.GroupBox01.Controls.Add(Me.ComboBox0101)
        Me.GroupBox01.Controls.Add(Me.Label0101)
        Me.GroupBox01.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox01.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox01.Name = "GroupBox01"
        Me.GroupBox01.Size = New System.Drawing.Size(250, 150)
        Me.GroupBox01.TabIndex = 1
        Me.GroupBox01.TabStop = False
        Me.GroupBox01.Text = "メインデータ"
        '
        'Label0101
        '
        Me.Label0101.Location = New System.Drawing.Point(20, 60)
        Me.Label0101.Name = "Label0101"
        Me.Label0101.Size = New System.Drawing.Size(210, 75)
        Me.Label0101.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox07)
        Me.TabPage2.Controls.Add(Me.GroupBox04)
        Me.TabPage2.Controls.Add(Me.GroupBox05)
        Me.TabPage2.Controls.Add(Me.GroupBox06)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(530, 369)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "フォルダ"
        '
        'GroupBox07
        '
        Me.GroupBox07.Controls.Add(Me.CheckBox0701)
        Me.GroupBox07.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox07.Location = New System.Drawing.Point(20, 185)
        Me.GroupBox07.Name = "GroupBox07"
        Me.GroupBox07.Size = New System.Drawing.Size(200, 55)
        Me.GroupBox07.TabIndex = 31
        Me.GroupBox07.TabStop = False
        Me.GroupBox07.Text = "設定方法"
        '
        'CheckBox0701
        '
        Me.CheckBox0701.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0701.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox0701.Name = "CheckBox0701"
        Me.CheckBox0701.Size = New System.Drawing.Size(170, 16)
        Me.CheckBox0701.TabIndex = 27
        Me.CheckBox0701.Text = "ファイルと同じ方法で処理する。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0701, "ファイルの痕跡情報と同じ設定で処理します。")
        '
        'GroupBox04
        '
        Me.GroupBox04.Controls.Add(Me.ComboBox0401)
        Me.GroupBox04.Controls.Add(Me.Label0401)
        Me.GroupBox04.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox04.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox04.Name = "GroupBox04"
        Me.GroupBox04.Size = New System.Drawing.Size(250, 150)
        Me.GroupBox04.TabIndex = 1
        Me.GroupBox04.TabStop = False
        Me.GroupBox04.Text = "処理対象"
        '
        'ComboBox0401
        '
        Me.ComboBox0401.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0401.Items.AddRange(New Object() {"ファイルのみ", "サブフォルダとファイルのみ", "フォルダとサブフォルダとファイル全て"})
        Me.ComboBox0401.Location = New System.Drawing.Point(15, 25)
        Me.ComboBox0401.Name = "ComboBox0401"
        Me.ComboBox0401.Size = New System.Drawing.Size(220, 20)
        Me.ComboBox0401.TabIndex = 2
        '
        'Label0401
        '
        Me.Label0401.Location = New System.Drawing.Point(20, 60)
        Me.Label0401.Name = "Label0401"
        Me.Label0401.Size = New System.Drawing.Size(210, 75)
        Me.Label0401.TabIndex = 3
        '
        'GroupBox05
        '
        Me.GroupBox05.Controls.Add(Me.ComboBox0501)
        Me.GroupBox05.Controls.Add(Me.Label0501)
        Me.GroupBox05.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox05.Location = New System.Drawing.Point(270, 10)
        Me.GroupBox05.Name = "GroupBox05"
        Me.GroupBox05.Size = New System.Drawing.Size(250, 150)
        Me.GroupBox05.TabIndex = 4
        Me.GroupBox05.TabStop = False
        Me.GroupBox05.Text = "代替データストリーム（ ADS ）"
        '
        'ComboBox0501
        '
        Me.ComboBox0501.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox0501.Items.AddRange(New Object() {"ファイルのメインデータと同じ", "ファイルの代替データストリームと同じ", "通常削除", "Null（ゼロ）値での上書き", "2進数 1 （ 16進数 F ）での上書き", "乱数（ランダム）値での上書き", "米国国家安全保障局方式（ NSA ）", "米国国防総省方式（ DoD 5220.22-M ）", "北大西洋条約機構方式（ NATO ）"})
        Me.ComboBox0501.Location = New System.Drawing.Point(15, 25)
        Me.ComboBox0501.MaxDropDownItems = 9
        Me.ComboBox0501.Name = "ComboBox0501"
        Me.ComboBox0501.Size = New System.Drawing.Size(220, 20)
        Me.ComboBox0501.TabIndex = 5
        '
        'Label0501
        '
        Me.Label0501.Location = New System.Drawing.Point(20, 60)
        Me.Label0501.Name = "Label0501"
        Me.Label0501.Size = New System.Drawing.Size(210, 75)
        Me.Label0501.TabIndex = 6
        Me.Label0501.Text = "ファイルの代替データストリームと同じ方法で処理されます。"
        '
        'GroupBox06
        '
        Me.GroupBox06.Controls.Add(Me.DateTimePicker06020301)
        Me.GroupBox06.Controls.Add(Me.Panel060201)
        Me.GroupBox06.Controls.Add(Me.Panel060301)
        Me.GroupBox06.Controls.Add(Me.Panel060101)
        Me.GroupBox06.Controls.Add(Me.TextBox06010201)
        Me.GroupBox06.Controls.Add(Me.CheckBox0603)
        Me.GroupBox06.Controls.Add(Me.CheckBox0602)
        Me.GroupBox06.Controls.Add(Me.CheckBox0601)
        Me.GroupBox06.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox06.Location = New System.Drawing.Point(10, 165)
        Me.GroupBox06.Name = "GroupBox06"
        Me.GroupBox06.Size = New System.Drawing.Size(510, 195)
        Me.GroupBox06.TabIndex = 7
        Me.GroupBox06.TabStop = False
        Me.GroupBox06.Text = "痕跡情報"
        '
        'DateTimePicker06020301
        '
        Me.DateTimePicker06020301.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker06020301.Location = New System.Drawing.Point(85, 158)
        Me.DateTimePicker06020301.Name = "DateTimePicker06020301"
        Me.DateTimePicker06020301.Size = New System.Drawing.Size(165, 19)
        Me.DateTimePicker06020301.TabIndex = 18
        '
        'Panel060201
        '
        Me.Panel060201.Controls.Add(Me.RadioButton060203)
        Me.Panel060201.Controls.Add(Me.RadioButton060202)
        Me.Panel060201.Controls.Add(Me.RadioButton060201)
        Me.Panel060201.Location = New System.Drawing.Point(30, 110)
        Me.Panel060201.Name = "Panel060201"
        Me.Panel060201.Size = New System.Drawing.Size(50, 65)
        Me.Panel060201.TabIndex = 14
        '
        'RadioButton060203
        '
        Me.RadioButton060203.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060203.Location = New System.Drawing.Point(0, 50)
        Me.RadioButton060203.Name = "RadioButton060203"
        Me.RadioButton060203.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton060203.TabIndex = 17
        Me.RadioButton060203.Text = "固定"
        Me.ToolTip1.SetToolTip(Me.RadioButton060203, "設定された年月日時分秒に変更します。")
        '
        'RadioButton060202
        '
        Me.RadioButton060202.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060202.Location = New System.Drawing.Point(0, 25)
        Me.RadioButton060202.Name = "RadioButton060202"
        Me.RadioButton060202.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton060202.TabIndex = 16
        Me.RadioButton060202.Text = "現在"
        Me.ToolTip1.SetToolTip(Me.RadioButton060202, "処理時の年月日時分秒に変更します。")
        '
        'RadioButton060201
        '
        Me.RadioButton060201.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060201.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton060201.Name = "RadioButton060201"
        Me.RadioButton060201.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton060201.TabIndex = 15
        Me.RadioButton060201.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton060201, "ランダムに2000年1月1日0時00分00秒から処理時の前年の12月31日23時59分59秒までの間に変更します。")
        '
        'Panel060301
        '
        Me.Panel060301.Controls.Add(Me.RadioButton060301)
        Me.Panel060301.Controls.Add(Me.RadioButton060303)
        Me.Panel060301.Controls.Add(Me.RadioButton060302)
        Me.Panel060301.Location = New System.Drawing.Point(275, 110)
        Me.Panel060301.Name = "Panel060301"
        Me.Panel060301.Size = New System.Drawing.Size(180, 65)
        Me.Panel060301.TabIndex = 20
        '
        'RadioButton060301
        '
        Me.RadioButton060301.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060301.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton060301.Name = "RadioButton060301"
        Me.RadioButton060301.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton060301.TabIndex = 21
        Me.RadioButton060301.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton060301, "システムドライブのみアプリケーション データ フォルダ、それ以外はルートディレクトリに変更します。")
        '
        'RadioButton060303
        '
        Me.RadioButton060303.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060303.Location = New System.Drawing.Point(0, 50)
        Me.RadioButton060303.Name = "RadioButton060303"
        Me.RadioButton060303.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton060303.TabIndex = 23
        Me.RadioButton060303.Text = "アプリケーション データ フォルダ"
        '
        'RadioButton060302
        '
        Me.RadioButton060302.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060302.Location = New System.Drawing.Point(0, 25)
        Me.RadioButton060302.Name = "RadioButton060302"
        Me.RadioButton060302.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton060302.TabIndex = 22
        Me.RadioButton060302.Text = "ルートディレクトリ"
        Me.ToolTip1.SetToolTip(Me.RadioButton060302, "「C:\foldername」のように変更します。")
        '
        'Panel060101
        '
        Me.Panel060101.Controls.Add(Me.RadioButton060102)
        Me.Panel060101.Controls.Add(Me.RadioButton060101)
        Me.Panel060101.Location = New System.Drawing.Point(275, 50)
        Me.Panel060101.Name = "Panel060101"
        Me.Panel060101.Size = New System.Drawing.Size(105, 16)
        Me.Panel060101.TabIndex = 9
        '
        'RadioButton060102
        '
        Me.RadioButton060102.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060102.Location = New System.Drawing.Point(55, 0)
        Me.RadioButton060102.Name = "RadioButton060102"
        Me.RadioButton060102.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton060102.TabIndex = 11
        Me.RadioButton060102.Text = "固定"
        Me.ToolTip1.SetToolTip(Me.RadioButton060102, "設定された名前に変更します。")
        '
        'RadioButton060101
        '
        Me.RadioButton060101.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton060101.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton060101.Name = "RadioButton060101"
        Me.RadioButton060101.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton060101.TabIndex = 10
        Me.RadioButton060101.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.RadioButton060101, "「spgazdth」のような、毎回異なるランダムな名前に変更します。")
        '
        'TextBox06010201
        '
        Me.TextBox06010201.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox06010201.Location = New System.Drawing.Point(385, 47)
        Me.TextBox06010201.MaxLength = 8
        Me.TextBox06010201.Name = "TextBox06010201"
        Me.TextBox06010201.Size = New System.Drawing.Size(100, 19)
        Me.TextBox06010201.TabIndex = 12
        '
        'CheckBox0603
        '
        Me.CheckBox0603.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0603.Location = New System.Drawing.Point(260, 85)
        Me.CheckBox0603.Name = "CheckBox0603"
        Me.CheckBox0603.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox0603.TabIndex = 19
        Me.CheckBox0603.Text = "位置"
        Me.ToolTip1.SetToolTip(Me.CheckBox0603, "フォルダの位置を変更します。")
        '
        'CheckBox0602
        '
        Me.CheckBox0602.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0602.Location = New System.Drawing.Point(15, 85)
        Me.CheckBox0602.Name = "CheckBox0602"
        Me.CheckBox0602.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0602.TabIndex = 13
        Me.CheckBox0602.Text = "タイムスタンプ（作成/更新/アクセス日時）"
        Me.ToolTip1.SetToolTip(Me.CheckBox0602, "フォルダのタイムスタンプを変更します。")
        '
        'CheckBox0601
        '
        Me.CheckBox0601.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0601.Location = New System.Drawing.Point(260, 25)
        Me.CheckBox0601.Name = "CheckBox0601"
        Me.CheckBox0601.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox0601.TabIndex = 8
        Me.CheckBox0601.Text = "名前"
        Me.ToolTip1.SetToolTip(Me.CheckBox0601, "フォルダの名前を変更します。")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox08)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.GroupBox09)
        Me.TabPage4.Controls.Add(Me.GroupBox13)
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(530, 369)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "オプション"
        '
        'GroupBox08
        '
        Me.GroupBox08.Controls.Add(Me.CheckBox0802)
        Me.GroupBox08.Controls.Add(Me.CheckBox0803)
        Me.GroupBox08.Controls.Add(Me.CheckBox0804)
        Me.GroupBox08.Controls.Add(Me.CheckBox0801)
        Me.GroupBox08.Controls.Add(Me.NumericUpDown080101)
        Me.GroupBox08.Controls.Add(Me.Label080101)
        Me.GroupBox08.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox08.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox08.Name = "GroupBox08"
        Me.GroupBox08.Size = New System.Drawing.Size(250, 130)
        Me.GroupBox08.TabIndex = 1
        Me.GroupBox08.TabStop = False
        Me.GroupBox08.Text = "処理対象指定"
        '
        'CheckBox0802
        '
        Me.CheckBox0802.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0802.Location = New System.Drawing.Point(15, 50)
        Me.CheckBox0802.Name = "CheckBox0802"
        Me.CheckBox0802.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0802.TabIndex = 5
        Me.CheckBox0802.Text = "フォルダの指定を禁止する。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0802, "フォルダを指定できないようにします。")
        '
        'CheckBox0803
        '
        Me.CheckBox0803.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0803.Location = New System.Drawing.Point(15, 75)
        Me.CheckBox0803.Name = "CheckBox0803"
        Me.CheckBox0803.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0803.TabIndex = 6
        Me.CheckBox0803.Text = "処理中の追加指定を禁止する。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0803, "処理中はファイルやフォルダを追加指定できないようにします。")
        '
        'CheckBox0804
        '
        Me.CheckBox0804.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0804.Location = New System.Drawing.Point(15, 100)
        Me.CheckBox0804.Name = "CheckBox0804"
        Me.CheckBox0804.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0804.TabIndex = 7
        Me.CheckBox0804.Text = "「送るメニュー」からの指定を可能にする。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0804, "「送るメニュー」からもファイルやフォルダを指定できるようにします。")
        '
        'CheckBox0801
        '
        Me.CheckBox0801.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0801.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox0801.Name = "CheckBox0801"
        Me.CheckBox0801.Size = New System.Drawing.Size(150, 16)
        Me.CheckBox0801.TabIndex = 2
        Me.CheckBox0801.Text = "ファイル数を制限する。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0801, "設定された数よりも多いファイル数を同時に指定できないようにします。")
        '
        'NumericUpDown080101
        '
        Me.NumericUpDown080101.BackColor = System.Drawing.Color.White
        Me.NumericUpDown080101.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown080101.Location = New System.Drawing.Point(170, 23)
        Me.NumericUpDown080101.Maximum = New Decimal(New Integer() {9995, 0, 0, 0})
        Me.NumericUpDown080101.Name = "NumericUpDown080101"
        Me.NumericUpDown080101.ReadOnly = True
        Me.NumericUpDown080101.Size = New System.Drawing.Size(50, 19)
        Me.NumericUpDown080101.TabIndex = 3
        '
        'Label080101
        '
        Me.Label080101.Location = New System.Drawing.Point(222, 26)
        Me.Label080101.Name = "Label080101"
        Me.Label080101.Size = New System.Drawing.Size(20, 12)
        Me.Label080101.TabIndex = 4
        Me.Label080101.Text = "個"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label110401)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown110401)
        Me.GroupBox11.Controls.Add(Me.CheckBox1104)
        Me.GroupBox11.Controls.Add(Me.Label110301)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown110301)
        Me.GroupBox11.Controls.Add(Me.CheckBox1103)
        Me.GroupBox11.Controls.Add(Me.Label110202)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown110202)
        Me.GroupBox11.Controls.Add(Me.Label110201)
        Me.GroupBox11.Controls.Add(Me.Label110101)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown110201)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown110101)
        Me.GroupBox11.Controls.Add(Me.CheckBox1102)
        Me.GroupBox11.Controls.Add(Me.CheckBox1101)
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox11.Location = New System.Drawing.Point(270, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(250, 130)
        Me.GroupBox11.TabIndex = 16
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "カウントダウン後自動続行"
        '
        'Label110401
        '
        Me.Label110401.Location = New System.Drawing.Point(222, 100)
        Me.Label110401.Name = "Label110401"
        Me.Label110401.Size = New System.Drawing.Size(20, 12)
        Me.Label110401.TabIndex = 30
        Me.Label110401.Text = "秒"
        '
        'NumericUpDown110401
        '
        Me.NumericUpDown110401.BackColor = System.Drawing.Color.White
        Me.NumericUpDown110401.Location = New System.Drawing.Point(180, 97)
        Me.NumericUpDown110401.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown110401.Name = "NumericUpDown110401"
        Me.NumericUpDown110401.ReadOnly = True
        Me.NumericUpDown110401.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDown110401.TabIndex = 29
        '
        'CheckBox1104
        '
        Me.CheckBox1104.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1104.Location = New System.Drawing.Point(15, 100)
        Me.CheckBox1104.Name = "CheckBox1104"
        Me.CheckBox1104.Size = New System.Drawing.Size(145, 16)
        Me.CheckBox1104.TabIndex = 28
        Me.CheckBox1104.Text = "処理結果画面"
        Me.ToolTip1.SetToolTip(Me.CheckBox1104, "設定された秒数の経過後に自動的に処理結果画面が閉じるようにします。")
        '
        'Label110301
        '
        Me.Label110301.Location = New System.Drawing.Point(222, 75)
        Me.Label110301.Name = "Label110301"
        Me.Label110301.Size = New System.Drawing.Size(20, 12)
        Me.Label110301.TabIndex = 27
        Me.Label110301.Text = "秒"
        '
        'NumericUpDown110301
        '
        Me.NumericUpDown110301.BackColor = System.Drawing.Color.White
        Me.NumericUpDown110301.Location = New System.Drawing.Point(180, 72)
        Me.NumericUpDown110301.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown110301.Name = "NumericUpDown110301"
        Me.NumericUpDown110301.ReadOnly = True
        Me.NumericUpDown110301.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDown110301.TabIndex = 26
        '
        'CheckBox1103
        '
        Me.CheckBox1103.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1103.Location = New System.Drawing.Point(15, 75)
        Me.CheckBox1103.Name = "CheckBox1103"
        Me.CheckBox1103.Size = New System.Drawing.Size(145, 16)
        Me.CheckBox1103.TabIndex = 25
        Me.CheckBox1103.Text = "エラーメッセージ"
        Me.ToolTip1.SetToolTip(Me.CheckBox1103, "設定された秒数の経過後に自動的にエラーメッセージが閉じるようにします。")
        '
        'Label110202
        '
        Me.Label110202.Location = New System.Drawing.Point(222, 50)
        Me.Label110202.Name = "Label110202"
        Me.Label110202.Size = New System.Drawing.Size(20, 12)
        Me.Label110202.TabIndex = 24
        Me.Label110202.Text = "回"
        '
        'NumericUpDown110202
        '
        Me.NumericUpDown110202.BackColor = System.Drawing.Color.White
        Me.NumericUpDown110202.Location = New System.Drawing.Point(190, 47)
        Me.NumericUpDown110202.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown110202.Name = "NumericUpDown110202"
        Me.NumericUpDown110202.ReadOnly = True
        Me.NumericUpDown110202.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown110202.TabIndex = 23
        '
        'Label110201
        '
        Me.Label110201.Location = New System.Drawing.Point(170, 50)
        Me.Label110201.Name = "Label110201"
        Me.Label110201.Size = New System.Drawing.Size(20, 12)
        Me.Label110201.TabIndex = 22
        Me.Label110201.Text = "秒"
        '
        'Label110101
        '
        Me.Label110101.Location = New System.Drawing.Point(222, 25)
        Me.Label110101.Name = "Label110101"
        Me.Label110101.Size = New System.Drawing.Size(20, 12)
        Me.Label110101.TabIndex = 19
        Me.Label110101.Text = "秒"
        '
        'NumericUpDown110201
        '
        Me.NumericUpDown110201.BackColor = System.Drawing.Color.White
        Me.NumericUpDown110201.Location = New System.Drawing.Point(130, 47)
        Me.NumericUpDown110201.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown110201.Name = "NumericUpDown110201"
        Me.NumericUpDown110201.ReadOnly = True
        Me.NumericUpDown110201.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDown110201.TabIndex = 21
        '
        'NumericUpDown110101
        '
        Me.NumericUpDown110101.BackColor = System.Drawing.Color.White
        Me.NumericUpDown110101.Location = New System.Drawing.Point(180, 22)
        Me.NumericUpDown110101.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDown110101.Name = "NumericUpDown110101"
        Me.NumericUpDown110101.ReadOnly = True
        Me.NumericUpDown110101.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDown110101.TabIndex = 18
        '
        'CheckBox1102
        '
        Me.CheckBox1102.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1102.Location = New System.Drawing.Point(15, 50)
        Me.CheckBox1102.Name = "CheckBox1102"
        Me.CheckBox1102.Size = New System.Drawing.Size(110, 16)
        Me.CheckBox1102.TabIndex = 20
        Me.CheckBox1102.Text = "再試行確認画面"
        Me.ToolTip1.SetToolTip(Me.CheckBox1102, "設定された秒数の経過後に自動的に処理が再試行され、設定された回数の失敗時は無視されるようにします。")
        '
        'CheckBox1101
        '
        Me.CheckBox1101.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1101.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox1101.Name = "CheckBox1101"
        Me.CheckBox1101.Size = New System.Drawing.Size(145, 16)
        Me.CheckBox1101.TabIndex = 17
        Me.CheckBox1101.Text = "処理開始確認画面"
        Me.ToolTip1.SetToolTip(Me.CheckBox1101, "設定された秒数の経過後に自動的に処理が開始されるようにします。")
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox1004)
        Me.GroupBox10.Controls.Add(Me.CheckBox1003)
        Me.GroupBox10.Controls.Add(Me.CheckBox1002)
        Me.GroupBox10.Controls.Add(Me.CheckBox1001)
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox10.Location = New System.Drawing.Point(10, 230)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(250, 130)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "処理対象名表示"
        '
        'CheckBox1004
        '
        Me.CheckBox1004.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1004.Location = New System.Drawing.Point(15, 100)
        Me.CheckBox1004.Name = "CheckBox1004"
        Me.CheckBox1004.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox1004.TabIndex = 15
        Me.CheckBox1004.Text = "処理結果画面に表示しない。"
        Me.ToolTip1.SetToolTip(Me.CheckBox1004, "ファイルやフォルダの名前が処理結果画面に表示されないようにします。")
        '
        'CheckBox1003
        '
        Me.CheckBox1003.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1003.Location = New System.Drawing.Point(15, 75)
        Me.CheckBox1003.Name = "CheckBox1003"
        Me.CheckBox1003.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox1003.TabIndex = 14
        Me.CheckBox1003.Text = "再試行確認画面に表示しない。"
        Me.ToolTip1.SetToolTip(Me.CheckBox1003, "ファイルやフォルダの名前が再試行確認画面に表示されないようにします。")
        '
        'CheckBox1002
        '
        Me.CheckBox1002.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1002.Location = New System.Drawing.Point(15, 50)
        Me.CheckBox1002.Name = "CheckBox1002"
        Me.CheckBox1002.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox1002.TabIndex = 13
        Me.CheckBox1002.Text = "処理進捗状況画面に表示しない。"
        Me.ToolTip1.SetToolTip(Me.CheckBox1002, "ファイルやフォルダの名前が処理進捗状況画面に表示されないようにします。")
        '
        'CheckBox1001
        '
        Me.CheckBox1001.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1001.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox1001.Name = "CheckBox1001"
        Me.CheckBox1001.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox1001.TabIndex = 12
        Me.CheckBox1001.Text = "処理開始確認画面に表示しない。"
        Me.ToolTip1.SetToolTip(Me.CheckBox1001, "ファイルやフォルダの名前が処理開始確認画面に表示されないようにします。")
        '
        'GroupBox09
        '
        Me.GroupBox09.Controls.Add(Me.CheckBox0902)
        Me.GroupBox09.Controls.Add(Me.CheckBox0901)
        Me.GroupBox09.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox09.Location = New System.Drawing.Point(10, 145)
        Me.GroupBox09.Name = "GroupBox09"
        Me.GroupBox09.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox09.TabIndex = 8
        Me.GroupBox09.TabStop = False
        Me.GroupBox09.Text = "処理進捗状況画面"
        '
        'CheckBox0902
        '
        Me.CheckBox0902.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0902.Location = New System.Drawing.Point(15, 50)
        Me.CheckBox0902.Name = "CheckBox0902"
        Me.CheckBox0902.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0902.TabIndex = 10
        Me.CheckBox0902.Text = "上書き中の先頭データを表示しない。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0902, "処理中に上書き中の先頭データが表示されないようにします。")
        '
        'CheckBox0901
        '
        Me.CheckBox0901.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox0901.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox0901.Name = "CheckBox0901"
        Me.CheckBox0901.Size = New System.Drawing.Size(220, 16)
        Me.CheckBox0901.TabIndex = 9
        Me.CheckBox0901.Text = "詳細を表示する。"
        Me.ToolTip1.SetToolTip(Me.CheckBox0901, "処理が開始された時に最初から詳細が表示されているようにします。")
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.PictureBox1301)
        Me.GroupBox13.Controls.Add(Me.Label1303)
        Me.GroupBox13.Controls.Add(Me.Label1302)
        Me.GroupBox13.Controls.Add(Me.Label1301)
        Me.GroupBox13.Controls.Add(Me.LinkLabel1301)
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox13.Location = New System.Drawing.Point(270, 230)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(250, 130)
        Me.GroupBox13.TabIndex = 36
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "バージョン情報"
        '
        'PictureBox1301
        '
        Me.PictureBox1301.Image = CType(resources.GetObject("PictureBox1301.Image"), System.Drawing.Image)
        Me.PictureBox1301.Location = New System.Drawing.Point(20, 20)
        Me.PictureBox1301.Name = "PictureBox1301"
        Me.PictureBox1301.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1301.TabIndex = 5
        Me.PictureBox1301.TabStop = False
        '
        'Label1303
        '
        Me.Label1303.Location = New System.Drawing.Point(10, 80)
        Me.Label1303.Name = "Label1303"
        Me.Label1303.Size = New System.Drawing.Size(230, 12)
        Me.Label1303.TabIndex = 39
        Me.Label1303.Text = "(C) 2006-2024 Selrezo. All rights reserved."
        '
        'Label1302
        '
        Me.Label1302.Location = New System.Drawing.Point(70, 50)
        Me.Label1302.Name = "Label1302"
        Me.Label1302.Size = New System.Drawing.Size(160, 12)
        Me.Label1302.TabIndex = 38
        Me.Label1302.Text = "ファイル完全消去ソフト 試用版"
        '
        'Label1301
        '
        Me.Label1301.Location = New System.Drawing.Point(70, 27)
        Me.Label1301.Name = "Label1301"
        Me.Label1301.Size = New System.Drawing.Size(165, 12)
        Me.Label1301.TabIndex = 37
        Me.Label1301.Text = "ProDeleter Version 2.0.5 Trial"
        '
        'LinkLabel1301
        '
        Me.LinkLabel1301.Location = New System.Drawing.Point(65, 100)
        Me.LinkLabel1301.Name = "LinkLabel1301"
        Me.LinkLabel1301.Size = New System.Drawing.Size(120, 12)
        Me.LinkLabel1301.TabIndex = 40
        Me.LinkLabel1301.TabStop = True
        Me.LinkLabel1301.Text = "http://selrezo.example/"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1301, "ウェブブラウザを使用して Selrezo のウェブサイトへアクセスします。")
        Me.LinkLabel1301.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button1202)
        Me.GroupBox12.Controls.Add(Me.Label1202)
        Me.GroupBox12.Controls.Add(Me.Button1201)
        Me.GroupBox12.Controls.Add(Me.Label1201)
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox12.Location = New System.Drawing.Point(270, 145)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox12.TabIndex = 31
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "システム"
        '
        'Button1202
        '
        Me.Button1202.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1202.Location = New System.Drawing.Point(175, 45)
        Me.Button1202.Name = "Button1202"
        Me.Button1202.Size = New System.Drawing.Size(60, 21)
        Me.Button1202.TabIndex = 35
        Me.Button1202.Text = "開く"
        Me.Button1202.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1202
        '
        Me.Label1202.Location = New System.Drawing.Point(15, 50)
        Me.Label1202.Name = "Label1202"
        Me.Label1202.Size = New System.Drawing.Size(150, 12)
        Me.Label1202.TabIndex = 34
        Me.Label1202.Text = "製品版のヘルプを表示する。"
        '
        'Button1201
        '
        Me.Button1201.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1201.Location = New System.Drawing.Point(175, 20)
        Me.Button1201.Name = "Button1201"
        Me.Button1201.Size = New System.Drawing.Size(60, 21)
        Me.Button1201.TabIndex = 33
        Me.Button1201.Text = "実行"
        Me.Button1201.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1201
        '
        Me.Label1201.Location = New System.Drawing.Point(15, 25)
        Me.Label1201.Name = "Label1201"
        Me.Label1201.Size = New System.Drawing.Size(150, 12)
        Me.Label1201.TabIndex = 32
        Me.Label1201.Text = "全ての設定を初期化する。"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(556, 448)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selrezo ProDeleter 2 試用版  設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox03.ResumeLayout(False)
        Me.GroupBox03.PerformLayout()
        Me.Panel030401.ResumeLayout(False)
        Me.Panel030201.ResumeLayout(False)
        CType(Me.NumericUpDown03010201, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel030301.ResumeLayout(False)
        Me.Panel030101.ResumeLayout(False)
        Me.GroupBox02.ResumeLayout(False)
        Me.GroupBox01.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox07.ResumeLayout(False)
        Me.GroupBox04.ResumeLayout(False)
        Me.GroupBox05.ResumeLayout(False)
        Me.GroupBox06.ResumeLayout(False)
        Me.GroupBox06.PerformLayout()
        Me.Panel060201.ResumeLayout(False)
        Me.Panel060301.ResumeLayout(False)
        Me.Panel060101.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox08.ResumeLayout(False)
        CType(Me.NumericUpDown080101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.NumericUpDown110401, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown110301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown110202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown110201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown110101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox09.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.PictureBox1301, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
