Imports System.Collections.Generic
Imports System.Linq
Imports VETHCHART

''' <summary>
''' Each test opens the Fog form through the main form, drives its buttons and menus, and checks the
''' shown text, the chart stub's grid, dialogs and the files written to the current directory.
''' </summary>
Public Class FogTests
    Inherits FormTest

    ''' <summary>
    ''' All expected numbers in the tests below follow from this fixed greenhouse and climate, so
    ''' changing a value here changes them all.
    ''' </summary>
    Private Function OpenFog() As Fog
        Dim fg As Fog = Open(Of Fog)(Function(main) main.Button1)
        Fill(fg.床面積, 100, fg.壁面積, 150, fg.透過率, "0.70", fg.反射率, "0.15", fg.貫流率, "5.8",
             fg.外乾球, 30, fg.外湿球, 22, fg.外日射, 800, fg.内乾球, 33, fg.内湿球, 25, fg.熱流板, 0)
        Return fg
    End Function

    <Test>
    Public Sub GraphShowsTheCurveThePointsAndTheResults()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        Assert.That({fg.内乾球1.Text, fg.内湿度1.Text, fg.蒸発量1.Text, fg.純放射.Text},
                    [Is].EqualTo({"33.0 ℃", "52.3 %", "7.9 g/m^2/min", "476.0 W/m^2"}))
        Assert.That(CDbl(fg.相対湿度差.Text), [Is].EqualTo(-0.3495).Within(0.0001))
        Dim chart = fg.MSChart1
        ' With the stub's XY layout, 8 columns are four series whose X and Y sit in column pairs
        ' starting at columns 1, 3, 5 and 7.
        Assert.That({chart.RowCount, chart.ColumnCount}, [Is].EqualTo({200, 8}))
        Assert.That(chart.Plot.SeriesCollection(1).LegendText, [Is].EqualTo("換気率  2.1"))
        Assert.That({Data(fg.MSChart1, 1, 1), Data(fg.MSChart1, 1, 2), Data(fg.MSChart1, 10, 1), Data(fg.MSChart1, 10, 2)},
                    [Is].EqualTo({31.234, 38.708, 60.739, 31.288}).Within(0.001))
        ' Series 3 ends at row 200 with Y 30, the outside dry bulb. Series 5 holds the inside
        ' point: X 52.3 matches 内湿度1 and Y 33 is the inside dry bulb.
        Assert.That({Data(fg.MSChart1, 200, 3), Data(fg.MSChart1, 200, 4), Data(fg.MSChart1, 5, 5), Data(fg.MSChart1, 5, 6)},
                    [Is].EqualTo({49.6, 30, 52.3, 33}).Within(0.05))
        ' Series 7 stays hidden until a spray amount has been computed; see the next test.
        Assert.That(chart.Plot.SeriesCollection(7).Position.Excluded)
        ' The X axis starts at the multiple of 5 below the first curve point.
        Assert.That(chart.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Minimum, [Is].EqualTo(30))
        ' Both result group boxes become visible only after a successful graph.
        Assert.That(fg.GroupBox1.Visible And fg.GroupBox3.Visible)

        ' The inside air is the driest point and its humidity, 38.6, has a fraction: the axis starts at 35.
        Fill(fg.外乾球, 15, fg.外湿球, 10, fg.外日射, 200, fg.内乾球, 21, fg.内湿球, 13)
        fg.Button1.PerformClick()
        Dim x = chart.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale
        Assert.That({x.Minimum, x.MajorDivision}, [Is].EqualTo({35, 13}))
    End Sub

    <Test>
    Public Sub SprayAmountGivesTheTargetPointAndAin()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        fg.設定気温.Text = "31"
        fg.蒸発比率.Text = "0.80"
        ' The required evaporation 10.3 minus the current 7.9 gives the shortfall 2.4, and 2.4 /
        ' 0.80 gives the spray amount 3.0, which also lands in Module1.AIN.
        fg.Button4.PerformClick()
        Assert.That({fg.必要蒸発.Text, fg.不足蒸発.Text, fg.噴霧量.Text},
                    [Is].EqualTo({"10.3 g/m^2/min", "2.4 g/m^2/min", "3.0 g/m^2/min"}))
        Assert.That(Module1.AIN, [Is].EqualTo(3.0))
        Assert.That(fg.MSChart1.Plot.SeriesCollection(7).Position.Excluded, [Is].False)
        ' Once the spray is computed series 7 is shown, and its last Y equals the target
        ' temperature 31.
        Assert.That({Data(fg.MSChart1, 1, 7), Data(fg.MSChart1, 200, 8)}, [Is].EqualTo({62.278, 31}).Within(0.001))
    End Sub

    <Test>
    Public Sub PrintedPageHoldsTheChart()
        Dim fg As Fog = OpenFog()
        ' In the chart stub series 1 is drawn with Colors(0), Blue, since (1 \ 2) Mod 5 = 0.
        ' Before any graph the count is 0.
        Assert.That(BluePixels(fg.PrintDocument1), [Is].EqualTo(0))
        fg.Button1.PerformClick()
        Fill(fg.設定気温, 31, fg.蒸発比率, "0.80")
        fg.Button4.PerformClick()
        Assert.That(BluePixels(fg.PrintDocument1), [Is].GreaterThan(100))
    End Sub

    <Test>
    Public Sub PrintAndPreviewWorkInEitherOrder()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        Dim previewed As New List(Of Boolean)
        ' The handler records IsPreview for each page built, so the list shows the order of
        ' preview (MenuItem16) and print (MenuItem15) runs.
        AddHandler fg.PrintDocument1.PrintPage, Sub() previewed.Add(fg.PrintDocument1.PrintController.IsPreview)
        Answer(AddressOf fg.MenuItem16.PerformClick)
        Answer(AddressOf fg.MenuItem15.PerformClick)
        Answer(AddressOf fg.MenuItem16.PerformClick)
        Assert.That(previewed, [Is].EqualTo({True, False, True}))
    End Sub

    <Test>
    Public Sub SprayAmountRejectsATargetOutOfReach()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        fg.設定気温.Text = "40"
        ' Each bad case stops at a message: 40 is above the temperature reached with zero
        ' evapotranspiration, 24 would push inside humidity over 100 %, and a ratio of 0 gives
        ' exactly one message and leaves 噴霧量 empty.
        Assert.That(Messages(AddressOf fg.Button4.PerformClick)(0), [Does].StartWith("目標室温が温室内全蒸発散速度 0g/m^2/min の時の室温を上回っています。"))
        fg.設定気温.Text = "24"
        Assert.That(Messages(AddressOf fg.Button4.PerformClick)(0), [Does].StartWith("目標室温における温室内相対湿度が100%を超える値となります。"))
        fg.設定気温.Text = "31"
        fg.蒸発比率.Text = "0"
        Assert.That(Messages(AddressOf fg.Button4.PerformClick), [Is].EqualTo({"細霧蒸発比率の入力値を確認してください。"}))
        Assert.That(fg.噴霧量.Text, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub GraphRejectsBadInputAndKeepsTheResults()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        fg.外日射.Text = ""
        Assert.That(Messages(AddressOf fg.Button1.PerformClick), [Is].EqualTo({"温室外日射量の入力値を確認してください"}))
        fg.外日射.Text = "2500"
        Assert.That(Messages(AddressOf fg.Button1.PerformClick)(0), [Does].StartWith("温室外日射量2000W/m^2以上は算定できません。"))
        fg.外日射.Text = "800"
        fg.内湿球.Text = "34"
        Assert.That(Messages(AddressOf fg.Button1.PerformClick)(0), [Does].StartWith("温室内湿球温度が温室内乾球温度を上回っています。"))
        ' No radiation with the 85 % option gives no ventilation at all.
        fg.内湿球.Text = "25"
        fg.CheckBox1.Checked = True
        fg.外日射.Text = "0"
        Assert.That(Messages(AddressOf fg.Button1.PerformClick)(0), [Does].StartWith("換気率の算定結果がマイナスとなります。"))
        ' The failed runs leave the results of the first successful graph in place.
        Assert.That(fg.内湿度1.Text, [Is].EqualTo("52.3 %"))
    End Sub

    <Test>
    Public Sub SprayToolTakesAinAndTimesTheSpray()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        Fill(fg.設定気温, 31, fg.蒸発比率, "0.80")
        fg.Button4.PerformClick()
        fg.MenuItem26.PerformClick()
        Dim tool As FogTime = Application.OpenForms.OfType(Of FogTime)().Single()
        Assert.That(tool.噴霧量.Text, [Is].EqualTo("3"))
        tool.ノズル噴霧量.Text = "5"
        tool.Button1.PerformClick()
        ' At 3 g/m^2/min from a 5 g/m^2/min nozzle the spray runs 3/5 of each cycle, 60 s on and
        ' 40 s off. That is a 100 s cycle, and 3600 / 100 gives 36 sprays an hour.
        Assert.That(tool.TextBox3.Text, [Is].EqualTo("噴霧時間 60秒" & vbCrLf & "停止時間 40秒" & vbCrLf & vbCrLf & "1時間の噴霧回数 36回" & vbCrLf))
        tool.Close()
        ' Closing the tool saves the spray amount, the nozzle rate and the spray seconds.
        Assert.That(Lines("FogTimeData.ini"), [Is].EqualTo({"3", "5", "60"}))
    End Sub

    <Test>
    Public Sub SprayToolRefusesMoreSprayThanTheNozzleGives()
        Dim fg As Fog = OpenFog()
        ' AIN is set directly, so the tool opens with 6, which is more than the nozzle's 5.
        Module1.AIN = 6
        fg.MenuItem26.PerformClick()
        Dim tool As FogTime = Application.OpenForms.OfType(Of FogTime)().Single()
        tool.ノズル噴霧量.Text = "5"
        Assert.That(Messages(AddressOf tool.Button1.PerformClick)(0), [Does].StartWith("細霧噴霧量がノズルからの噴霧量を上回っています"))
        tool.ノズル噴霧量.Text = "x"
        Assert.That(Messages(AddressOf tool.Button1.PerformClick), [Is].EqualTo({"ノズルからの噴霧量の入力値を確認してください"}))
        Assert.That(tool.TextBox3.Text, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub InputsAreKeptAcrossCloseAndLoad()
        Dim fg As Fog = OpenFog()
        fg.設定気温.Text = "31"
        fg.RadioButton1.Checked = True
        fg.外日射.Text = "400"
        fg.Button3.PerformClick()
        ' The first eleven lines are the OpenFog inputs in fill order with 外日射 now 400, followed
        ' by the target temperature 31.
        Assert.That(Lines("FogData.ini"), [Is].EqualTo({"100", "150", "0.70", "0.15", "5.8", "30", "22", "400", "33", "25", "0", "31", "1.00", "0", "1", "1"}))
        Dim again As Fog = Open(Of Fog)(Function(main) main.Button1)
        Assert.That({again.壁面積.Text, again.外日射.Text, again.設定気温.Text}, [Is].EqualTo({"150", "400", "31"}))
    End Sub

    <Test>
    Public Sub ClearKeepsTheGreenhouseAndClearAllResetsIt()
        Dim fg As Fog = OpenFog()
        fg.Button1.PerformClick()
        fg.Button2.PerformClick()
        ' Button2 keeps the greenhouse size but clears the outside inputs and the results, and
        ' puts 熱流板 back to 0.
        Assert.That({fg.床面積.Text, fg.外乾球.Text, fg.熱流板.Text, fg.内湿度1.Text}, [Is].EqualTo({"100", "", "0", ""}))
        fg.蒸発比率.Text = "0.50"
        fg.MenuItem13.PerformClick()
        ' MenuItem13 also clears the floor area and restores the defaults 5.8, 0.70 and 1.0.
        Assert.That({fg.床面積.Text, fg.貫流率.Text, fg.透過率.Text, fg.蒸発比率.Text}, [Is].EqualTo({"", "5.8", "0.70", "1.0"}))
    End Sub

    <Test>
    Public Sub InputFilesAreSavedFlagsFirstAndOpened()
        Dim fg As Fog = OpenFog()
        Choose(fg.SaveFileDialog1, "inputs.txt", AddressOf fg.MenuItem22.PerformClick)
        ' The saved file begins with three flag lines, followed by the eleven OpenFog inputs in
        ' fill order.
        Assert.That(Lines("inputs.txt"), [Is].EqualTo({"1", "0", "1", "100", "150", "0.70", "0.15", "5.8", "30", "22", "800", "33", "25", "0", "0", "1.00"}))
        fg.MenuItem13.PerformClick()
        Choose(fg.OpenFileDialog1, "inputs.txt", AddressOf fg.MenuItem23.PerformClick)
        Assert.That({fg.床面積.Text, fg.外日射.Text, fg.内湿球.Text}, [Is].EqualTo({"100", "800", "25"}))
    End Sub

    <Test>
    Public Sub ViewMenuKeepsTopMostAndTheCheckboxInStep()
        Dim fg As Fog = OpenFog()
        fg.MenuItem17.PerformClick()
        ' MenuItem17 and CheckBox2 are the TopMost pair on this form, with MenuItem20 as their
        ' opposite. Unchecking the box must reverse all three.
        Assert.That(fg.TopMost And fg.CheckBox2.Checked And Not fg.MenuItem20.Checked)
        fg.CheckBox2.Checked = False
        Assert.That(fg.TopMost Or fg.MenuItem17.Checked, [Is].False)
        Assert.That(fg.MenuItem20.Checked)
    End Sub
End Class
