' Saves the form's inputs to FogData.ini in the working directory when the form closes, and
' restores them when it loads. The file holds one value per line in a fixed order: thirteen text
' fields, then three flags, where "0" means checked and "1" means unchecked. Fog_Load and
' Fog_Closed must list the fields in the same order. Fog_Load also ends the program if another
' copy is running, and it lays out the chart and sets up the print and file dialogs. Button2
' clears the measured inputs and the results.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Fog
    Inherits System.Windows.Forms.Form

    Friend WithEvents 床面積 As System.Windows.Forms.TextBox
    Friend WithEvents 外湿球 As System.Windows.Forms.TextBox
    Friend WithEvents 外乾球 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An ActiveX chart whose series markers, lines, plot rectangle and legend are set once in
    ''' Fog_Load.
    ''' </summary>
    Friend WithEvents MSChart1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents 壁面積 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Clears the outside and inside readings and every result box. 熱流板 goes back to "0" instead of
    ''' empty. The building fields (床面積, 壁面積, 透過率, 反射率, 貫流率) and 蒸発比率 keep their values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        '10-22修正 With文削除


        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        内乾球.Text = ""
        内湿球.Text = ""
        熱流板.Text = "0"
        '計算結果リセット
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


    Private Sub Fog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '保存した予測データの読込
        Dim i As Integer
        ' Holds indices 0 to 16, so up to 17 lines. Fog_Closed writes 16 lines.
        Dim aa(16) As Object
        Dim file As Integer
        Dim rc As String
        Dim MyName As String
        Dim IsAlreadyRunning() As System.Diagnostics.Process


        'テキストの読込
        i = 0
        ' Without FogData.ini, as on a first start elsewhere, the form keeps its designed inputs.
        If Dir("FogData.ini") <> "" Then
            file = FreeFile()
            FileOpen(file, "FogData.ini", OpenMode.Input)
            ' Each line goes into the next slot, so aa(k) is the k-th value Fog_Closed wrote.
            Do Until EOF(file)
                rc = LineInput(file)
                aa(i) = rc
                i = i + 1
            Loop
            FileClose(file)
            '格納
            床面積.Text = aa(0)
            壁面積.Text = aa(1)
            透過率.Text = aa(2)
            反射率.Text = aa(3)
            貫流率.Text = aa(4)
            外乾球.Text = aa(5)
            外湿球.Text = aa(6)
            外日射.Text = aa(7)
            内乾球.Text = aa(8)
            内湿球.Text = aa(9)
            熱流板.Text = aa(10)
            設定気温.Text = aa(11)
            蒸発比率.Text = aa(12)
            ' With Option Strict Off, the string read from the file is compared with 0 as a
            ' number. "0" checks the button, "1" unchecks it, and any other value leaves the
            ' designer state.
            If aa(13) = 0 Then
                RadioButton1.Checked = True
            ElseIf aa(13) = 1 Then
                RadioButton1.Checked = False
            End If
            If aa(14) = 0 Then
                RadioButton2.Checked = True
            ElseIf aa(14) = 1 Then
                RadioButton2.Checked = False
            End If
            If aa(15) = 0 Then
                CheckBox1.CheckState = CheckState.Checked 'チェック
            ElseIf aa(15) = 1 Then
                CheckBox1.CheckState = CheckState.Unchecked 'チェックはずし
            End If
            ' The handlers of the flags set above clear 外日射 and reset 熱流板, so both are read again.
            外日射.Text = aa(7)
            熱流板.Text = aa(10)
        End If


        '====================2重起動チェック=====================
        '自分自身のプロセス名を取得
        MyName = System.Diagnostics.Process.GetCurrentProcess().ProcessName
        'すべてのプロセス((自分自身も含まれている)
        IsAlreadyRunning = System.Diagnostics.Process.GetProcessesByName(MyName)
        ' The list includes this process, so its upper bound is 0 when only one copy is running.
        ' With two copies it is 1, so the message shows and End stops the program. By then the
        ' saved inputs have already been loaded.
        If UBound(IsAlreadyRunning) <> 0 Then
            MsgBox("二重起動です。", MsgBoxStyle.Exclamation)
            End
        End If
        '=================================================================


        '              Chart軸レイアウト処理
        Dim c As Object
        Dim Cht As AxMSChart20Lib.AxMSChart
        ' Hides every series' markers and connecting lines.
        For Each c In MSChart1.Plot.SeriesCollection
            c.SeriesMarker.Show = False
            c.ShowLine = False
        Next c
        Cht = MSChart1
        'Chartの四隅の座標を指定する 
        Cht.Plot.AutoLayout = False
        Cht.Plot.LocationRect.Min.X = 0
        Cht.Plot.LocationRect.Min.Y = 0
        Cht.Plot.LocationRect.Max.X = 8030
        Cht.Plot.LocationRect.Max.Y = 6110
        Cht.Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeTopRight

        Cht.Plot.UniformAxis = False

        Cht.Legend.Location.Visible = False

        ' Drops the local alias. MSChart1 still holds the chart.
        Cht = Nothing


        'プリントダイアログボックスの設定
        PrintDialog1.Document = PrintDocument1

        ' Both dialogs list text files first and all files second.
        OpenFileDialog1.Filter = _
        "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"
        SaveFileDialog1.Filter = _
       "テキストファイル(*.txt)|*.txt|すべてファイル(*.*)|*.*"

    End Sub

    Private Sub Fog_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed


        '入力データの保存

        Dim file As Integer

        file = FreeFile()
        ' Output mode creates or overwrites FogData.ini, so only the values written here remain.
        FileOpen(file, "FogData.ini", OpenMode.Output)
        If 床面積.Text = "" Then
            床面積.Text = 0
            PrintLine(file, 床面積.Text)
        Else
            PrintLine(file, 床面積.Text)
        End If
        If 壁面積.Text = "" Then
            壁面積.Text = 0
            PrintLine(file, 壁面積.Text)
        Else
            PrintLine(file, 壁面積.Text)
        End If
        If 透過率.Text = "" Then
            透過率.Text = 0
            PrintLine(file, 透過率.Text)
        Else
            PrintLine(file, 透過率.Text)
        End If
        If 反射率.Text = "" Then
            反射率.Text = 0
            PrintLine(file, 反射率.Text)
        Else
            PrintLine(file, 反射率.Text)
        End If
        If 貫流率.Text = "" Then
            貫流率.Text = 0
            PrintLine(file, 貫流率.Text)
        Else
            PrintLine(file, 貫流率.Text)
        End If
        If 外乾球.Text = "" Then
            外乾球.Text = 0
            PrintLine(file, 外乾球.Text)
        Else
            PrintLine(file, 外乾球.Text)
        End If
        If 外湿球.Text = "" Then
            外湿球.Text = 0
            PrintLine(file, 外湿球.Text)
        Else
            PrintLine(file, 外湿球.Text)
        End If
        If 外日射.Text = "" Then
            外日射.Text = 0
            PrintLine(file, 外日射.Text)
        Else
            PrintLine(file, 外日射.Text)
        End If
        If 内乾球.Text = "" Then
            内乾球.Text = 0
            PrintLine(file, 内乾球.Text)
        Else
            PrintLine(file, 内乾球.Text)
        End If
        If 内湿球.Text = "" Then
            内湿球.Text = 0
            PrintLine(file, 内湿球.Text)
        Else
            PrintLine(file, 内湿球.Text)
        End If
        If 熱流板.Text = "" Then
            熱流板.Text = 0
            PrintLine(file, 熱流板.Text)
        Else
            PrintLine(file, 熱流板.Text)
        End If
        If 設定気温.Text = "" Then
            設定気温.Text = 0
            PrintLine(file, 設定気温.Text)
        Else
            PrintLine(file, 設定気温.Text)
        End If
        If 蒸発比率.Text = "" Then
            蒸発比率.Text = 0
            PrintLine(file, 蒸発比率.Text)
        Else
            PrintLine(file, 蒸発比率.Text)
        End If
        ' The flags use the inverted code Fog_Load reads: a checked control writes "0" and an
        ' unchecked one writes "1".
        If RadioButton1.Checked = True Then
            PrintLine(file, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(file, "1")
        End If

        If RadioButton2.Checked = True Then
            PrintLine(file, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(file, "1")
        End If
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(file, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(file, "1")
        End If
        FileClose(file)

    End Sub
End Class
