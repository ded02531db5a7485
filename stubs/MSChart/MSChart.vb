' Stand-in for the MSChart ActiveX control (AxMSChart20Lib.AxMSChart and the MSChart20Lib types
' it hands out), which cannot be had here. It is not the real control: it holds only the members
' that VETHCHART calls, keeps the chart's values in a RowCount x ColumnCount grid addressed by Row
' and Column, and draws them plainly as a 2D XY chart.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace MSChart20Lib

    Public Enum VtChChartType
        VtChChartType2dXY
    End Enum

    Public Enum VtChLocationType
        VtChLocationTypeTopRight
        VtChLocationTypeCustom
    End Enum

    Public Enum VtChAxisId
        VtChAxisIdX
    End Enum

    Public Class Coor
        Public Property X As Single
        Public Property Y As Single
    End Class

    Public Class Rect
        Public ReadOnly Property Min As New Coor
        Public ReadOnly Property Max As New Coor
    End Class

    Public Class SeriesMarker
        Public Property Show As Boolean = True
    End Class

    Public Class SeriesPosition
        Public Property Excluded As Boolean
    End Class

    Public Class Series
        Public ReadOnly Property SeriesMarker As New SeriesMarker
        Public ReadOnly Property Position As New SeriesPosition
        Public Property ShowLine As Boolean = True
        Public Property LegendText As String = ""
    End Class

    ''' <summary>One series per column of the chart's grid, indexed from 1.</summary>
    Public Class SeriesCollection
        Implements IEnumerable

        Private ReadOnly items As New List(Of Series)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Series
            Get
                Return items(index - 1)
            End Get
        End Property

        Friend Sub Resize(ByVal count As Integer)
            While items.Count < count
                items.Add(New Series)
            End While
            If items.Count > count Then items.RemoveRange(count, items.Count - count)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class ValueScale
        Public Property Auto As Boolean = True
        Public Property Minimum As Double
        Public Property Maximum As Double = 100
        Public Property MajorDivision As Integer = 5
    End Class

    Public Class Axis
        Public ReadOnly Property ValueScale As New ValueScale
    End Class

    Public Class Plot
        Private ReadOnly xAxis As New Axis

        Public Property AutoLayout As Boolean = True
        Public Property UniformAxis As Boolean
        Public ReadOnly Property LocationRect As New Rect
        Public ReadOnly Property SeriesCollection As New SeriesCollection

        ' The X axis is the only one the program sets.
        Public ReadOnly Property Axis(ByVal axisId As VtChAxisId) As Axis
            Get
                ' Every axis id gives this same object in this stub, unlike MSChart, where each
                ' axis id gives its own axis.
                Return xAxis
            End Get
        End Property
    End Class

    Public Class Location
        Public Property Visible As Boolean = True
        Public Property LocationType As VtChLocationType
        Public ReadOnly Property Rect As New Rect
    End Class

    Public Class Legend
        Public ReadOnly Property Location As New Location
    End Class

End Namespace

Namespace AxMSChart20Lib

    Public Class AxMSChart
        Inherits Control
        Implements ISupportInitialize

        ' Twips per pixel, the unit of the legend's custom rectangle.
        Private Const Twips As Single = 15
        Private Shared ReadOnly Colors() As Color = {Color.Blue, Color.Red, Color.Green, Color.DarkOrange, Color.Purple}

        ' values(row, column), both from 1.
        Private values(0, 0) As Double

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            SetSize(5, 4)
        End Sub

        Public Property ContainingControl As ContainerControl
        Public Property DataSource As Object
        Public Property OcxState As AxHost.State
        Public Property ChartType As MSChart20Lib.VtChChartType
        Public ReadOnly Property Plot As New MSChart20Lib.Plot
        Public ReadOnly Property Legend As New MSChart20Lib.Legend
        Public Property Row As Integer = 1
        Public Property Column As Integer = 1

        Public Property RowCount As Integer
            Get
                Return values.GetLength(0) - 1
            End Get
            Set(ByVal value As Integer)
                SetSize(value, ColumnCount)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return values.GetLength(1) - 1
            End Get
            Set(ByVal value As Integer)
                SetSize(RowCount, value)
            End Set
        End Property

        ''' <summary>The value at Row, Column.</summary>
        Public Property Data As Double
            Get
                Return values(Row, Column)
            End Get
            Set(ByVal value As Double)
                values(Row, Column) = value
                Invalidate()
            End Set
        End Property

        Private Sub SetSize(ByVal rows As Integer, ByVal columns As Integer)
            Dim grid(rows, columns) As Double
            For r As Integer = 1 To Math.Min(rows, values.GetLength(0) - 1)
                For c As Integer = 1 To Math.Min(columns, values.GetLength(1) - 1)
                    grid(r, c) = values(r, c)
                Next
            Next
            values = grid
            Plot.SeriesCollection.Resize(columns)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' In a 2D XY chart column c (odd) holds the X and column c + 1 the Y of series c.
        Private Function ShownSeries() As List(Of Integer)
            Dim shown As New List(Of Integer)
            For c As Integer = 1 To ColumnCount - 1 Step 2
                Dim s As MSChart20Lib.Series = Plot.SeriesCollection(c)
                If Not s.Position.Excluded AndAlso (s.ShowLine OrElse s.SeriesMarker.Show) Then shown.Add(c)
            Next
            Return shown
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim area As New Rectangle(45, 15, Math.Max(Width - 65, 10), Math.Max(Height - 45, 10))
            Dim shown As List(Of Integer) = ShownSeries()
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            For Each c As Integer In shown
                For r As Integer = 1 To RowCount
                    If IsFinite(values(r, c)) AndAlso IsFinite(values(r, c + 1)) Then
                        xMin = Math.Min(xMin, values(r, c)) : xMax = Math.Max(xMax, values(r, c))
                        yMin = Math.Min(yMin, values(r, c + 1)) : yMax = Math.Max(yMax, values(r, c + 1))
                    End If
                Next
            Next
            If xMin > xMax Then xMin = 0 : xMax = 100 : yMin = 0 : yMax = 50
            Dim scale As MSChart20Lib.ValueScale = Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale
            If Not scale.Auto Then xMin = scale.Minimum : xMax = scale.Maximum
            If xMax <= xMin Then xMax = xMin + 1
            Dim yStep As Double = Math.Max(5, Math.Ceiling((yMax - yMin) / 50) * 5)
            yMin = Math.Floor(yMin / yStep) * yStep
            yMax = Math.Max(Math.Ceiling(yMax / yStep) * yStep, yMin + yStep)

            Dim divisions As Integer = If(scale.Auto OrElse scale.MajorDivision < 1, 5, scale.MajorDivision)
            For k As Integer = 0 To divisions
                Dim px As Integer = area.Left + CInt(area.Width * k / divisions)
                g.DrawLine(Pens.LightGray, px, area.Top, px, area.Bottom)
                g.DrawString((xMin + (xMax - xMin) * k / divisions).ToString("0"), Font, Brushes.Black, px - 8, area.Bottom + 3)
            Next
            Dim y As Double = yMin
            While y <= yMax
                Dim py As Integer = area.Bottom - CInt(area.Height * (y - yMin) / (yMax - yMin))
                g.DrawLine(Pens.LightGray, area.Left, py, area.Right, py)
                g.DrawString(y.ToString("0"), Font, Brushes.Black, 5, py - 7)
                y += yStep
            End While
            g.DrawRectangle(Pens.Black, area)

            g.SetClip(area)
            For Each c As Integer In shown
                Dim s As MSChart20Lib.Series = Plot.SeriesCollection(c)
                Dim colour As Color = Colors((c \ 2) Mod Colors.Length)
                Dim points As New List(Of PointF)
                For r As Integer = 1 To RowCount
                    If IsFinite(values(r, c)) AndAlso IsFinite(values(r, c + 1)) Then
                        points.Add(New PointF(Pixel(area.Left + area.Width * (values(r, c) - xMin) / (xMax - xMin)),
                                              Pixel(area.Bottom - area.Height * (values(r, c + 1) - yMin) / (yMax - yMin))))
                    End If
                Next
                If s.ShowLine AndAlso points.Count > 1 Then
                    Using pen As New Pen(colour, 2)
                        g.DrawLines(pen, points.ToArray())
                    End Using
                End If
                If s.SeriesMarker.Show Then
                    Using brush As New SolidBrush(colour)
                        For Each p As PointF In points
                            g.FillRectangle(brush, p.X - 3, p.Y - 3, 6, 6)
                        Next
                    End Using
                End If
            Next
            g.ResetClip()

            If Legend.Location.Visible Then DrawLegend(g, area, shown)
        End Sub

        Private Sub DrawLegend(ByVal g As Graphics, ByVal area As Rectangle, ByVal shown As List(Of Integer))
            Dim entries As New List(Of Integer)
            For Each c As Integer In shown
                If Plot.SeriesCollection(c).LegendText <> "" Then entries.Add(c)
            Next
            If entries.Count = 0 Then Exit Sub
            Dim lineHeight As Integer = Font.Height + 2
            Dim box As New Rectangle(area.Right - 130, area.Top + 5, 125, entries.Count * lineHeight + 6)
            If Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeCustom Then
                Dim r As MSChart20Lib.Rect = Legend.Location.Rect
                box.Location = New Point(CInt(r.Min.X / Twips), Height - CInt(r.Max.Y / Twips))
            End If
            g.FillRectangle(Brushes.White, box)
            g.DrawRectangle(Pens.Black, box)
            For n As Integer = 0 To entries.Count - 1
                Dim top As Integer = box.Top + 3 + n * lineHeight
                Using brush As New SolidBrush(Colors((entries(n) \ 2) Mod Colors.Length))
                    g.FillRectangle(brush, box.Left + 5, top + 3, 10, 8)
                End Using
                g.DrawString(Plot.SeriesCollection(entries(n)).LegendText, Font, Brushes.Black, box.Left + 20, top)
            Next
        End Sub

        Private Shared Function IsFinite(ByVal value As Double) As Boolean
            Return Not Double.IsNaN(value) AndAlso Not Double.IsInfinity(value)
        End Function

        ' Keeps far-off points within what GDI+ can draw; the clip hides them.
        Private Shared Function Pixel(ByVal value As Double) As Single
            Return CSng(Math.Max(-10000, Math.Min(10000, value)))
        End Function
    End Class

End Namespace
