Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Each test works in a folder of its own holding the shipped .ini and help files, since every
''' form reads and writes its .ini in the working directory, and closes the forms it opened.
''' </summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class FormTest
    Private folder As String

    <SetUp>
    Public Sub MakeFolder()
        folder = Path.Combine(Path.GetTempPath(), "vethchart-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each shipped As String In Directory.GetFiles(TestContext.CurrentContext.TestDirectory)
            If {".ini", ".chm"}.Contains(Path.GetExtension(shipped).ToLower()) Then File.Copy(shipped, Path.Combine(folder, Path.GetFileName(shipped)))
        Next
        Environment.CurrentDirectory = folder
    End Sub

    <TearDown>
    Public Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Shows MainForm and clicks one of its buttons, as a user starts a job.</summary>
    Protected Function Open(Of T As Form)(ByVal click As Func(Of VETHCHART.MainForm, Button)) As T
        Dim main As New VETHCHART.MainForm
        main.Show()
        click(main).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Runs the action, answering each message box it shows; returns their texts.</summary>
    Protected Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        WhileTicking(action,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub)
        Return texts
    End Function

    ''' <summary>Runs the action, answering the file dialog it shows with the given file.</summary>
    Protected Shared Sub Choose(ByVal dialog As FileDialog, ByVal file As String, ByVal action As Action)
        Dim field = Function(name As String)
                        Dim type As Type = dialog.GetType()
                        While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
                            type = type.BaseType
                        End While
                        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                    End Function
        dialog.InitialDirectory = Environment.CurrentDirectory
        Dim answered As Boolean = False
        WhileTicking(action,
            Sub()
                If Not answered AndAlso CType(field("form"), Form).Visible Then
                    answered = True
                    CType(field("fileNameComboBox"), ComboBox).Text = Path.GetFullPath(file)
                    CType(field("openSaveButton"), Button).PerformClick()
                End If
            End Sub)
    End Sub

    ''' <summary>Runs the action, pressing OK in the print dialog and closing the print preview once it has had time to draw.</summary>
    Protected Shared Sub Answer(ByVal action As Action)
        Dim ticks As Integer = 0
        WhileTicking(action,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    If Not TypeOf dialog Is PrintPreviewDialog Then
                        dialog.AcceptButton.PerformClick()
                    ElseIf ticks >= 20 Then
                        dialog.Close()
                    End If
                    ticks += 1
                Next
            End Sub)
    End Sub

    ' A modal window runs its own message loop, in which the timer still ticks.
    Private Shared Sub WhileTicking(ByVal action As Action, ByVal tick As Action)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub() tick()
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>The chart's value at row, column.</summary>
    Protected Shared Function Data(ByVal chart As AxMSChart20Lib.AxMSChart, ByVal row As Integer, ByVal column As Integer) As Double
        chart.Row = row
        chart.Column = column
        Return chart.Data
    End Function

    ''' <summary>Lets queued window messages and SendKeys through.</summary>
    Protected Shared Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Counts the pixels in the blue of the charts' first series on the first printed page.</summary>
    Protected Shared Function BluePixels(ByVal document As Drawing.Printing.PrintDocument) As Integer
        Dim preview As New Drawing.Printing.PreviewPrintController
        document.PrintController = preview
        document.Print()
        Dim page As Drawing.Bitmap = CType(preview.GetPreviewPageInfo()(0).Image, Drawing.Bitmap)
        Dim count As Integer = 0
        For x As Integer = 0 To page.Width - 1 Step 2
            For y As Integer = 0 To page.Height \ 2 Step 2
                Dim c As Drawing.Color = page.GetPixel(x, y)
                If c.B > 200 AndAlso c.R < 100 AndAlso c.G < 100 Then count += 1
            Next
        Next
        Return count
    End Function

    Protected Shared Function Lines(ByVal file As String) As String()
        Return IO.File.ReadAllLines(file)
    End Function

    Protected Shared Sub Fill(ByVal ParamArray pairs() As Object)
        For k As Integer = 0 To pairs.Length - 1 Step 2
            CType(pairs(k), Control).Text = CStr(pairs(k + 1))
        Next
    End Sub
End Class
