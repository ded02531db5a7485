' Builds a spreadsheet of predicted greenhouse air conditions over a grid of ventilation rates and
' evaporation rates, from values typed into the form. Button4_Click parses and range-checks the
' inputs, stopping at the first bad one with a message box and a jump to prevend. It then derives
' outside air properties from the dry- and wet-bulb temperatures and works out the net radiation
' inside. For four ventilation rates and evaporation rates 1 to 200 it fills two-dimensional
' arrays with inside temperature, vapour pressures, humidity, specific volume and enthalpy.
' RadioButton1 and RadioButton2 choose how the radiation box is read, and RadioButton3 and
' RadioButton4 choose how area enters the heat-loss term. The arrays are rounded and written into
' a new Excel workbook, one column block per ventilation rate.
Partial Public Class VETH
    Inherits System.Windows.Forms.Form


    '-----------------------------------------------------------------------------------------------------------
    'ボタンイベント
    '-----------------------------------------------------------------------------------------------------------
#Region "12_ボタンイベント"


    '算出処理（地温20℃以下程度）
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Compared against each radio button's Checked, so "= b_true" behaves as testing Checked
        ' alone.
        Dim b_true As Boolean = True

        '計算結果出力変数用
        Dim d_TR(22, 200) As Double '温室内気温
        ' All result arrays are indexed by (Int of ventilation rate, evaporation rate); the first
        ' bound of 22 covers rates up to 22 after truncation, and index 0 of the second dimension
        ' is never filled.
        Dim d_ES(22, 200) As Double '温室内飽和水蒸気圧
        Dim d_AH(22, 200) As Double '温室内水蒸気圧
        Dim d_CV(22, 200) As Double '温室内比容積
        Dim d_phi(22, 200) As Double '温室内相対湿度
        Dim d_h(22, 200) As Double 'エンタルピー
        ' Row counter of the output loop; it is also the evaporation value written in each block
        ' and the array column read.
        Dim i_i As Object '拡張ループカウント用
        Dim d_win(22, 200) As Double '温室内絶対湿度

        '温室外算定値用
        Dim d_ESout As Double '温室外飽和水蒸気圧
        Dim d_AHout As Double '温室外水蒸気圧
        Dim d_phiout As Double '温室外相対湿度
        Dim d_winout As Double '温室外絶対湿度
        Dim d_CVout As Double '温室外比容積
        Dim d_hout As Double '温室外エンタルピー
        Dim d_IR As Double '温室内純放射量
        Dim d_AC As Double '換気率ループ用
        Dim i_AC As Integer '換気率の段数
        ' Evaporation rate for the calculation loops, stepping by 1 from 1 to 200; it serves both
        ' as the second array index and as a term in the formulas.
        Dim d_i As Double '拡張ループカウント用

        '入力ボックスの入力値確認
        If IsNumeric(床面積.Text) = False Then
            ' Each numeric check shows its own message and jumps to prevend, so nothing is
            ' computed or written, and only the first failing box is reported, in the order of the
            ' checks.
            MsgBox("床面積の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(壁面積.Text) = False Then
            MsgBox("被覆面積の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(透過率.Text) = False Then
            MsgBox("日射透過率の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(反射率.Text) = False Then
            MsgBox("床面日射反射率の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(熱貫流率.Text) = False Then
            MsgBox("熱貫流率の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(外乾球.Text) = False Then
            MsgBox("温室外乾球温度の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(外湿球.Text) = False Then
            MsgBox("温室外湿球温度の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(外日射.Text) = False Then
            ' The message names what the radiation box means in the current mode; with neither
            ' RadioButton1 nor RadioButton2 checked, no message appears but the method still ends.
            If RadioButton1.Checked = b_true Then
                MsgBox("温室外日射量の入力値を確認してください", vbCritical + vbOKOnly)
            ElseIf RadioButton2.Checked = b_true Then

                MsgBox("温室内吸収日射量の入力値を確認してください", vbCritical + vbOKOnly)
            End If
            GoTo prevend
        End If


        If IsNumeric(地表伝熱量.Text) = False Then
            MsgBox("地表伝熱量の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If

        If IsNumeric(AC.Text) = False Then
            MsgBox("換気率初期値の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If IsNumeric(間隔.Text) = False Then
            MsgBox("換気率の算定間隔の入力値を確認してください", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        ' The boxes are converted only after every IsNumeric check has passed; 熱貫流率 is not stored
        ' and is converted again wherever it is used.
        Dim d_A1 As Double = CDbl(床面積.Text)
        Dim d_A2 As Double = CDbl(壁面積.Text)
        Dim d_tdb As Double = CDbl(外乾球.Text)
        Dim d_twb As Double = CDbl(外湿球.Text)
        Dim d_Irout As Double = CDbl(外日射.Text) '温室外日射量
        Dim d_Q As Double = CDbl(地表伝熱量.Text) '地表伝熱量
        Dim d_Abs As Double = CDbl(反射率.Text) '地表面日射反射率
        Dim d_Ktr As Double = CDbl(透過率.Text) '被覆材日射透過率
        ' d_eV is the first ventilation rate and d_eVi the step between the four rates computed
        ' below.
        Dim d_eV As Double = CDbl(AC.Text) '換気率
        Dim d_eVi As Double = CDbl(間隔.Text) '換気率計算間隔（min）
        ' The current system date and time are taken at the click and written to cells A1 and A2
        ' as a timestamp of the run.
        Dim d_dT As Date = CDate(DateString) '年月日
        Dim d_Time As Date = CDate(TimeString) '時刻

        '整合性チェックその１
        If d_A1 <= 0 Then
            ' d_A1 must be positive because the RadioButton4 formula divides by it and the
            ' RadioButton3 formula multiplies the transmission term by it.
            MsgBox("床面積の入力値を確認してください。", vbCritical + vbOKOnly)
            GoTo prevend
        End If


        ' d_A2 is checked in both area modes, although only the RadioButton4 formula uses it.
        If d_A2 <= 0 Then
            MsgBox("被覆面積の入力値を確認してください。", vbCritical + vbOKOnly)
            GoTo prevend
        End If
        ' With both areas entered, the covering area must be at least the floor area, so d_A2 /
        ' d_A1 in the heat-loss term is at least 1.
        If RadioButton4.Checked = b_true Then
            If d_A1 > d_A2 Then
                MsgBox("床面積が被覆面積を上回っています。" _
         & vbCrLf & "入力値を確認してください。", _
       vbCritical + vbOKOnly)
                GoTo prevend
            End If
        End If
        ' In this mode the floor-area box holds the covering-to-floor ratio, as the message says
        ' and as the RadioButton3 formula uses it in place of d_A2 / d_A1, so it must be at least
        ' 1.
        If RadioButton3.Checked = b_true Then
            If d_A1 < 1 Then
                MsgBox("被覆面積／床面積比の入力値を確認してください。", vbCritical + vbOKOnly)
                GoTo prevend
            End If
        End If
        ' Transmittance and reflectance are checked only when outside radiation is entered,
        ' because with RadioButton2 the box value is used directly and these two are ignored.
        If RadioButton1.Checked = b_true Then
            If d_Ktr < 0 Or d_Ktr > 1 Then
                MsgBox("日射透過率の入力値を確認してください。", vbCritical + vbOKOnly)
                GoTo prevend
            End If
            If d_Abs < 0 Or d_Abs > 1 Then
                MsgBox("反射率の入力値を確認してください。", vbCritical + vbOKOnly)
                GoTo prevend
            End If
        End If

        '熱貫流率
        If (CDbl(熱貫流率.Text) < 0) Then
            ' A negative heat transmission coefficient is rejected; zero passes and leaves only
            ' the ventilation part in the temperature denominator.
            MsgBox("熱貫流率の入力値を確認してください。", vbCritical + vbOKOnly)
            GoTo prevend
        End If


        '整合性チェックその２
        If d_tdb < d_twb Then
            ' Wet bulb may not exceed dry bulb, so the wet-bulb depression d_tdb - d_twb used for
            ' outside vapour pressure is never negative.
            MsgBox("湿球温度が乾球温度を上回っています。" _
                  & vbCrLf & "入力値を確認してください。", _
                vbCritical + vbOKOnly)
            GoTo prevend
        End If

        ' Both temperatures must lie in -10 to 100; the tests are strict, so exactly -10 and 100
        ' pass.
        If d_tdb > 100 Then
            MsgBox("乾球温度100℃以上は算定できません。" _
                  & vbCrLf & "入力値を変更してください。", _
                vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If d_tdb < -10 Then
            MsgBox("乾球温度-10℃以下は算定できません。" _
                   & vbCrLf & "入力値を変更してください。", _
                    vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If d_twb > 100 Then
            MsgBox("湿球温度100℃以上は算定できません。" _
                & vbCrLf & "入力値を変更してください。", _
                  vbCritical + vbOKOnly)
            GoTo prevend
        End If
        If d_twb < -10 Then
            MsgBox("湿球温度-10℃以下は算定できません。" _
                  & vbCrLf & "入力値を変更してください。", _
                    vbCritical + vbOKOnly)
            GoTo prevend
        End If

        '整合性チェックその３
        If d_Irout < 0 Then
            If RadioButton1.Checked = b_true Then
                MsgBox("温室外日射量の入力値を確認してください", vbCritical + vbOKOnly)
            ElseIf RadioButton2.Checked = b_true Then

                MsgBox("温室内吸収日射量の入力値を確認してください", vbCritical + vbOKOnly)
            End If
            GoTo prevend
        ElseIf d_Irout > 2000 Then
            If RadioButton1.Checked = b_true Then
                MsgBox("温室外日射量2000W/m^2以上は算定できません。" _
          & vbCrLf & "入力値を変更してください。", _
        vbCritical + vbOKOnly)
            ElseIf RadioButton2.Checked = b_true Then

                MsgBox("温室内吸収日射量2000W/m^2以上は算定できません。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)
            End If
            GoTo prevend
        ElseIf CDbl(地表伝熱量.Text) < -100 Then
            MsgBox("地表伝熱量-100W/m^2以下は算定できません。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)
            GoTo prevend
        ElseIf CDbl(地表伝熱量.Text) > 100 Then
            MsgBox("地表伝熱量100W/m^2以上は算定できません。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)
            GoTo prevend

        ElseIf d_eV < 1 Then
            ' A ventilation rate of at least 1 keeps the air-mass term d_AC / d_CVout away from
            ' zero in the temperature and humidity divisions.
            MsgBox("換気率初期値 1 m^3/m^2/min 以下は算定できません。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)
            GoTo prevend

        ElseIf d_eV > 10 Then

            MsgBox("換気率初期値 10 m^3/m^2/min 以上は算定できません。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)
            GoTo prevend
        ElseIf d_eVi > 4 Then
            MsgBox("換気率の算定間隔は最大で4.0です。" _
         & vbCrLf & "入力値を変更してください。", _
       vbCritical + vbOKOnly)


            GoTo prevend
        ElseIf d_eVi < 1 Then
            MsgBox("換気率の算定間隔は最小で1.0です。" _
                    & vbCrLf & "入力値を変更してください。", _
                      vbCritical + vbOKOnly)

            GoTo prevend

        Else

            '条件にあった場合，各出力変数に算定結果を代入
            d_ESout = Math.Exp(1.809378 + 0.07266115 * d_tdb + _
                                    -0.0003003879 * (d_tdb ^ 2) + _
                                    0.000001181765 * (d_tdb ^ 3) + _
                                    -0.000000003863083 * (d_tdb ^ 4))


            '飽和水蒸気圧(R線)
            If d_ESout < 0 Then
                d_ESout = 0
            End If
            ' Saturation vapour pressure comes from the exponential of a fourth-order polynomial
            ' in temperature. d_ESout applies it at the dry bulb; d_AHout applies it at the wet
            ' bulb, less 0.670606 per degree of wet-bulb depression. Example: equal dry and wet
            ' bulb give d_AHout = d_ESout and so 100 % relative humidity.
            d_AHout = Math.Exp(1.809378 + 0.07266115 * d_twb + _
                                  -0.0003003879 * (d_twb ^ 2) + _
                                  0.000001181765 * (d_twb ^ 3) + _
                                  -0.000000003863083 * (d_twb ^ 4)) - _
                                  0.670606 * (d_tdb - d_twb)
            '水蒸気圧(R"線)
            If d_AHout < 0 Then
                d_AHout = 0
            End If
            ' d_ESout is an exponential and so positive, so this ratio never divides by zero; the
            ' result is then clamped to 0 to 100 %.
            d_phiout = 100 * (d_AHout / d_ESout)
            '相対湿度
            If d_phiout < 0 Then
                d_phiout = 0
            ElseIf d_phiout > 100 Then
                d_phiout = 100
            End If

            ' Humidity ratio in kg per kg of dry air, from vapour pressure over a fixed total of
            ' 1013 in the same hPa units; the inside loop inverts the same relation to get vapour
            ' pressure back.
            d_winout = 0.622 * d_AHout / 1013 '温室外絶対湿度（2-6式）
            If d_winout < 0 Then
                d_winout = 0
            End If
            ' Specific volume grows with absolute temperature and humidity ratio; its reciprocal
            ' turns a ventilation volume rate into a mass rate of air in the loops below.
            d_CVout = 0.00455 * (d_winout + 0.622) * _
                            (273.15 + d_tdb) '比容積（2-7式）
            ' Enthalpy is 1.005 per degree for dry air plus (2501 + 1.846 T) times the humidity
            ' ratio. Example: 20 °C and 0.008 give 20.1 + 2537.92 * 0.008 ≈ 40.4 kJ/kg.
            d_hout = 1.005 * d_tdb + (2501 + 1.846 * d_tdb) * d_winout '比エンタルピ（2-8式）
            ' Outside radiation is multiplied by covering transmittance and by the fraction not
            ' reflected by the floor. Example: 500 W/m2, transmittance 0.8 and reflectance 0.2
            ' give 500 * 0.8 * 0.8 = 320. If neither radio button is checked, d_IR stays 0.
            If RadioButton1.Checked = b_true Then
                d_IR = d_Ktr * d_Irout * (1 - d_Abs) '温室内純放射量（2.3.2式）2020-7-30提出分
            ElseIf RadioButton2.Checked = b_true Then
                d_IR = d_Irout '温室内純放射量直接入力
            End If

            ' d_AC is worked out from the step i_AC, so that it matches the tests of the output loop
            ' exactly. Rounded down, it is the first array index, so rates one step or more apart
            ' never share a row, and d_eV + 3 * d_eVi must not exceed 22. The checks cap d_eV at 10
            ' and d_eVi at 4, giving 10 + 12 = 22. Example: d_eV 2 and d_eVi 1.5 give the rates 2,
            ' 3.5, 5 and 6.5.
            For i_AC = 0 To 3
                d_AC = d_eV + d_eVi * i_AC
                ' Walks evaporation rate 1 to 200 for the current ventilation rate, so the arrays
                ' end up with four filled rows of 200 values each.
                For d_i = 1 To 200
                    ' Inside temperature is the outside dry bulb plus a rise. The rise is
                    ' radiation minus ground heat, each divided by 1.163 * 60, less 0.585 per unit
                    ' of evaporation. That is divided by a loss term of ventilated air mass (0.25
                    ' * d_AC / d_CVout) plus transmission through the cover. More evaporation
                    ' lowers the temperature linearly, and if neither RadioButton3 nor
                    ' RadioButton4 is checked the row stays 0.
                    If RadioButton3.Checked = b_true Then

                        ' Here d_A1 is the area ratio itself.
                        d_TR(Int(d_AC), d_i) = d_tdb + ((d_IR / 1.163 / 60 - d_Q / 1.163 / 60 - _
                        0.585 * d_i) / (0.25 * (1 / d_CVout) * d_AC + CDbl(熱貫流率.Text) / 69.78 * d_A1))
                    ElseIf RadioButton4.Checked = b_true Then

                        ' The ratio is worked out from both areas, so a cover of 300 over a floor
                        ' of 200 weights transmission by 1.5.
                        d_TR(Int(d_AC), d_i) = d_tdb + ((d_IR / 1.163 / 60 - d_Q / 1.163 / 60 - _
                            0.585 * d_i) / (0.25 * (1 / d_CVout) * d_AC + CDbl(熱貫流率.Text) / 69.78 * (d_A2 / d_A1)))

                    End If

                    ' Saturation vapour pressure at the computed inside temperature, by the same
                    ' polynomial as outside.
                    d_ES(Int(d_AC), d_i) = Math.Exp(1.809378 + 0.07266115 * d_TR(Int(d_AC), d_i) + _
                                                   -0.0003003879 * (d_TR(Int(d_AC), d_i) ^ 2) + _
                                                   0.000001181765 * (d_TR(Int(d_AC), d_i) ^ 3) + _
                                                   -0.000000003863083 * (d_TR(Int(d_AC), d_i) ^ 4))

                    '飽和水蒸気圧(R線)
                    If d_ES(Int(d_AC), d_i) < 0 Then
                        d_ES(Int(d_AC), d_i) = 0
                    End If
                    ' Evaporation is divided by 1000 and by the air mass flow d_AC / d_CVout, then
                    ' added to the outside humidity ratio. Example: evaporation 10, ventilation 2
                    ' and specific volume 0.85 add 0.01 / 2.353 ≈ 0.00425 kg/kg.
                    d_win(Int(d_AC), d_i) = d_winout + d_i / 1000 / (1 / d_CVout * d_AC)
                    '絶対湿度
                    If d_win(Int(d_AC), d_i) < 0 Then
                        d_win(Int(d_AC), d_i) = 0
                    End If
                    ' Inverse of the outside humidity-ratio formula, giving vapour pressure in
                    ' hPa.
                    d_AH(Int(d_AC), d_i) = d_win(Int(d_AC), d_i) * 1013 / 0.622 '温室内水蒸気圧
                    If d_AH(Int(d_AC), d_i) < 0 Then
                        d_AH(Int(d_AC), d_i) = 0
                    End If
                    ' Relative humidity is floored at 0 but not capped at 100 here; a value above
                    ' 100 is what ends each block of the sheet output.
                    d_phi(Int(d_AC), d_i) = 100 * d_AH(Int(d_AC), d_i) / d_ES(Int(d_AC), d_i)
                    '相対湿度
                    If d_phi(Int(d_AC), d_i) < 0 Then
                        d_phi(Int(d_AC), d_i) = 0
                    End If

                    ' Specific volume and enthalpy reuse the outside formulas with the inside
                    ' temperature and humidity ratio.
                    d_CV(Int(d_AC), d_i) = 0.00455 * (d_win(Int(d_AC), d_i) + 0.622) * _
                                       (273.15 + d_TR(Int(d_AC), d_i)) '比容積（2-7式）
                    d_h(Int(d_AC), d_i) = 1.005 * d_TR(Int(d_AC), d_i) + (2501 + 1.846 * d_TR(Int(d_AC), d_i)) _
                        * d_win(Int(d_AC), d_i) '比エンタルピ（2-8式）
                Next d_i
            Next i_AC

        End If

        '------------------------------
        'エクセル書き出し
        '------------------------------
        '各変数書き出し
        Dim Xls As Excel.Application
        Dim Books As Excel.Workbook
        Dim Sheet As Excel.Worksheet

        Try
            ' Excel is started late-bound through CreateObject; if that fails, the user is told
            ' and the computed arrays are discarded.
            Xls = CreateObject("Excel.Application")     'Excel起動

        Catch ex As Exception
            MsgBox("Microsoft Excelを起動することが出来ません。" + vbCrLf + _
                   "Microsoft Excel がインストールされているか確認してください。", vbCritical + vbOKOnly)
            Exit Sub
        End Try
        Books = Xls.Workbooks.Add
        Sheet = Books.Worksheets(1)
        ' The workbook is made visible before any cell is written, so Excel shows the sheet as it
        ' fills.
        Xls.Visible = True

        ' Rows 2 and 3 carry labels and units and row 4 the outside values; only the radiation
        ' label depends on the mode.
        Sheet.Cells(1, 1).Value = d_dT
        Sheet.Cells(2, 1).Value = d_Time
        If RadioButton1.Checked = b_true Then
            Sheet.Cells(2, 2).Value = "温室外日射量"
        ElseIf RadioButton2.Checked = b_true Then
            Sheet.Cells(2, 2).Value = "温室内吸収日射量"
        End If

        Sheet.Cells(3, 2).Value = "W/m2"
        Sheet.Cells(2, 3).Value = "地表伝熱量"
        Sheet.Cells(3, 3).Value = "W/m2"

        Sheet.Cells(2, 4).Value = "温室外乾球温度"
        Sheet.Cells(3, 4).Value = "℃"
        Sheet.Cells(2, 5).Value = "温室外湿球温度"
        Sheet.Cells(3, 5).Value = "℃"
        Sheet.Cells(2, 6).Value = "温室外相対湿度"
        Sheet.Cells(3, 6).Value = "%"
        Sheet.Cells(2, 7).Value = "温室外飽和水蒸気圧"
        Sheet.Cells(3, 7).Value = "hPa"
        Sheet.Cells(2, 8).Value = "温室外水蒸気圧"
        Sheet.Cells(3, 8).Value = "hPa"
        Sheet.Cells(2, 9).Value = "温室外絶対湿度"
        Sheet.Cells(3, 9).Value = "kg/kg'"
        Sheet.Cells(2, 10).Value = "温室外比容積"
        Sheet.Cells(3, 10).Value = "m3/kg'"
        Sheet.Cells(2, 11).Value = "温室外エンタルピー"
        Sheet.Cells(3, 11).Value = "kJ/kg'"

        ' The entered values go in unrounded, while the derived outside values are rounded first.
        Sheet.Cells(4, 2).Value = d_Irout
        Sheet.Cells(4, 3).Value = d_Q
        Sheet.Cells(4, 4).Value = d_tdb
        Sheet.Cells(4, 5).Value = d_twb


        ' Format returns a rounded string, and assigning it back to a Double turns it into a
        ' number again, so the cells receive rounded numbers rather than text. Example: 23.456
        ' with "0.0" becomes 23.5.
        d_ESout = Format(d_ESout, "0.0")
        d_AHout = Format(d_AHout, "0.0")
        d_phiout = Format(d_phiout, "0.0")
        d_winout = Format(d_winout, "0.0000")
        d_CVout = Format(d_CVout, "0.0000")
        d_hout = Format(d_hout, "0.0")

        Sheet.Cells(4, 6).Value = d_phiout
        Sheet.Cells(4, 7).Value = d_ESout
        Sheet.Cells(4, 8).Value = d_AHout
        Sheet.Cells(4, 9).Value = d_winout
        Sheet.Cells(4, 10).Value = d_CVout
        Sheet.Cells(4, 11).Value = d_hout

        ' Rows 6 and 7 hold labels and units, and the results start at row 8.
        Sheet.Cells(6, 1).Value = "温室内純放射量"
        Sheet.Cells(7, 1).Value = "W/m2"

        ' Four identical blocks of nine columns, one per ventilation rate, start at columns 3, 14,
        ' 25 and 36, each eleven columns after the previous one.
        Sheet.Cells(6, 3).Value = "換気率"
        Sheet.Cells(7, 3).Value = "m3/m2/min"
        Sheet.Cells(6, 4).Value = "蒸発速度"
        Sheet.Cells(7, 4).Value = "g/m2/min"
        Sheet.Cells(6, 5).Value = "温室内乾球温度"
        Sheet.Cells(7, 5).Value = "℃"
        Sheet.Cells(6, 6).Value = "温室内相対湿度"
        Sheet.Cells(7, 6).Value = "%"
        Sheet.Cells(6, 7).Value = "温室内飽和水蒸気圧"
        Sheet.Cells(7, 7).Value = "hPa"
        Sheet.Cells(6, 8).Value = "温室内水蒸気圧"
        Sheet.Cells(7, 8).Value = "hPa"
        Sheet.Cells(6, 9).Value = "温室内絶対湿度"
        Sheet.Cells(7, 9).Value = "kg/kg'"
        Sheet.Cells(6, 10).Value = "温室内比容積"
        Sheet.Cells(7, 10).Value = "m3/kg'"
        Sheet.Cells(6, 11).Value = "温室内エンタルピー"
        Sheet.Cells(7, 11).Value = "kJ/kg'"

        Sheet.Cells(6, 14).Value = "換気率"
        Sheet.Cells(7, 14).Value = "m3/m2/min"
        Sheet.Cells(6, 15).Value = "蒸発速度"
        Sheet.Cells(7, 15).Value = "g/m2/min"
        Sheet.Cells(6, 16).Value = "温室内乾球温度"
        Sheet.Cells(7, 16).Value = "℃"
        Sheet.Cells(6, 17).Value = "温室内相対湿度"
        Sheet.Cells(7, 17).Value = "%"
        Sheet.Cells(6, 18).Value = "温室内飽和水蒸気圧"
        Sheet.Cells(7, 18).Value = "hPa"
        Sheet.Cells(6, 19).Value = "温室内水蒸気圧"
        Sheet.Cells(7, 19).Value = "hPa"
        Sheet.Cells(6, 20).Value = "温室内絶対湿度"
        Sheet.Cells(7, 20).Value = "kg/kg'"
        Sheet.Cells(6, 21).Value = "温室内比容積"
        Sheet.Cells(7, 21).Value = "m3/kg'"
        Sheet.Cells(6, 22).Value = "温室内エンタルピー"
        Sheet.Cells(7, 22).Value = "kJ/kg'"

        Sheet.Cells(6, 25).Value = "換気率"
        Sheet.Cells(7, 25).Value = "m3/m2/min"
        Sheet.Cells(6, 26).Value = "蒸発速度"
        Sheet.Cells(7, 26).Value = "g/m2/min"
        Sheet.Cells(6, 27).Value = "温室内乾球温度"
        Sheet.Cells(7, 27).Value = "℃"
        Sheet.Cells(6, 28).Value = "温室内相対湿度"
        Sheet.Cells(7, 28).Value = "%"
        Sheet.Cells(6, 29).Value = "温室内飽和水蒸気圧"
        Sheet.Cells(7, 29).Value = "hPa"
        Sheet.Cells(6, 30).Value = "温室内水蒸気圧"
        Sheet.Cells(7, 30).Value = "hPa"
        Sheet.Cells(6, 31).Value = "温室内絶対湿度"
        Sheet.Cells(7, 31).Value = "kg/kg'"
        Sheet.Cells(6, 32).Value = "温室内比容積"
        Sheet.Cells(7, 32).Value = "m3/kg'"
        Sheet.Cells(6, 33).Value = "温室内エンタルピー"
        Sheet.Cells(7, 33).Value = "kJ/kg'"

        Sheet.Cells(6, 36).Value = "換気率"
        Sheet.Cells(7, 36).Value = "m3/m2/min"
        Sheet.Cells(6, 37).Value = "蒸発速度"
        Sheet.Cells(7, 37).Value = "g/m2/min"
        Sheet.Cells(6, 38).Value = "温室内乾球温度"
        Sheet.Cells(7, 38).Value = "℃"
        Sheet.Cells(6, 39).Value = "温室内相対湿度"
        Sheet.Cells(7, 39).Value = "%"
        Sheet.Cells(6, 40).Value = "温室内飽和水蒸気圧"
        Sheet.Cells(7, 40).Value = "hPa"
        Sheet.Cells(6, 41).Value = "温室内水蒸気圧"
        Sheet.Cells(7, 41).Value = "hPa"
        Sheet.Cells(6, 42).Value = "温室内絶対湿度"
        Sheet.Cells(7, 42).Value = "kg/kg'"
        Sheet.Cells(6, 43).Value = "温室内比容積"
        Sheet.Cells(7, 43).Value = "m3/kg'"
        Sheet.Cells(6, 44).Value = "温室内エンタルピー"
        Sheet.Cells(7, 44).Value = "kJ/kg'"

        ' Net radiation goes once into A8, rounded like the other results.
        d_IR = Format(d_IR, "0.0")
        Sheet.Cells(8, 1).Value = d_IR
        ' Recomputes d_AC with the same expression as the calculation loop, so it reaches exactly
        ' the rows that were filled. Temperature, vapour pressures, relative humidity and enthalpy
        ' get one decimal, and humidity ratio and specific volume three.
        For i_AC = 0 To 3
            d_AC = d_eV + d_eVi * i_AC

            For d_i = 1 To 200

                d_TR(Int(d_AC), d_i) = Format(d_TR(Int(d_AC), d_i), "0.0")
                d_ES(Int(d_AC), d_i) = Format(d_ES(Int(d_AC), d_i), "0.0")
                d_win(Int(d_AC), d_i) = Format(d_win(Int(d_AC), d_i), "0.000")
                d_AH(Int(d_AC), d_i) = Format(d_AH(Int(d_AC), d_i), "0.0")
                d_phi(Int(d_AC), d_i) = Format(d_phi(Int(d_AC), d_i), "0.0")
                d_CV(Int(d_AC), d_i) = Format(d_CV(Int(d_AC), d_i), "0.000")
                d_h(Int(d_AC), d_i) = Format(d_h(Int(d_AC), d_i), "0.0")

            Next d_i
        Next i_AC

        ' Each pass writes one ventilation rate into its own block; evaporation rate n lands on
        ' sheet row n + 7, so rates 1 to 200 fill rows 8 to 207.
        For i_AC = 0 To 3
            d_AC = d_eV + d_eVi * i_AC

            For i_i = 1 To 200 Step 1
                ' The block is chosen by which step produced d_AC; with d_eVi at least 1, the four
                ' rates differ and only one comparison matches in each pass.
                If d_AC = d_eV Then
                    Sheet.Cells(i_i + 7, 3).Value = d_AC
                    Sheet.Cells(i_i + 7, 4).Value = i_i
                    Sheet.Cells(i_i + 7, 5).Value = d_TR(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 6).Value = d_phi(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 7).Value = d_ES(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 8).Value = d_AH(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 9).Value = d_win(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 10).Value = d_CV(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 11).Value = d_h(Int(d_AC), i_i)
                ElseIf d_AC = d_eV + d_eVi Then
                    Sheet.Cells(i_i + 7, 14).Value = d_AC
                    Sheet.Cells(i_i + 7, 15).Value = i_i
                    Sheet.Cells(i_i + 7, 16).Value = d_TR(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 17).Value = d_phi(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 18).Value = d_ES(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 19).Value = d_AH(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 20).Value = d_win(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 21).Value = d_CV(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 22).Value = d_h(Int(d_AC), i_i)
                ElseIf d_AC = d_eV + (d_eVi * 2) Then

                    Sheet.Cells(i_i + 7, 25).Value = d_AC
                    Sheet.Cells(i_i + 7, 26).Value = i_i
                    Sheet.Cells(i_i + 7, 27).Value = d_TR(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 28).Value = d_phi(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 29).Value = d_ES(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 30).Value = d_AH(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 31).Value = d_win(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 32).Value = d_CV(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 33).Value = d_h(Int(d_AC), i_i)

                ElseIf d_AC = d_eV + (d_eVi * 3) Then

                    Sheet.Cells(i_i + 7, 36).Value = d_AC
                    Sheet.Cells(i_i + 7, 37).Value = i_i
                    Sheet.Cells(i_i + 7, 38).Value = d_TR(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 39).Value = d_phi(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 40).Value = d_ES(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 41).Value = d_AH(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 42).Value = d_win(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 43).Value = d_CV(Int(d_AC), i_i)
                    Sheet.Cells(i_i + 7, 44).Value = d_h(Int(d_AC), i_i)
                End If

                ' The test runs after the row is written, so a block ends with the first row whose
                ' inside relative humidity exceeds 100 %. Example: if that happens at evaporation
                ' 57, the block fills rows 8 to 64.
                If d_phi(Int(d_AC), i_i) > 100 Then
                    Exit For
                End If

            Next i_i

        Next i_AC

        ' Only this method's references are dropped; Excel stays open and visible with the
        ' workbook for the user.
        Sheet = Nothing
        Books = Nothing
        Xls = Nothing


' Every failed validation lands here, skipping both the calculation and the Excel output.
prevend:

    End Sub


#End Region


End Class
