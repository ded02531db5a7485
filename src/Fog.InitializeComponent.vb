Partial Public Class Fog
    Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Fog))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.壁面積 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.床面積 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.透過率 = New System.Windows.Forms.NumericUpDown()
        Me.反射率 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.貫流率 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.熱流板 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.内湿球 = New System.Windows.Forms.TextBox()
        Me.内乾球 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.外日射 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.外湿球 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.外乾球 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.MSChart1 = New AxMSChart20Lib.AxMSChart()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.蒸発量1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.純放射 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.内湿度1 = New System.Windows.Forms.Label()
        Me.内乾球1 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.蒸発比率 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.設定気温 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.必要蒸発 = New System.Windows.Forms.TextBox()
        Me.不足蒸発 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.噴霧量 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.相対湿度差 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.貫流率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.蒸発比率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(208, 504)
        Me.TabControl1.TabIndex = 200
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.Button2, Me.GroupBox7, Me.GroupBox2, Me.Button1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(200, 479)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "データ入力"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 448)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "終了"
        Me.ToolTip1.SetToolTip(Me.Button3, "必要噴霧量算定ソフトの終了")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(104, 448)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.Button2, "温室諸元データ以外の入力値を削除します。")
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.壁面積, Me.Label22, Me.床面積, Me.Label26, Me.透過率, Me.反射率, Me.Label16, Me.Label18, Me.貫流率, Me.Label21})
        Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(184, 160)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "温室条件"
        '
        '壁面積
        '
        Me.壁面積.Location = New System.Drawing.Point(104, 32)
        Me.壁面積.Name = "壁面積"
        Me.壁面積.Size = New System.Drawing.Size(64, 19)
        Me.壁面積.TabIndex = 2
        Me.壁面積.Text = ""
        Me.壁面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(88, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "被覆面積（m^2）"
        '
        '床面積
        '
        Me.床面積.Location = New System.Drawing.Point(16, 32)
        Me.床面積.Name = "床面積"
        Me.床面積.Size = New System.Drawing.Size(64, 19)
        Me.床面積.TabIndex = 1
        Me.床面積.Text = ""
        Me.床面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.透過率.Location = New System.Drawing.Point(16, 80)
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
        Me.反射率.Location = New System.Drawing.Point(104, 80)
        Me.反射率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.反射率.Name = "反射率"
        Me.反射率.Size = New System.Drawing.Size(64, 19)
        Me.反射率.TabIndex = 4
        Me.反射率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.反射率.Value = New Decimal(New Integer() {15, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "日射透過率"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(88, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 16)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "床面日射反射率"
        '
        '貫流率
        '
        Me.貫流率.DecimalPlaces = 1
        Me.貫流率.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.貫流率.Location = New System.Drawing.Point(16, 128)
        Me.貫流率.Name = "貫流率"
        Me.貫流率.Size = New System.Drawing.Size(64, 19)
        Me.貫流率.TabIndex = 5
        Me.貫流率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.貫流率.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 16)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "熱貫流率（W/m^2/K）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.Label7, Me.Label24, Me.Label23, Me.熱流板, Me.Label17, Me.Label15, Me.内湿球, Me.内乾球, Me.Label2, Me.Label1, Me.外日射, Me.Label8, Me.外湿球, Me.Label9, Me.外乾球})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 232)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "温室内外環境"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(104, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 24)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "地中へ向かう熱流を正符号"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(92, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "＊"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(174, 16)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "---温室内環境--------------"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 16)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "---温室外環境--------------"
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
        Me.内湿球.Location = New System.Drawing.Point(104, 152)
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
        Me.Label2.Location = New System.Drawing.Point(96, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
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
        Me.Label8.Location = New System.Drawing.Point(96, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "湿球温度（℃）"
        '
        '外湿球
        '
        Me.外湿球.Location = New System.Drawing.Point(104, 48)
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
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(8, 416)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "グラフの表示"
        Me.ToolTip1.SetToolTip(Me.Button1, "入力データより作成されるVETH線図の表示")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox10, Me.GroupBox5, Me.CheckBox1})
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(200, 479)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "設定"
        Me.TabPage2.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox2})
        Me.GroupBox10.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(180, 48)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "画面設定"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(112, 24)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "常に手前に表示"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton2, Me.RadioButton1})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 72)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "日射量入力方法"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(136, 24)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "温室外日射量の入力"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "温室内吸収日射量の入力"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(168, 32)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "換気伝熱量を吸収日射量の85％として算定"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(32, 54)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 24)
        Me.Button4.TabIndex = 48
        Me.Button4.Text = "細霧噴霧量の算定"
        Me.ToolTip1.SetToolTip(Me.Button4, "細霧噴霧量の算定")
        '
        'MSChart1
        '
        Me.MSChart1.DataSource = Nothing
        Me.MSChart1.Location = New System.Drawing.Point(216, 8)
        Me.MSChart1.Name = "MSChart1"
        Me.MSChart1.OcxState = CType(resources.GetObject("MSChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSChart1.Size = New System.Drawing.Size(536, 408)
        Me.MSChart1.TabIndex = 100
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem2, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem23, Me.MenuItem22, Me.MenuItem24, Me.MenuItem15, Me.MenuItem16, Me.MenuItem14, Me.MenuItem5})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 0
        Me.MenuItem23.Text = "開く"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "入力値の保存"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 2
        Me.MenuItem24.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 3
        Me.MenuItem15.Text = "グラフの印刷"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.Text = "印刷プレビュー"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 5
        Me.MenuItem14.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.Text = "終了"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13})
        Me.MenuItem3.Text = "編集(&E)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuItem6.Text = "元に戻す"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuItem8.Text = "コピー"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MenuItem9.Text = "切り取り"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.MenuItem10.Text = "貼り付け"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 5
        Me.MenuItem11.Text = "-"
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
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem17, Me.MenuItem20, Me.MenuItem19, Me.MenuItem18, Me.MenuItem25, Me.MenuItem26})
        Me.MenuItem2.Text = "表示(&V)"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 0
        Me.MenuItem17.Text = "常に手前に表示"
        '
        'MenuItem20
        '
        Me.MenuItem20.Checked = True
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "常に手前に表示　解除"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 2
        Me.MenuItem19.Text = "-"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 3
        Me.MenuItem18.Text = "簡易説明の表示"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 4
        Me.MenuItem25.Text = "-"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 5
        Me.MenuItem26.Text = "細霧噴霧設定ツール"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21})
        Me.MenuItem4.Text = "ヘルプ(&H)"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "ヘルプ"
        '
        '蒸発量1
        '
        Me.蒸発量1.Location = New System.Drawing.Point(67, 64)
        Me.蒸発量1.Name = "蒸発量1"
        Me.蒸発量1.Size = New System.Drawing.Size(92, 14)
        Me.蒸発量1.TabIndex = 56
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(3, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "純放射量"
        '
        '純放射
        '
        Me.純放射.Location = New System.Drawing.Point(67, 16)
        Me.純放射.Name = "純放射"
        Me.純放射.Size = New System.Drawing.Size(92, 16)
        Me.純放射.TabIndex = 62
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 14)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "蒸発散速度"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "相対湿度"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "乾球温度"
        '
        '内湿度1
        '
        Me.内湿度1.Location = New System.Drawing.Point(67, 48)
        Me.内湿度1.Name = "内湿度1"
        Me.内湿度1.Size = New System.Drawing.Size(92, 16)
        Me.内湿度1.TabIndex = 58
        '
        '内乾球1
        '
        Me.内乾球1.Location = New System.Drawing.Point(67, 32)
        Me.内乾球1.Name = "内乾球1"
        Me.内乾球1.Size = New System.Drawing.Size(92, 16)
        Me.内乾球1.TabIndex = 57
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label38.Location = New System.Drawing.Point(672, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(86, 17)
        Me.Label38.TabIndex = 62
        Me.Label38.Text = "Example Team"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(212, 9)
        Me.PrintPreviewDialog1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Opacity = 1
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "細霧冷房運転支援ソフト　ヘルプ.CHM"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(96, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "細霧蒸発比率"
        '
        '蒸発比率
        '
        Me.蒸発比率.DecimalPlaces = 2
        Me.蒸発比率.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.蒸発比率.Location = New System.Drawing.Point(104, 31)
        Me.蒸発比率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.蒸発比率.Name = "蒸発比率"
        Me.蒸発比率.Size = New System.Drawing.Size(64, 19)
        Me.蒸発比率.TabIndex = 47
        Me.蒸発比率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.蒸発比率.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "目標室温（℃）"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(184, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "細霧噴霧速度"
        Me.Label12.Visible = False
        '
        '設定気温
        '
        Me.設定気温.Location = New System.Drawing.Point(16, 31)
        Me.設定気温.Name = "設定気温"
        Me.設定気温.Size = New System.Drawing.Size(64, 19)
        Me.設定気温.TabIndex = 46
        Me.設定気温.Text = ""
        Me.設定気温.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(184, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "不足蒸発速度"
        Me.Label19.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(184, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "必要蒸発散速度"
        Me.Label11.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.必要蒸発, Me.不足蒸発, Me.Label20, Me.Label5, Me.設定気温, Me.Label14, Me.蒸発比率, Me.Button4, Me.Label19, Me.Label12, Me.Label11, Me.Label25, Me.Label27, Me.噴霧量})
        Me.GroupBox3.Location = New System.Drawing.Point(384, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 82)
        Me.GroupBox3.TabIndex = 201
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "細霧噴霧量の算定"
        Me.GroupBox3.Visible = False
        '
        '必要蒸発
        '
        Me.必要蒸発.BackColor = System.Drawing.SystemColors.Control
        Me.必要蒸発.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.必要蒸発.Location = New System.Drawing.Point(272, 13)
        Me.必要蒸発.Name = "必要蒸発"
        Me.必要蒸発.Size = New System.Drawing.Size(88, 12)
        Me.必要蒸発.TabIndex = 205
        Me.必要蒸発.Text = ""
        Me.必要蒸発.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.必要蒸発.Visible = False
        '
        '不足蒸発
        '
        Me.不足蒸発.BackColor = System.Drawing.SystemColors.Control
        Me.不足蒸発.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.不足蒸発.Location = New System.Drawing.Point(272, 38)
        Me.不足蒸発.Name = "不足蒸発"
        Me.不足蒸発.Size = New System.Drawing.Size(88, 12)
        Me.不足蒸発.TabIndex = 204
        Me.不足蒸発.Text = ""
        Me.不足蒸発.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.不足蒸発.Visible = False
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label20.Location = New System.Drawing.Point(174, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(4, 72)
        Me.Label20.TabIndex = 67
        Me.Label20.Text = "||||||"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Visible = False
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label25.Location = New System.Drawing.Point(176, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(188, 16)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "________________________________________________"
        Me.Label25.Visible = False
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label27.Location = New System.Drawing.Point(176, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(188, 16)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "________________________________________________"
        Me.Label27.Visible = False
        '
        '噴霧量
        '
        Me.噴霧量.BackColor = System.Drawing.SystemColors.Control
        Me.噴霧量.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.噴霧量.Location = New System.Drawing.Point(272, 62)
        Me.噴霧量.Name = "噴霧量"
        Me.噴霧量.Size = New System.Drawing.Size(88, 12)
        Me.噴霧量.TabIndex = 203
        Me.噴霧量.Text = ""
        Me.噴霧量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.噴霧量.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.蒸発量1, Me.内湿度1, Me.Label6, Me.純放射, Me.内乾球1, Me.Label4, Me.Label10, Me.Label13})
        Me.GroupBox1.Location = New System.Drawing.Point(216, 416)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 82)
        Me.GroupBox1.TabIndex = 202
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "現在の温室内環境"
        Me.GroupBox1.Visible = False
        '
        '相対湿度差
        '
        Me.相対湿度差.ForeColor = System.Drawing.SystemColors.Control
        Me.相対湿度差.Location = New System.Drawing.Point(640, 376)
        Me.相対湿度差.Name = "相対湿度差"
        Me.相対湿度差.Size = New System.Drawing.Size(96, 16)
        Me.相対湿度差.TabIndex = 203
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'Fog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(760, 525)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox3, Me.Label38, Me.TabControl1, Me.MSChart1, Me.相対湿度差})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(768, 552)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(768, 552)
        Me.Name = "Fog"
        Me.Text = "細霧噴霧量算定ソフト"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.貫流率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.蒸発比率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
