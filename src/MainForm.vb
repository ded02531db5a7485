''' <summary>
''' Launcher window that opens the other display forms and keeps one setting in DATA.ini between
''' runs: whether the window stays on top. Load restores CheckBox1 from the first line of that file.
''' Closing the form or pressing Button3 writes the setting back. Load also ends the program when
''' another process with the same name is already running.
''' </summary>
Public Class MainForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '２重起動禁止
        Dim fileno As Integer
        fileno = FreeFile()
        Dim fileindex(1) As Object
        Dim k As Integer = 0
        ' Without DATA.ini, as on a first start elsewhere, the box keeps its designed state.
        If Dir("DATA.ini") <> "" Then
            FileOpen(fileno, "DATA.ini", OpenMode.Input)
            ' Each line goes into the next slot of fileindex, and only the first slot is read
            ' below.
            While Not EOF(fileno)
                Dim strRecord As String = LineInput(fileno)
                fileindex(k) = strRecord
                k = k + 1
            End While
            FileClose(fileno)
            ' The Object holding the line text is compared numerically with 0 and 1, so a line "0"
            ' restores Checked. Assigning CheckState raises CheckedChanged, which applies TopMost.
            If fileindex(0) = 0 Then
                CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
            ElseIf fileindex(0) = 1 Then
                CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If
        Dim myProcessName As String
        Dim myProcesses() As Process

        myProcessName = _
            Process.GetCurrentProcess.ProcessName

        myProcesses = _
            System.Diagnostics.Process.GetProcessesByName(myProcessName)

        ' The returned list includes this process, so UBound is 0 when it is the only one. With a
        ' second instance there are two entries, UBound is 1, and this copy quits.
        If UBound(myProcesses) <> 0 Then
            MsgBox("二重起動です。", vbExclamation)
            End
        End If
    End Sub

    Private Sub MainForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim fileno2 As Integer
        fileno2 = FreeFile()
        ' Output mode replaces the file, leaving one line that Load parses: "0" for Checked or "1"
        ' for Unchecked.
        FileOpen(fileno2, "DATA.ini", OpenMode.Output)
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(fileno2, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(fileno2, "1")
        End If
        FileClose(fileno2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click creates new instances, so repeated clicks open additional Fog and legend
        ' windows.
        Dim TM As New Fog
        Dim LEG As New legend
        TM.Show()
        LEG.Show()

    End Sub

    Private Sub VETH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VETH.Click
        Dim TM As New VETH
        Dim LEG As New legend
        TM.Show()
        LEG.Show()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim VNT As New Vent
        VNT.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim fileno2 As Integer
        fileno2 = FreeFile()
        ' The setting is saved here because End below stops the program at once without raising
        ' the Closed event.
        FileOpen(fileno2, "DATA.ini", OpenMode.Output)
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(fileno2, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(fileno2, "1")
        End If
        FileClose(fileno2)
        End
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' An Indeterminate state leaves TopMost unchanged.
        If CheckBox1.CheckState = CheckState.Checked Then
            Me.TopMost = True
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            Me.TopMost = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens the help file named by HelpProvider1's HelpNamespace, with this form as the
        ' parent.
        System.Windows.Forms.Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
End Class
