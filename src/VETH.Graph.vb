' Computes indoor temperature and humidity curves for an enclosure from form inputs, then shows
' them as an XY chart and as a text listing. The outdoor air state is worked out first, written to
' result text boxes, and read back from those boxes as numbers throughout the calculation. The
' computed grids are fed to MSChart1 at full precision and are only rounded after that. The
' chart's X-axis minimum and gridline count are set last, from the first computed point.
Partial Public Class VETH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the inputs and computes the outside air state. Then, for four ventilation
    ''' rates (Ac1, Ac1 + cp, Ac1 + 2cp, Ac1 + 3cp) and evaporation rates 1 to 200, it computes
    ''' indoor dry-bulb temperature and relative humidity, charts them and lists them in
    ''' TextBox1. Each check exits at its first failure with one critical-icon message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Never changes, so each `RadioButton.Checked = sheetcheck` test simply means "is
        ' checked".
        Dim sheetcheck As Boolean = True '判別用変数
        ' Late-bound Object counters, used only to step the chart's Row and Column properties.
        Dim p, col As Object '制御変数
        ' These are Double because the step cp may be fractional. The whole part of i is also
        ' used as an array index.
        Dim i, j As Double '制御変数
        ' i is worked out from the step n, so that the rates are exact and match the tests below.
        Dim n As Integer '換気率の段数
        ' The first index is the ventilation rate, rounded down to a whole index in 0..22, so
        ' rates one step or more apart never share a row. The second index is the evaporation
        ' rate 1..200. Index 0 of the second dimension stays 0 and is read by the curve check.
        Dim C0(22, 200), RH0(22, 200) As Double '乾球温度・相対湿度データバッファー

        '基本入力データ 数値チェック エラーメッセージ
        If IsNumeric(床面積.Text) = False Then
            ' Every failed check shows one critical message and leaves without touching the chart
            ' or result boxes.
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
        If IsNumeric(熱貫流率.Text) = False Then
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

        ' When this value is not numeric and neither RadioButton1 nor RadioButton2 is checked, no
        ' message appears and nothing is computed, because all remaining work sits in the Else
        ' branch.
        If IsNumeric(外日射.Text) = False Then
            If RadioButton1.Checked = sheetcheck Then
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf RadioButton2.Checked = sheetcheck Then
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            If IsNumeric(地表伝熱量.Text) = False Then
                MsgBox("地表伝熱量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If IsNumeric(AC.Text) = False Then
                MsgBox("換気率初期値の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If IsNumeric(間隔.Text) = False Then
                MsgBox("換気率算定間隔の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If

            '基本入力データ 数値の有効範囲チェック エラーメッセージ
            Dim hc, cp, S, tline, rline, ave, Ac1, Af, Av As Double '制御変数
            Dim SV, RV, rav As Double '制御変数
            Dim Rexp, Rv1, rav1, Rv2, cp1, ci1 As Double

            ' The IsNumeric checks above make these implicit Text-to-Double conversions succeed.
            ' The heat transmission and ground heat boxes are not copied here; they are converted
            ' from Text again wherever they are used.
            Af = 床面積.Text
            Av = 壁面積.Text
            hc = 外乾球.Text
            ave = 外湿球.Text
            S = 外日射.Text
            rline = 反射率.Text
            tline = 透過率.Text
            Ac1 = AC.Text
            cp = 間隔.Text

            ' Comparisons bind left to right, so this reads `(Af > 0) = False` and rejects zero or
            ' negative areas. The same holds for Av.
            If Af > 0 = False Then
                MsgBox("床面積の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf Av > 0 = False Then
                MsgBox("被覆面積の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' With RadioButton4 the formula divides Av by Af, and that ratio is required to be at
            ' least 1.
            If RadioButton4.Checked = sheetcheck Then
                If Af > Av Then
                    MsgBox("床面積が被覆面積を上回っています。" + vbCrLf + "入力値を確認してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' With RadioButton3 the floor-area box's number is used directly as the multiplier of
            ' the heat transmission term. It is therefore checked against 1, as a ratio, rather
            ' than against Av.
            If RadioButton3.Checked = sheetcheck Then
                If Af < 1 Then
                    MsgBox("被覆面積／床面積比の入力値を確認してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' Transmittance and reflectance are only used by the RadioButton1 net-radiation
            ' formula, so they are range-checked only in that mode.
            If RadioButton1.Checked = sheetcheck Then
                If tline < 0 Or tline > 1 Then
                    MsgBox("日射透過率の入力値を確認してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf rline < 0 Or rline > 1 Then
                    MsgBox("床面日射反射率の入力値を確認してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' The Text is compared as a number. Both temperatures are limited to -10..100
            ' inclusive, and the wet bulb may not exceed the dry bulb.
            If 熱貫流率.Text < 0 Then
                MsgBox("熱貫流率の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf hc < ave Then
                MsgBox("湿球温度が乾球温度を上回っています。" + vbCrLf + "入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf hc > 100 Then
                MsgBox("乾球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf hc < -10 Then
                MsgBox("乾球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf ave > 100 Then
                MsgBox("湿球温度100℃以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf ave < -10 Then
                MsgBox("湿球温度-10℃以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Radiation must lie in 0..2000. The ground-heat and ventilation checks, and all
            ' computation, are in the Else branch, so they run only for an in-range value.
            If S < 0 Then
                If RadioButton1.Checked = sheetcheck Then
                    MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf RadioButton2.Checked = sheetcheck Then
                    MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf S > 2000 Then
                If RadioButton1.Checked = sheetcheck Then
                    MsgBox("温室外日射量2000W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf RadioButton2.Checked = sheetcheck Then
                    MsgBox("温室内吸収日射量2000W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                If 地表伝熱量.Text < -100 Then
                    MsgBox("地表伝熱量-100W/m^2以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf 地表伝熱量.Text > 300 Then
                    MsgBox("地表伝熱量300W/m^2以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf Ac1 < 1 Then
                    MsgBox("換気率初期値 1 m^3/m^2/min 以下は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf Ac1 > 10 Then
                    MsgBox("換気率初期値 10 m^3/m^2/min 以上は算定できません。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf cp > 4 Then
                    MsgBox("換気率算定間隔は最大で4.0です。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf cp < 1 Then
                    MsgBox("換気率算定間隔は最小で1.0です。" + vbCrLf + "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                '外気の状態
                Me.GroupBox11.Visible = True
                ' The outdoor-state panel and its button are shown before the results are filled
                ' in.
                Me.Button5.Visible = True

                '計算結果欄初期化
                外飽和水蒸気圧.Text = "" : 外水蒸気圧.Text = "" : 外湿度.Text = ""
                外絶対湿度.Text = "" : 外比容積.Text = "" : 外エンタルピー.Text = ""
                純放射.Text = "" : 室内純放射.Text = "" : 外乾.Text = ""
                外湿.Text = "" : 外相湿.Text = "" : TextBox1.Text = ""

                '外気の飽和水蒸気圧の算定（Hyland & Wexler の公式）
                外飽和水蒸気圧.Text = Math.Exp(1.809378 + 0.07266115 * hc + (-0.00030038790000000003 * hc ^ 2) + (0.000001181765 * hc ^ 3) + (-0.000000003863083 * hc ^ 4)) '(5)式

                '外気の飽和水蒸気圧データの検証
                If 外飽和水蒸気圧.Text < 0 Then
                    外飽和水蒸気圧.Text = 0
                End If

                '外気の水蒸気圧※相対湿度の定義（(m-aq)/m-saq）より算定
                外水蒸気圧.Text = Math.Exp(1.809378 + 0.07266115 * ave + (-0.00030038790000000003 * ave ^ 2) + (0.000001181765 * ave ^ 3) + (-0.000000003863083 * ave ^ 4)) - 0.670606 * (hc - ave)
                '外気の水蒸気圧デ－タの検証
                If 外水蒸気圧.Text < 0 Then
                    外水蒸気圧.Text = 0
                End If

                '外気の相対湿度の算定
                外湿度.Text = 100 * (外水蒸気圧.Text / 外飽和水蒸気圧.Text)
                '外気の相対湿度データの検証
                If 外湿度.Text < 0 Then
                    外湿度.Text = 0
                ElseIf 外湿度.Text > 100 Then
                    外湿度.Text = 100
                End If

                '外気の絶対湿度の算定
                外絶対湿度.Text = 0.622 * 外水蒸気圧.Text / 1013
                '外気の絶対湿度データの検証
                If 外絶対湿度.Text < 0 Then
                    外絶対湿度.Text = 0
                End If

                '外気の比容積の算定
                外比容積.Text = 0.00455 * (外絶対湿度.Text + 0.622) * (273.15 + hc)

                '外気の空気熱量(単位重量当)の算定
                外エンタルピー.Text = 1.005 * hc + (2501 + 1.846 * hc) * 外絶対湿度.Text

                ' Example in RadioButton1 mode: S = 800, tline = 0.7, rline = 0.2 gives 0.7 × 800
                ' × 0.8 = 448. In RadioButton2 mode S is taken as already absorbed. With neither
                ' checked, the box keeps the empty string set above.
                If RadioButton1.Checked = sheetcheck Then
                    純放射.Text = tline * S * (1 - rline)   '地表面の面積あたり純放射量
                ElseIf RadioButton2.Checked = sheetcheck Then
                    純放射.Text = S ' SR*1=SR
                End If

                '地表面の面積あたり純放射量 =地表面から奪われる熱量（地表面加熱）
                '換気率の設定 行列変化表現
                For n = 0 To 3
                    ' Example: Ac1 = 2, cp = 1.5 gives rates 2, 3.5, 5, 6.5, stored in rows 2, 3,
                    ' 5, 6.
                    i = Ac1 + cp * n
                    ' j is the evaporation rate. Each (rate, j) pair is independent, so the loop
                    ' order does not matter here.
                    For j = 1 To 200 Step 1

                        ' 1.163 × 60 equals 69.78, so the radiation terms and the
                        ' heat-transmission term share one divisor. A larger rate i raises the
                        ' denominator and pulls C0 toward hc, and each extra unit of j lowers the
                        ' numerator by 0.585. Example: net 448, ground 50, j = 1 gives 6.42 −
                        ' 0.717 − 0.585 = 5.118. With specific volume 0.85, i = 2, U = 6 and ratio
                        ' 1.5, the denominator is 0.588 + 0.129 = 0.717. That makes C0 = hc +
                        ' 7.14, so 32.1 for hc = 25.
                        If RadioButton3.Checked = sheetcheck Then
                            C0(Int(i), j) = hc + ((純放射.Text / 1.163 / 60) - (地表伝熱量.Text / 1.163 / 60) - 0.585 * j) _
                                    / (0.25 * (1 / 外比容積.Text) * i + 熱貫流率.Text / 69.78 * Af)
                        ElseIf RadioButton4.Checked = sheetcheck Then
                            ' Identical to the branch above except that the heat-transmission term
                            ' is scaled by Av/Af instead of the entered ratio.
                            C0(Int(i), j) = hc + ((純放射.Text / 1.163 / 60) - (地表伝熱量.Text / 1.163 / 60) - 0.585 * j) _
                                  / (0.25 * (1 / 外比容積.Text) * i + 熱貫流率.Text / 69.78 * (Av / Af))
                        End If

                        ' The same polynomial that gave the outdoor saturation pressure, applied
                        ' to the indoor temperature just computed.
                        SV = Math.Exp(1.809378 + 0.07266115 * C0(Int(i), j) + (-0.00030038790000000003 * C0(Int(i), j) ^ 2) + (0.000001181765 * C0(Int(i), j) ^ 3) + (-0.000000003863083 * C0(Int(i), j) ^ 4))

                        If SV < 0 Then : SV = 0 : End If

                        ' Adds j/1000 spread over i divided by the outdoor specific volume.
                        ' Example: i = 2 and specific volume 0.85 give 2.353, so j = 10 adds
                        ' 0.00425 to the outdoor value.
                        rav = 外絶対湿度.Text + j / 1000 / (1 / 外比容積.Text * i) '温室内水蒸気圧算定のための換気率による絶対湿度の変化
                        If rav < 0 Then : rav = 0 : End If

                        ' Inverts the relation used for the outdoor absolute humidity. With no
                        ' added moisture, RV would equal the outdoor vapour pressure.
                        RV = rav * 1013 / 0.622 '内部水蒸気圧

                        If RV < 0 Then : RV = 0 : End If

                        ' Only negative results are clipped. Values above 100 are kept for the
                        ' curve check and the listing cutoff.
                        RH0(Int(i), j) = 100 * RV / SV

                        If RH0(Int(i), j) < 0 Then
                            RH0(Int(i), j) = 0
                        End If
                    Next
                Next

                '上昇曲線の検証
                For n = 0 To 3
                    i = Ac1 + cp * n
                    For j = 1 To 200
                        ' At j = 1 the compared cell is index 0, which is never written and stays
                        ' 0, so the first point is never replaced. Because the replaced cell feeds
                        ' the next comparison, the curve stays flat from the first over-100 value.
                        ' Example: 98, 101, 103, 104 become 98, 101, 101, 101, and C0 is held the
                        ' same way.
                        If RH0(Int(i), j) > 100 And RH0(Int(i), j - 1) > 100 Then
                            RH0(Int(i), j) = RH0(Int(i), j - 1)
                            C0(Int(i), j) = C0(Int(i), j - 1)
                        End If
                    Next
                Next

                Dim dmax, RHS As Double

                '軸表現
                With MSChart1
                    ' Manual layout is turned off so that the LocationRect coordinates below take
                    ' effect.
                    .Plot.AutoLayout = False

                    .Plot.LocationRect.Min.X = 0   '軸目盛り描画開始座標
                    .Plot.LocationRect.Min.Y = 0   '軸目盛り描画開始座標
                    .Plot.LocationRect.Max.X = 8620
                    .Plot.LocationRect.Max.Y = 7300

                    .Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeTopRight  '凡例位置の指定 

                    '軸表現
                    .Plot.UniformAxis = False
                    ' In the 2D XY type, each series uses a pair of columns for X and Y. That is
                    ' why only the odd series carry legend text.
                    .chartType = MSChart20Lib.VtChChartType.VtChChartType2dXY
                    .RowCount = 200
                    ' 200 rows, one per evaporation rate. 10 columns: four rate pairs of RH (X)
                    ' and temperature (Y), plus one outdoor pair.
                    .ColumnCount = 10

                    '凡例の表現
                    .Legend.Location.Visible = True
                    .Plot.SeriesCollection(1).LegendText = "換気率  " & Format(Ac1, "0.0")
                    .Plot.SeriesCollection(3).LegendText = "換気率  " & Format(Ac1 + cp, "0.0")
                    .Plot.SeriesCollection(5).LegendText = "換気率  " & Format(Ac1 + cp * 2, "0.0")
                    .Plot.SeriesCollection(7).LegendText = "換気率  " & Format(Ac1 + cp * 3, "0.0")
                    .Plot.SeriesCollection(9).LegendText = "外気"
                    '凡例の表現

                    '軸表現
                    .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Auto = False
                    ' RH values are capped near 100 by the curve check, so the X maximum is fixed.
                    ' The minimum is set at the end from the data.
                    .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Maximum = 100

                    '描画データの設定
                    Dim k As Object

                    ' k is late-bound, so these property names are only resolved at run time.
                    For Each k In MSChart1.Plot.SeriesCollection

                        k.SeriesMarker.Show = True 'データプロットの表現

                        k.ShowLine = True 'データのラインを結んだまま表現

                    Next

                    ' The chart receives full-precision values here; the one-decimal rounding
                    ' happens afterwards.
                    For n = 0 To 3 '換気率定数による反復計算
                        i = Ac1 + cp * n

                        For p = 1 To 200

                            .Row = p    '検証済みデータの羅列 換気率変化
                            ' For each rate, only the two columns whose test matches it are
                            ' written. The tests use the same expression as the i above, so the
                            ' equality is exact.
                            For col = 1 To 8
                                .Column = col
                                '検証済みデータの羅列 換気率変化

                                If i = Ac1 And col = 1 Then
                                    .Data = RH0(Int(i), p)
                                ElseIf i = Ac1 And col = 2 Then
                                    .Data = C0(Int(i), p)
                                End If

                                If i = Ac1 + cp And col = 3 Then
                                    .Data = RH0(Int(i), p)
                                ElseIf i = Ac1 + cp And col = 4 Then
                                    .Data = C0(Int(i), p)
                                End If

                                If i = Ac1 + cp * 2 And col = 5 Then
                                    .Data = RH0(Int(i), p)
                                ElseIf i = Ac1 + cp * 2 And col = 6 Then
                                    .Data = C0(Int(i), p)
                                End If

                                If i = Ac1 + cp * 3 And col = 7 Then
                                    .Data = RH0(Int(i), p)
                                ElseIf i = Ac1 + cp * 3 And col = 8 Then
                                    .Data = C0(Int(i), p)
                                End If
                            Next
                        Next
                    Next

                    '外気の状態表現
                    RHS = 外湿度.Text
                    ' i and j are reused as plain counters here. Later loops reassign i from n
                    ' before using it as a row.
                    For i = 9 To 10
                        For j = 1 To 200
                            If i = 9 Then
                                .Column = 9
                                .Row = j
                                .Data = RHS
                            ElseIf i = 10 Then
                                .Column = 10
                                .Row = j
                                .Data = hc
                            End If
                        Next
                    Next
                    '外気の状態表現
                End With

                '計算結果データの書式設定

                Rexp = 外飽和水蒸気圧.Text
                ' The boxes still hold full-precision text from the calculation; it is read back
                ' before being replaced by formatted text.
                Rv1 = 外水蒸気圧.Text
                rav1 = 外絶対湿度.Text
                Rv2 = 外比容積.Text
                cp1 = 外エンタルピー.Text
                ci1 = 純放射.Text

                外飽和水蒸気圧.Text = Format(Rexp, "0.0")
                外水蒸気圧.Text = Format(Rv1, "0.0")
                外湿度.Text = Format(RHS, "0.0")
                外絶対湿度.Text = Format(rav1, "0.0000")
                外比容積.Text = Format(Rv2, "0.0000")
                外エンタルピー.Text = Format(cp1, "0.0")
                純放射.Text = Format(ci1, "0.0")

                SV = Format(SV, "0.0")

                rav = Format(rav, "0.0000")

                RV = Format(RV, "0.0")

                For n = 0 To 3
                    i = Ac1 + cp * n
                    For j = 1 To 200
                        ' Format returns a string that is converted back to Double. The arrays
                        ' therefore hold one-decimal values from here on, used by the listing and
                        ' the axis step.
                        C0(Int(i), j) = Format(C0(Int(i), j), "0.0")
                        RH0(Int(i), j) = Format(RH0(Int(i), j), "0.0")
                    Next
                Next

                For n = 0 To 3
                    i = Ac1 + cp * n
                    For j = 1 To 200
                        ' Each line lists rate, evaporation rate, RH and temperature. The rate i
                        ' prints unrounded, e.g. 3.5.
                        TextBox1.Text = TextBox1.Text & "換気率, " & i & ",　蒸発散速度, " & j & ",　相対湿度, " & RH0(Int(i), j) & ",  乾球温度, " & C0(Int(i), j) & vbCrLf
                        ' After the curve check, all later rows repeat the first over-100 value.
                        ' Listing for that rate stops at that row, and a blank line separates it
                        ' from the next rate.
                        If RH0(Int(i), j) > 100 Then
                            TextBox1.Text = TextBox1.Text & vbCrLf
                            Exit For
                        End If
                    Next
                Next
                '計算結果データの書式設定

                室内純放射.Text = 純放射.Text & "W/m^2" : 外乾.Text = hc & "℃"
                外湿.Text = ave & "℃" : 外相湿.Text = 外湿度.Text & "%"

                'グラフ出力範囲外のデータの置き換え
                i = Int(Ac1)
                ' The axis minimum is derived from the first point of the first rate's curve.
                j = 1

                ' Rounded to a whole number and capped at the rounded outdoor RH (0..100). The
                ' value compared in the bands is therefore an integer in 0..100, and the outdoor
                ' series sits at or right of the axis start.
                RH0(i, j) = Format(RH0(i, j), "0")
                RHS = Format(RHS, "0")
                If RH0(i, j) > RHS Then
                    RH0(i, j) = RHS
                End If

                ' Whole-number bands map a value to the multiple of 5 below it, with exact
                ' multiples dropping one step. Example: 47.6 rounds to 48, which falls in 46..50
                ' and gives 45; 45 itself gives 40, and 100 gives 95.
                If RH0(i, j) >= 0 And RH0(i, j) <= 5 Then
                    RH0(i, j) = 0
                ElseIf RH0(i, j) >= 6 And RH0(i, j) <= 10 Then
                    RH0(i, j) = 5
                ElseIf RH0(i, j) >= 11 And RH0(i, j) <= 15 Then
                    RH0(i, j) = 10
                ElseIf RH0(i, j) >= 16 And RH0(i, j) <= 20 Then
                    RH0(i, j) = 15
                ElseIf RH0(i, j) >= 21 And RH0(i, j) <= 25 Then
                    RH0(i, j) = 20
                ElseIf RH0(i, j) >= 26 And RH0(i, j) <= 30 Then
                    RH0(i, j) = 25
                ElseIf RH0(i, j) >= 31 And RH0(i, j) <= 35 Then
                    RH0(i, j) = 30
                ElseIf RH0(i, j) >= 36 And RH0(i, j) <= 40 Then
                    RH0(i, j) = 35
                ElseIf RH0(i, j) >= 41 And RH0(i, j) <= 45 Then
                    RH0(i, j) = 40
                ElseIf RH0(i, j) >= 46 And RH0(i, j) <= 50 Then
                    RH0(i, j) = 45
                ElseIf RH0(i, j) >= 51 And RH0(i, j) <= 55 Then
                    RH0(i, j) = 50
                ElseIf RH0(i, j) >= 56 And RH0(i, j) <= 60 Then
                    RH0(i, j) = 55
                ElseIf RH0(i, j) >= 61 And RH0(i, j) <= 65 Then
                    RH0(i, j) = 60
                ElseIf RH0(i, j) >= 66 And RH0(i, j) <= 70 Then
                    RH0(i, j) = 65
                ElseIf RH0(i, j) >= 71 And RH0(i, j) <= 75 Then
                    RH0(i, j) = 70
                ElseIf RH0(i, j) >= 76 And RH0(i, j) <= 80 Then
                    RH0(i, j) = 75
                ElseIf RH0(i, j) >= 81 And RH0(i, j) <= 85 Then
                    RH0(i, j) = 80
                ElseIf RH0(i, j) >= 86 And RH0(i, j) <= 90 Then
                    RH0(i, j) = 85
                ElseIf RH0(i, j) >= 91 And RH0(i, j) <= 95 Then
                    RH0(i, j) = 90
                ElseIf RH0(i, j) >= 96 And RH0(i, j) <= 100 Then
                    RH0(i, j) = 95
                End If

                MSChart1.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Minimum = RH0(i, j)

                ' dmax equals (100 − minimum) / 5. Example: minimum 45 gives 11, so each major
                ' division spans 5 percentage points up to the fixed maximum of 100.
                If RH0(i, j) = 0 Then
                    dmax = 20
                ElseIf RH0(i, j) = 5 Then
                    dmax = 19
                ElseIf RH0(i, j) = 10 Then
                    dmax = 18
                ElseIf RH0(i, j) = 15 Then
                    dmax = 17
                ElseIf RH0(i, j) = 20 Then
                    dmax = 16
                ElseIf RH0(i, j) = 25 Then
                    dmax = 15
                ElseIf RH0(i, j) = 30 Then
                    dmax = 14
                ElseIf RH0(i, j) = 35 Then
                    dmax = 13
                ElseIf RH0(i, j) = 40 Then
                    dmax = 12
                ElseIf RH0(i, j) = 45 Then
                    dmax = 11
                ElseIf RH0(i, j) = 50 Then
                    dmax = 10
                ElseIf RH0(i, j) = 55 Then
                    dmax = 9
                ElseIf RH0(i, j) = 60 Then
                    dmax = 8
                ElseIf RH0(i, j) = 65 Then
                    dmax = 7
                ElseIf RH0(i, j) = 70 Then
                    dmax = 6
                ElseIf RH0(i, j) = 75 Then
                    dmax = 5
                ElseIf RH0(i, j) = 80 Then
                    dmax = 4
                ElseIf RH0(i, j) = 85 Then
                    dmax = 3
                ElseIf RH0(i, j) = 90 Then
                    dmax = 2
                ElseIf RH0(i, j) = 95 Then
                    dmax = 1
                End If

                ' This is set after the minimum so that the division count matches the chosen
                ' start.
                MSChart1.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.MajorDivision = dmax '軸目盛り間隔

                'グラフ出力範囲外のデータの置き換え

            End If
        End If
    End Sub
End Class
