''' <summary>
''' Form that works out an on/off cycle for a fog nozzle: from a target fog amount, the nozzle's
''' output and a spray time, it derives the pause time and the number of cycles per hour. Load reads
''' FogTimeData.ini line by line and fills the second and third boxes from its second and third
''' lines, then ends the program if another process with the same name is running. Closed writes the
''' three boxes back as three lines in that same order, so line positions must stay aligned between
''' the two handlers.
''' </summary>
Public Class FogTime

    '初期データを読み込む
    Private Sub FogTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filee As Integer
        Dim data(3) As Object
        Dim Text As String
        Dim st As Integer = 0
        filee = FreeFile()
        ' Without FogTimeData.ini, as on a first start elsewhere, the boxes stay empty.
        If Dir("FogTimeData.ini") <> "" Then
            FileOpen(filee, "FogTimeData.ini", OpenMode.Input)
            Do Until EOF(filee)
                Text = LineInput(filee)
                ' The index follows the line order written by FogTime_Closed.
                data(st) = Text
                st = st + 1
            Loop
            FileClose(filee)
        End If
        噴霧量.Text = AIN
        ノズル噴霧量.Text = data(1)
        噴霧時間.Text = data(2)
        Dim currentProcess As Process
        currentProcess = System.Diagnostics.Process.GetCurrentProcess()
        Dim processName As String = currentProcess.ProcessName
        Dim ps() As System.Diagnostics.Process

        ' 同じアプリケーション名で、プロセス一覧を取得
        ps = System.Diagnostics.Process.GetProcessesByName(processName)

        ' 同じアプリケーション名のプロセス数が２以上なら二重起動
        If UBound(ps) <> 0 Then
            MsgBox("二重起動です。", MsgBoxStyle.Exclamation)
            End
        End If
    End Sub

    '終了する前に初期データを書き込む
    Private Sub FogTime_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim filee As Integer
        filee = FreeFile()
        FileOpen(filee, "FogTimeData.ini", OpenMode.Output)
        ' Blank boxes become 0 so the next Load reads a numeric value.
        If 噴霧量.Text = "" Then
            噴霧量.Text = 0
        End If
        PrintLine(filee, 噴霧量.Text)
        If ノズル噴霧量.Text = "" Then
            ノズル噴霧量.Text = 0
        End If
        PrintLine(filee, ノズル噴霧量.Text)
        If 噴霧時間.Text = "" Then
            噴霧時間.Text = 0
        End If
        PrintLine(filee, 噴霧時間.Text)
        FileClose(filee)
    End Sub

    '計算する
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Sn, Sf As Double
        Dim N, T1, T2, Tt, Cnt As Double
        If Not IsNumeric(噴霧量.Text) Then
            MsgBox("細霧噴霧量の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not IsNumeric(ノズル噴霧量.Text) Then
            MsgBox("ノズルからの噴霧量の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not IsNumeric(噴霧時間.Text) Then
            MsgBox("細霧噴霧時間の入力値を確認してください", MsgBoxStyle.Critical)
            Exit Sub
        End If
        TextBox3.Text = ""
        Sn = 噴霧量.Text
        Sf = ノズル噴霧量.Text
        Tt = 噴霧時間.Text
        ' T2 is the seconds per minute the nozzle must run to deliver Sn; e.g. Sn=30, Sf=60 gives
        ' T2=30 and T1=30.
        T2 = Sn / Sf * 60
        T1 = 60 - T2
        ' The pause keeps the spray-to-pause ratio at T2:T1; with Tt=10 in that example, N=10.
        N = Tt * T1 / T2
        If Sn > Sf Then
            MsgBox("細霧噴霧量がノズルからの噴霧量を上回っています" & vbCrLf & _
                   "入力値の細霧噴霧量を噴霧することはできません", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Sn = Sf Then
            MsgBox("細霧噴霧量とノズルからの噴霧量が同量のため、連続噴霧となります", MsgBoxStyle.Information)
        End If
        ' Cycles per hour are 3600 over one spray-plus-pause cycle, 3600/(10+10)=180.0; when Sn
        ' equals Sf, N is 0.
        Cnt = 3600 / (Tt + N)
        ' Format returns a string, converted back to Double, rounding N to whole seconds and Cnt
        ' to one decimal.
        N = Format(N, "0")
        Cnt = Format(Cnt, "0.0")
        TextBox3.Text = TextBox3.Text & "噴霧時間 " & Tt & "秒" & vbCrLf & "停止時間 " & N & "秒" & vbCrLf & vbCrLf & "1時間の噴霧回数 " & Cnt & "回" & vbCrLf
    End Sub

End Class
