' A form section that switches between two input layouts and can hide the 熱流板 input. One radio
' layout takes radiation already absorbed inside the greenhouse and hides 反射率 and 透過率. The other
' takes outside radiation together with those two spinners. Each radio handler clears the
' radiation box, moves the radiation, dry-bulb, wet-bulb and 貫流率 controls to fixed coordinates,
' and renumbers tab stops to follow the new vertical order.
Partial Public Class Fog
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Friend WithEvents 熱流板 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents 内湿球 As System.Windows.Forms.TextBox
    Friend WithEvents 内乾球 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 外日射 As System.Windows.Forms.TextBox
    Friend WithEvents 透過率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 反射率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 貫流率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' When checked, 熱流板 and its three labels are hidden. Both branches write "0", so the value is
    ''' zero while hidden and starts from zero when shown again. An Indeterminate state matches
    ''' neither branch and changes nothing.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.Label17.Visible = False
            Me.熱流板.Visible = False
            Me.Label7.Visible = False
            Me.Label3.Visible = False
            Me.熱流板.Text = "0"
        ElseIf Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Me.Label17.Visible = True
            Me.熱流板.Visible = True
            Me.Label7.Visible = True
            Me.Label3.Visible = True
            Me.熱流板.Text = "0"
        End If
    End Sub


    ''' <summary>
    ''' The label text says the entered radiation is already the amount absorbed inside, so the
    ''' reflectance and transmittance spinners and their labels are hidden. The text is cleared so a
    ''' figure typed under the other meaning is not carried over.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Me.Label16.Visible = False
        Me.Label18.Visible = False
        Me.Label15.Text = "温室内吸収日射量（W/m^2）"
        Me.外日射.Text = ""
        Me.反射率.Visible = False
        Me.透過率.Visible = False

        ' The radiation box moves down to y 152 and the dry and wet bulb boxes move up to y 104.
        ' The form then reads 貫流率, temperatures, radiation from top to bottom.
        Me.Label15.Location = New System.Drawing.Point(8, 136)
        Me.外日射.Location = New System.Drawing.Point(16, 152)
        Me.Label24.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Location = New System.Drawing.Point(96, 88)
        Me.内乾球.Location = New System.Drawing.Point(16, 104)
        Me.内湿球.Location = New System.Drawing.Point(104, 104)
        Me.Label21.Location = New System.Drawing.Point(8, 64)
        Me.貫流率.Location = New System.Drawing.Point(16, 80)

        ' Tab stops follow that order: dry bulb 8, wet bulb 9, radiation 10.
        Me.外日射.TabIndex = 10
        Me.内乾球.TabIndex = 8
        Me.内湿球.TabIndex = 9

    End Sub

    ''' <summary>
    ''' This is the inverse layout, with outside radiation entered first and reflectance and
    ''' transmittance shown again. The text is cleared for the same reason as in the other handler.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Me.Label16.Visible = True
        Me.Label18.Visible = True
        Me.Label15.Text = "温室外日射量（W/m^2）"
        Me.外日射.Text = ""
        Me.反射率.Visible = True
        Me.透過率.Visible = True

        ' Radiation now sits at y 96, above 貫流率 at 128 and the temperatures at 152.
        Me.Label15.Location = New System.Drawing.Point(8, 80)
        Me.外日射.Location = New System.Drawing.Point(16, 96)
        Me.Label24.Location = New System.Drawing.Point(8, 120)
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Location = New System.Drawing.Point(96, 136)
        Me.内乾球.Location = New System.Drawing.Point(16, 152)
        Me.内湿球.Location = New System.Drawing.Point(104, 152)
        Me.Label21.Location = New System.Drawing.Point(8, 112)
        Me.貫流率.Location = New System.Drawing.Point(16, 128)

        ' Tabbing now reaches radiation first at 8, then dry bulb at 9 and wet bulb at 10.
        Me.外日射.TabIndex = 8
        Me.内乾球.TabIndex = 9
        Me.内湿球.TabIndex = 10

    End Sub


End Class
