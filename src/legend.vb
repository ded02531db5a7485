''' <summary>
''' A form with one Top Most checkbox whose state is kept in legend.ini in the current directory. On
''' load it reads the first line of that file and sets the checkbox, and the change handler applies
''' TopMost. On close it writes the state back. The main form's legend menu writes "0" there before
''' showing this form, so the form opens on top.
''' </summary>
Public Class legend

    Private Sub legend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fileno As Integer
        fileno = FreeFile()
        Dim flag As Object
        ' Without the file the checkbox keeps its designer state. A numeric line other than 0 or 1
        ' leaves the checkbox unchanged, while a non-numeric line fails the late-bound comparison
        ' with 0.
        If Dir("legend.ini") <> "" Then
            FileOpen(fileno, "legend.ini", OpenMode.Input)
            flag = LineInput(fileno)
            FileClose(fileno)
            ' legend.ini holds "0" when Top Most is on and "1" when off, as DATA.ini does.
            If flag = 0 Then
                CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
            ElseIf flag = 1 Then
                CheckBox1.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Output mode truncates the file first, so an Indeterminate checkbox, which matches neither
    ''' branch, leaves legend.ini empty.
    ''' </summary>
    Private Sub legend_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim fileno2 As Integer
        fileno2 = FreeFile()
        FileOpen(fileno2, "legend.ini", OpenMode.Output)
        If CheckBox1.CheckState = CheckState.Checked Then
            PrintLine(fileno2, "0")
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            PrintLine(fileno2, "1")
        End If
        FileClose(fileno2)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.CheckState = CheckState.Checked Then
            Me.TopMost = True
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            Me.TopMost = False
        End If
    End Sub
End Class
