Imports System.Collections.Generic
Imports System.IO
Imports VETHCHART

''' <summary>
''' OpenVent opens Vent through MainForm's Button4 and fills one case, from which each expected
''' result follows: 床面積 100, 被覆面積 150, 外乾球 30, 外湿球 22, 内乾球 33, 内湿球 25 and 外日射 800. The tests check
''' Button1's results, how CheckBox1 and RadioButton1 change the inputs used, the order in which bad
''' inputs are reported, and saving to VentData.ini and to chosen files. They also cover clearing,
''' the TopMost menu, and copy and paste.
''' </summary>
Public Class VentTests
    Inherits FormTest

    Private Function OpenVent() As Vent
        Dim vnt As Vent = Open(Of Vent)(Function(main) main.Button4)
        Fill(vnt.床面積, 100, vnt.被覆面積, 150, vnt.透過率, "0.70", vnt.反射率, "0.15", vnt.貫流率, "5.8",
             vnt.外乾球, 30, vnt.外湿球, 22, vnt.外日射, 800, vnt.内乾球, 33, vnt.内湿球, 25, vnt.熱流板, 0)
        Return vnt
    End Function

    <Test>
    Public Sub CalculationShowsAirStatesVentilationRateAndEvaporation()
        Dim vnt As Vent = OpenVent()
        vnt.Button1.PerformClick()
        Assert.That({vnt.内湿度.Text, vnt.外湿度.Text, vnt.内エンタルピー.Text, vnt.換気率.Text, vnt.蒸発量.Text},
                    [Is].EqualTo({"52.3", "49.6", "74.5", "2.10", "7.67"}))
    End Sub

    <Test>
    Public Sub RadiationModeAnd85PercentCheckboxChangeTheInputsUsed()
        Dim vnt As Vent = OpenVent()
        vnt.CheckBox1.Checked = True
        Assert.That(vnt.熱流板.Visible, [Is].False)
        vnt.Button1.PerformClick()
        ' CheckBox1 hides 熱流板 and, for the same inputs, lowers the rate from 2.10 to 1.89.
        Assert.That({vnt.換気率.Text, vnt.蒸発量.Text}, [Is].EqualTo({"1.89", "6.89"}))

        vnt.CheckBox1.Checked = False
        vnt.RadioButton1.Checked = True
        ' The string is "False" only if 外日射 was emptied and 透過率 hidden, so the radiation has to be
        ' entered again.
        Assert.That(vnt.外日射.Text & vnt.透過率.Visible.ToString(), [Is].EqualTo("False"))
        vnt.外日射.Text = "400"
        vnt.Button1.PerformClick()
        Assert.That(vnt.換気率.Text, [Is].EqualTo("1.75"))
    End Sub

    <Test>
    Public Sub BadInputNamesTheFirstFaultAndLeavesTheResults()
        Dim vnt As Vent = OpenVent()
        vnt.Button1.PerformClick()
        vnt.被覆面積.Text = ""
        vnt.外湿球.Text = "x"
        ' Both boxes are bad but only 被覆面積 is named, and the wet bulb is reported on the next
        ' click, so checking stops at the first fault.
        Assert.That(Messages(AddressOf vnt.Button1.PerformClick), [Is].EqualTo({"被覆面積の入力値を確認してください"}))
        vnt.被覆面積.Text = "80"
        Assert.That(Messages(AddressOf vnt.Button1.PerformClick), [Is].EqualTo({"温室外湿球温度の入力値を確認してください"}))
        vnt.外湿球.Text = "22"
        Assert.That(Messages(AddressOf vnt.Button1.PerformClick)(0), [Does].StartWith("床面積が被覆面積を上回っています。"))
        vnt.被覆面積.Text = "150"
        vnt.外乾球.Text = "35"
        vnt.外湿球.Text = "34"
        ' 外湿球 34 just under 外乾球 35 drives the ventilation rate negative, so it is refused and the
        ' 2.10 from the first run stays.
        Assert.That(Messages(AddressOf vnt.Button1.PerformClick)(0), [Does].StartWith("換気率の算定結果がマイナスとなります。"))
        Assert.That(vnt.換気率.Text, [Is].EqualTo("2.10"))
    End Sub

    <Test>
    Public Sub InputsAreKeptAcrossCloseAndLoad()
        Dim vnt As Vent = OpenVent()
        vnt.CheckBox1.Checked = True
        vnt.RadioButton1.Checked = True
        vnt.外日射.Text = "400"
        vnt.Button3.PerformClick()
        Assert.That(Lines("VentData.ini"), [Is].EqualTo({"100", "150", "0.70", "0.15", "5.8", "30", "22", "400", "33", "25", "0", "0", "1", "0"}))
        Dim again As Vent = Open(Of Vent)(Function(main) main.Button4)
        Assert.That({again.被覆面積.Text, again.外日射.Text, again.内湿球.Text, again.CheckBox1.Checked.ToString()},
                    [Is].EqualTo({"150", "400", "25", "True"}))
    End Sub

    <Test>
    Public Sub ClearKeepsTheGreenhouseAndClearAllResetsIt()
        Dim vnt As Vent = OpenVent()
        vnt.Button1.PerformClick()
        vnt.MenuItem12.PerformClick()
        Assert.That({vnt.床面積.Text, vnt.外乾球.Text, vnt.熱流板.Text, vnt.換気率.Text}, [Is].EqualTo({"100", "", "0", ""}))
        vnt.貫流率.Text = "3.0"
        vnt.MenuItem13.PerformClick()
        Assert.That({vnt.床面積.Text, vnt.透過率.Text, vnt.反射率.Text, vnt.貫流率.Text}, [Is].EqualTo({"", "0.70", "0.15", "5.8"}))
    End Sub

    <Test>
    Public Sub InputFilesAreSavedFlagsFirstAndOpened()
        Dim vnt As Vent = OpenVent()
        Choose(vnt.SaveFileDialog1, "inputs.txt", AddressOf vnt.MenuItem3.PerformClick)
        ' A saved file has three flags first, then the eleven inputs. MenuItem13 resets the form
        ' before opening, so the values read back come from the file.
        Assert.That(Lines("inputs.txt"), [Is].EqualTo({"1", "0", "1", "100", "150", "0.70", "0.15", "5.8", "30", "22", "800", "33", "25", "0"}))
        vnt.MenuItem13.PerformClick()
        Choose(vnt.OpenFileDialog1, "inputs.txt", AddressOf vnt.MenuItem2.PerformClick)
        Assert.That({vnt.床面積.Text, vnt.外日射.Text, vnt.内湿球.Text}, [Is].EqualTo({"100", "800", "25"}))

        IO.File.WriteAllText("bad.txt", "x" & vbCrLf)
        Dim shown As List(Of String) = Nothing
        ' Choose answers the open dialog while Messages collects the box raised for the unreadable
        ' file, with both timers ticking inside the nested modal loops.
        Choose(vnt.OpenFileDialog1, "bad.txt", Sub() shown = Messages(AddressOf vnt.MenuItem2.PerformClick))
        Assert.That(shown, [Is].EqualTo({"開こうとしているファイルに異常があります。" & vbCrLf & "確認してください。"}))
    End Sub

    <Test>
    Public Sub ViewMenuKeepsTopMostAndTheCheckboxInStep()
        Dim vnt As Vent = OpenVent()
        vnt.MenuItem21.PerformClick()
        Assert.That(vnt.TopMost And vnt.CheckBox2.Checked And Not vnt.MenuItem20.Checked)
        ' MenuItem20 and MenuItem21 turn each other off, and TopMost and CheckBox2 follow
        ' MenuItem21.
        vnt.MenuItem20.PerformClick()
        Assert.That(vnt.TopMost Or vnt.CheckBox2.Checked Or vnt.MenuItem21.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub EditMenuCopiesAndPastesBetweenBoxes()
        Dim vnt As Vent = OpenVent()
        vnt.Activate()
        Pump()
        vnt.床面積.Focus()
        vnt.床面積.SelectAll()
        vnt.MenuItem9.PerformClick()
        ' Each Pump lets focus and clipboard messages through. MenuItem9 copies the selected
        ' "100", and MenuItem11 pastes it over 被覆面積's selection.
        Pump()
        vnt.被覆面積.Focus()
        vnt.被覆面積.SelectAll()
        vnt.MenuItem11.PerformClick()
        Pump()
        Assert.That(vnt.被覆面積.Text, [Is].EqualTo("100"))
    End Sub
End Class
