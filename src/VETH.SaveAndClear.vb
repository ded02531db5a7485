' Saves the form's inputs to VETHData.ini and resets the outside-condition fields. The two save
' handlers, one on Button2 and one on MenuItem5, run the same steps in the same order. Each writes
' eleven text values, one per line, with blanks replaced by 0. It then writes one 0/1 line for
' each of four radio buttons and closes the form. The two reset handlers, one on Button3 and one
' on MenuItem7, blank the outside-condition and result fields and put numeric defaults into two
' inputs.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class VETH
    Inherits System.Windows.Forms.Form

#Region "データ入力"

    ''' <summary>
    ''' Writes fifteen lines in a fixed order: eleven field values followed by four radio flags. The
    ''' line order is the file layout, so adding, removing or reordering a write changes what each
    ''' line means.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim tome As Boolean = True
        Dim No As Integer
        ' FreeFile returns an unused file number. OpenMode.Output creates the file or empties an
        ' existing one. The relative path is resolved against the process's current directory.
        No = FreeFile()

        FileOpen(No, "VETHData.ini", OpenMode.Output)

        ' A blank field is also set to 0 on screen, so the form shows the value that was saved.
        ' The integer 0 becomes the text "0" through implicit conversion.
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(No, 床面積.Text)
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(No, 壁面積.Text)
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(No, 透過率.Text)
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(No, 反射率.Text)
        If 熱貫流率.Text = "" Then
            熱貫流率.Text = 0
        End If
        PrintLine(No, 熱貫流率.Text)
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(No, 外乾球.Text)
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(No, 外湿球.Text)
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(No, 外日射.Text)
        If 地表伝熱量.Text = "" Then
            地表伝熱量.Text = 0
        End If
        PrintLine(No, 地表伝熱量.Text)
        If AC.Text = "" Then
            AC.Text = 0
        End If
        PrintLine(No, AC.Text)
        If 間隔.Text = "" Then
            間隔.Text = 0
        End If
        PrintLine(No, 間隔.Text)

        If RadioButton1.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton2.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton3.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton3.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton4.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton4.Checked = False Then
            PrintLine(No, "1")
        End If

        ' FileClose flushes the output and frees the file number before the form closes. Without
        ' it, the file could be left incomplete.
        FileClose(No)

        Me.Close()
    End Sub

#End Region

#Region "データ入力2"

    ''' <summary>
    ''' Repeats the Button2 save step for step from the menu. Both handlers must be edited together,
    ''' or the file layout will depend on which control saved it.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim tome As Boolean = True
        Dim No As Integer
        No = FreeFile()

        FileOpen(No, "VETHData.ini", OpenMode.Output)

        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(No, 床面積.Text)
        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(No, 壁面積.Text)
        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(No, 透過率.Text)
        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(No, 反射率.Text)
        If 熱貫流率.Text = "" Then
            熱貫流率.Text = 0
        End If
        PrintLine(No, 熱貫流率.Text)
        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(No, 外乾球.Text)
        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(No, 外湿球.Text)
        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(No, 外日射.Text)
        If 地表伝熱量.Text = "" Then
            地表伝熱量.Text = 0
        End If
        PrintLine(No, 地表伝熱量.Text)
        If AC.Text = "" Then
            AC.Text = 0
        End If
        PrintLine(No, AC.Text)
        If 間隔.Text = "" Then
            間隔.Text = 0
        End If
        PrintLine(No, 間隔.Text)

        If RadioButton1.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton2.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton3.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton3.Checked = False Then
            PrintLine(No, "1")
        End If

        If RadioButton4.Checked = tome Then
            PrintLine(No, "0")
        ElseIf RadioButton4.Checked = False Then
            PrintLine(No, "1")
        End If

        FileClose(No)
        Me.Close()
    End Sub

#End Region

#Region "リセット"

    '画面数値初期化
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        外飽和水蒸気圧.Text = ""
        外水蒸気圧.Text = ""
        外湿度.Text = ""
        外絶対湿度.Text = ""
        外比容積.Text = ""
        外エンタルピー.Text = ""
        純放射.Text = ""
        外乾.Text = ""
        外湿.Text = ""
        外相湿.Text = ""
        ' Most fields go back to blank, but 地表伝熱量 becomes "0" and 間隔 becomes "1.0" so that both
        ' start from a number. The areas, rates and AC are left unchanged.
        TextBox1.Text = ""
        地表伝熱量.Text = "0"
        室内純放射.Text = ""
        間隔.Text = "1.0"
    End Sub

#End Region

#Region "再計算"
    ''' <summary>
    ''' Performs the same reset as Button3 from the menu and recalculates nothing. Keep the two
    ''' lists identical so both controls leave the form in the same state.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        外乾球.Text = ""
        外湿球.Text = ""
        外日射.Text = ""
        外飽和水蒸気圧.Text = ""
        外水蒸気圧.Text = ""
        外湿度.Text = ""
        外絶対湿度.Text = ""
        外比容積.Text = ""
        外エンタルピー.Text = ""
        純放射.Text = ""
        外乾.Text = ""
        外湿.Text = ""
        外相湿.Text = ""
        TextBox1.Text = ""
        地表伝熱量.Text = "0"
        室内純放射.Text = ""
        間隔.Text = "1.0"
    End Sub
#End Region

    '外湿球
    '外乾球
    '外日射
    '透過率
    '反射率
    '壁面積
    '床面積
    '間隔
    '地表伝熱量
    '熱貫流率
    '外湿度
    '室内純放射
    '外絶対湿度
    '外乾
    '外湿
    '外水蒸気圧
    '外相湿
    '外飽和水蒸気圧
    '外比容積
    '純放射
    '外エンタルピー
End Class
