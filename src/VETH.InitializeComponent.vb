Option Strict On
Option Explicit On 
Imports System.Data.OleDb
Imports System.Diagnostics
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing

Partial Public Class VETH
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナーで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VETH))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.間隔 = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.AC = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.地表伝熱量 = New System.Windows.Forms.TextBox
        Me.外乾球 = New System.Windows.Forms.TextBox
        Me.外湿球 = New System.Windows.Forms.TextBox
        Me.外日射 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.熱貫流率 = New System.Windows.Forms.NumericUpDown
        Me.壁面積 = New System.Windows.Forms.TextBox
        Me.床面積 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.透過率 = New System.Windows.Forms.NumericUpDown
        Me.反射率 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.室内純放射 = New System.Windows.Forms.Label
        Me.MSChart1 = New AxMSChart20Lib.AxMSChart
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.外乾 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.外湿 = New System.Windows.Forms.Label
        Me.外相湿 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.純放射 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.外エンタルピー = New System.Windows.Forms.TextBox
        Me.外比容積 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.外飽和水蒸気圧 = New System.Windows.Forms.TextBox
        Me.外水蒸気圧 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.外絶対湿度 = New System.Windows.Forms.TextBox
        Me.外湿度 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.HelpCHM = New System.Windows.Forms.HelpProvider
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.間隔, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.熱貫流率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage3, Me.TabPage4})
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(216, 568)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4, Me.Button3, Me.GroupBox3, Me.GroupBox2, Me.Button2, Me.Button1})
        Me.HelpCHM.SetHelpKeyword(Me.TabPage3, "データ入力")
        Me.HelpCHM.SetHelpString(Me.TabPage3, "データ入力")
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.HelpCHM.SetShowHelp(Me.TabPage3, True)
        Me.TabPage3.Size = New System.Drawing.Size(208, 543)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "データ入力"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.間隔, Me.Label27, Me.AC, Me.Label21})
        Me.GroupBox4.Location = New System.Drawing.Point(8, 360)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(192, 112)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "算定条件"
        '
        '間隔
        '
        Me.間隔.DecimalPlaces = 1
        Me.間隔.Location = New System.Drawing.Point(40, 80)
        Me.間隔.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.間隔.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.間隔.Name = "間隔"
        Me.間隔.Size = New System.Drawing.Size(100, 19)
        Me.間隔.TabIndex = 40
        Me.間隔.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.間隔.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(32, 64)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 16)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = "換気率の算定間隔"
        Me.ToolTip1.SetToolTip(Me.Label27, "算定を行う換気率の間隔を決定します。")
        '
        'AC
        '
        Me.AC.DecimalPlaces = 1
        Me.AC.Location = New System.Drawing.Point(40, 32)
        Me.AC.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AC.Name = "AC"
        Me.AC.Size = New System.Drawing.Size(100, 19)
        Me.AC.TabIndex = 34
        Me.AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(168, 16)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "換気率初期値（m^3/m^2/min）"
        Me.ToolTip1.SetToolTip(Me.Label21, "換気率の設定は、1～10(m3/m2/min)まで行えます。作図および算定する値は、換気率初期値+3までです。")
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = ""
        Me.Button3.Location = New System.Drawing.Point(112, 512)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 24)
        Me.Button3.TabIndex = 35
        Me.Button3.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.Button3, "温室諸元以外の入出力値を削除します")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label24, Me.Label32, Me.Label4, Me.Label23, Me.Label1, Me.Label19, Me.Label30, Me.地表伝熱量, Me.外乾球, Me.外湿球, Me.外日射, Me.Label3})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 176)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "環境データ"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(106, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 24)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "地中へ向かう熱流を正符号"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(92, 146)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 16)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "＊"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(104, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "湿球温度（℃）"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(104, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "温室外"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "乾球温度（℃）"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "温室外"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 16)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "地表伝熱量（W/m^2）"
        '
        '地表伝熱量
        '
        Me.地表伝熱量.Location = New System.Drawing.Point(16, 144)
        Me.地表伝熱量.Name = "地表伝熱量"
        Me.地表伝熱量.Size = New System.Drawing.Size(64, 19)
        Me.地表伝熱量.TabIndex = 9
        Me.地表伝熱量.Text = "0"
        Me.地表伝熱量.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外乾球
        '
        Me.外乾球.Location = New System.Drawing.Point(16, 46)
        Me.外乾球.Name = "外乾球"
        Me.外乾球.Size = New System.Drawing.Size(64, 19)
        Me.外乾球.TabIndex = 6
        Me.外乾球.Text = ""
        Me.外乾球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外湿球
        '
        Me.外湿球.Location = New System.Drawing.Point(112, 46)
        Me.外湿球.Name = "外湿球"
        Me.外湿球.Size = New System.Drawing.Size(64, 19)
        Me.外湿球.TabIndex = 7
        Me.外湿球.Text = ""
        Me.外湿球.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "温室外日射量（W/m^2）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label31, Me.熱貫流率, Me.壁面積, Me.床面積, Me.Label6, Me.Label5, Me.透過率, Me.反射率, Me.Label11, Me.Label12})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 160)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "温室条件"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 16)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "熱貫流率（W/m^2/K）"
        '
        '熱貫流率
        '
        Me.熱貫流率.DecimalPlaces = 1
        Me.熱貫流率.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.熱貫流率.Location = New System.Drawing.Point(16, 128)
        Me.熱貫流率.Name = "熱貫流率"
        Me.熱貫流率.Size = New System.Drawing.Size(64, 19)
        Me.熱貫流率.TabIndex = 22
        Me.熱貫流率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.熱貫流率.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        '壁面積
        '
        Me.壁面積.Location = New System.Drawing.Point(104, 32)
        Me.壁面積.Name = "壁面積"
        Me.壁面積.Size = New System.Drawing.Size(64, 19)
        Me.壁面積.TabIndex = 10
        Me.壁面積.Text = ""
        Me.壁面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '床面積
        '
        Me.床面積.Location = New System.Drawing.Point(16, 32)
        Me.床面積.Name = "床面積"
        Me.床面積.Size = New System.Drawing.Size(64, 19)
        Me.床面積.TabIndex = 9
        Me.床面積.Text = ""
        Me.床面積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(96, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "被覆面積（m^2）"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "床面積（m^2）"
        '
        '透過率
        '
        Me.透過率.DecimalPlaces = 2
        Me.透過率.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.透過率.Location = New System.Drawing.Point(16, 80)
        Me.透過率.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.透過率.Name = "透過率"
        Me.透過率.Size = New System.Drawing.Size(64, 19)
        Me.透過率.TabIndex = 20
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
        Me.反射率.TabIndex = 21
        Me.反射率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.反射率.Value = New Decimal(New Integer() {15, 0, 0, 131072})
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(96, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 16)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "床面日射反射率"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "日射透過率"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 512)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 24)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "終了"
        Me.ToolTip1.SetToolTip(Me.Button2, "VETH線図作図ソフトの終了")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(8, 480)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(192, 24)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "グラフの表示"
        Me.ToolTip1.SetToolTip(Me.Button1, "入力データより作成されるVETH線図の表示")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox10, Me.GroupBox6, Me.GroupBox8})
        Me.HelpCHM.SetHelpKeyword(Me.TabPage4, "設定")
        Me.HelpCHM.SetHelpString(Me.TabPage4, "データ入力")
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.HelpCHM.SetShowHelp(Me.TabPage4, True)
        Me.TabPage4.Size = New System.Drawing.Size(208, 543)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "設定"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1})
        Me.GroupBox10.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(192, 48)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "画面設定"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(112, 24)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "常に手前に表示"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton4, Me.RadioButton3})
        Me.GroupBox6.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(192, 72)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "面積入力方法"
        '
        'RadioButton4
        '
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(152, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "床面積と被覆面積の入力"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(176, 16)
        Me.RadioButton3.TabIndex = 5
        Me.RadioButton3.Text = "被覆面積／床面積比の入力"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton2, Me.RadioButton1})
        Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(192, 72)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "純放射量算定方法"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 24)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(168, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "温室内吸収日射量の入力"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(144, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "温室外日射量の入力"
        '
        '室内純放射
        '
        Me.室内純放射.Location = New System.Drawing.Point(96, 11)
        Me.室内純放射.Name = "室内純放射"
        Me.室内純放射.Size = New System.Drawing.Size(72, 16)
        Me.室内純放射.TabIndex = 2
        '
        'MSChart1
        '
        Me.MSChart1.ContainingControl = Me
        Me.MSChart1.DataSource = Nothing
        Me.HelpCHM.SetHelpKeyword(Me.MSChart1, "VETH線図")
        Me.HelpCHM.SetHelpString(Me.MSChart1, "VETH")
        Me.MSChart1.Name = "MSChart1"
        Me.MSChart1.OcxState = CType(resources.GetObject("MSChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HelpCHM.SetShowHelp(Me.MSChart1, True)
        Me.MSChart1.Size = New System.Drawing.Size(576, 488)
        Me.MSChart1.TabIndex = 42
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6, Me.MenuItem18, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem11, Me.MenuItem24, Me.MenuItem3, Me.MenuItem4, Me.MenuItem17, Me.MenuItem5})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "開く"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "入力値の保存"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 2
        Me.MenuItem24.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "グラフの印刷"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = "印刷プレビュー"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 5
        Me.MenuItem17.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.Text = "終了"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem16, Me.MenuItem12, Me.MenuItem15, Me.MenuItem13, Me.MenuItem8, Me.MenuItem7, Me.MenuItem2})
        Me.MenuItem6.Text = "編集(&E)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.MenuItem14.Text = "元に戻す"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.MenuItem12.Text = "コピー"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 3
        Me.MenuItem15.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.MenuItem15.Text = "切り取り"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 4
        Me.MenuItem13.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.MenuItem13.Text = "貼り付け"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "クリア"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "全てクリア"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20, Me.MenuItem22, Me.MenuItem23, Me.MenuItem19})
        Me.MenuItem18.Text = "表示(&V)"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Text = "常に手前に表示"
        '
        'MenuItem22
        '
        Me.MenuItem22.Checked = True
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "常に手前に表示 解除"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 2
        Me.MenuItem23.Text = "-"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 3
        Me.MenuItem19.Text = "簡易説明の表示"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10})
        Me.MenuItem9.Text = "ヘルプ(&H)"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "ヘルプ"
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsTab = True
        Me.TextBox1.AutoSize = False
        Me.TextBox1.Location = New System.Drawing.Point(16, 32)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(384, 368)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'TabControl2
        '
        Me.TabControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage5})
        Me.HelpCHM.SetHelpKeyword(Me.TabControl2, "算定結果一覧")
        Me.TabControl2.Location = New System.Drawing.Point(216, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.HelpCHM.SetShowHelp(Me.TabControl2, True)
        Me.TabControl2.Size = New System.Drawing.Size(592, 568)
        Me.TabControl2.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.TabControl2, "Excelに算定結果を表示します。")
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox11, Me.Button5, Me.Label38, Me.MSChart1})
        Me.HelpCHM.SetHelpKeyword(Me.TabPage1, "VETH線図")
        Me.HelpCHM.SetHelpString(Me.TabPage1, "VETH線図")
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.HelpCHM.SetShowHelp(Me.TabPage1, True)
        Me.TabPage1.Size = New System.Drawing.Size(584, 543)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "VETH線図"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label44, Me.Label40, Me.外乾, Me.Label43, Me.Label42, Me.Label41, Me.外湿, Me.外相湿, Me.室内純放射, Me.Label39})
        Me.GroupBox11.Location = New System.Drawing.Point(8, 456)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(176, 82)
        Me.GroupBox11.TabIndex = 45
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Visible = False
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 33)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 40)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "温室外"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(40, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 16)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "乾球温度"
        '
        '外乾
        '
        Me.外乾.Location = New System.Drawing.Point(96, 32)
        Me.外乾.Name = "外乾"
        Me.外乾.Size = New System.Drawing.Size(72, 16)
        Me.外乾.TabIndex = 3
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(5, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(169, 16)
        Me.Label43.TabIndex = 46
        Me.Label43.Text = "--------------------------"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(40, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 16)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "湿球温度"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(40, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 16)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "相対湿度"
        '
        '外湿
        '
        Me.外湿.Location = New System.Drawing.Point(96, 48)
        Me.外湿.Name = "外湿"
        Me.外湿.Size = New System.Drawing.Size(72, 16)
        Me.外湿.TabIndex = 4
        '
        '外相湿
        '
        Me.外相湿.Location = New System.Drawing.Point(96, 64)
        Me.外相湿.Name = "外相湿"
        Me.外相湿.Size = New System.Drawing.Size(72, 16)
        Me.外相湿.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(5, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 16)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "温室内純放射量"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(504, 496)
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 44
        Me.Button5.Text = "グラフの印刷"
        Me.ToolTip1.SetToolTip(Me.Button5, "表示されたVETH線図の印刷")
        Me.Button5.Visible = False
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label38.Location = New System.Drawing.Point(496, 525)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(86, 17)
        Me.Label38.TabIndex = 43
        Me.Label38.Text = "ralvilor Lab"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.Button4, Me.GroupBox5})
        Me.HelpCHM.SetHelpKeyword(Me.TabPage5, "算定結果一覧")
        Me.HelpCHM.SetHelpString(Me.TabPage5, "算定結果一覧")
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.HelpCHM.SetShowHelp(Me.TabPage5, True)
        Me.TabPage5.Size = New System.Drawing.Size(584, 543)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "算定結果一覧"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label29, Me.Label28, Me.Label2, Me.TextBox1, Me.Label7, Me.純放射})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 408)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "温室内環境算定結果"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(400, 368)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 16)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "＊"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(416, 368)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 24)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "相対湿度100%以上の数値は実際にはありえません。"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(384, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "換気率(m^3/m^2/min)、蒸発量(g/m^2/min)、相対湿度(%)、乾球温度(℃)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(408, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "温室内純放射量（W/m^2）"
        '
        '純放射
        '
        Me.純放射.Location = New System.Drawing.Point(416, 56)
        Me.純放射.Name = "純放射"
        Me.純放射.TabIndex = 2
        Me.純放射.Text = ""
        Me.純放射.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button4
        '
        Me.HelpCHM.SetHelpKeyword(Me.Button4, "Excel")
        Me.HelpCHM.SetHelpString(Me.Button4, "Excel")
        Me.Button4.Location = New System.Drawing.Point(440, 40)
        Me.Button4.Name = "Button4"
        Me.HelpCHM.SetShowHelp(Me.Button4, True)
        Me.Button4.Size = New System.Drawing.Size(112, 48)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Excelに全ての算定結果を表示"
        Me.ToolTip1.SetToolTip(Me.Button4, "温室内外環境算定値をExcelに表示します")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label14, Me.外エンタルピー, Me.外比容積, Me.Label15, Me.外飽和水蒸気圧, Me.外水蒸気圧, Me.Label16, Me.Label17, Me.Label18, Me.外絶対湿度, Me.外湿度, Me.Label20})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 112)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "温室外環境算定結果"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(272, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "比容積（m^3/kg'）"
        '
        '外エンタルピー
        '
        Me.外エンタルピー.AcceptsReturn = True
        Me.外エンタルピー.Location = New System.Drawing.Point(272, 80)
        Me.外エンタルピー.Name = "外エンタルピー"
        Me.外エンタルピー.Size = New System.Drawing.Size(80, 19)
        Me.外エンタルピー.TabIndex = 6
        Me.外エンタルピー.Text = ""
        Me.外エンタルピー.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外比容積
        '
        Me.外比容積.Location = New System.Drawing.Point(272, 32)
        Me.外比容積.Name = "外比容積"
        Me.外比容積.Size = New System.Drawing.Size(80, 19)
        Me.外比容積.TabIndex = 5
        Me.外比容積.Text = ""
        Me.外比容積.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(152, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "水蒸気圧（hPa）"
        '
        '外飽和水蒸気圧
        '
        Me.外飽和水蒸気圧.Location = New System.Drawing.Point(16, 80)
        Me.外飽和水蒸気圧.Name = "外飽和水蒸気圧"
        Me.外飽和水蒸気圧.Size = New System.Drawing.Size(80, 19)
        Me.外飽和水蒸気圧.TabIndex = 2
        Me.外飽和水蒸気圧.Text = ""
        Me.外飽和水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外水蒸気圧
        '
        Me.外水蒸気圧.Location = New System.Drawing.Point(152, 32)
        Me.外水蒸気圧.Name = "外水蒸気圧"
        Me.外水蒸気圧.Size = New System.Drawing.Size(80, 19)
        Me.外水蒸気圧.TabIndex = 3
        Me.外水蒸気圧.Text = ""
        Me.外水蒸気圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(272, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "エンタルピー（kJ/kg'）"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(152, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "絶対湿度（kg/kg'）"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "飽和水蒸気圧（hPa）"
        '
        '外絶対湿度
        '
        Me.外絶対湿度.Location = New System.Drawing.Point(152, 80)
        Me.外絶対湿度.Name = "外絶対湿度"
        Me.外絶対湿度.Size = New System.Drawing.Size(80, 19)
        Me.外絶対湿度.TabIndex = 4
        Me.外絶対湿度.Text = ""
        Me.外絶対湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '外湿度
        '
        Me.外湿度.Location = New System.Drawing.Point(16, 32)
        Me.外湿度.Name = "外湿度"
        Me.外湿度.Size = New System.Drawing.Size(80, 19)
        Me.外湿度.TabIndex = 1
        Me.外湿度.Text = ""
        Me.外湿度.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "相対湿度（%）"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(108, 10)
        Me.PrintPreviewDialog1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Opacity = 1
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'HelpCHM
        '
        Me.HelpCHM.HelpNamespace = "細霧冷房運転支援ソフト　ヘルプ.CHM"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'VETH
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(808, 589)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl2, Me.TabControl1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(816, 616)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(816, 616)
        Me.Name = "VETH"
        Me.Text = "VETH線図作成ソフト"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.間隔, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.熱貫流率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.透過率, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.反射率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
