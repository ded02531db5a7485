' Menu and button handlers for the VETH form, plus a module of shared globals. The always-on-top
' checkbox and menu items 20 and 22 are kept in step, and edit commands are sent to the focused
' control as keystrokes. Print, Button5 and preview all drive PrintDocument1, whose PrintPage
' handler draws the chart image with a summary of the inputs. A plain text file of fourteen lines
' saves and restores the form: four radio flags, then ten values, read back by position in the
' same order. Option Strict Off lets the loader compare file lines with numbers and lets the saver
' assign 0 to Text.
Option Strict Off
Option Explicit On 
Imports System.Runtime.InteropServices.Marshal
Partial Public Class VETH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler and the two menu handlers below mirror each other. Setting CheckBox1.CheckState
    ''' from a menu raises this event again, which repeats the same assignments. In the
    ''' Indeterminate state neither branch runs, so nothing changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            TopMost = True
            MenuItem20.Checked = True
            MenuItem22.Checked = False
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            TopMost = False
            MenuItem22.Checked = True
            MenuItem20.Checked = False
        End If
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        ' SendKeys targets whichever control has focus when the menu closes, so these edit items
        ' act on the active text box.
        SendKeys.Send("^Z")
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        SendKeys.Send("^C")
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        SendKeys.Send("^X")
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        SendKeys.Send("^V")
    End Sub

    ''' <summary>
    ''' Draws one page: the chart image at (100,100) at its own size, then two text columns with
    ''' headings at y=620 and x=100 and x=320. HasMorePages is never set, so printing stops after
    ''' this page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim RadioFlag As Boolean = True
        ' The bitmap matches the chart size, so DrawToBitmap copies the client area at 1:1.
        Dim bmp As New Bitmap(MSChart1.Width, MSChart1.Height)
        MSChart1.DrawToBitmap(bmp, MSChart1.ClientRectangle)
        e.Graphics.DrawImage(bmp, 100, 100)
        Dim fontMincho As New Font("MS 明朝", 10)
        Dim font20 As New Font("MS ゴシック", 14)

        e.Graphics.DrawString("温室条件", font20, Brushes.Black, 100, 620)
        e.Graphics.DrawString("床面積:" & 床面積.Text & " m^2" & vbCrLf & "被覆面積:" & 壁面積.Text & " m^2" & vbCrLf & "日射透過率:" & 透過率.Text & vbCrLf & "床面日射反射率:" & 反射率.Text & vbCrLf & "熱貫流率:" & 熱貫流率.Text & " W/m^2/K", fontMincho, Brushes.Black, 100, 645)

        e.Graphics.DrawString("温室内外環境", font20, Brushes.Black, 320, 620)
        ' The two branches differ only in the label for the 外日射 value. If neither radio button is
        ' checked, the right column shows only its heading.
        If RadioButton1.Checked = RadioFlag Then
            e.Graphics.DrawString("温室外日射量:" & 外日射.Text & " W/m^2" & vbCrLf & "温室内純放射量:" & 純放射.Text & vbCrLf & "温室内地表伝熱量:" & 地表伝熱量.Text & " W/m^2" & vbCrLf & vbCrLf & "温室外乾球温度:" & 外乾球.Text & " ℃" & vbCrLf & "温室外湿球温度:" & 外湿球.Text & " ℃" & vbCrLf & "温室外相対湿度:" & 外相湿.Text, fontMincho, Brushes.Black, 320, 645)
        ElseIf RadioButton2.Checked = RadioFlag Then
            e.Graphics.DrawString("温室内吸収日射量:" & 外日射.Text & " W/m^2" & vbCrLf & "温室内純放射量:" & 純放射.Text & vbCrLf & "温室内地表伝熱量:" & 地表伝熱量.Text & " W/m^2" & vbCrLf & vbCrLf & "温室外乾球温度:" & 外乾球.Text & " ℃" & vbCrLf & "温室外湿球温度:" & 外湿球.Text & " ℃" & vbCrLf & "温室外相対湿度:" & 外相湿.Text, fontMincho, Brushes.Black, 320, 645)
        End If
        ' The bitmap and fonts are created again for each page, so they are disposed here to
        ' release GDI handles.
        bmp.Dispose()
        fontMincho.Dispose()
        font20.Dispose()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Try
            ' The preview builds its pages through PrintDocument1_PrintPage, so chart errors also
            ' show up here as the printer message.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' A failure while rendering a preview page also lands here, because the preview calls
            ' the PrintPage handler.
            MsgBox("印刷プレビューのためのドキュメントをロード中にエラーが発生しました。" & ControlChars.CrLf & "プリンタが接続されているか確認してください。", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' New DialogResult starts as None and is overwritten at once by the dialog result.
        Dim DialogResult1 As New DialogResult
      
        DialogResult1 = PrintDialog1.ShowDialog

        'ダイアログボックスでOKがクリックされたときのみ印刷
        If DialogResult1 = DialogResult.OK Then
            ' StandardPrintController prints without the progress window that the default
            ' controller shows.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        MenuItem20.Checked = True
        MenuItem22.Checked = False
        TopMost = True
        CheckBox1.CheckState = CheckState.Checked
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        MenuItem22.Checked = True
        MenuItem20.Checked = False
        TopMost = False
        CheckBox1.CheckState = CheckState.Unchecked
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Help.ShowHelp(Me, HelpCHM.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Clears the input and result fields. 地表伝熱量, 熱貫流率, AC, 間隔, 透過率 and 反射率 are reset to default
    ''' values rather than blank. The radio buttons are left as they are.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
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
        床面積.Text = ""
        壁面積.Text = ""
        熱貫流率.Text = "5.8"
        AC.Text = "1.0"
        間隔.Text = "1.0"
        透過率.Text = "0.70"
        反射率.Text = "0.15"
        室内純放射.Text = ""
    End Sub

    ''' <summary>
    ''' Same flow as MenuItem3_Click, so a change to printing behaviour must be made in both
    ''' handlers.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim DialogResult1 As New DialogResult
        DialogResult1 = PrintDialog1.ShowDialog

        'ダイアログボックスでOKがクリックされたときのみ印刷
        If DialogResult1 = DialogResult.OK Then
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        '凡例入力（MenuItem19）
        Dim FileHandle As Integer = FreeFile()
        ' The relative path resolves against the current working directory. Output mode truncates
        ' the file to the single line "0", and this happens before the legend form is created.
        FileOpen(FileHandle, "legend.ini", OpenMode.Output)

        'データを書き込む
        PrintLine(FileHandle, "0")

        'ファイルを閉じる
        FileClose(FileHandle)

        Dim legend1 As New legend
        legend1.Show()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Try
            ' ダイアログボックスを開く
            Dim result As DialogResult = OpenFileDialog1.ShowDialog()
            ' キャンセルされた場合
            If (result = DialogResult.Cancel) Then
                Exit Sub
            End If

            Dim FileHandle As Integer = FreeFile()

            '順に追加
            Dim key(14) As Object
            Dim i As Integer = 0
            Dim s As String

            FileOpen(FileHandle, OpenFileDialog1.FileName, OpenMode.Input)
            Do Until EOF(FileHandle)
                s = LineInput(FileHandle)
                key(i) = s
                i = i + 1
            Loop

            'ファイルを閉じる
            FileClose(FileHandle)

            ' Under Option Strict Off, the string "0" is converted to a number for the comparison.
            ' For example, a line "1" unchecks RadioButton1, while a non-numeric line throws
            ' InvalidCastException and goes to the Catch.
            If key(0) = 0 Then
                RadioButton1.Checked = True
            ElseIf key(0) = 1 Then
                RadioButton1.Checked = False
            End If

            If key(1) = 0 Then
                RadioButton2.Checked = True
            ElseIf key(1) = 1 Then
                RadioButton2.Checked = False
            End If

            If key(2) = 0 Then
                RadioButton3.Checked = True
            ElseIf key(2) = 1 Then
                RadioButton3.Checked = False
            End If

            If key(3) = 0 Then
                RadioButton4.Checked = True
            ElseIf key(3) = 1 Then
                RadioButton4.Checked = False
            End If

            床面積.Text = key(4)
            壁面積.Text = key(5)
            透過率.Text = key(6)
            反射率.Text = key(7)
            熱貫流率.Text = key(8)
            外乾球.Text = key(9)
            外湿球.Text = key(10)
            外日射.Text = key(11)
            AC.Text = key(12)
            間隔.Text = key(13)
        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen, which releases
            ' the handle if reading failed partway.
            FileClose()
            MsgBox("開こうとしているファイルに異常があります。" & vbCrLf & "確認してください。", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the fourteen-line layout read by MenuItem21_Click. Choosing Cancel returns before any
    ''' file is created.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim RadioFlag As Boolean = True

        ''品目入力データ保存処理（MenuItem11）
        '' ファイル名を得る
        Dim result As DialogResult = SaveFileDialog1.ShowDialog()
        ' キャンセルされると、処理を中断する
        If (result = DialogResult.Cancel) Then
            Return
        End If

        ''ダイアログボックスに入力されたファイル名でFilemode Outputでファイルをオープンする

        Dim FileHandle As Integer = FreeFile()
        ' OpenMode.Output overwrites an existing file of the same name.
        FileOpen(FileHandle, SaveFileDialog1.FileName, OpenMode.Output)

        ' Checked is Boolean, so exactly one branch runs and every flag line is written.
        If RadioButton1.Checked = RadioFlag Then
            PrintLine(FileHandle, "0")
        ElseIf RadioButton1.Checked = False Then
            PrintLine(FileHandle, "1")
        End If

        If RadioButton2.Checked = RadioFlag Then
            PrintLine(FileHandle, "0")
        ElseIf RadioButton2.Checked = False Then
            PrintLine(FileHandle, "1")
        End If

        If RadioButton3.Checked = RadioFlag Then
            PrintLine(FileHandle, "0")
        ElseIf RadioButton3.Checked = False Then
            PrintLine(FileHandle, "1")
        End If

        If RadioButton4.Checked = RadioFlag Then
            PrintLine(FileHandle, "0")
        ElseIf RadioButton4.Checked = False Then
            PrintLine(FileHandle, "1")
        End If

        ' Blank fields are set to 0 on the form itself as well as in the file. For example, an
        ' empty 床面積 ends up showing "0" after saving.
        If 床面積.Text = "" Then
            床面積.Text = 0
        End If
        PrintLine(FileHandle, 床面積.Text)

        If 壁面積.Text = "" Then
            壁面積.Text = 0
        End If
        PrintLine(FileHandle, 壁面積.Text)

        If 透過率.Text = "" Then
            透過率.Text = 0
        End If
        PrintLine(FileHandle, 透過率.Text)

        If 反射率.Text = "" Then
            反射率.Text = 0
        End If
        PrintLine(FileHandle, 反射率.Text)

        If 熱貫流率.Text = "" Then
            熱貫流率.Text = 0
        End If
        PrintLine(FileHandle, 熱貫流率.Text)

        If 外乾球.Text = "" Then
            外乾球.Text = 0
        End If
        PrintLine(FileHandle, 外乾球.Text)

        If 外湿球.Text = "" Then
            外湿球.Text = 0
        End If
        PrintLine(FileHandle, 外湿球.Text)

        If 外日射.Text = "" Then
            外日射.Text = 0
        End If
        PrintLine(FileHandle, 外日射.Text)

        If AC.Text = "" Then
            ' Under Option Strict Off, the integer 0 is converted to the string "0" when assigned
            ' to Text.
            AC.Text = 0
        End If
        PrintLine(FileHandle, AC.Text)

        If 間隔.Text = "" Then
            間隔.Text = 0
        End If
        PrintLine(FileHandle, 間隔.Text)

        ''ファイルを閉じる
        FileClose(FileHandle)
    End Sub

End Class '********************VETH Class End****************************

''' <summary>
''' Public module members are project-wide globals, reachable from any form without qualification.
''' </summary>
Module Module1
    '何時に霧が発生するか
    Public FogTime1 As FogTime
    ''' <summary>
    ''' A Double field starts at 0.0 until something assigns it.
    ''' </summary>
    Public AIN As Double
End Module
