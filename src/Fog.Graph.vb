' Computes a ventilation rate and an evaporation rate from the greenhouse inputs on the form. It
' then plots a relative humidity versus temperature curve, with the outdoor and indoor air as
' single points. The one click handler runs in a fixed order. It checks the text boxes, converts
' and range-checks them, then derives vapor pressures, humidities, specific volumes, enthalpies
' and a heat-balance rate b. That rate drives a 200-step loop filling Xt and y, which go into
' MSChart1 with the two air points, and the X-axis scale is picked from the first curve point.
' Every failed check shows a message box and exits before the chart or outputs change.
Partial Public Class Fog
Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Validation runs in two passes: first each of the eleven input boxes must parse as a number,
    ''' then the converted values are range-checked, and nothing is computed until both passes
    ''' succeed.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' [ON] is only a True value compared against radio button states.
        Dim [ON] As Boolean = True
        Dim a, b, c As Double
        Dim x As Double
        Dim t, q, w, Gb, j, ta, h, eb, i, l, Ia, Tb, Rm, La As Double
        Dim f, Ma, s, d, deli As Double
        Dim m, n, Ja As Double
        Dim k, jha, jhb As Double
        ' Index x of Xt and y is a trial evaporation rate from 1 to 200; Xt(x) is the temperature
        ' that rate implies and y(x) the relative humidity there. Index 0 is never assigned and
        ' stays 0.
        Dim Xt(200), y(200) As Double
        Dim g As Double
        Dim Sb As Double '

        Dim p, R, Rh, Ro As Double
        Dim Xi, Xo, Vi, Vo, Hi, Ho As Double
        Dim Lc As Double
        Dim row, col As Object
        Dim item As Object

        '「確認」未入力時
        If IsNumeric(床面積.Text) = False Then
            MsgBox("床面積の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(壁面積.Text) = False Then
            MsgBox("被覆面積の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(透過率.Text) = False Then
            MsgBox("日射透過率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(反射率.Text) = False Then
            MsgBox("床面日射反射率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(貫流率.Text) = False Then
            MsgBox("熱貫流率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(外乾球.Text) = False Then
            MsgBox("温室外乾球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(外湿球.Text) = False Then
            MsgBox("温室外湿球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If IsNumeric(外日射.Text) = False Then
            ' The same box holds outdoor solar radiation when RadioButton2 is checked and absorbed
            ' radiation inside when RadioButton1 is, so the message names whichever is meant; with
            ' neither checked the handler still exits.
            If RadioButton2.Checked() = [ON] Then
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf RadioButton1.Checked() = [ON] Then
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Exit Sub
        End If

        If IsNumeric(内乾球.Text) = False Then
            MsgBox("温室内乾球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(内湿球.Text) = False Then
            MsgBox("温室内湿球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(熱流板.Text) = False Then
            MsgBox("地表伝熱量の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '変数への代入
        t = 内乾球.Text
        ta = 内湿球.Text
        h = 外乾球.Text
        eb = 外湿球.Text
        j = 外日射.Text
        i = 熱流板.Text
        q = 床面積.Text
        w = 壁面積.Text
        l = 透過率.Text
        m = 反射率.Text
        n = 貫流率.Text

        ' The Text-to-Double assignments above rely on implicit conversion, which the IsNumeric
        ' checks allow. Both areas must be positive because the rate divides by floor area q and
        ' the curve and evaporation formulas use w / q.
        If q <= 0 Then
            MsgBox("床面積の入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf w <= 0 Then
            MsgBox("被覆面積の入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '床面積が被覆面積を上回った場合の処理
        If q > w Then
            MsgBox("床面積が被覆面積を上回っています。" & vbNewLine & _
                   "入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '透過率
        If RadioButton2.Checked() = [ON] Then
            ' Transmittance and reflectance are only used in the RadioButton2 formulas, so they
            ' are only range-checked in that mode.
            If l < 0 Or l > 1 Then
                MsgBox("日射透過率の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        '反射率
        If RadioButton2.Checked() = [ON] Then
            If m < 0 Or m > 1 Then
                MsgBox("床面日射反射率の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        '熱貫流率
        If n < 0 Then
            ' Only negative values are rejected; 0 removes the cover-loss term from both the heat
            ' balance and the curve.
            MsgBox("熱貫流率の入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Both radiation modes accept 0 to 2000, and anything outside exits.
        If RadioButton2.Checked() = [ON] Then
            If j < 0 Then
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf j > 2000 Then
                MsgBox("温室外日射量2000W/m^2以上は算定できません。" & vbNewLine & _
                           "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If
        ElseIf RadioButton1.Checked() = [ON] Then
            If j < 0 Then
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf j > 2000 Then
                MsgBox("温室内吸収日射量2000W/m^2以上は算定できません。" & vbNewLine & _
                           "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        '外乾・湿球温度
        '湿球が乾球を上回ったとき
        If h < eb Then
            ' Each temperature must lie between -10 and 100 with wet bulb not above dry bulb; the
            ' outdoor pair is checked before the indoor pair.
            MsgBox("温室外湿球温度が温室外乾球温度を上回っています。" & vbNewLine & _
                   "入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf h > 100 Then
            MsgBox("乾球温度100℃以上は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf h < -10 Then
            MsgBox("乾球温度-10℃以下は算定できません。" & vbNewLine & _
                       "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf eb > 100 Then
            MsgBox("湿球温度100℃以上は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf eb < -10 Then
            MsgBox("湿球温度-10℃以下は算定できません。" & vbNewLine & _
                       "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If t < ta Then
            MsgBox("温室内湿球温度が温室内乾球温度を上回っています。" & vbNewLine & _
                   "入力値を確認してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf t > 100 Then
            MsgBox("乾球温度100℃以上は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf t < -10 Then
            MsgBox("乾球温度-10℃以下は算定できません。" & vbNewLine & _
                       "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf ta > 100 Then
            MsgBox("湿球温度100℃以上は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf ta < -10 Then
            MsgBox("湿球温度-10℃以下は算定できません。" & vbNewLine & _
                       "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '地表伝熱量
        If 熱流板.Text < -100 Then
            ' The ground heat flow is compared straight from the text box rather than through i,
            ' and must lie within -100 to 300.
            MsgBox("地表伝熱量-100W/m^2以下は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf 熱流板.Text > 300 Then
            MsgBox("地表伝熱量300W/m^2以上は算定できません。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'マイナスの処理
        '室内飽和水蒸気圧
        Ia = Math.Exp(1.809378 + 0.07266115 * t + (-0.0003003879) * Math.Pow(t, 2) + _
                      0.000001181765 * Math.Pow(t, 3) + (-0.000000003863083) * Math.Pow(t, 4))
        ' Saturation pressure is the exponential of a quartic in temperature; at t = 0 only the
        ' constant remains, giving Exp(1.809378), about 6.11.
        If Ia < 0 Then
            Ia = 0
        End If

        '室外飽和水蒸気圧
        La = Math.Exp(1.809378 + 0.07266115 * h + (-0.0003003879) * Math.Pow(h, 2) + _
                     0.000001181765 * Math.Pow(h, 3) + (-0.000000003863083) * Math.Pow(h, 4))
        If La < 0 Then
            La = 0
        End If

        '室内水蒸気圧
        Ja = Math.Exp(1.809378 + 0.07266115 * ta + (-0.0003003879) * Math.Pow(ta, 2) + _
                      0.000001181765 * Math.Pow(ta, 3) + (-0.000000003863083) * Math.Pow(ta, 4)) - _
                      0.670606 * (t - ta)

        ' Saturation pressure at the wet bulb is reduced by 0.670606 per degree of dry-minus-wet
        ' difference; with t = 20 and ta = 15 that subtracts about 3.35. A large difference can
        ' make it negative, hence the clamp to 0.
        If Ja < 0 Then
            Ja = 0
        End If

        '外気水蒸気圧
        Ma = Math.Exp(1.809378 + 0.07266115 * eb + (-0.0003003879) * Math.Pow(eb, 2) + _
                    0.000001181765 * Math.Pow(eb, 3) + (-0.000000003863083) * Math.Pow(eb, 4)) - _
                    0.670606 * (h - eb)

        If Ma < 0 Then
            Ma = 0
        End If

        '室内相対湿度
        R = 100 * (Ja / Ia)

        ' Relative humidity is vapor over saturation in percent, clamped to 0 through 100; Ja = 12
        ' with Ia = 24 gives 50.
        If R < 0 Then
            R = 0
        ElseIf R > 100 Then
            R = 100
        End If

        '室外相対湿度
        Ro = 100 * (Ma / La)

        If Ro < 0 Then
            Ro = 0
        ElseIf Ro > 100 Then
            Ro = 100
        End If

        '絶対湿度
        Xi = 0.622 * Ja / 1013
        ' Both absolute humidities use the same fixed total pressure of 1013.
        If Xi < 0 Then
            Xi = 0
        End If

        Xo = 0.622 * Ma / 1013
        If Xo < 0 Then
            Xo = 0
        End If

        '比容積
        Vi = 0.00455 * (Xi + 0.622) * (273.15 + t)
        ' The specific volumes are only used as their mean, which turns the rate b into the legend
        ' value c.
        Vo = 0.00455 * (Xo + 0.622) * (273.15 + h)

        'エンタルピー
        Hi = (1.005 * t + (2501 + 1.846 * t) * Xi) * 1000
        Ho = (1.005 * h + (2501 + 1.846 * h) * Xo) * 1000

        '純放射
        '1)温室外日射量
        If RadioButton2.Checked() = [ON] Then
            ' Rm is the radiation total over the floor per minute; j = 500, l = 0.8, m = 0.2, q =
            ' 100 gives 500 × 0.8 × 0.8 × 100 × 60 = 1,920,000.
            Rm = j * l * (1 - m) * q * 60 'W/min
        ElseIf RadioButton1.Checked() = [ON] Then
            'それ以外
            Rm = j * q * 60 'W/min
        End If

        '計算方法
        If CheckBox1.CheckState = CheckState.Checked Then
            ' Checked takes a flat 85% of Rm. Unchecked subtracts the ground heat flow over the
            ' floor and the loss through cover area w at the indoor-outdoor difference. If the
            ' checkbox is indeterminate, s keeps its default 0 and the rate check stops the run.
            s = Rm * 0.85 'J/min
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            '入力温室内地表伝熱量
            d = i * q * 60 'W/min

            '改定前熱貫流損失
            deli = n * (t - h) * w * 60 'W/min

            'Smm=Rm-Dm-Li
            s = Rm - (d + deli) 'J/min
        End If

        '換気率
        b = s / (q * (Hi - Ho))
        '空気密度
        c = b * ((Vi + Vo) / 2)

        'マイナスの処理
        If b <= 0 Or Double.IsNaN(b) Or Double.IsInfinity(b) Then
            ' This is reached when s is negative or when indoor enthalpy is below outdoor, and when
            ' s is zero or the enthalpies are equal, which leave the humidity below undefined.
            MsgBox("換気率の算定結果がマイナスとなります。" & vbNewLine & _
                   "入力値を変更してください。", MsgBoxStyle.Critical)
            ' The rate b is s spread over floor area q and the enthalpy excess Hi - Ho. It must be
            ' finite and positive because it divides the humidity formulas below.
            Exit Sub
        End If

        '空気加湿量
        k = b * (Xi - Xo) * 1000 'g/min




        '地表面日射量
        If RadioButton2.Checked() = [ON] Then
            ' Gb is the radiation per square metre reaching the floor; with j = 500, l = 0.8, m =
            ' 0.2 it is 320.
            Gb = l * j * (1 - m)
        ElseIf RadioButton1.Checked() = [ON] Then
            Gb = j 'W/m^2
        End If

        For x = 1 To 200
            ' 0.59 × 69.78 equals 41.1702, the divisor of the evaporation formula further down.
            ' Xt(x) is therefore that formula solved for temperature: the indoor temperature at
            ' which the balance gives evaporation rate x. Since b and w / q are positive, Xt falls
            ' as x rises.
            Xt(x) = h - (-Gb + i + 0.59 * x * 69.78) / (0.248 * b * 69.78 + n * (w / q))
            Ia = Math.Exp(1.809378 + 0.07266115 * Xt(x) + (-0.0003003879) * Math.Pow(Xt(x), 2) + _
                          0.000001181765 * Math.Pow(Xt(x), 3) + (-0.000000003863083) * Math.Pow(Xt(x), 4))
            If Ia < 0 Then
                Ia = 0
            End If
            ' Evaporating x into air exchanged at rate b raises outdoor absolute humidity, in the
            ' same form as jha below. Converting back to vapor pressure and dividing by saturation
            ' at Xt(x) gives the curve's relative humidity.
            jhb = Xo + x / 1000 / b
            If jhb < 0 Then
                jhb = 0
            End If
            Tb = jhb * 1013 / 0.622
            If Tb < 0 Then
                Tb = 0
            End If
            y(x) = 100 * Tb / Ia
            If y(x) < 0 Then
                y(x) = 0
            End If
        Next x

        For x = 1 To 200
            ' Once two consecutive points exceed 100%, every later point over 100 copies the
            ' previous one, so the curve stops at the first point past 100. At x = 1 the test
            ' reads y(0), which is 0, so the first point is never replaced.
            If y(x) > 100 And y(x - 1) > 100 Then
                y(x) = y(x - 1)
                Xt(x) = Xt(x - 1)
            End If
        Next x


        '各入力計算値

        '換気率   
        a = Format(c, "0.0")

        '温室内全蒸発散速度
        g = ((Gb - i) - (t - h) * (0.248 * b * 69.78 + n * (w / q))) / 41.1702

        ' Ia is recomputed for the indoor temperature t because the loop left it holding the value
        ' at Xt(200).
        Ia = Math.Exp(1.809378 + 0.07266115 * t + (-0.0003003879) * Math.Pow(t, 2) + _
                      0.000001181765 * Math.Pow(t, 3) + (-0.000000003863083) * Math.Pow(t, 4))
        If Ia < 0 Then
            Ia = 0
        End If

        '温室内絶対湿度
        jha = Xo + g / 1000 / b
        ' The evaporation rate g is turned into humidity exactly as in the loop, so Rh is the
        ' curve's own humidity at temperature t.
        If jha < 0 Then
            jha = 0
        End If

        p = jha * 1013 / 0.622
        If p < 0 Then
            p = 0
        End If

        '温室内相対湿度
        Rh = 100 * p / Ia
        If Rh < 0 Then
            Rh = 0
        End If
        ' A negative g only warns; the run continues and plots with it.
        If g < 0 Then
            MsgBox("温室内空気絶対湿度が、温室外空気絶対湿度より低いため、" & vbNewLine & "現室内空気の温室内全蒸発散速度がマイナスとなります。", MsgBoxStyle.Information)
        End If

        ' f is added to every curve point when plotting. This shifts the curve so that it passes
        ' through the measured indoor point (R, t), which is drawn as series 5.
        f = R - Rh

        相対湿度差.Text = f

        'グラフ表示
        With MSChart1
            ' Turning off automatic layout lets the fixed plot and legend rectangles below take
            ' effect.
            .Plot.AutoLayout = False
            'チャートの占有領域Min
            .Plot.LocationRect.Min.X = 0
            .Plot.LocationRect.Min.Y = 0
            'チャートの占有領域Max
            .Plot.LocationRect.Max.X = 8030
            .Plot.LocationRect.Max.Y = 6110

            .Plot.UniformAxis = False


            'グラフの種類
            .chartType = MSChart20Lib.VtChChartType.VtChChartType2dXY

            '行数と列数の指定
            .RowCount = 200
            ' Only columns 1 to 6 are filled; columns 7 and 8 stay empty, and series 7 is excluded
            ' further down.
            .ColumnCount = 8

            '凡例の表示
            .Legend.Location.Visible = True
            'プロット適用領域の中に凡例を配置
            .Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeCustom
            'プロット適用領域の中に凡例を配置する位置
            .Legend.Location.Rect.Min.X = 5800
            .Legend.Location.Rect.Min.Y = 3900
            .Legend.Location.Rect.Max.X = 7800
            .Legend.Location.Rect.Max.Y = 5900


            '凡例
            .Plot.SeriesCollection(1).LegendText = "換気率  " & a
            ' Series 1 is the humidity-temperature curve drawn as a line. Series 3 and 5 are the
            ' outdoor and indoor points, drawn as markers only.
            .Plot.SeriesCollection(1).ShowLine = True
            .Plot.SeriesCollection(1).SeriesMarker.Show = True

            .Plot.SeriesCollection(3).LegendText = "外気"
            .Plot.SeriesCollection(3).ShowLine = False
            .Plot.SeriesCollection(3).SeriesMarker.Show = True

            .Plot.SeriesCollection(5).LegendText = "現室内空気"
            .Plot.SeriesCollection(5).ShowLine = False
            .Plot.SeriesCollection(5).SeriesMarker.Show = True

            '7は一旦保留
            .Plot.SeriesCollection(7).Position.Excluded = True

            ' The X axis carries relative humidity, so its maximum is fixed at 100; its minimum is
            ' chosen further down from the curve's first point.
            .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Auto = False
            .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Maximum = 100

        End With


        For Each item In MSChart1.Plot.SeriesCollection


        Next

        ' For each of the 200 rows, column 1 gets the offset relative humidity and column 2 the
        ' temperature.
        For row = 1 To 200
            MSChart1.Row = row

            For col = 1 To 2
                MSChart1.Column = col
                If col = 1 Then
                    MSChart1.Data = y(row) + f '相対湿度
                ElseIf col = 2 Then
                    MSChart1.Data = Xt(row)
                End If

            Next col
        Next row


        ' Outdoor humidity and temperature are written into all 200 rows, so the outdoor series is
        ' one repeated point; the indoor pair that follows is filled the same way.
        For Lc = 3 To 4
            For x = 1 To 200

                If Lc = 3 Then
                    MSChart1.Column = 3
                    MSChart1.Row = x
                    MSChart1.Data = Ro
                ElseIf Lc = 4 Then
                    MSChart1.Column = 4
                    MSChart1.Row = x
                    MSChart1.Data = h
                End If
            Next x
        Next Lc

        For Lc = 5 To 6
            For x = 1 To 200

                If Lc = 5 Then
                    MSChart1.Column = 5
                    MSChart1.Row = x
                    MSChart1.Data = R
                ElseIf Lc = 6 Then
                    MSChart1.Column = 6
                    MSChart1.Row = x
                    MSChart1.Data = t
                End If
            Next x
        Next Lc

        With MSChart1
            'X軸メモリの自動調整を無効にした後,最小値0,最大値100に設定
            '最小値（メモリ間隔が最小）の選択
            x = 1
            ' Formatting to "0" and assigning back to a Double rounds y(1) and Ro to whole
            ' numbers. y(1) is the curve humidity at the smallest rate, before the offset f.
            y(x) = Format(y(x), "0")
            Ro = Format(Ro, "0")

            ' The minimum is lowered to the outdoor or indoor humidity when either is smaller, so
            ' both points stay within the axis.
            If y(x) > Ro Then
                y(x) = Ro
            End If
            If y(x) > R Then
                y(x) = Format(R, "0")
            End If

            ' The rounded value snaps down to a multiple of 5 below it: 38 becomes 35, 5 becomes
            ' 0, 6 becomes 5, and 100 becomes 95.
            If y(x) >= 0 And y(x) <= 5 Then
                y(x) = 0
            ElseIf y(x) >= 6 And y(x) <= 10 Then
                y(x) = 5
            ElseIf y(x) >= 11 And y(x) <= 15 Then
                y(x) = 10
            ElseIf y(x) >= 16 And y(x) <= 20 Then
                y(x) = 15
            ElseIf y(x) >= 21 And y(x) <= 25 Then
                y(x) = 20
            ElseIf y(x) >= 26 And y(x) <= 30 Then
                y(x) = 25
            ElseIf y(x) >= 31 And y(x) <= 35 Then
                y(x) = 30
            ElseIf y(x) >= 36 And y(x) <= 40 Then
                y(x) = 35
            ElseIf y(x) >= 41 And y(x) <= 45 Then
                y(x) = 40
            ElseIf y(x) >= 46 And y(x) <= 50 Then
                y(x) = 45
            ElseIf y(x) >= 51 And y(x) <= 55 Then
                y(x) = 50
            ElseIf y(x) >= 56 And y(x) <= 60 Then
                y(x) = 55
            ElseIf y(x) >= 61 And y(x) <= 65 Then
                y(x) = 60
            ElseIf y(x) >= 66 And y(x) <= 70 Then
                y(x) = 65
            ElseIf y(x) >= 71 And y(x) <= 75 Then
                y(x) = 70
            ElseIf y(x) >= 76 And y(x) <= 80 Then
                y(x) = 75
            ElseIf y(x) >= 81 And y(x) <= 85 Then
                y(x) = 80
            ElseIf y(x) >= 86 And y(x) <= 90 Then
                y(x) = 85
            ElseIf y(x) >= 91 And y(x) <= 95 Then
                y(x) = 90
            ElseIf y(x) >= 96 And y(x) <= 100 Then
                y(x) = 95
            End If

            .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Minimum = y(x)

            '目盛り表示
            If y(x) = 0 Then
                ' Sb is the number of major divisions between the minimum and the fixed maximum of
                ' 100, keeping each division 5 wide; a minimum of 35 gives Sb = 13, and 65 / 13 =
                ' 5.
                Sb = 20
            ElseIf y(x) = 5 Then
                Sb = 19
            ElseIf y(x) = 10 Then
                Sb = 18
            ElseIf y(x) = 15 Then
                Sb = 17
            ElseIf y(x) = 20 Then
                Sb = 16
            ElseIf y(x) = 25 Then
                Sb = 15
            ElseIf y(x) = 30 Then
                Sb = 14
            ElseIf y(x) = 35 Then
                Sb = 13
            ElseIf y(x) = 40 Then
                Sb = 12
            ElseIf y(x) = 45 Then
                Sb = 11
            ElseIf y(x) = 50 Then
                Sb = 10
            ElseIf y(x) = 55 Then
                Sb = 9
            ElseIf y(x) = 60 Then
                Sb = 8
            ElseIf y(x) = 65 Then
                Sb = 7
            ElseIf y(x) = 70 Then
                Sb = 6
            ElseIf y(x) = 75 Then
                Sb = 5
            ElseIf y(x) = 80 Then
                Sb = 4
            ElseIf y(x) = 85 Then
                Sb = 3
            ElseIf y(x) = 90 Then
                Sb = 2
            ElseIf y(x) = 95 Then
                Sb = 1
            End If

            .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision = Sb
        End With


        '入力された値を文字に変換
        内乾球1.Text = Format(t, "0.0") & " ℃"
        純放射.Text = Format(Gb, "0.0") & " W/m^2"
        内湿度1.Text = Format(R, "0.0") & " %"
        蒸発量1.Text = Format(g, "0.0") & " g/m^2/min"
        b = Format(b, "0.0")

        ' The result group boxes are shown only after a complete run, since every failed check
        ' exits before this point.
        GroupBox1.Visible = True '変化分のグラフ
        GroupBox3.Visible = True '風速のグラフ

    End Sub


End Class
