Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents VETH As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.VETH = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.HelpProvider1.SetHelpString(Me.Button1, "処理本体を起動します。")
        Me.Button1.Location = New System.Drawing.Point(24, 176)
        Me.Button1.Name = "Button1"
        Me.HelpProvider1.SetShowHelp(Me.Button1, True)
        Me.Button1.Size = New System.Drawing.Size(136, 56)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "細霧冷房運転"
        Me.ToolTip1.SetToolTip(Me.Button1, "処理本体を起動します。")
        '
        'Button2
        '
        Me.HelpProvider1.SetHelpNavigator(Me.Button2, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.Button2, "")
        Me.Button2.Location = New System.Drawing.Point(24, 448)
        Me.Button2.Name = "Button2"
        Me.HelpProvider1.SetShowHelp(Me.Button2, True)
        Me.Button2.Size = New System.Drawing.Size(136, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "ヘルプ"
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.ImageIndex = 10
        Me.Label1.Location = New System.Drawing.Point(-128, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 1)
        Me.Label1.TabIndex = 2
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ".\VETHCHARTヘルプ.chm"
        '
        'VETH
        '
        Me.HelpProvider1.SetHelpString(Me.VETH, "フォグシステムの運転を行います。")
        Me.VETH.Location = New System.Drawing.Point(24, 240)
        Me.VETH.Name = "VETH"
        Me.VETH.Size = New System.Drawing.Size(136, 56)
        Me.VETH.TabIndex = 1
        Me.VETH.Text = "フォグシステム"
        Me.ToolTip1.SetToolTip(Me.VETH, "フォグシステムの運転を行います。")
        '
        'Button3
        '
        Me.HelpProvider1.SetHelpString(Me.Button3, "このソフトウェアを終了します。")
        Me.Button3.Location = New System.Drawing.Point(24, 400)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(136, 32)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "終了"
        Me.ToolTip1.SetToolTip(Me.Button3, "このソフトウェアを終了します。")
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpString(Me.Label38, "このソフトウェアのメニュー画面です。")
        Me.Label38.Location = New System.Drawing.Point(0, 8)
        Me.Label38.Name = "Label38"
        Me.HelpProvider1.SetShowHelp(Me.Label38, True)
        Me.Label38.Size = New System.Drawing.Size(184, 616)
        Me.Label38.TabIndex = 0
        '
        'CheckBox1
        '
        Me.HelpProvider1.SetHelpString(Me.CheckBox1, "ありを選択すると常に表示されているソフトウェアの一番上に表示されます。")
        Me.CheckBox1.Location = New System.Drawing.Point(32, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Top Mostにする"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(24, 104)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(136, 48)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "換気運転制御"
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(184, 625)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.VETH)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label38)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "細霧冷房運転支援ソフト"
        Me.ResumeLayout(False)

    End Sub

End Class
