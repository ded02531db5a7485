<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FogTime
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ノズル噴霧量 As System.Windows.Forms.TextBox
    Friend WithEvents 噴霧時間 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 噴霧量 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FogTime))
        Me.噴霧量 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ノズル噴霧量 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.噴霧時間 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.噴霧時間, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '噴霧量
        '
        Me.噴霧量.Location = New System.Drawing.Point(16, 32)
        Me.噴霧量.Name = "噴霧量"
        Me.噴霧量.Size = New System.Drawing.Size(64, 19)
        Me.噴霧量.TabIndex = 0
        Me.噴霧量.Text = ""
        Me.噴霧量.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "細霧噴霧量（g/m^2/min）"
        '
        'ノズル噴霧量
        '
        Me.ノズル噴霧量.Location = New System.Drawing.Point(112, 32)
        Me.ノズル噴霧量.Name = "ノズル噴霧量"
        Me.ノズル噴霧量.Size = New System.Drawing.Size(64, 19)
        Me.ノズル噴霧量.TabIndex = 2
        Me.ノズル噴霧量.Text = ""
        Me.ノズル噴霧量.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(104, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ノズルからの噴霧量（g/m^2/min）"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(112, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "計算"
        Me.ToolTip1.SetToolTip(Me.Button1, "入力値より、細霧噴霧設定を計算します。")
        '
        '噴霧時間
        '
        Me.噴霧時間.Location = New System.Drawing.Point(16, 80)
        Me.噴霧時間.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.噴霧時間.Name = "噴霧時間"
        Me.噴霧時間.Size = New System.Drawing.Size(64, 19)
        Me.噴霧時間.TabIndex = 4
        Me.噴霧時間.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.噴霧時間.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "細霧噴霧時間（s）"
        '
        'TextBox3
        '
        Me.TextBox3.AutoSize = False
        Me.TextBox3.Location = New System.Drawing.Point(16, 128)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(176, 56)
        Me.TextBox3.TabIndex = 8
        Me.TextBox3.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "細霧噴霧設定の結果"
        '
        'FogTime
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(208, 189)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.TextBox3, Me.Label3, Me.噴霧時間, Me.Button1, Me.Label2, Me.ノズル噴霧量, Me.Label1, Me.噴霧量})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(216, 216)
        Me.MinimumSize = New System.Drawing.Size(216, 216)
        Me.Name = "FogTime"
        Me.Text = "細霧噴霧設定ツール"
        CType(Me.噴霧時間, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
