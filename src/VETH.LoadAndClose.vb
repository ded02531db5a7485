' Restores the form's inputs from VETHData.ini when it loads and writes them back when it closes,
' so entries carry over between runs. The load handler reads the file line by line into an array
' whose order matches what the close handler writes: eleven text fields, then one 0/1 flag per
' radio button. After that it stops a second running copy, gives the chart a fixed layout and
' binds the print and file dialogs. The four CheckedChanged handlers switch which inputs are shown
' and where they sit. Two of them also overwrite field values, so they share state with both the
' load and save paths.
Imports MSChart20Lib
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class VETH
    Inherits System.Windows.Forms.Form

    Private Sub VETH_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f As Integer = FreeFile()
        ' Slots 0 to 15 each hold one file line, and count always points at the next free slot.
        Dim data(15) As Object
        Dim count As Integer = 0
        ' Without VETHData.ini, as on a first start elsewhere, the form keeps its designed inputs.
        ' The line order has to match what VETH_Closed writes, indices 0 to 14.
        If Dir("VETHData.ini") <> "" Then
            FileOpen(f, "VETHData.ini", OpenMode.Input)
            Do While Not EOF(f)
                Dim buf As String
                buf = LineInput(f)
                data(count) = buf
                count = count + 1
            Loop
            FileClose(f)
            'テキストボックスとかに適用
            床面積.Text = data(0)
            壁面積.Text = data(1)
            透過率.Text = data(2)
            反射率.Text = data(3)
            熱貫流率.Text = data(4)
            外乾球.Text = data(5)
            外湿球.Text = data(6)
            外日射.Text = data(7)
            地表伝熱量.Text = data(8)
            AC.Text = data(9)
            間隔.Text = data(10)
            ' Setting Checked raises that button's CheckedChanged handler, which may rearrange the
            ' layout and overwrite fields loaded above: RadioButton2's handler clears 外日射, which is
            ' read again after them, and RadioButton3's sets 壁面積 to 1. Only "0" lines act here; "1"
            ' sets Checked to False, which checks no other button.
            Select Case data(11)
                Case 0
                    RadioButton1.Checked = True
                Case 1
                    RadioButton1.Checked = False
            End Select
            Select Case data(12)
                Case 0
                    RadioButton2.Checked = True
                Case 1
                    RadioButton2.Checked = False
            End Select
            Select Case data(13)
                Case 0
                    RadioButton3.Checked = True
                Case 1
                    RadioButton3.Checked = False
            End Select
            Select Case data(14)
                Case 0
                    RadioButton4.Checked = True
                Case 1
                    RadioButton4.Checked = False
            End Select
            外日射.Text = data(7)
        End If
        Dim exeName As String
        '実行ファイル名から拡張子抜き
        exeName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        '二重起動のチェック
        If UBound(System.Diagnostics.Process.GetProcessesByName(exeName)) <> 0 Then
            MsgBox("二重起動です。", MsgBoxStyle.Exclamation)
            End
        End If
        For Each Ser As Object In MSChart1.Plot.SeriesCollection
            Ser.SeriesMarker.Show = False
            Ser.ShowLine = False
        Next
        ' With AutoLayout off, the chart uses the fixed plot rectangle below, 0 to 8620 by 0 to
        ' 7300, instead of sizing the plot itself. The legend is placed top right but kept hidden.
        With MSChart1
            .Plot.AutoLayout = False
            .Plot.LocationRect.Min.X = 0
            .Plot.LocationRect.Min.Y = 0
            .Plot.LocationRect.Max.X = 8620
            .Plot.LocationRect.Max.Y = 7300
            .Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeTopRight
            .Plot.UniformAxis = False
            .Legend.Location.Visible = False
        End With
        ' Printing goes through PrintDocument1, and both file dialogs offer .txt first with an
        ' all-files fallback.
        PrintDialog1.Document = PrintDocument1
        OpenFileDialog1.Filter = "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"
        SaveFileDialog1.Filter = "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"
    End Sub

    ''' <summary>
    ''' Output mode replaces the whole file, and the relative name resolves against the current
    ''' directory, as it does in VETH_Load.
    ''' </summary>
    Private Sub VETH_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'フォームを閉じる時にテキストボックスの中身をファイルに保存する
        Dim f As Integer = FreeFile()
        FileOpen(f, "VETHData.ini", OpenMode.Output)
        ' An empty box is first set to 0, so every saved field line is numeric; this also changes
        ' the box's visible text as the form closes.
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(f, 床面積.Text)
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(f, 壁面積.Text)
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(f, 透過率.Text)
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(f, 反射率.Text)
        If 熱貫流率.Text = "" Then
            熱貫流率.Text = 0
        End If
        PrintLine(f, 熱貫流率.Text)
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(f, 外乾球.Text)
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(f, 外湿球.Text)
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(f, 外日射.Text)

        If 地表伝熱量.Text = "" Then
            地表伝熱量.Text = 0
        End If
        PrintLine(f, 地表伝熱量.Text)

        If AC.Text = "" Then
            AC.Text = 0
        End If
        PrintLine(f, AC.Text)

        If 間隔.Text = "" Then
            間隔.Text = 0
        End If
        PrintLine(f, 間隔.Text)

        ' Each button writes exactly one line, 0 when checked and 1 otherwise, which matches the
        ' Case 0 and Case 1 tests in VETH_Load.
        If RadioButton1.Checked = True Then
            PrintLine(f, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(f, "1")
        End If

        If RadioButton2.Checked = True Then
            PrintLine(f, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(f, "1")
        End If

        If RadioButton3.Checked = True Then
            PrintLine(f, "0")
        ElseIf RadioButton3.Checked = False Then
            PrintLine(f, "1")
        End If

        If RadioButton4.Checked = True Then
            PrintLine(f, "0")
        ElseIf RadioButton4.Checked = False Then
            PrintLine(f, "1")
        End If

        FileClose(f)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it is cleared. None of
    ''' these handlers test Checked, so each layout change and value reset also runs when its button
    ''' is unchecked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label3.Visible = True
        Label11.Visible = True
        Label12.Visible = True
        Label3.Text = "温室外日射量（W/m^2）"
        反射率.Visible = True
        透過率.Visible = True
        Label31.Location = New System.Drawing.Point(8, 112)
        熱貫流率.Location = New System.Drawing.Point(16, 128)
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        GroupBox3.Text = "温室内外環境"
        Label11.Visible = False
        Label12.Visible = False
        Label3.Text = "温室内吸収日射量（W/m^2）"
        外日射.Text = ""
        反射率.Visible = False
        透過率.Visible = False
        ' Label31 and 熱貫流率 move from y 112 and 128 to y 64 and 80, which is 48 pixels up and the
        ' reverse of the placement RadioButton1 sets.
        Label31.Location = New System.Drawing.Point(8, 64)
        熱貫流率.Location = New System.Drawing.Point(16, 80)
    End Sub

    ''' <summary>
    ''' This mode fixes 壁面積 at 1 and hides it, while Label5 shows the cover-to-floor ratio caption.
    ''' VETH_Closed then saves that 1 as the wall-area line.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Label6.Visible = False
        Label5.Visible = True
        Label5.Text = "被覆面積／床面積比"
        床面積.Visible = True
        壁面積.Text = "1"
        壁面積.Visible = False
    End Sub

    ''' <summary>
    ''' Shows both area boxes with their square-metre captions again, but leaves 壁面積 holding
    ''' whatever value it had, such as the 1 set by RadioButton3.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Label6.Visible = True
        Label5.Visible = True
        Label5.Text = "床面積（m^2）"
        Label6.Text = "被覆面積（m^2）"
        床面積.Visible = True
        壁面積.Visible = True
    End Sub
End Class
