' Stand-in for the Infragistics Documents.Excel library: a small workbook of sheets, rows and cells saved as an Excel 2003 XML spreadsheet.
Imports System.Xml

Namespace Infragistics.Documents.Excel

    Public Class Workbook
        Public ReadOnly Property Worksheets As New WorksheetCollection

        ''' <summary>Writes the workbook as SpreadsheetML, which Excel and LibreOffice open.</summary>
        Public Sub Save(fileName As String)
            Dim ss = "urn:schemas-microsoft-com:office:spreadsheet"
            Using w = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", ss)
                w.WriteAttributeString("xmlns", "ss", Nothing, ss)
                For Each sheet As Worksheet In Worksheets
                    w.WriteStartElement("Worksheet", ss)
                    w.WriteAttributeString("Name", ss, sheet.Name)
                    w.WriteStartElement("Table", ss)
                    For r = 0 To sheet.Rows.Count - 1
                        w.WriteStartElement("Row", ss)
                        w.WriteAttributeString("Index", ss, (r + 1).ToString())
                        Dim row = sheet.Rows(r)
                        For c = 0 To row.Cells.Count - 1
                            Dim v = row.Cells(c).Value
                            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                            w.WriteStartElement("Cell", ss)
                            w.WriteAttributeString("Index", ss, (c + 1).ToString())
                            w.WriteStartElement("Data", ss)
                            If TypeOf v Is DateTime Then
                                w.WriteAttributeString("Type", ss, "String")
                                w.WriteString(CDate(v).ToString("yyyy-MM-dd HH:mm:ss"))
                            ElseIf TypeOf v Is Boolean OrElse Not IsNumeric(v) OrElse TypeOf v Is String Then
                                w.WriteAttributeString("Type", ss, "String")
                                w.WriteString(v.ToString())
                            Else
                                w.WriteAttributeString("Type", ss, "Number")
                                w.WriteString(Convert.ToDouble(v).ToString(Globalization.CultureInfo.InvariantCulture))
                            End If
                            w.WriteEndElement()
                            w.WriteEndElement()
                        Next
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits List(Of Worksheet)

        Public Overloads Function Add(name As String) As Worksheet
            Dim s As New Worksheet(name)
            MyBase.Add(s)
            Return s
        End Function
    End Class

    Public Class Worksheet
        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        Public ReadOnly Property Rows As New WorksheetRowCollection
    End Class

    ''' <summary>Rows are made on demand as they are addressed.</summary>
    Public Class WorksheetRowCollection
        Private ReadOnly _rows As New List(Of WorksheetRow)

        Default Public ReadOnly Property Item(index As Integer) As WorksheetRow
            Get
                While _rows.Count <= index
                    _rows.Add(New WorksheetRow)
                End While
                Return _rows(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _rows.Count
            End Get
        End Property
    End Class

    Public Class WorksheetRow
        Public ReadOnly Property Cells As New WorksheetCellCollection
    End Class

    Public Class WorksheetCellCollection
        Private ReadOnly _cells As New List(Of WorksheetCell)

        Default Public ReadOnly Property Item(index As Integer) As WorksheetCell
            Get
                While _cells.Count <= index
                    _cells.Add(New WorksheetCell)
                End While
                Return _cells(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _cells.Count
            End Get
        End Property
    End Class

    Public Class WorksheetCell
        Public Property Value As Object
    End Class

End Namespace
