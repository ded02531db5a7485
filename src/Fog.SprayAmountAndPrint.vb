' Computes a greenhouse mist-spray amount from form inputs, shows it, plots the target conditions
' and prints a report. Button4_Click validates every input, derives vapour pressures, absolute
' humidities, air densities and enthalpies inside and outside, and from a heat load works out a
' ventilation rate per floor area. That rate then yields the required and missing evaporation and
' the spray amount, which are written to labels, AIN and chart columns 7 and 8. The preview and
' print menu handlers both raise PrintPage, which reads the same controls back, so a printout
' shows whatever the last calculation left in them. The remaining menu items forward edit
' keystrokes to the focused control.
Partial Public Class Fog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each failed check shows a message box and leaves the handler, so the results are only
    ''' updated once every check passes. The order of checks sets which message the user sees first.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dou1 As Double
        Dim dou3 As Double
        Dim dou4 As Double
        Dim dou5 As Double
        Dim dou6 As Double
        Dim dou7 As Double
        Dim dou8 As Double
        Dim dou10 As Double
        Dim dou11 As Double
        Dim dou12 As Double
        Dim dou13 As Double
        Dim dou14 As Double
        Dim dou15 As Double
        Dim dou16 As Double
        Dim dou17 As Double
        Dim dou18 As Double
        Dim dou20 As Double
        Dim dou21 As Double
        Dim dou22 As Double
        Dim dou25 As Double
        Dim dou26 As Double
        Dim dou27 As Double
        Dim dou28 As Double
        Dim dou29 As Double
        Dim dou30 As Double
        Dim dou31 As Double
        Dim dou32 As Double
        Dim dou33 As Double
        Dim dou34 As Double
        Dim dou35 As Double
        Dim dou36 As Double
        Dim dou37 As Double
        Dim dou38 As Double
        Dim dou39 As Double
        Dim dou40 As Double
        Dim dou41 As Double
        Dim dou42 As Double
        Dim dou43 As Double
        Dim dou44 As Double
        Dim dou45 As Double
        Dim dou47 As Double


        Dim dou24 As Double
        Dim dou23 As Double

        ' Comparing Checked with this True flag is the same as testing Checked directly.
        Dim Judge1 As Boolean
        Judge1 = True

        If IsNumeric(Me.床面積.Text) = False Then
            MsgBox("床面積の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(Me.壁面積.Text) = False Then
            MsgBox("被覆面積の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(Me.透過率.Text) = False Then
            MsgBox("日射透過率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If IsNumeric(Me.反射率.Text) = False Then
            MsgBox("床面日射反射率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If IsNumeric(Me.貫流率.Text) = False Then
            MsgBox("熱貫流率の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If IsNumeric(Me.外乾球.Text) = False Then
            MsgBox("温室外乾球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If IsNumeric(Me.外湿球.Text) = False Then
            MsgBox("温室外湿球温度の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' When the radiation text is not a number, the message depends on the radiation mode.
        ' Every remaining check and the whole calculation sit in the Else branch, so they run only
        ' when this text is numeric.
        If IsNumeric(Me.外日射.Text) = False Then
            If RadioButton2.Checked = Judge1 Then
                MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf RadioButton1.Checked = Judge1 Then
                MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else

            If IsNumeric(Me.内乾球.Text) = False Then
                MsgBox("温室内乾球温度の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If IsNumeric(Me.内湿球.Text) = False Then
                MsgBox("温室内湿球温度の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If IsNumeric(Me.熱流板.Text) = False Then
                MsgBox("地表伝熱量の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If


            If IsNumeric(Me.設定気温.Text) = False Then
                MsgBox("目標室温の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If IsNumeric(Me.蒸発比率.Text) = False Then
                MsgBox("細霧蒸発比率の入力値を確認してください", MsgBoxStyle.Critical)
                Exit Sub
            End If

            dou3 = CDbl(内乾球.Text) ' 内乾球
            dou33 = CDbl(設定気温.Text) '目標室温
            dou4 = CDbl(内湿球.Text) ' 内湿球
            dou5 = CDbl(外乾球.Text) ' 外乾球
            dou6 = CDbl(外湿球.Text) ' 外湿球
            dou20 = CDbl(外日射.Text) '外日射
            dou22 = CDbl(熱流板.Text) '地表伝熱
            dou21 = CDbl(床面積.Text) '床面積
            dou32 = CDbl(壁面積.Text) '被覆面積
            dou41 = CDbl(透過率.Text) '日射透過率
            dou43 = CDbl(反射率.Text) '床面日射反射率
            dou7 = CDbl(貫流率.Text) '熱貫流率
            dou15 = CDbl(蒸発比率.Text) '蒸発比率
            ' This field has no IsNumeric check of its own, unlike the others. Its value is only
            ' added as an offset to the plotted humidity.
            dou16 = CDbl(相対湿度差.Text)

            If dou21 <= 0 Then
                MsgBox("床面積の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If dou32 <= 0 Then
                MsgBox("被覆面積の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' A floor larger than the covering area is rejected, which also keeps the
            ' covering-to-floor ratio used below at 1 or more.
            If dou21 > dou32 Then
                MsgBox("床面積が被覆面積を上回っています。" & vbCrLf & "入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Transmittance and reflectance are range-checked only in outside-radiation mode,
            ' because only that mode multiplies them into the absorbed radiation.
            If RadioButton2.Checked = Judge1 Then
                If dou41 < 0 Or dou41 > 1 Then
                    MsgBox("日射透過率の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If dou43 < 0 Or dou43 > 1 Then
                    MsgBox("床面日射反射率の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If


            If dou7 < 0 Then
                MsgBox("熱貫流率の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Both modes accept 0 to 2000 W/m^2; only the message wording differs.
            If RadioButton2.Checked = Judge1 Then
                If dou20 < 0 Then
                    MsgBox("温室外日射量の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf dou20 > 2000 Then
                    MsgBox("温室外日射量2000W/m^2以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf RadioButton1.Checked = Judge1 Then
                If dou20 < 0 Then
                    MsgBox("温室内吸収日射量の入力値を確認してください", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf dou20 > 2000 Then
                    MsgBox("温室内吸収日射量2000W/m^2以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' For each pair, the wet bulb must not exceed the dry bulb, and both must lie between
            ' -10 and 100 °C.
            If dou5 < dou6 Then
                MsgBox("温室外湿球温度が温室外乾球温度を上回っています。" & vbCrLf & "入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou5 > 100 Then
                MsgBox("乾球温度100℃以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou5 < -10 Then
                MsgBox("乾球温度-10℃以下は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou6 > 100 Then
                MsgBox("湿球温度100℃以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou6 < -10 Then
                MsgBox("湿球温度-10℃以下は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If dou3 < dou4 Then
                MsgBox("温室内湿球温度が温室内乾球温度を上回っています。" & vbCrLf & "入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou3 > 100 Then
                MsgBox("乾球温度100℃以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou3 < -10 Then
                MsgBox("乾球温度-10℃以下は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou4 > 100 Then
                MsgBox("湿球温度100℃以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf dou4 < -10 Then
                MsgBox("湿球温度-10℃以下は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If


            ' The text is parsed again here; it gives the same value as dou22.
            If CDbl(熱流板.Text) < -100 Then
                MsgBox("地表伝熱量-100W/m^2以下は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf CDbl(熱流板.Text) > 100 Then
                MsgBox("地表伝熱量100W/m^2以上は算定できません。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The evaporation ratio must lie in (0, 1]. Zero is excluded because the spray amount
            ' is later divided by it.
            If dou15 <= 0 Or dou15 > 1 Then
                MsgBox("細霧蒸発比率の入力値を確認してください。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The same exponential polynomial gives the saturation vapour pressure for any
            ' temperature. It is reused for the outside dry bulb, both wet bulbs and the target
            ' temperature.
            dou11 = Math.Exp(1.809378 + (0.07266115 * dou3) + (-0.0003003879 * dou3 ^ 2) + (0.000001181765 * dou3 ^ 3) + (-0.000000003863083 * dou3 ^ 4)) '内飽和水蒸気圧
            If dou11 < 0 Then
                dou11 = 0
            End If
            dou12 = Math.Exp(1.809378 + (0.07266115 * dou5) + (-0.0003003879 * dou5 ^ 2) + (0.000001181765 * dou5 ^ 3) + (-0.000000003863083 * dou5 ^ 4)) '外飽和水蒸気圧
            If dou12 < 0 Then
                dou12 = 0
            End If
            ' Actual vapour pressure is the saturation pressure at the wet bulb minus 0.670606
            ' times the wet-bulb depression, floored at 0.
            dou13 = Math.Exp(1.809378 + (0.07266115 * dou4) + (-0.0003003879 * dou4 ^ 2) + (0.000001181765 * dou4 ^ 3) + (-0.000000003863083 * dou4 ^ 4)) - (0.670606 * (dou3 - dou4)) '内水蒸気圧
            If dou13 < 0 Then
                dou13 = 0
            End If
            dou14 = Math.Exp(1.809378 + (0.07266115 * dou6) + (-0.0003003879 * dou6 ^ 2) + (0.000001181765 * dou6 ^ 3) + (-0.000000003863083 * dou6 ^ 4)) - (0.670606 * (dou5 - dou6)) '外水蒸気圧
            If dou14 < 0 Then
                dou14 = 0
            End If

            ' Relative humidity is clamped to 0–100. For example, a vapour pressure of 20 with a
            ' saturation pressure of 25 gives 80.
            dou26 = 100 * (dou13 / dou11)
            If dou26 < 0 Then
                dou26 = 0
            ElseIf dou26 > 100 Then
                dou26 = 100
            End If

            dou27 = 100 * (dou14 / dou12)
            If dou27 < 0 Then
                dou27 = 0
            ElseIf dou27 > 100 Then
                dou27 = 100
            End If

            ' Absolute humidity is 0.622 × e / 1013. For example, e = 20 gives about 0.01228. The
            ' same relation is inverted below to turn a humidity back into a pressure.
            dou35 = 0.622 * dou13 / 1013 '内絶対湿度
            If dou35 < 0 Then
                dou35 = 0
            End If
            dou36 = 0.622 * dou14 / 1013 '外絶対湿度
            If dou36 < 0 Then
                dou36 = 0
            End If
            dou37 = 0.00455 * (dou35 + 0.622) * (273.15 + dou3) '内密度
            dou38 = 0.00455 * (dou36 + 0.622) * (273.15 + dou5) '外密度
            ' Moist-air enthalpy scaled by 1000. At 25 °C with humidity 0.01228: 25.125 + 2547.15
            ' × 0.01228 ≈ 56.40, giving about 56400.
            dou29 = (1.005 * dou3 + (2501 + 1.846 * dou3) * (dou35)) * 1000  '内エンタルピー 
            dou30 = (1.005 * dou5 + (2501 + 1.846 * dou5) * (dou36)) * 1000  '外エンタルピー

            ' Radiation absorbed over the whole floor per minute. In outside mode, 500 × 0.8 × (1
            ' − 0.2) × 100 m^2 × 60 = 1,920,000. In inside mode the entered value is already
            ' absorbed, so only area and time scale it.
            If RadioButton2.Checked = Judge1 Then
                dou47 = dou20 * dou41 * (1 - dou43) * dou21 * 60  '単位はW/m2_min
            ElseIf RadioButton1.Checked = Judge1 Then
                dou47 = dou20 * dou21 * 60
            End If
            ' When the box is checked, the load is taken as 85% of the absorbed radiation. When it
            ' is unchecked, ground heat flow and covering transmission, U × (inside − outside) ×
            ' covering area × 60, are subtracted instead. In any other check state dou24 stays 0.
            If CheckBox1.CheckState = CheckState.Checked Then
                dou24 = dou47 * 0.85
            ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
                dou23 = dou22 * dou21 * 60
                dou25 = dou7 * (dou3 - dou5) * dou32 * 60
                dou24 = dou47 - (dou23 + dou25)

            End If


            ' Ventilation rate per floor area: the heat load divided by floor area times the
            ' inside-minus-outside enthalpy gap.
            dou10 = dou24 / (dou21 * (dou29 - dou30))

            ' The rate is multiplied by the mean of the inside and outside densities before it is
            ' tested.
            dou1 = dou10 * ((dou37 + dou38) / 2)
            ' A negative result means the load or the enthalpy gap is negative. No load, or equal
            ' enthalpies, leave nothing to divide the humidity below by. The run stops before
            ' anything is displayed.
            If dou1 <= 0 Or Double.IsNaN(dou1) Or Double.IsInfinity(dou1) Then
                MsgBox("換気率の算定結果がマイナスとなります。" & vbCrLf & "入力値を変更してください。", MsgBoxStyle.Critical)
                Exit Sub
            Else

                dou8 = dou10 * (dou35 - dou36) * 1000

                ' The radiation per floor area is picked the same way as the whole-floor load
                ' above, but without area or time factors.
                If RadioButton2.Checked = Judge1 Then
                    dou39 = dou41 * dou20 * (1 - dou43)
                ElseIf RadioButton1.Checked = Judge1 Then
                    dou39 = dou20
                End If


                ' The same energy balance is evaluated at the target temperature (dou45) and at
                ' the current inside temperature (dou42). Their difference is the extra
                ' evaporation needed to cool the air from the current to the target temperature.
                dou45 = ((dou39 - dou22 - (dou33 - dou5) * (0.248 * dou10 * 69.78 + dou7 * (dou32 / dou21))) / 41.1702)
                dou42 = ((dou39 - dou22 - (dou3 - dou5) * (0.248 * dou10 * 69.78 + dou7 * (dou32 / dou21))) / 41.1702)

                dou44 = dou45 - dou42
                ' Dividing by the evaporating fraction turns the missing evaporation into a spray
                ' amount. For example, 3 g/m^2/min missing at a ratio of 0.5 needs 6 g/m^2/min of
                ' mist.
                dou40 = dou44 / dou15

                dou17 = Math.Exp(1.809378 + (0.07266115 * dou33) + (-0.0003003879 * dou33 ^ 2) + (0.000001181765 * dou33 ^ 3) + (-0.000000003863083 * dou33 ^ 4))
                If dou17 < 0 Then
                    dou17 = 0
                End If

                dou34 = dou36 + dou45 / 1000 / dou10
                If dou34 < 0 Then
                    dou34 = 0
                End If
                dou18 = dou34 * 1013 / 0.622
                If dou18 < 0 Then
                    dou18 = 0
                End If
                ' This is the inside temperature at which evaporation is zero, found by setting
                ' evaporation to 0 in the same balance. A target at or above it cannot be reached
                ' by misting.
                dou28 = dou5 + ((dou39 - dou22 - 0) / (0.248 * dou10 * 69.78 + dou7 * (dou32 / dou21)))

                ' Target relative humidity, left unclamped, unlike the humidities above.
                dou31 = 100 * (dou18 / dou17)

                ' An inside wet bulb above the target temperature would put the target air over
                ' saturation. Both checks run before any result control is touched.
                If dou4 > dou33 Then
                    MsgBox("目標室温における温室内相対湿度が100%を超える値となります。" & vbCrLf & _
                    "目標室温入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf dou33 >= dou28 Then
                    MsgBox("目標室温が温室内全蒸発散速度 0g/m^2/min の時の室温を上回っています。" & vbCrLf & _
                    "目標室温入力値を変更してください。", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' The result labels and boxes are hidden until a calculation first succeeds.
                Me.Label11.Visible = True
                Me.Label19.Visible = True
                Me.Label12.Visible = True
                Me.Label20.Visible = True
                Me.Label25.Visible = True
                Me.Label27.Visible = True
                Me.噴霧量.Visible = True
                Me.必要蒸発.Visible = True
                Me.不足蒸発.Visible = True


                Me.噴霧量.Text = Format(dou40, "0.0") + " g/m^2/min"
                ' AIN gets the spray amount rounded to one decimal, matching the displayed text.
                AIN = CDbl(Format(dou40, "0.0"))
                Me.必要蒸発.Text = Format(dou45, "0.0") + " g/m^2/min"
                不足蒸発.Text = Format(dou44, "0.0") + " g/m^2/min"

                'グラフ
                With Me.MSChart1

                    '系列の設定
                    .Plot.SeriesCollection(7).Position.Excluded = False
                    ' Series 7 is shown as markers only, so the constant target point appears
                    ' without a joining line.
                    .Plot.SeriesCollection(7).LegendText = "目標室内空気"
                    .Plot.SeriesCollection(7).ShowLine = False

                    .Plot.SeriesCollection(7).SeriesMarker.Show = True

                    'データの表示
                    Dim i7 As Double
                    Dim j7 As Double
                    ' Rows 1–200 of column 7 get the target relative humidity plus the offset, and
                    ' those of column 8 get the target temperature. Every row holds the same
                    ' values.
                    For i7 = 7 To 8 Step 1
                        For j7 = 1 To 200 Step 1
                            If i7 = 7 Then
                                .Column = 7
                                .Row = j7
                                .Data = dou31 + dou16
                            ElseIf i7 = 8 Then
                                .Column = 8
                                .Row = j7
                                .Data = dou33
                            End If
                        Next

                    Next

                End With


            End If

        End If


    End Sub

    ''' <summary>
    ''' Menu items 6, 8, 9 and 10 send undo, copy, cut and paste key chords to whichever control has
    ''' focus.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        SendKeys.Send("^Z")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        SendKeys.Send("^C")
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        SendKeys.Send("^X")
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        SendKeys.Send("^V")
    End Sub

    ''' <summary>
    ''' Called for both preview and printing. Everything drawn comes from current control text, so
    ''' the page shows the last values displayed.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Judge3 As Boolean = True
        ' The chart is copied into a bitmap the size of the control and drawn at (120, 100). The
        ' bitmap and both fonts are disposed once the page is drawn.
        Dim bmp As New Bitmap(MSChart1.Width, MSChart1.Height)
        MSChart1.DrawToBitmap(bmp, MSChart1.ClientRectangle)
        e.Graphics.DrawImage(bmp, 120, 100)

        Dim TitF As Font '条件マスタのタイトル用フォント
        Dim ValF As Font '確定値用フォント
        ValF = New Font("MS 明朝", 10)
        TitF = New Font("MS ゴシック", 14)

        e.Graphics.DrawString("温室条件", TitF, Brushes.Black, 100, 520)
        ' Three text blocks share the same layout: a heading at y = 520 and values at y = 545, in
        ' columns at x = 100, 320 and 560.
        e.Graphics.DrawString("床面積:" & 床面積.Text & " m^2" & vbCrLf & "被覆面積:" & 壁面積.Text _
        & " m^2" & vbCrLf & "日射透過率:" & 透過率.Text & vbCrLf & "床面日射反射率:" & 反射率.Text & vbCrLf & "熱貫流率:" & _
        貫流率.Text & " W/m^2/K", ValF, Brushes.Black, 100, 545)

        e.Graphics.DrawString("温室内外環境", TitF, Brushes.Black, 320, 520)
        ' The two branches differ only in the label for the radiation value. If neither option is
        ' checked, the middle block has no values.
        If RadioButton2.Checked = Judge3 Then
            e.Graphics.DrawString("温室外日射量:" & 外日射.Text & " W/m^2" & vbCrLf & "温室内純放射量:" & 純放射.Text _
            & vbCrLf & "温室内地表伝熱量:" & 熱流板.Text & " W/m^2" & vbCrLf & vbCrLf & "温室外乾球温度:" & 外乾球.Text _
            & " ℃" & vbCrLf & "温室内乾球温度:" & 内乾球1.Text & vbCrLf & "温室外湿球温度:" & 外湿球.Text _
            & " ℃" & vbCrLf & "温室内湿球温度:" & 内湿球.Text & " ℃" & vbCrLf & "温室内全蒸発速度:" & 蒸発量1.Text, ValF, _
            Brushes.Black, 320, 545)
        ElseIf RadioButton1.Checked = Judge3 Then
            e.Graphics.DrawString("温室内吸収日射量:" & 外日射.Text & " W/m^2" & vbCrLf & "温室内純放射量:" & 純放射.Text _
            & vbCrLf & "温室内地表伝熱量:" & 熱流板.Text & " W/m^2" & vbCrLf & vbCrLf & "温室外乾球温度:" & 外乾球.Text _
            & " ℃" & vbCrLf & "温室内乾球温度:" & 内乾球1.Text & vbCrLf & "温室外湿球温度:" & 外湿球.Text _
            & " ℃" & vbCrLf & "温室内湿球温度:" & 内湿球.Text & " ℃" & vbCrLf & "温室内全蒸発速度:" & 蒸発量1.Text, ValF, _
            Brushes.Black, 320, 545)
        End If
        e.Graphics.DrawString("細霧噴霧量算定", TitF, Brushes.Black, 560, 520)
        e.Graphics.DrawString("目標室温:" & 設定気温.Text & "℃" & vbCrLf & "細霧蒸発比率:" & 蒸発比率.Text _
        & vbCrLf & vbCrLf & "必要蒸発散速度:" & 必要蒸発.Text & vbCrLf & "不足蒸発速度:" _
        & 不足蒸発.Text & vbCrLf & "細霧噴霧量:" & 噴霧量.Text, ValF, Brushes.Black, 560, 545)
        bmp.Dispose()
        ValF.Dispose()
        TitF.Dispose()


    End Sub


    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click

        Try

            ' Showing the preview triggers PrintPage, so a failure while preparing the page is
            ' reported by the catch below as a printer-connection message.
            PrintPreviewDialog1.ShowDialog()

        Catch exc As Exception

            MsgBox("印刷プレビューのためのドキュメントをロード中にエラーが発生しました。" & vbCrLf & "プリンタが接続されているか確認してください。", MsgBoxStyle.Critical)

        End Try


    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Dim flag As DialogResult = New DialogResult

        flag = PrintDialog1.ShowDialog
        If flag = DialogResult.OK Then

            ' StandardPrintController prints without the usual progress dialog. Printing starts
            ' only when the print dialog returns OK.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()

        End If
    End Sub

End Class
