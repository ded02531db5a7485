' Stand-in for Microsoft Excel, a host program that cannot be had here. It is not Excel: it holds
' only the members that VETHCHART calls. CreateObject("Excel.Application") finds its Application
' by its ProgId; Workbooks.Add gives a workbook of one sheet, whose cells are kept in a grid, and
' once Visible is set a plain window shows that grid, filling in as the cells are written.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private window As System.Windows.Forms.Form

        Public ReadOnly Property Workbooks As New Workbooks

        Public WriteOnly Property Visible As Boolean
            Set(ByVal value As Boolean)
                If value AndAlso window Is Nothing AndAlso Workbooks.Last IsNot Nothing Then
                    window = New System.Windows.Forms.Form With {.Text = "Excel - Book1", .Width = 800, .Height = 500}
                    window.Controls.Add(Workbooks.Last.Worksheets(1).Grid)
                End If
                If window IsNot Nothing Then window.Visible = value
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend Last As Workbook

        Public Function Add() As Workbook
            Last = New Workbook
            Return Last
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheet As New Worksheet

        ' A new workbook holds one sheet.
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                Return sheet
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Grid As New System.Windows.Forms.DataGridView With {
            .Dock = System.Windows.Forms.DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}

        ''' <summary>The cell at row, column, both from 1; the grid grows to hold it.</summary>
        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                While Grid.ColumnCount < column
                    Grid.Columns.Add(ColumnName(Grid.ColumnCount + 1), ColumnName(Grid.ColumnCount + 1))
                End While
                While Grid.RowCount < row
                    Grid.Rows.Add()
                    Grid.Rows(Grid.RowCount - 1).HeaderCell.Value = CStr(Grid.RowCount)
                End While
                Return New Range(Grid.Rows(row - 1).Cells(column - 1))
            End Get
        End Property

        ' 1 is A, 26 is Z, 27 is AA.
        Private Shared Function ColumnName(ByVal column As Integer) As String
            Dim name As String = ""
            While column > 0
                name = ChrW(AscW("A"c) + (column - 1) Mod 26) & name
                column = (column - 1) \ 26
            End While
            Return name
        End Function
    End Class

    Public Class Range
        Private ReadOnly cell As System.Windows.Forms.DataGridViewCell

        Friend Sub New(ByVal cell As System.Windows.Forms.DataGridViewCell)
            Me.cell = cell
        End Sub

        Public WriteOnly Property Value As Object
            Set(ByVal value As Object)
                cell.Value = value
            End Set
        End Property
    End Class

End Namespace
