<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class legend
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(legend))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Top Mostにする"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 168)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "横軸：相対湿度（%）" & vbCrLf & "縦軸：乾球温度（℃）" & vbCrLf & vbCrLf & _
            "線：換気率ごとの温室内空気の状態。線に沿って蒸発散速度が大きくなります。" & vbCrLf & vbCrLf & _
            "外気：温室外の空気の状態" & vbCrLf & "現室内空気：現在の温室内の空気の状態" & vbCrLf & _
            "目標室内空気：目標室温での温室内の空気の状態"
        '
        'legend
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(320, 216)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.CheckBox1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "legend"
        Me.Text = "簡易説明"
        Me.ResumeLayout(False)

    End Sub

End Class
