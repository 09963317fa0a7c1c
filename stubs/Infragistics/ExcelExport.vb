' Stand-in for the Infragistics UltraGridExcelExporter: writes a grid's visible columns and rows to a workbook file.
Imports System.ComponentModel
Imports Infragistics.Documents.Excel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Exports the header captions and the shown rows of band 0, columns in their display order.</summary>
        Public Function Export(grid As UltraGrid, fileName As String) As Workbook
            Dim book As New Workbook
            Dim sheet = book.Worksheets.Add("Sheet1")
            Dim cols = grid.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn)().Where(Function(c) c.GridColumn IsNot Nothing AndAlso Not c.Hidden).
                OrderBy(Function(c) c.GridColumn.DisplayIndex).ToList()
            For i = 0 To cols.Count - 1
                sheet.Rows(0).Cells(i).Value = cols(i).Header.Caption
            Next
            Dim n = 1
            For Each row As UltraGridRow In grid.Rows
                If row.Hidden Then Continue For
                For i = 0 To cols.Count - 1
                    sheet.Rows(n).Cells(i).Value = row.Cells(cols(i)).Value
                Next
                n += 1
            Next
            book.Save(fileName)
            Return book
        End Function
    End Class

End Namespace
