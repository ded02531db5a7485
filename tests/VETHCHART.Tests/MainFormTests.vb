Imports System.IO
Imports System.Linq
Imports VETHCHART

''' <summary>
''' Each test builds a MainForm in FormTest's fresh folder. It checks how the TopMost flag is read
''' from and written back to DATA.ini and legend.ini, which forms and legends MainForm's buttons
''' open, and which help file each help command hands to the viewer.
''' </summary>
Public Class MainFormTests
    Inherits FormTest

    <Test>
    Public Sub TopMostIsReadFromDataIniAndWrittenBackOnClose()
        ' The stored flag is inverted: "0" starts the checkbox and TopMost on, and after
        ' unchecking, closing the form writes "1".
        File.WriteAllText("DATA.ini", "0" & vbCrLf)
        Dim main As New MainForm
        main.Show()
        Assert.That(main.CheckBox1.Checked And main.TopMost)

        main.CheckBox1.Checked = False
        Assert.That(main.TopMost, [Is].False)
        main.Close()
        Assert.That(Lines("DATA.ini"), [Is].EqualTo({"1"}))
    End Sub

    <Test>
    Public Sub FormsStartWithoutTheirIniFiles()
        ' With every .ini deleted, each form must still open on its defaults without throwing.
        For Each ini As String In Directory.GetFiles(".", "*.ini")
            File.Delete(ini)
        Next
        Dim main As New MainForm
        main.Show()
        main.Button1.PerformClick()
        main.VETH.PerformClick()
        main.Button4.PerformClick()
        Application.OpenForms.OfType(Of Fog)().Single().MenuItem26.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of FogTime)().Count(), [Is].EqualTo(1))
        ' With no DATA.ini the form starts unchecked and not topmost, and closing still creates
        ' the file holding "1".
        Assert.That(main.CheckBox1.Checked Or main.TopMost, [Is].False)
        main.Close()
        Assert.That(Lines("DATA.ini"), [Is].EqualTo({"1"}))
    End Sub

    <Test>
    Public Sub ButtonsOpenVentFogAndVethWithTheLegendBesideTheCharts()
        Dim main As New MainForm
        main.Show()
        main.Button4.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of Vent)().Count(), [Is].EqualTo(1))
        Assert.That(Application.OpenForms.OfType(Of legend)().Count(), [Is].EqualTo(0))
        main.Button1.PerformClick()
        main.VETH.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of Fog)().Count(), [Is].EqualTo(1))
        Assert.That(Application.OpenForms.OfType(Of VETHCHART.VETH)().Count(), [Is].EqualTo(1))
        Assert.That(Application.OpenForms.OfType(Of legend)().Count(), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub HelpHandsTheViewerTheHelpFile()
        ' The script appends its first argument to viewer.log, so each help request leaves one
        ' line naming the file it was given.
        File.WriteAllText("viewer.sh", "#!/bin/sh" & vbLf & "echo ""$1"" >> viewer.log" & vbLf)
        Process.Start("chmod", "+x viewer.sh").WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Path.GetFullPath("viewer.sh"))
        Try
            Dim main As New MainForm
            main.Show()
            main.Button2.PerformClick()
            main.VETH.PerformClick()
            Application.OpenForms.OfType(Of VETHCHART.VETH)().Single().MenuItem10.PerformClick()
            main.Button1.PerformClick()
            Application.OpenForms.OfType(Of Fog)().Single().MenuItem21.PerformClick()
            ' The viewer runs as its own process, so the log is polled for up to ten seconds until
            ' it has three lines.
            Dim until As Date = Date.Now.AddSeconds(10)
            While Date.Now < until AndAlso (Not File.Exists("viewer.log") OrElse Lines("viewer.log").Length < 3)
                Threading.Thread.Sleep(100)
            End While
        Finally
            ' Cleared in Finally so that no later test reaches the script.
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
        End Try
        Dim shown As String() = Lines("viewer.log")
        ' Three requests come from MainForm's Button2, VETH's MenuItem10 and Fog's MenuItem21.
        ' Together they name the VETHCHART help file once and the other file twice, and
        ' EquivalentTo ignores their order.
        Assert.That(shown.Select(Function(f) Path.GetFileName(f)), [Is].EquivalentTo({"VETHCHARTヘルプ.chm", "細霧冷房運転支援ソフト　ヘルプ.CHM", "細霧冷房運転支援ソフト　ヘルプ.CHM"}))
        Assert.That(shown.All(Function(f) File.Exists(f)))
    End Sub

    <Test>
    Public Sub LegendTakesItsTopMostFlagFromLegendIniAndKeepsIt()
        File.WriteAllText("legend.ini", "1" & vbCrLf)
        Dim main = New MainForm
        main.Show()
        main.Button1.PerformClick()
        Dim shown As legend = Application.OpenForms.OfType(Of legend)().Single()
        ' legend.ini uses "1" for off, so the legend starts unchecked and not topmost, and
        ' checking its box is written back as "0".
        Assert.That(shown.CheckBox1.Checked Or shown.TopMost, [Is].False)
        shown.CheckBox1.Checked = True
        shown.Close()
        Assert.That(Lines("legend.ini"), [Is].EqualTo({"0"}))

        ' Fog's 簡易説明の表示 sets the flag before it opens the legend.
        File.WriteAllText("legend.ini", "1" & vbCrLf)
        Application.OpenForms.OfType(Of Fog)().Single().MenuItem18.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of legend)().Single().TopMost)
    End Sub
End Class
