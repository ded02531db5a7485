' Menu and button handlers of the Fog form that move its input values between text boxes and plain
' text files, reset the inputs, and switch the window's always-on-top mode. Button3 and MenuItem5
' write the same values in the same order to FogData.ini and then close the form. MenuItem22
' writes those values to a file the user picks, with the three option flags first, and MenuItem23
' reads that layout back. Each of these three writers turns a blank text box into 0 on the form
' itself before writing it. CheckBox2, MenuItem17 and MenuItem20 keep TopMost, the two menu check
' marks and the check box in step with one another.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class Fog
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the current inputs to FogData.ini and then closes the form. The file name has no
    ''' folder, so it is resolved against the process's current directory. Text fields come first
    ''' and the three flags last, which is not the order MenuItem22 writes or MenuItem23 reads,
    ''' where the flags come first.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim SCode As Boolean
        ' SCode is always True, so comparing a Checked value with it is the same as testing
        ' Checked directly.
        SCode = True

        Dim outFile As Integer
        ' FreeFile returns a file number that is not currently open, so this handle cannot clash
        ' with another open file.
        outFile = VB.FreeFile
        ' OpenMode.Output creates the file or replaces any earlier content.
        FileOpen(outFile, "FogData.ini", OpenMode.Output)

        '床面積
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        ' A blank box is given the Integer 0, which Option Strict Off turns into the text "0". The
        ' form therefore shows 0 afterwards, and the file never holds an empty line for this
        ' field. Each field below follows the same rule.
        PrintLine(outFile, 床面積.Text)
        '壁面積
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(outFile, 壁面積.Text)
        '透過率
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(outFile, 透過率.Text)
        '反射率
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(outFile, 反射率.Text)
        '貫流率
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(outFile, 貫流率.Text)
        '外気乾球温度
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(outFile, 外乾球.Text)
        '外気湿球温度
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(outFile, 外湿球.Text)
        '外気日射量
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(outFile, 外日射.Text)
        '内気乾球温度
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(outFile, 内乾球.Text)
        '内気湿球温度
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(outFile, 内湿球.Text)
        '熱流板
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(outFile, 熱流板.Text)
        '設定気温
        If 設定気温.Text = "" Then
            設定気温.Text = 0
        End If
        PrintLine(outFile, 設定気温.Text)
        '蒸発比率
        If 蒸発比率.Text = "" Then
            蒸発比率.Text = 0
        End If
        PrintLine(outFile, 蒸発比率.Text)
        'ラジオボタンの表のデータ
        If RadioButton1.Checked = SCode Then
            ' A flag is written as "0" when the option is selected and "1" when it is not. For
            ' example, RadioButton1 selected, RadioButton2 not selected and CheckBox1 checked give
            ' the lines "0", "1", "0". MenuItem23 decodes the same mapping.
            PrintLine(outFile, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(outFile, "1")
        End If
        'ラジオボタンの裏のデータ
        If RadioButton2.Checked = SCode Then
            PrintLine(outFile, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(outFile, "1")
        End If
        'ラジオボタンのチェックボックスのデータ
        If CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked Then
            PrintLine(outFile, "0")
        ElseIf CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            PrintLine(outFile, "1")
        End If

        ' Closing the file number flushes the written lines. Close then shuts this form.
        FileClose(outFile)
        Close()
    End Sub

    ''' <summary>
    ''' Repeats Button3_Click step for step from the menu. Any change to the FogData.ini layout must
    ''' be made in both handlers to keep them alike.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim SCode As Boolean
        SCode = True

        Dim outFile As Integer
        outFile = VB.FreeFile
        FileOpen(outFile, "FogData.ini", OpenMode.Output)

        '床面積
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(outFile, 床面積.Text)
        '壁面積
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(outFile, 壁面積.Text)
        '透過率
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(outFile, 透過率.Text)
        '反射率
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(outFile, 反射率.Text)
        '貫流率
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(outFile, 貫流率.Text)
        '外気乾球温度
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(outFile, 外乾球.Text)
        '外気湿球温度
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(outFile, 外湿球.Text)
        '外気日射量
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(outFile, 外日射.Text)
        '内気乾球温度
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(outFile, 内乾球.Text)
        '内気湿球温度
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(outFile, 内湿球.Text)
        '熱流板
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(outFile, 熱流板.Text)
        '設定気温
        If 設定気温.Text = "" Then
            設定気温.Text = 0
        End If
        PrintLine(outFile, 設定気温.Text)
        '蒸発比率
        If 蒸発比率.Text = "" Then
            蒸発比率.Text = 0
        End If
        PrintLine(outFile, 蒸発比率.Text)
        'ラジオボタンの表のデータ
        If RadioButton1.Checked = SCode Then
            PrintLine(outFile, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(outFile, "1")
        End If
        'ラジオボタンの裏のデータ
        If RadioButton2.Checked = SCode Then
            PrintLine(outFile, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(outFile, "1")
        End If
        'ラジオボタンのチェックボックスのデータ
        If CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked Then
            PrintLine(outFile, "0")
        ElseIf CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            PrintLine(outFile, "1")
        End If

        FileClose(outFile)
        Close()
    End Sub

    ''' <summary>
    ''' Raised on every change of CheckBox2, including changes made by MenuItem17 or MenuItem20. It
    ''' sets TopMost to match and marks exactly one of the two menu items.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked Then
            TopMost = True
            MenuItem17.Checked = True
            MenuItem20.Checked = False
        ElseIf CheckBox2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            TopMost = False
            MenuItem17.Checked = False
            MenuItem20.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the measured and computed fields but keeps 床面積, 壁面積, 透過率, 反射率, 貫流率 and 蒸発比率. 熱流板 goes
    ''' back to "0" rather than blank.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        熱流板.Text = "0"
        内乾球1.Text = ""
        内湿度1.Text = ""
        蒸発量1.Text = ""
        設定気温.Text = ""
        噴霧量.Text = ""
        純放射.Text = ""
        必要蒸発.Text = ""
        不足蒸発.Text = ""
        相対湿度差.Text = ""
    End Sub

    ''' <summary>
    ''' Full reset. Every field listed goes blank except 貫流率, 透過率, 反射率 and 蒸発比率, which get fixed
    ''' default texts, and 熱流板, which becomes "0".
    ''' </summary>
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        床面積.Text = ""
        壁面積.Text = ""
        貫流率.Text = "5.8"
        透過率.Text = "0.70"
        反射率.Text = "0.15"
        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        熱流板.Text = "0"
        内乾球1.Text = ""
        内湿度1.Text = ""
        蒸発量1.Text = ""
        設定気温.Text = ""
        蒸発比率.Text = "1.0"
        噴霧量.Text = ""
        純放射.Text = ""
        必要蒸発.Text = ""
        不足蒸発.Text = ""
        相対湿度差.Text = ""
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        MenuItem17.Checked = True
        MenuItem20.Checked = False
        TopMost = True
        ' Setting CheckBox2 last raises CheckBox2_CheckedChanged when the state actually changes.
        ' That handler reapplies the same TopMost value and check marks, so both paths end in the
        ' same state.
        CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub

    ''' <summary>
    ''' Mirror of MenuItem17_Click for leaving always-on-top mode.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        MenuItem17.Checked = False
        MenuItem20.Checked = True
        TopMost = False
        CheckBox2.CheckState = System.Windows.Forms.CheckState.Unchecked
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Dim legendini As Integer
        legendini = VB.FreeFile
        ' legend.ini is overwritten with the single line "0" and closed before the legend form is
        ' created.
        FileOpen(legendini, "legend.ini", OpenMode.Output)
        PrintLine(legendini, "0")
        FileClose(legendini)

        Dim legend1 As New legend
        ' Each click shows a new, non-modal legend window, and earlier ones stay open.
        legend1.Show()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' Opens whatever HelpProvider1.HelpNamespace points to, with this form as the owner.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Loads a file in MenuItem22's layout. The three flag lines come first, then 床面積 through 蒸発比率
    ''' at data(3) to data(15).
    ''' </summary>
    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Try
            Dim ret As DialogResult = OpenFileDialog1.ShowDialog()
            ' Cancel leaves every control unchanged, and no file is opened.
            If ret = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim num As Integer = FreeFile()
            ' data(16) has 17 slots, indexes 0 to 16. A sixteen-line file from MenuItem22 fills 0
            ' to 15, so the last slot is spare.
            Dim data(16) As Object
            Dim i As Integer = 0

            FileOpen(num, OpenFileDialog1.FileName, OpenMode.Input)

            Do Until EOF(num)
                ' Each line is stored as a String. The comparisons below convert it to a number at
                ' run time because Option Strict is Off.
                Dim tmp As String = LineInput(num)
                data(i) = tmp
                i += 1
            Loop
            FileClose(num)

            ' Only 0 and 1 change a control. Any other numeric value leaves the option as it was,
            ' and the text fields are still assigned.
            If data(0) = 0 Then
                RadioButton1.Checked = True
            ElseIf data(0) = 1 Then
                RadioButton1.Checked = False
            End If
            If data(1) = 0 Then
                RadioButton2.Checked = True
            ElseIf data(1) = 1 Then
                RadioButton2.Checked = False
            End If
            If data(2) = 0 Then
                CheckBox1.CheckState = Windows.Forms.CheckState.Checked
            ElseIf data(2) = 1 Then
                CheckBox1.CheckState = Windows.Forms.CheckState.Unchecked
            End If
            床面積.Text = data(3)
            壁面積.Text = data(4)
            透過率.Text = data(5)
            反射率.Text = data(6)
            貫流率.Text = data(7)
            外乾球.Text = data(8)
            外湿球.Text = data(9)
            外日射.Text = data(10)
            内乾球.Text = data(11)
            内湿球.Text = data(12)
            熱流板.Text = data(13)
            設定気温.Text = data(14)
            蒸発比率.Text = data(15)
        Catch
            ' Any failure ends up here, including a bad line or too many lines. Controls already
            ' assigned before the failure keep their new values. A file left open by a failed read
            ' is closed.
            FileClose()
            MsgBox("開こうとしているファイルに異常があります。" + vbCrLf + "確認してください。", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same values as Button3_Click, but to a file the user picks and with the three
    ''' flags first so MenuItem23 reads them back. Unlike Button3_Click, the form stays open. Cancel
    ''' writes nothing.
    ''' </summary>
    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Dim SCode As Boolean
        SCode = True

        Dim ret As DialogResult = SaveFileDialog1.ShowDialog()
        If ret = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim num As Integer = FreeFile()
        ' OpenMode.Output replaces any existing content of the chosen file.
        FileOpen(num, SaveFileDialog1.FileName, OpenMode.Output)

        'ラジオボタンの表のデータ
        If RadioButton1.Checked = SCode Then
            PrintLine(num, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(num, "1")
        End If
        'ラジオボタンの裏のデータ
        If RadioButton2.Checked = SCode Then
            PrintLine(num, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(num, "1")
        End If
        'ラジオボタンのチェックボックスのデータ
        If CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked Then
            PrintLine(num, "0")
        ElseIf CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            PrintLine(num, "1")
        End If

        '床面積
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(num, 床面積.Text)
        '壁面積
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(num, 壁面積.Text)
        '透過率
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(num, 透過率.Text)
        '反射率
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(num, 反射率.Text)
        '貫流率
        If 貫流率.Text = "" Then
            貫流率.Text = 0
        End If
        PrintLine(num, 貫流率.Text)
        '外気乾球温度
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(num, 外乾球.Text)
        '外気湿球温度
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(num, 外湿球.Text)
        '外気日射量
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(num, 外日射.Text)
        '内気乾球温度
        If 内乾球.Text = "" Then
            内乾球.Text = 0
        End If
        PrintLine(num, 内乾球.Text)
        '内気湿球温度
        If 内湿球.Text = "" Then
            内湿球.Text = 0
        End If
        PrintLine(num, 内湿球.Text)
        '熱流板
        If 熱流板.Text = "" Then
            熱流板.Text = 0
        End If
        PrintLine(num, 熱流板.Text)
        '設定気温
        If 設定気温.Text = "" Then
            設定気温.Text = 0
        End If
        PrintLine(num, 設定気温.Text)
        '蒸発比率
        If 蒸発比率.Text = "" Then
            蒸発比率.Text = 0
        End If
        PrintLine(num, 蒸発比率.Text)
        ' Closing the file number flushes the lines. Blank boxes on the form now show 0, as in
        ' Button3_Click.
        FileClose(num)
    End Sub

    ''' <summary>
    ''' Shows a new FogTime window without waiting for it, so each click opens another one.
    ''' </summary>
    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        Dim FT As New FogTime
        FT.Show()
    End Sub
End Class
