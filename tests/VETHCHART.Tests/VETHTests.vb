Imports System.Linq
Imports VETHCHART

''' <summary>
''' OpenVeth opens VETH through MainForm and fills every input with one fixed case, so each expected
''' number follows from it: 外乾球 30, 外湿球 22, 外日射 800, and AC 1.0 rising in 間隔 steps of 1.0. The tests
''' then check the Button1 graph and listing, the printed page, input checks, the Button4 sheet,
''' saving to VETHData.ini and to chosen files, the clear commands and the TopMost menu.
''' </summary>
Public Class VETHTests
    Inherits FormTest

    Private Function OpenVeth() As VETHCHART.VETH
        Dim chart As VETHCHART.VETH = Open(Of VETHCHART.VETH)(Function(main) main.VETH)
        Fill(chart.床面積, 100, chart.壁面積, 150, chart.透過率, "0.70", chart.反射率, "0.15", chart.熱貫流率, "5.8",
             chart.外乾球, 30, chart.外湿球, 22, chart.外日射, 800, chart.地表伝熱量, 0, chart.AC, "1.0", chart.間隔, "1.0")
        Return chart
    End Function

    <Test>
    Public Sub GraphShowsOutsideAirFourCurvesAndTheListing()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.Button1.PerformClick()
        Assert.That({chart.外湿度.Text, chart.外飽和水蒸気圧.Text, chart.外水蒸気圧.Text, chart.外絶対湿度.Text, chart.外比容積.Text, chart.外エンタルピー.Text, chart.純放射.Text},
                    [Is].EqualTo({"49.6", "42.4", "21.1", "0.0129", "0.8758", "63.2", "476.0"}))
        Assert.That({chart.外乾.Text, chart.外相湿.Text, chart.室内純放射.Text}, [Is].EqualTo({"30℃", "49.6%", "476.0W/m^2"}))
        Dim listing As String() = chart.TextBox1.Lines
        ' The listing begins with rate 1 at evaporation 1, must also hold rate 4 at evaporation 2,
        ' and has exactly five blank lines.
        Assert.That(listing(0), [Is].EqualTo("換気率, 1,　蒸発散速度, 1,　相対湿度, 23.2,  乾球温度, 45.2"))
        Assert.That(listing, Has.Some.EqualTo("換気率, 4,　蒸発散速度, 2,　相対湿度, 39.9,  乾球温度, 34.5"))
        Assert.That(listing.Count(Function(l) l = ""), [Is].EqualTo(5))
        Assert.That({chart.MSChart1.RowCount, chart.MSChart1.ColumnCount}, [Is].EqualTo({200, 10}))
        Assert.That(chart.MSChart1.Plot.SeriesCollection(7).LegendText, [Is].EqualTo("換気率  4.0"))
        ' Data sets Row before Column, so each pair is (row, column). Row 200 of columns 9 and 10
        ' matches the outside humidity 49.6 and dry bulb 30 shown above, within 0.05 for rounding.
        Assert.That({Data(chart.MSChart1, 2, 1), Data(chart.MSChart1, 2, 2), Data(chart.MSChart1, 1, 7), Data(chart.MSChart1, 1, 8), Data(chart.MSChart1, 200, 9), Data(chart.MSChart1, 200, 10)},
                    [Is].EqualTo({26.6, 43.8, 38.2, 34.9, 49.6, 30}).Within(0.05))
        Assert.That(chart.MSChart1.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale.Minimum, [Is].EqualTo(20))
    End Sub

    <Test>
    Public Sub FractionalRatesKeepTheirOwnCurvesAndListing()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.AC.Text = "2.5"
        chart.Button1.PerformClick()
        Assert.That(chart.TextBox1.Lines, Has.Some.EqualTo("換気率, 3.5,　蒸発散速度, 1,　相対湿度, 37,  乾球温度, 35.5"))
        ' A start of 2.5 puts rate 3.5, one step up, into the listing with values of its own.
        Assert.That({Data(chart.MSChart1, 1, 4), Data(chart.MSChart1, 1, 6)}, [Is].EqualTo({35.5, 34.4}).Within(0.05))
        ' Steps of 1.2 do not add up exactly in floating point; the rates 3.4 and 4.6 are still drawn.
        Fill(chart.AC, "1.0", chart.間隔, "1.2")
        chart.Button1.PerformClick()
        Assert.That({Data(chart.MSChart1, 1, 6), Data(chart.MSChart1, 1, 8)}, [Is].EqualTo({35.7, 34.3}).Within(0.05))
    End Sub

    <Test>
    Public Sub PrintedPageHoldsTheChart()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.Button1.PerformClick()
        ' More than 100 sampled blue pixels in the upper half of the preview page show that the
        ' first series was printed.
        Assert.That(BluePixels(chart.PrintDocument1), [Is].GreaterThan(100))
    End Sub

    <Test>
    Public Sub GraphRejectsBadInputAndKeepsTheResults()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.Button1.PerformClick()
        chart.外日射.Text = ""
        ' Each bad value is set alone and fixed before the next, so each click shows one message.
        ' Where the text runs past its first sentence, only the start is compared.
        Assert.That(Messages(AddressOf chart.Button1.PerformClick), [Is].EqualTo({"温室外日射量の入力値を確認してください"}))
        chart.外日射.Text = "800"
        chart.地表伝熱量.Text = "400"
        Assert.That(Messages(AddressOf chart.Button1.PerformClick)(0), [Does].StartWith("地表伝熱量300W/m^2以上は算定できません。"))
        chart.地表伝熱量.Text = "0"
        chart.外湿球.Text = "31"
        Assert.That(Messages(AddressOf chart.Button1.PerformClick)(0), [Does].StartWith("湿球温度が乾球温度を上回っています。"))
        chart.外湿球.Text = "22"
        chart.RadioButton3.Checked = True
        chart.床面積.Text = "0.5"
        ' With RadioButton3 checked, a 床面積 of 0.5 is refused through the ratio message. The
        ' humidity from the first run is still shown after all four refusals.
        Assert.That(Messages(AddressOf chart.Button1.PerformClick)(0), [Does].StartWith("被覆面積／床面積比の入力値を確認してください。"))
        Assert.That(chart.外湿度.Text, [Is].EqualTo("49.6"))
    End Sub

    <Test>
    Public Sub ExcelOutputFillsTheSheetCellByCell()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.TabControl2.SelectedTab = chart.TabPage5
        chart.Button4.PerformClick()
        Dim sheet As DataGridView = Application.OpenForms.Cast(Of Form)().Last().Controls.OfType(Of DataGridView)().Single()
        ' The lambda turns 1-based row and column into the grid's 0-based indexes, so cell(8, 1)
        ' reads Rows(7).Cells(0). It captures sheet, so it reads the new grid each time sheet is
        ' reassigned below.
        Dim cell = Function(row As Integer, column As Integer) sheet.Rows(row - 1).Cells(column - 1).Value
        Assert.That({cell(2, 2), cell(4, 2), cell(4, 6), cell(4, 11), cell(8, 1)}, [Is].EqualTo({"温室外日射量", 800, 49.6, 63.2, 476}))
        ' Row 8 repeats the first listing line: rate 1, evaporation 1, dry bulb 45.2 and humidity
        ' 23.2.
        Assert.That({cell(8, 3), cell(8, 4), cell(8, 5), cell(8, 6), cell(9, 44)}, [Is].EqualTo({1, 1, 45.2, 23.2, 68.9}))
        Assert.That({cell(6, 36), cell(7, 44)}, [Is].EqualTo({"換気率", "kJ/kg'"}))

        ' Fractional rates each fill their own block: 3.5 and 4.5, then 3.6 and 4.9 from steps of 1.3.
        chart.AC.Text = "2.5"
        chart.Button4.PerformClick()
        sheet = Application.OpenForms.Cast(Of Form)().Last().Controls.OfType(Of DataGridView)().Single()
        Assert.That({cell(8, 16), cell(8, 27)}, [Is].EqualTo({35.5, 34.4}))
        Fill(chart.AC, "1.0", chart.間隔, "1.3")
        chart.Button4.PerformClick()
        sheet = Application.OpenForms.Cast(Of Form)().Last().Controls.OfType(Of DataGridView)().Single()
        ' Steps of 1.3 from 1.0 give 2.3, 3.6 and 4.9, and the last two appear at columns 25 and
        ' 36 of row 8.
        Assert.That({cell(8, 25), cell(8, 36), cell(8, 38)}, [Is].EqualTo({3.6, 4.9, 34.1}))
    End Sub

    <Test>
    Public Sub ExcelOutputRejectsBadInputBeforeStartingExcel()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.TabControl2.SelectedTab = chart.TabPage5
        chart.地表伝熱量.Text = "150"
        Dim forms As Integer = Application.OpenForms.Count
        ' The sheet output caps 地表伝熱量 at 100, below the 300 the graph checks. The unchanged form
        ' count, taken after the message box has closed, shows that no output form was opened.
        Assert.That(Messages(AddressOf chart.Button4.PerformClick)(0), [Does].StartWith("地表伝熱量100W/m^2以上は算定できません。"))
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(forms))
    End Sub

    <Test>
    Public Sub InputsAreKeptAcrossCloseAndLoad()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.AC.Text = "2.5"
        chart.RadioButton2.Checked = True
        chart.外日射.Text = "400"
        chart.Button2.PerformClick()
        ' Button2 writes the eleven inputs in form order, followed by four flag lines.
        Assert.That(Lines("VETHData.ini"), [Is].EqualTo({"100", "150", "0.70", "0.15", "5.8", "30", "22", "400", "0", "2.5", "1.0", "1", "0", "1", "0"}))
        Dim again As VETHCHART.VETH = Open(Of VETHCHART.VETH)(Function(main) main.VETH)
        Assert.That({again.壁面積.Text, again.外日射.Text, again.AC.Text}, [Is].EqualTo({"150", "400", "2.5"}))
    End Sub

    <Test>
    Public Sub ClearKeepsTheGreenhouseAndClearAllResetsIt()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.Button1.PerformClick()
        chart.間隔.Text = "2.0"
        chart.Button3.PerformClick()
        ' Button3 empties 外乾球 and the listing but keeps 床面積 and resets 間隔 to "1.0". MenuItem2 also
        ' empties 床面積 and restores defaults such as 熱貫流率 5.8.
        Assert.That({chart.床面積.Text, chart.外乾球.Text, chart.TextBox1.Text, chart.間隔.Text}, [Is].EqualTo({"100", "", "", "1.0"}))
        chart.MenuItem2.PerformClick()
        Assert.That({chart.床面積.Text, chart.熱貫流率.Text, chart.反射率.Text, chart.AC.Text}, [Is].EqualTo({"", "5.8", "0.15", "1.0"}))
    End Sub

    <Test>
    Public Sub InputFilesAreSavedFlagsFirstAndOpened()
        Dim chart As VETHCHART.VETH = OpenVeth()
        Choose(chart.SaveFileDialog1, "inputs.txt", AddressOf chart.MenuItem11.PerformClick)
        ' The file starts with four flags and has no 地表伝熱量 line, so 800 is followed directly by AC
        ' and 間隔. MenuItem2 then resets the form, so the values read back can only come from the
        ' file.
        Assert.That(Lines("inputs.txt"), [Is].EqualTo({"0", "1", "1", "0", "100", "150", "0.70", "0.15", "5.8", "30", "22", "800", "1.0", "1.0"}))
        chart.MenuItem2.PerformClick()
        Choose(chart.OpenFileDialog1, "inputs.txt", AddressOf chart.MenuItem21.PerformClick)
        Assert.That({chart.床面積.Text, chart.外日射.Text, chart.熱貫流率.Text}, [Is].EqualTo({"100", "800", "5.8"}))
    End Sub

    <Test>
    Public Sub ViewMenuKeepsTopMostAndTheCheckboxInStep()
        Dim chart As VETHCHART.VETH = OpenVeth()
        chart.MenuItem20.PerformClick()
        ' MenuItem20 sets TopMost, checks CheckBox1 and unchecks MenuItem22, and unchecking the
        ' box clears TopMost and MenuItem20 together.
        Assert.That(chart.TopMost And chart.CheckBox1.Checked And Not chart.MenuItem22.Checked)
        chart.CheckBox1.Checked = False
        Assert.That(chart.TopMost Or chart.MenuItem20.Checked, [Is].False)
    End Sub
End Class
