' Calculates the ventilation rate and evaporation a greenhouse needs, from a heat balance and from
' psychrometric properties of the inside and outside air. Button1 validates and converts the
' inputs, derives vapour pressure, humidity, specific volume and enthalpy for both airs, and
' divides the net heat by their enthalpy difference. RadioButton1/RadioButton2 decide whether 外日射
' holds absorbed or outside radiation. CheckBox1 chooses between a fixed 0.85 share of that heat
' and a full balance. Inputs are restored from VentData.ini on Load and written back on close,
' while MenuItem2/MenuItem3 use a chosen file with the three flags first.
Imports System.Data.OleDb
Public Class Vent

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

    '*******************************************************************************
    'RadioButton1チェック時の動作
    Private Sub RadioButton1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        ' Switches the form to absorbed-radiation mode. Here Button1 uses 外日射 directly per floor
        ' area, so the labels and boxes for transmissivity and reflectance are hidden. 外日射 is
        ' emptied so a value typed under the other meaning is not reused.
        Label16.Visible = False
        Label18.Visible = False
        Label15.Text = "温室内吸収日射量（W/m^2）"
        外日射.Text = ""
        反射率.Visible = False
        透過率.Visible = False
        ' The radiation box moves below the temperature boxes in this mode, and the tab order is
        ' renumbered so Tab still goes dry bulb, wet bulb, radiation.
        Label15.Location = New Point(8, 136)
        外日射.Location = New Point(16, 152)
        Label29.Location = New Point(8, 72)
        Label1.Location = New Point(8, 88)
        Label2.Location = New Point(96, 88)
        内乾球.Location = New Point(16, 104)
        内湿球.Location = New Point(112, 104)
        Label21.Location = New Point(8, 112)
        貫流率.Location = New Point(24, 128)
        外日射.TabIndex = 10
        内乾球.TabIndex = 8
        内湿球.TabIndex = 9

    End Sub


    'RadioButton2チェック時の動作
    Private Sub RadioButton2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        ' Switches back to outside-radiation mode, in which Button1 multiplies 外日射 by 透過率 and (1 -
        ' 反射率), so those inputs are shown again.
        Label16.Visible = True
        Label18.Visible = True
        Label15.Text = "温室外日射量（W/m^2）"
        外日射.Text = ""
        反射率.Visible = True
        透過率.Visible = True
        ' Radiation is entered first in this mode, so 外日射 gets the earliest of the three tab
        ' indexes and the temperature boxes shift down.
        Label15.Location = New Point(8, 80)
        外日射.Location = New Point(16, 96)
        Label29.Location = New Point(8, 120)
        Label1.Location = New Point(8, 136)
        Label2.Location = New Point(96, 136)
        内乾球.Location = New Point(16, 152)
        内湿球.Location = New Point(112, 152)
        Label21.Location = New Point(8, 208)
        貫流率.Location = New Point(24, 224)
        外日射.TabIndex = 8
        内乾球.TabIndex = 9
        内湿球.TabIndex = 10

    End Sub

    '*******************************************************************************
    'CheckBox1チェック時の動作
    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' When CheckBox1 is checked, Button1 ignores the floor heat flow and takes 0.85 of the
        ' solar heat, so the 熱流板 input and its labels are hidden. Both branches reset 熱流板 to "0",
        ' so the box passes Button1's numeric and range checks even while hidden.
        If CheckBox1.CheckState = CheckState.Checked Then
            Label17.Visible = False
            熱流板.Visible = False
            Label24.Visible = False
            Label23.Visible = False
            熱流板.Text = "0"
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            Label17.Visible = True
            熱流板.Visible = True
            Label23.Visible = True
            Label24.Visible = True
            熱流板.Text = "0"
        End If

    End Sub

    '***********************************************************************************
    '***********************************************************************************
    '算出スタート時の動作

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        '入力値のエラーチェック
        Dim ff As Boolean = True
        ' Each text box is first checked with IsNumeric, and the handler stops at the first bad
        ' one with its own message. An empty box fails here too, so nothing below runs on missing
        ' input.
        If IsNumeric(床面積.Text) = False Then
            MsgBox("床面積の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(被覆面積.Text) = False Then
            MsgBox("被覆面積の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(透過率.Text) = False Then
            MsgBox("透過率の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(反射率.Text) = False Then
            MsgBox("反射率の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(貫流率.Text) = False Then
            MsgBox("熱貫流率の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(外乾球.Text) = False Then
            MsgBox("温室外乾球温度の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(外湿球.Text) = False Then
            MsgBox("温室外湿球温度の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(外日射.Text) = False Then

            ' ff is True, so these tests read the mode. The message names the meaning 外日射 has in
            ' that mode.
            If RadioButton2.Checked = ff Then
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical, )
                Exit Sub
            ElseIf RadioButton1.Checked = ff Then
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical, )
                Exit Sub
            End If

            ' With neither radio button checked, a non-numeric 外日射 ends the handler without a
            ' message.
            Exit Sub
        End If

        '*******************************************************************************
        '*******************************************************************************
        '**計算式**

        If IsNumeric(内乾球.Text) = False Then
            MsgBox("温室内乾球温度の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(内湿球.Text) = False Then
            MsgBox("温室内湿球温度の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If IsNumeric(熱流板.Text) = False Then
            MsgBox("地表伝熱量の入力値を確認してください", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        'データ読込み
        Dim ti As Double
        Dim tio As Double
        Dim texot As Double
        Dim qrida As Double
        Dim qrifl1 As Double
        Dim aryoas As Double
        Dim aryom As Double
        Dim attl1 As Double
        Dim qrt As Double

        ' These three properties are converted in both modes, and so must be numeric even when 透過率
        ' and 反射率 are hidden.
        Dim tast As Double        'データ入力値　温室の固有特性　日射透過率
        Dim ryass As Double       'データ入力値　温室の固有特性　反射率
        Dim ttake As Double       'データ入力値　温室の固有特性　熱貫流率

        ' CDbl parses with the current culture, as IsNumeric does above, so values accepted there
        ' convert here.
        ti = CDbl(内乾球.Text)                   'データ入力値　温室内環境　乾球温度
        tio = CDbl(内湿球.Text)                   'データ入力値　温室内環境　湿球温度
        texot = CDbl(外乾球.Text)                  'データ入力値　温室外環境　乾球温度
        Dim texotw As Double
        texotw = CDbl(外湿球.Text)    'データ入力値　温室外環境　湿球温度
        qrt = CDbl(外日射.Text)                   'データ入力値　温室外部環境　日射量
        qrifl1 = CDbl(熱流板.Text)               'データ入力値　加温装置　地表伝熱量
        aryom = CDbl(床面積.Text)                   'データ入力値　温室諸元　床面積
        aryoas = CDbl(被覆面積.Text)                'データ入力値　温室諸元　被覆面積
        tast = CDbl(透過率.Text)                  'データ入力値　温室の固有特性　日射透過率
        ryass = CDbl(反射率.Text)                  'データ入力値　温室の固有特性　反射率
        ttake = CDbl(貫流率.Text)                  'データ入力値　温室の固有特性　熱貫流率

        ' Floor area must be positive because it is a divisor in the ventilation rate below.
        If aryom <= 0 Then                          'データ入力値　温室諸元　床面積
            MsgBox("床面積の入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If aryoas <= 0 Then                     'データ入力値　温室諸元　被覆面積
            MsgBox("被覆面積の入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        ' The cover area of a greenhouse encloses its floor, so a floor larger than the cover is
        ' rejected.
        If aryom > aryoas Then                 '床面積と被覆面積の比較
            MsgBox("床面積が被覆面積を上回っています。" + vbCrLf + "入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        ' Transmissivity and reflectance are fractions from 0 to 1, and are checked only in
        ' outside-radiation mode, where they enter the solar heat.
        If RadioButton2.Checked = ff Then

            If tast < 0 Or tast > 1 Then            'データ入力値　温室の固有特性　日射透過率
                MsgBox("透過率の入力値を確認してください。", MsgBoxStyle.Critical, )
                Exit Sub
            End If

            If ryass < 0 Or ryass > 1 Then            'データ入力値　温室の固有特性　反射率
                MsgBox("床面日射反射率の入力値を確認してください。", MsgBoxStyle.Critical, )
                Exit Sub
            End If

        End If

        ' A zero heat transmission coefficient is allowed and removes the cover loss term from the
        ' full balance.
        If ttake < 0 Then                       'データ入力値　温室の固有特性　熱貫流率
            MsgBox("熱貫流率の入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        ' Both modes share the same 0 to 2000 W/m² range for 外日射. Only the wording of the message
        ' differs.
        If RadioButton2.Checked = ff Then

            If qrt < 0 Then         'データ入力値　温室外環境　日射量
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical, )
                Exit Sub
            End If

            If qrt > 2000 Then         'データ入力値　温室外環境　日射量
                MsgBox("温室外日射量2000W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
                Exit Sub
            End If

        ElseIf RadioButton1.Checked = ff Then

            If qrt < 0 Then         'データ入力値　温室内吸収日射量
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical, )
                Exit Sub
            End If

            If qrt > 2000 Then         'データ入力値　温室内吸収日射量
                MsgBox("温室内吸収日射量2000W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
                Exit Sub
            End If

        End If

        '　温度が上下していたらエラー表示　上記
        If texot < texotw Then
            ' A wet-bulb temperature can't exceed the dry-bulb one. Equal values mean saturated
            ' air with zero psychrometric depression.
            MsgBox("温室外湿球温度が温室外乾球温度を上回っています。" + vbCrLf + "入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        '　算定範囲外のデータの排除　上記
        If texot > 100 Then
            ' Dry and wet bulb temperatures outside must lie between -10 and 100 ℃, and the same
            ' limits apply inside further down.
            MsgBox("温室外乾球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If texot < -10 Then
            MsgBox("温室外乾球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If texotw > 100 Then
            MsgBox("温室外湿球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If texotw < -10 Then
            MsgBox("温室外湿球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If


        '　温度が上下していたらエラー表示　下記
        If ti < tio Then
            MsgBox("温室内湿球温度が温室内乾球温度を上回っています。" + vbCrLf + "入力値を確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        '　算定範囲外のデータの排除　下記
        If ti > 100 Then
            MsgBox("温室内乾球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If ti < -10 Then
            MsgBox("温室内乾球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If tio > 100 Then
            MsgBox("温室内湿球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If tio < -10 Then
            MsgBox("温室内湿球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        ' 熱流板 is parsed again here rather than reusing qrifl1. Limits are -100 to 300 W/m².
        If CDbl(熱流板.Text) < -100 Then
            MsgBox("地表伝熱量-100W/m^2以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        If CDbl(熱流板.Text) > 300 Then
            MsgBox("地表伝熱量300W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        '温室内のデータより飽和水蒸気圧、水蒸気圧、湿度の算定
        Dim to2 As Double
        ' Saturation vapour pressure in hPa, from the exponential of a quartic in the dry-bulb
        ' temperature. At 0 ℃ it is exp(1.809378) ≈ 6.11. At 25 ℃ the exponent is 3.4551, giving
        ' about 31.66.
        to2 = Math.Exp(1.809378 + 7.266115 * 10 ^ -2 * ti ^ 1 - 3.003879 * 10 ^ -4 * ti ^ 2 + 1.181765 * 10 ^ -6 * ti ^ 3 - 3.863083 * 10 ^ -9 * ti ^ 4)
        ' to2 comes from Math.Exp and so is positive, which keeps the division by it in the
        ' relative humidity defined.
        If to2 < 0 Then
            to2 = 0
        End If

        Dim atto2 As Double
        ' Psychrometric vapour pressure: the saturation pressure at the wet bulb minus 0.670606
        ' hPa per degree of depression. For 25 ℃ dry and 20 ℃ wet bulb: 23.37 - 0.670606 × 5 ≈
        ' 20.01 hPa. A large depression can make it negative, hence the clamp to 0.
        atto2 = Math.Exp(1.809378 + 7.266115 * 10 ^ -2 * tio ^ 1 - 3.003879 * 10 ^ -4 * tio ^ 2 + 1.181765 * 10 ^ -6 * tio ^ 3 - 3.863083 * 10 ^ -9 * tio ^ 4) - 0.670606 * (ti - tio)

        If atto2 < 0 Then
            atto2 = 0
        End If

        Dim toasi As Double

        ' Relative humidity in percent, clamped to 0..100. In the example, 100 × 20.01 / 31.66 ≈
        ' 63.2.
        toasi = 100 * (atto2 / to2)

        If toasi < 0 Then
            toasi = 0
        ElseIf toasi > 100 Then
            toasi = 100
        End If

        '絶対湿度の算定
        Dim toatai As Double
        ' Humidity ratio in kg of water per kg of dry air at a fixed 1013 hPa total pressure. In
        ' the example, 0.622 × 20.01 / 1013 ≈ 0.01229.
        toatai = 0.622 * atto2 / 1013
        If toatai < 0 Then
            toatai = 0
        End If

        '比容積の算定
        Dim toihi As Double
        ' Specific volume of the moist air in m³/kg, proportional to absolute temperature. In the
        ' example, 0.00455 × (0.01229 + 0.622) × 298.15 ≈ 0.861.
        toihi = 0.00455 * (toatai + 0.622) * (273.15 + ti)

        'エンタルピーの算定
        Dim toezy As Double
        ' Enthalpy in kJ per kg of dry air: sensible heat of the air plus latent and vapour heat
        ' of the moisture. In the example, 25.125 + 2547.15 × 0.01229 ≈ 56.4.
        toezy = 1.005 * ti + (2501 + 1.846 * ti) * toatai

        '温室外のデータより飽和水蒸気圧、水蒸気圧、湿度の算定
        Dim toh2 As Double
        ' The outside air goes through the same chain of formulas with 外乾球 and 外湿球. Its enthalpy
        ' toezyh is subtracted from the inside value below.
        toh2 = Math.Exp(1.809378 + 7.266115 * 10 ^ -2 * texot ^ 1 - 3.003879 * 10 ^ -4 * texot ^ 2 + 1.181765 * 10 ^ -6 * texot ^ 3 - 3.863083 * 10 ^ -9 * texot ^ 4)
        If toh2 < 0 Then
            toh2 = 0
        End If

        Dim toatah2 As Double
        toatah2 = Math.Exp(1.809378 + 7.266115 * 10 ^ -2 * texotw ^ 1 - 3.003879 * 10 ^ -4 * texotw ^ 2 + 1.181765 * 10 ^ -6 * texotw ^ 3 - 3.863083 * 10 ^ -9 * texotw ^ 4) - 0.670606 * (texot - texotw)

        If toatah2 < 0 Then
            toatah2 = 0
        End If

        Dim toasih2 As Double

        toasih2 = 100 * (toatah2 / toh2)

        If toasih2 < 0 Then
            toasih2 = 0
        ElseIf toasih2 > 100 Then
            toasih2 = 100
        End If

        Dim toatah As Double
        toatah = 0.622 * toatah2 / 1013
        If toatah < 0 Then
            toatah = 0
        End If

        Dim toiho As Double
        toiho = 0.00455 * (toatah + 0.622) * (273.15 + texot)

        Dim toezyh As Double
        toezyh = 1.005 * texot + (2501 + 1.846 * texot) * toatah

        If RadioButton2.Checked = ff Then
            ' Solar heat entering the house in J per minute: W/m² times floor area times 60 s.
            ' Example: 500 × 0.70 × (1 - 0.15) × 100 × 60 = 1,785,000.
            qrida = qrt * tast * (1 - ryass) * aryom * 60

        ElseIf RadioButton1.Checked = ff Then
            ' In absorbed mode the entered value is already the absorbed radiation, so only floor
            ' area and the minute factor apply.
            qrida = qrt * aryom * 60

        End If

        Dim qrifl As Double
        If CheckBox1.CheckState = CheckState.Checked Then
            ' With CheckBox1 checked, 85 % of the solar heat is taken as the heat the ventilation
            ' must remove.
            qrifl = qrida * 0.85
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            ' Full balance: floor heat flow and cover transmission loss are subtracted from the
            ' solar gain, all in J/min. aryoas is overwritten with the transmission loss, so after
            ' this line it no longer holds the cover area.
            attl1 = qrifl1 * aryom * 60
            aryoas = ttake * (ti - texot) * aryoas * 60
            qrifl = qrida - attl1 - aryoas
        End If

        '換気率算定（質量基準）
        Dim va As Double
        ' Mass ventilation rate in kg of dry air per m² of floor per minute. The enthalpies are
        ' converted from kJ to J. Example: 2,000,000 J/min / (100 m² × 10,000 J/kg) = 2.0. Equal
        ' inside and outside enthalpies give a Double Infinity or NaN, not an exception, and are
        ' rejected below with the negative rates.
        va = qrifl / (aryom * (toezy * 1000 - toezyh * 1000))

        '換気率算定（体積基準）
        Dim tock As Double
        ' Volume-based rate in m³ per m² of floor per minute: the mass rate times the mean of the
        ' inside and outside specific volumes. For example, 2.0 × (0.861 + 0.850) / 2 ≈ 1.71.
        tock = va * ((toihi + toiho) / 2)

        'エラー処理

        If va < 0 Or Double.IsNaN(va) Or Double.IsInfinity(va) Then
            ' A negative, NaN or infinite mass rate stops the handler before anything is shown, so
            ' the result boxes keep their previous values.
            MsgBox("換気率の算定結果がマイナスとなります。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End If

        '蒸発量

        Dim toast As Double
        ' Water vapour the ventilation carries out, in g per m² of floor per minute: the humidity
        ' ratio difference in g/kg times the mass rate. Example: 2.0 × (0.01229 - 0.00800) × 1000
        ' ≈ 8.58.
        toast = va * (toatai - toatah) * 1000

        '計算結果をラベル、テキストボックスに表示
        内飽和水蒸気圧.Text = Format(to2, "0.0")
        内水蒸気圧.Text = Format(atto2, "0.0")
        内湿度.Text = Format(toasi, "0.0")
        内絶対湿度.Text = Format(toatai, "0.0000")
        内比容積.Text = Format(toihi, "0.0000")
        内エンタルピー.Text = Format(toezy, "0.0")
        外飽和水蒸気圧.Text = Format(toh2, "0.0")
        外水蒸気圧.Text = Format(toatah2, "0.0")
        外湿度.Text = Format(toasih2, "0.0")
        外絶対湿度.Text = Format(toatah, "0.0000")
        外比容積.Text = Format(toiho, "0.0000")
        外エンタルピー.Text = Format(toezyh, "0.0")
        換気率.Text = Format(tock, "0.00")
        蒸発量.Text = Format(toast, "0.00")

        Exit Sub

    End Sub

    'クリア時の動作
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        外飽和水蒸気圧.Text = ""
        外水蒸気圧.Text = ""
        外湿度.Text = ""
        外絶対湿度.Text = ""
        外比容積.Text = ""
        外エンタルピー.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        内飽和水蒸気圧.Text = ""
        内水蒸気圧.Text = ""
        内湿度.Text = ""
        内絶対湿度.Text = ""
        内比容積.Text = ""
        内エンタルピー.Text = ""
        熱流板.Text = "0"
        換気率.Text = ""
        蒸発量.Text = ""


    End Sub

    '***********************************************************************************
    '前回終了データ呼び出し
    Private Sub Vent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Restores the inputs saved in VentData.ini by the close paths, then stops a second
        ' running copy and sets the file dialog filters.
        Dim dryi As Integer
        Dim str As String

        dryi = FreeFile()                               '　フリーのファイル番号取得
        ' The array holds up to 15 lines. Only indexes 0 to 13 are used: eleven input texts, then
        ' the RadioButton1, RadioButton2 and CheckBox1 flags.
        Dim rezu(14) As Object                          '  データ格納配列
        Dim atai As Integer = 0                         '　配列の添字
        ' Without VentData.ini, as on a first start elsewhere, the form keeps its designed inputs.
        If Dir("VentData.ini") <> "" Then
            ' The file name has no folder, so it is resolved against the current working
            ' directory.
            FileOpen(dryi, "VentData.ini", OpenMode.Input)  '　ファイル読込用
            Do Until EOF(dryi) = True                       '　ファイル中の最後まで1行ずつ読み込み
                str = LineInput(dryi)                       '　読み込んだ1行をstr変数に格納
                rezu(atai) = str                            '　str変数をrezu(x)に格納
                atai = atai + 1
            Loop

            FileClose(dryi)                                 '　ファイルクローズ
            床面積.Text = rezu(0)
            被覆面積.Text = rezu(1)
            透過率.Text = rezu(2)
            反射率.Text = rezu(3)
            貫流率.Text = rezu(4)
            外乾球.Text = rezu(5)
            外湿球.Text = rezu(6)
            外日射.Text = rezu(7)
            内乾球.Text = rezu(8)
            内湿球.Text = rezu(9)
            熱流板.Text = rezu(10)

            ' Flags are stored as 0 for checked and 1 for unchecked. Setting a radio button or
            ' CheckBox1 raises its CheckedChanged handler, which rearranges the layout.
            If rezu(11) = 0 Then
                RadioButton1.Checked = True
            ElseIf rezu(11) = 1 Then
                RadioButton1.Checked = False
            End If

            If rezu(12) = 0 Then
                RadioButton2.Checked = True
            ElseIf rezu(12) = 1 Then
                RadioButton2.Checked = False
            End If

            If rezu(13) = 0 Then
                CheckBox1.CheckState = CheckState.Checked
            ElseIf rezu(13) = 1 Then
                CheckBox1.CheckState = CheckState.Unchecked
            End If
            ' The handlers of the flags set above clear 外日射 and reset 熱流板, so both are read again.
            外日射.Text = rezu(7)
            熱流板.Text = rezu(10)
        End If

        Dim sPname As String
        ' The process name is compared with every running process, so another program with the
        ' same executable name also counts.
        Dim cProcess() As System.Diagnostics.Process

        '自分自身のプロセス名をプロパティから取得
        sPname = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        '取得したプロセス名と同名のプロセスの一覧を戻す
        cProcess = System.Diagnostics.Process.GetProcessesByName(sPname)

        '配列の値で同名のプロセスの数が確認できます。 
        If UBound(cProcess) <> 0 Then
            ' An array of one process has UBound 0, so any other value means a second instance,
            ' and End ends this one at once.
            MsgBox("二重起動です。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
            End
        End If

        ' Both dialogs offer .txt files first, with all files as the second choice.
        OpenFileDialog1.Filter = "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"

        SaveFileDialog1.Filter = "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"


    End Sub

    '終了時データファイル書き込み
    Private Sub Vent_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' Writes the fourteen lines that Vent_Load reads back, in the same order. Button3 and
        ' MenuItem4 repeat this block and then call Close, which raises this handler again and
        ' rewrites the same values.
        Dim dwi As Integer
        dwi = FreeFile()
        FileOpen(dwi, "VentData.ini", OpenMode.Output)

        '1-1
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        ' An empty box is set to 0 before writing, so the form itself shows "0" afterwards and the
        ' saved line is numeric.
        PrintLine(dwi, 床面積.Text)
        '1-2
        If 被覆面積.Text = "" Then
            被覆面積.Text = 0
        End If
        PrintLine(dwi, 被覆面積.Text)

        '2-1
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(dwi, 透過率.Text)
        '2-2
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(dwi, 反射率.Text)
        '2-3
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(dwi, 貫流率.Text)


        '3-1
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(dwi, 外乾球.Text)
        '3-2
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(dwi, 外湿球.Text)
        '3-3
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(dwi, 外日射.Text)


        '4-1
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(dwi, 内乾球.Text)
        '4-2
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(dwi, 内湿球.Text)


        '5
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(dwi, 熱流板.Text)

        '6
        If RadioButton1.Checked = True Then
            ' Each flag is one line, "0" for checked and "1" for unchecked, matching the decoding
            ' in Vent_Load.
            PrintLine(dwi, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(dwi, "1")
        End If
        '7
        If RadioButton2.Checked = True Then
            PrintLine(dwi, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(dwi, "1")
        End If

        '8
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(dwi, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(dwi, "1")
        End If

        FileClose(dwi)

    End Sub

    ''' <summary>
    ''' Saves the inputs to VentData.ini and closes the form. The layout is the same as in
    ''' Vent_Closed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dwi As Integer
        dwi = FreeFile()
        FileOpen(dwi, "VentData.ini", OpenMode.Output)

        '1-1
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(dwi, 床面積.Text)
        '1-2
        If 被覆面積.Text = "" Then
            被覆面積.Text = 0
        End If
        PrintLine(dwi, 被覆面積.Text)

        '2-1
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(dwi, 透過率.Text)
        '2-2
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(dwi, 反射率.Text)
        '2-3
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(dwi, 貫流率.Text)

        '3-1
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(dwi, 外乾球.Text)
        '3-2
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(dwi, 外湿球.Text)
        '3-3
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(dwi, 外日射.Text)


        '4-1
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(dwi, 内乾球.Text)
        '4-2
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(dwi, 内湿球.Text)


        '5
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(dwi, 熱流板.Text)

        '6
        If RadioButton1.Checked = True Then
            PrintLine(dwi, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(dwi, "1")
        End If
        '7
        If RadioButton2.Checked = True Then
            PrintLine(dwi, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(dwi, "1")
        End If

        '8
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(dwi, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(dwi, "1")
        End If

        FileClose(dwi)
        ' Closing raises Vent_Closed, which writes VentData.ini once more from the values just
        ' saved.
        Close()

    End Sub

    '***********************************************************************************
    '常に手前に表示

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Keeps the form above other windows while CheckBox2 is checked. MenuItem20/MenuItem21 set
        ' this box, so the menu and the box stay in step.
        If CheckBox2.CheckState = CheckState.Checked Then    'のチェックがついていいる場合
            TopMost = True                  '最前面に表示
        ElseIf CheckBox2.CheckState = CheckState.Unchecked Then   'のチェックがついていない場合
            TopMost = False                 '最前面に表示を解除
        End If
    End Sub

    '***********************************************************************************
    'ファイルオープンと入力値の保存
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Loads inputs from a file written by MenuItem3. Any error while reading or converting
        ' lands in the Catch, including a file longer than the 15-line array.
        Try
            Dim ret As DialogResult = OpenFileDialog1.ShowDialog()
            If ret = DialogResult.Cancel Then Exit Sub

            '保存されたファイルを開く
            Dim bon As Integer
            bon = FreeFile()
            ' Lines are collected first and applied only after the file is closed, so a failure
            ' part way leaves the form's inputs as they were.
            Dim nb(14) As Object                          '  データ格納配列
            Dim tn As Integer = 0                         '　配列の添字
            FileOpen(bon, OpenFileDialog1.FileName, OpenMode.Input)  '　ファイル読込用
            Do Until EOF(bon) = True                       '　ファイル中の最後まで1行ずつ読み込み
                Dim mojiretu As String
                mojiretu = LineInput(bon)                       '　読み込んだ1行をmojiretu変数に格納
                nb(tn) = mojiretu                            '　mojiretu変数をnb(x)に格納
                tn = tn + 1
            Loop

            FileClose(bon)

            ' In this layout the three flags come first, at indexes 0 to 2, followed by the eleven
            ' input texts. VentData.ini stores the flags last instead.
            If nb(0) = 0 Then
                RadioButton1.Checked = True
            ElseIf nb(0) = 1 Then
                RadioButton1.Checked = False
            End If

            If nb(1) = 0 Then
                RadioButton2.Checked = True
            ElseIf nb(1) = 1 Then
                RadioButton2.Checked = False
            End If

            If nb(2) = 0 Then
                CheckBox1.CheckState = CheckState.Checked
            ElseIf nb(2) = 1 Then
                CheckBox1.CheckState = CheckState.Unchecked
            End If


            床面積.Text = nb(3)
            被覆面積.Text = nb(4)
            透過率.Text = nb(5)
            反射率.Text = nb(6)
            貫流率.Text = nb(7)
            外乾球.Text = nb(8)
            外湿球.Text = nb(9)
            外日射.Text = nb(10)
            内乾球.Text = nb(11)
            内湿球.Text = nb(12)
            熱流板.Text = nb(13)

        Catch
            ' FileClose without arguments closes every file opened with FileOpen, which releases
            ' the handle even when the failure came before the normal FileClose.
            FileClose()
            MsgBox("開こうとしているファイルに異常があります。" + vbCrLf + "確認してください。", MsgBoxStyle.Critical, )
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Writes the three mode flags and then the eleven inputs to the chosen file, in the order
    ''' MenuItem2 reads them.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim ff As Boolean = True
        Dim ret As DialogResult = SaveFileDialog1.ShowDialog()
        If ret = DialogResult.Cancel Then Exit Sub
        Dim dwi As Integer
        dwi = FreeFile()
        FileOpen(dwi, SaveFileDialog1.FileName, OpenMode.Output)

        ' 0 means checked and 1 unchecked, as in VentData.ini.
        If RadioButton1.Checked = ff Then
            PrintLine(dwi, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(dwi, "1")
        End If

        If RadioButton2.Checked = ff Then
            PrintLine(dwi, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(dwi, "1")
        End If

        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(dwi, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(dwi, "1")
        End If

        ' Empty inputs are stored as 0, which also puts "0" into the form's box.
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(dwi, 床面積.Text)
        If 被覆面積.Text = "" Then
            被覆面積.Text = 0
        End If
        PrintLine(dwi, 被覆面積.Text)

        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(dwi, 透過率.Text)
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(dwi, 反射率.Text)
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(dwi, 貫流率.Text)

        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(dwi, 外乾球.Text)
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(dwi, 外湿球.Text)
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(dwi, 外日射.Text)

        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(dwi, 内乾球.Text)
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(dwi, 内湿球.Text)

        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(dwi, 熱流板.Text)

        FileClose(dwi)
    End Sub

    ''' <summary>
    ''' Same save to VentData.ini as Button3, followed by closing the form.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim dwi As Integer
        dwi = FreeFile()
        Dim ff As Boolean = True
        FileOpen(dwi, "VentData.ini", OpenMode.Output)

        '1-1
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(dwi, 床面積.Text)
        '1-2
        If 被覆面積.Text = "" Then
            被覆面積.Text = 0
        End If
        PrintLine(dwi, 被覆面積.Text)

        '2-1
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(dwi, 透過率.Text)
        '2-2
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(dwi, 反射率.Text)
        '2-3
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(dwi, 貫流率.Text)

        '3-1
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(dwi, 外乾球.Text)
        '3-2
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(dwi, 外湿球.Text)
        '3-3
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(dwi, 外日射.Text)


        '4-1
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(dwi, 内乾球.Text)
        '4-2
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(dwi, 内湿球.Text)


        '5
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(dwi, 熱流板.Text)

        '6
        If RadioButton1.Checked = ff Then
            PrintLine(dwi, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(dwi, "1")
        End If
        '7
        If RadioButton2.Checked = ff Then
            PrintLine(dwi, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(dwi, "1")
        End If

        '8
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(dwi, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(dwi, "1")
        End If

        FileClose(dwi)

        ' Closing raises Vent_Closed, which writes VentData.ini again with the same values.
        Close()
    End Sub

    '編集　元に戻す
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' The edit menu items send the matching Ctrl key shortcut to the control that has focus,
        ' so undo, copy, cut and paste act on the active text box.
        System.Windows.Forms.SendKeys.Send("^Z")
    End Sub

    'コピー
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        System.Windows.Forms.SendKeys.Send("^C")
    End Sub

    '切り取り
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        System.Windows.Forms.SendKeys.Send("^X")
    End Sub

    '貼り付け
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        System.Windows.Forms.SendKeys.Send("^V")
    End Sub

    '編集　クリア
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        外飽和水蒸気圧.Text = ""
        外水蒸気圧.Text = ""
        外湿度.Text = ""
        外絶対湿度.Text = ""
        外比容積.Text = ""
        外エンタルピー.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        内飽和水蒸気圧.Text = ""
        内水蒸気圧.Text = ""
        内湿度.Text = ""
        内絶対湿度.Text = ""
        内比容積.Text = ""
        内エンタルピー.Text = ""
        熱流板.Text = "0"
        換気率.Text = ""
        蒸発量.Text = ""
    End Sub

    ' 全てクリア
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        床面積.Text = ""               'データ入力値　温室諸元　床面積
        被覆面積.Text = ""            'データ入力値　温室諸元　被覆面積
        透過率.Text = "0.70"               'データ入力値　温室の固有特性　日射透過率
        反射率.Text = "0.15"               'データ入力値　温室の固有特性　反射率
        貫流率.Text = "5.8"               'データ入力値　温室の固有特性　熱貫流率
        外乾球.Text = ""                  'データ入力値　温室外環境　乾球温度
        外湿球.Text = ""                 'データ入力値　温室外環境　湿球温度
        外日射.Text = ""                  'データ入力値　温室外環境　日射量
        外飽和水蒸気圧.Text = ""
        外水蒸気圧.Text = ""
        外湿度.Text = ""
        外絶対湿度.Text = ""
        外比容積.Text = ""
        外エンタルピー.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        内飽和水蒸気圧.Text = ""
        内水蒸気圧.Text = ""
        内湿度.Text = ""
        内絶対湿度.Text = ""
        内比容積.Text = ""
        内エンタルピー.Text = ""
        熱流板.Text = "0"
        換気率.Text = ""
        蒸発量.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the help file or URL set in HelpProvider1.HelpNamespace, with this form as the owner.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace)
    End Sub

    '***********************************************************************************
    '常に手前に表示

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' Setting CheckBox2 here raises its CheckedChanged handler, which sets TopMost to the same
        ' value again.
        MenuItem21.Checked = True       '常に手前に表示
        MenuItem20.Checked = False      '手前に表示を解除
        TopMost = True                  '最前面に表示 
        CheckBox2.CheckState = CheckState.Checked        'のチェックを入れる
    End Sub


    ''' <summary>
    ''' Turns off the topmost state and mirrors it on the checkbox and both menu checks.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        MenuItem21.Checked = False      '常に手前に表示
        MenuItem20.Checked = True       '手前に表示を解除
        TopMost = False                 '最前面に表示を解除 
        CheckBox2.CheckState = CheckState.Unchecked        'のチェックを外す
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Dim io As Integer
        io = FreeFile()
        ' legend.ini is overwritten with the single line "0" before the legend form is opened.
        FileOpen(io, "legend.ini", OpenMode.Output)
        PrintLine(io, "0")
        FileClose(io)
        ' The legend form is shown modeless, so it stays open while this form remains usable.
        Dim b As New legend
        b.Show()
    End Sub


End Class
