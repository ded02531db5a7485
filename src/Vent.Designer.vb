<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vent
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents 熱流板 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents 内湿球 As System.Windows.Forms.TextBox
    Friend WithEvents 床面積 As System.Windows.Forms.TextBox
    Friend WithEvents 内乾球 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents 外湿球 As System.Windows.Forms.TextBox
    Friend WithEvents 外乾球 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents 外日射 As System.Windows.Forms.TextBox
    Friend WithEvents 透過率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 反射率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents 貫流率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents 蒸発量 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents 換気率 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents 被覆面積 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents 外エンタルピー As System.Windows.Forms.TextBox
    Friend WithEvents 外比容積 As System.Windows.Forms.TextBox
    Friend WithEvents 外飽和水蒸気圧 As System.Windows.Forms.TextBox
    Friend WithEvents 外水蒸気圧 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents 外絶対湿度 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 外湿度 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 内湿度 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents 内エンタルピー As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents 内比容積 As System.Windows.Forms.TextBox
    Friend WithEvents 内飽和水蒸気圧 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 内水蒸気圧 As System.Windows.Forms.TextBox
    Friend WithEvents 内絶対湿度 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コードエディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Vent))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.蒸発量 = New System.Windows.Forms.TextBox
        Me.換気率 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.被覆面積 = New System.Windows.Forms.TextBox
        Me.床面積 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.透過率 = New System.Windows.Forms.NumericUpDown
        Me.反射率 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.貫流率 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.熱流板 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.内湿球 = New System.Windows.Forms.TextBox
        Me.内乾球 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.外日射 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.外湿球 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.外乾球 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.外エンタルピー = New System.Windows.Forms.TextBox
        Me.外比容積 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.外飽和水蒸気圧 = New System.Windows.Forms.TextBox
        Me.外水蒸気圧 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.外絶対湿度 = New System.Windows.Forms.TextBox
        Me.外湿度 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.内湿度 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.内エンタルピー = New System.Windows.Forms.TextBox
        Me.内比容積 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.内飽和水蒸気圧 = New System.Windows.Forms.TextBox
        Me.内水蒸気圧 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.内絶対湿度 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.貫流率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(360, 368)
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.Label38, Me.Button2, Me.GroupBox6, Me.GroupBox7, Me.GroupBox2, Me.Button1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(352, 343)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "データ入力"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(288, 248)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "終了"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label38.Location = New System.Drawing.Point(270, 328)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(86, 16)
        Me.Label38.TabIndex = 45
        Me.Label38.Text = "ralvilor Lab"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(144, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.Button2, "温室諸元以外の入出力値を削除します")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label28, Me.蒸発量, Me.換気率, Me.Label25})
        Me.GroupBox6.Location = New System.Drawing.Point(8, 272)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 64)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "算定結果"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(184, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(136, 16)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "蒸発散速度（g/m^2/min）"
        '
        '蒸発量
        '
        Me.蒸発量.Location = New System.Drawing.Point(200, 32)
        Me.蒸発量.Name = "蒸発量"
        Me.蒸発量.Size = New System.Drawing.Size(64, 19)
        Me.蒸発量.TabIndex = 100
        Me.蒸発量.Text = ""
        Me.蒸発量.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '換気率
        '
        Me.換気率.Location = New System.Drawing.Point(32, 32)
        Me.換気率.Name = "換気率"
        Me.換気率.Size = New System.Drawing.Size(64, 19)
        Me.換気率.TabIndex = 15
        Me.換気率.Text = ""
        Me.換気率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 16)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "換気率（m^3/m^2/min）"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.被覆面積, Me.床面積, Me.Label27, Me.Label26, Me.透過率, Me.反射率, Me.Label16, Me.Label18, Me.貫流率, Me.Label21})
        Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(128, 256)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "温室条件"
        '
        '被覆面積
        '
        Me.被覆面積.Location = New System.Drawing.Point(24, 80)
        Me.被覆面積.Name = "被覆面積"
        Me.被覆面積.Size = New System.Drawing.Size(64, 19)
        Me.被覆面積.TabIndex = 2
        Me.被覆面積.Text = ""
        Me.被覆面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '床面積
        '
        Me.床面積.Location = New System.Drawing.Point(24, 32)
        Me.床面積.Name = "床面積"
        Me.床面積.Size = New System.Drawing.Size(64, 19)
        Me.床面積.TabIndex = 1
        Me.床面積.Text = ""
        Me.床面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 16)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "被覆面積（m^2）"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "床面積（m^2）"
        '
        '透過率
        '
        Me.透過率.DecimalPlaces = 2
        Me.透過率.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.透過率.Location = New System.Drawing.Point(24, 128)
        Me.透過率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.透過率.Name = "透過率"
        Me.透過率.Size = New System.Drawing.Size(64, 19)
        Me.透過率.TabIndex = 3
        Me.透過率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.透過率.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        '反射率
        '
        Me.反射率.DecimalPlaces = 2
        Me.反射率.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.反射率.Location = New System.Drawing.Point(24, 176)
        Me.反射率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.反射率.Name = "反射率"
        Me.反射率.Size = New System.Drawing.Size(64, 19)
        Me.反射率.TabIndex = 4
        Me.反射率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.反射率.Value = New Decimal(New Integer() {15, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "日射透過率"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 160)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 16)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "床面日射反射率"
        '
        '貫流率
        '
        Me.貫流率.DecimalPlaces = 1
        Me.貫流率.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.貫流率.Location = New System.Drawing.Point(24, 224)
        Me.貫流率.Name = "貫流率"
        Me.貫流率.Size = New System.Drawing.Size(64, 19)
        Me.貫流率.TabIndex = 5
        Me.貫流率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.貫流率.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 16)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "熱貫流率（W/m^2/K）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label23, Me.Label24, Me.熱流板, Me.Label17, Me.Label15, Me.内湿球, Me.内乾球, Me.Label2, Me.Label1, Me.外日射, Me.Label8, Me.外湿球, Me.Label9, Me.外乾球, Me.Label30, Me.Label29})
        Me.GroupBox2.Location = New System.Drawing.Point(144, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 232)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "温室内外環境"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(120, 202)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 24)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "地中へ向かう熱流を正符号"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(108, 201)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 16)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "＊"
        '
        '熱流板
        '
        Me.熱流板.Location = New System.Drawing.Point(16, 200)
        Me.熱流板.Name = "熱流板"
        Me.熱流板.Size = New System.Drawing.Size(64, 19)
        Me.熱流板.TabIndex = 11
        Me.熱流板.Text = "0"
        Me.熱流板.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "地表伝熱量（W/m^2）"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(152, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "温室外日射量（W/m^2）"
        '
        '内湿球
        '
        Me.内湿球.Location = New System.Drawing.Point(112, 152)
        Me.内湿球.Name = "内湿球"
        Me.内湿球.Size = New System.Drawing.Size(64, 19)
        Me.内湿球.TabIndex = 10
        Me.内湿球.Text = ""
        Me.内湿球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '内乾球
        '
        Me.内乾球.Location = New System.Drawing.Point(16, 152)
        Me.内乾球.Name = "内乾球"
        Me.内乾球.Size = New System.Drawing.Size(64, 19)
        Me.内乾球.TabIndex = 9
        Me.内乾球.Text = ""
        Me.内乾球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(104, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "湿球温度（℃）"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "乾球温度（℃）"
        '
        '外日射
        '
        Me.外日射.Location = New System.Drawing.Point(16, 96)
        Me.外日射.Name = "外日射"
        Me.外日射.Size = New System.Drawing.Size(64, 19)
        Me.外日射.TabIndex = 8
        Me.外日射.Text = ""
        Me.外日射.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(104, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "湿球温度（℃）"
        '
        '外湿球
        '
        Me.外湿球.Location = New System.Drawing.Point(112, 48)
        Me.外湿球.Name = "外湿球"
        Me.外湿球.Size = New System.Drawing.Size(64, 19)
        Me.外湿球.TabIndex = 7
        Me.外湿球.Text = ""
        Me.外湿球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "乾球温度（℃）"
        '
        '外乾球
        '
        Me.外乾球.Location = New System.Drawing.Point(16, 48)
        Me.外乾球.Name = "外乾球"
        Me.外乾球.Size = New System.Drawing.Size(64, 19)
        Me.外乾球.TabIndex = 6
        Me.外乾球.Text = ""
        Me.外乾球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(190, 16)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "---温室外環境------------------"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 120)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(190, 16)
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "---温室内環境-----------------"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(216, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "算定"
        Me.ToolTip1.SetToolTip(Me.Button1, "入力データより換気率、蒸発散速度の算定")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label22, Me.GroupBox5, Me.CheckBox1, Me.GroupBox4, Me.GroupBox1, Me.CheckBox2})
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(352, 343)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "算定結果一覧"
        Me.TabPage2.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 248)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(352, 16)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "＝＝設定＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton2, Me.RadioButton1})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 264)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(168, 72)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "日射量入力方法"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(136, 24)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "温室外日射量の入力"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(158, 24)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "温室内吸収日射量の入力"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(184, 272)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 32)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "換気伝熱量を温室内吸収日射量の85％として算定"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.外エンタルピー, Me.外比容積, Me.Label11, Me.外飽和水蒸気圧, Me.外水蒸気圧, Me.Label12, Me.Label13, Me.Label14, Me.外絶対湿度, Me.外湿度, Me.Label20})
        Me.GroupBox4.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "温室外環境算定結果"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(224, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "比容積（m3/kg'）"
        '
        '外エンタルピー
        '
        Me.外エンタルピー.AcceptsReturn = True
        Me.外エンタルピー.Location = New System.Drawing.Point(232, 32)
        Me.外エンタルピー.Name = "外エンタルピー"
        Me.外エンタルピー.Size = New System.Drawing.Size(64, 19)
        Me.外エンタルピー.TabIndex = 5
        Me.外エンタルピー.Text = ""
        Me.外エンタルピー.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外比容積
        '
        Me.外比容積.Location = New System.Drawing.Point(232, 80)
        Me.外比容積.Name = "外比容積"
        Me.外比容積.Size = New System.Drawing.Size(64, 19)
        Me.外比容積.TabIndex = 6
        Me.外比容積.Text = ""
        Me.外比容積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(120, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "水蒸気圧（hPa）"
        '
        '外飽和水蒸気圧
        '
        Me.外飽和水蒸気圧.Location = New System.Drawing.Point(16, 80)
        Me.外飽和水蒸気圧.Name = "外飽和水蒸気圧"
        Me.外飽和水蒸気圧.Size = New System.Drawing.Size(64, 19)
        Me.外飽和水蒸気圧.TabIndex = 2
        Me.外飽和水蒸気圧.Text = ""
        Me.外飽和水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外水蒸気圧
        '
        Me.外水蒸気圧.Location = New System.Drawing.Point(128, 32)
        Me.外水蒸気圧.Name = "外水蒸気圧"
        Me.外水蒸気圧.Size = New System.Drawing.Size(64, 19)
        Me.外水蒸気圧.TabIndex = 3
        Me.外水蒸気圧.Text = ""
        Me.外水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(224, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "エンタルピー（kJ/kg'）"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(120, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "絶対湿度（kg/kg'）"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 16)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "飽和水蒸気圧（hPa）"
        '
        '外絶対湿度
        '
        Me.外絶対湿度.Location = New System.Drawing.Point(128, 80)
        Me.外絶対湿度.Name = "外絶対湿度"
        Me.外絶対湿度.Size = New System.Drawing.Size(64, 19)
        Me.外絶対湿度.TabIndex = 4
        Me.外絶対湿度.Text = ""
        Me.外絶対湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外湿度
        '
        Me.外湿度.Location = New System.Drawing.Point(16, 32)
        Me.外湿度.Name = "外湿度"
        Me.外湿度.Size = New System.Drawing.Size(64, 19)
        Me.外湿度.TabIndex = 1
        Me.外湿度.Text = ""
        Me.外湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "相対湿度（%）"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.内湿度, Me.Label19, Me.Label7, Me.内エンタルピー, Me.内比容積, Me.Label5, Me.内飽和水蒸気圧, Me.内水蒸気圧, Me.Label6, Me.Label3, Me.Label4, Me.内絶対湿度})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "温室内環境算定結果"
        '
        '内湿度
        '
        Me.内湿度.Location = New System.Drawing.Point(16, 32)
        Me.内湿度.Name = "内湿度"
        Me.内湿度.Size = New System.Drawing.Size(64, 19)
        Me.内湿度.TabIndex = 1
        Me.内湿度.Text = ""
        Me.内湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "相対湿度（%）"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(224, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "比容積（m3/kg'）"
        '
        '内エンタルピー
        '
        Me.内エンタルピー.AcceptsReturn = True
        Me.内エンタルピー.Location = New System.Drawing.Point(232, 32)
        Me.内エンタルピー.Name = "内エンタルピー"
        Me.内エンタルピー.Size = New System.Drawing.Size(64, 19)
        Me.内エンタルピー.TabIndex = 5
        Me.内エンタルピー.Text = ""
        Me.内エンタルピー.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '内比容積
        '
        Me.内比容積.Location = New System.Drawing.Point(232, 80)
        Me.内比容積.Name = "内比容積"
        Me.内比容積.Size = New System.Drawing.Size(64, 19)
        Me.内比容積.TabIndex = 6
        Me.内比容積.Text = ""
        Me.内比容積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(120, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "水蒸気圧（hPa）"
        '
        '内飽和水蒸気圧
        '
        Me.内飽和水蒸気圧.Location = New System.Drawing.Point(16, 80)
        Me.内飽和水蒸気圧.Name = "内飽和水蒸気圧"
        Me.内飽和水蒸気圧.Size = New System.Drawing.Size(64, 19)
        Me.内飽和水蒸気圧.TabIndex = 2
        Me.内飽和水蒸気圧.Text = ""
        Me.内飽和水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '内水蒸気圧
        '
        Me.内水蒸気圧.Location = New System.Drawing.Point(128, 32)
        Me.内水蒸気圧.Name = "内水蒸気圧"
        Me.内水蒸気圧.Size = New System.Drawing.Size(64, 19)
        Me.内水蒸気圧.TabIndex = 3
        Me.内水蒸気圧.Text = ""
        Me.内水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(224, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "エンタルピー（kJ/kg'）"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(120, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "絶対湿度（kg/kg'）"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "飽和水蒸気圧（hPa）"
        '
        '内絶対湿度
        '
        Me.内絶対湿度.Location = New System.Drawing.Point(128, 80)
        Me.内絶対湿度.Name = "内絶対湿度"
        Me.内絶対湿度.Size = New System.Drawing.Size(64, 19)
        Me.内絶対湿度.TabIndex = 4
        Me.内絶対湿度.Text = ""
        Me.内絶対湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(184, 312)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "本ソフトを常に手前に表示"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem7, Me.MenuItem17, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem5, Me.MenuItem4})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "開く"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "入力値の保存"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "終了"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem14, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem15, Me.MenuItem12, Me.MenuItem13})
        Me.MenuItem7.Text = "編集(&E)"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuItem8.Text = "元に戻す"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuItem9.Text = "コピー"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 3
        Me.MenuItem10.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MenuItem10.Text = "切り取り"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.MenuItem11.Text = "貼り付け"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 5
        Me.MenuItem15.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 6
        Me.MenuItem12.Text = "クリア"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 7
        Me.MenuItem13.Text = "全てクリア"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem20, Me.MenuItem22, Me.MenuItem18})
        Me.MenuItem17.Text = "表示(&V)"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "常に手前に表示"
        '
        'MenuItem20
        '
        Me.MenuItem20.Checked = True
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "常に手前に表示　解除"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.Text = "-"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 3
        Me.MenuItem18.Text = "簡易説明の表示"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem16})
        Me.MenuItem6.Text = "ヘルプ(&H)"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 0
        Me.MenuItem16.Text = "ヘルプ"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "細霧冷房運転支援ソフト　ヘルプ.CHM"
        '
        'Vent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(360, 389)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(368, 416)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(368, 416)
        Me.Name = "Vent"
        Me.Text = "換気率・蒸発散速度算定ソフト"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.貫流率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
