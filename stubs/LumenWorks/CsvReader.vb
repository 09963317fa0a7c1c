' Stand-in for LumenWorks.Framework.IO.Csv (not served here): CsvReader hands on to Microsoft.VisualBasic.FileIO.TextFieldParser.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace LumenWorks.Framework.IO.Csv

    Public Class CsvReader
        Implements IDisposable

        Private ReadOnly m_parser As TextFieldParser
        Private ReadOnly m_hasHeaders As Boolean
        Private m_fields As String()
        Private m_pending As String()
        Private m_started As Boolean
        Private m_fieldCount As Integer

        ' The buffer size is the reader's own concern; TextFieldParser keeps its own buffer.
        Public Sub New(ByVal reader As TextReader, ByVal hasHeaders As Boolean, ByVal delimiter As Char, ByVal bufferSize As Integer)
            m_parser = New TextFieldParser(reader)
            m_parser.TextFieldType = FieldType.Delimited
            m_parser.SetDelimiters(delimiter.ToString())
            m_parser.HasFieldsEnclosedInQuotes = True
            m_parser.TrimWhiteSpace = False
            m_hasHeaders = hasHeaders
        End Sub

        ' Reads the first record (the header when there is one) to learn the field count; ReadNextRecord still returns a data record.
        Private Sub Start()
            If m_started Then Return
            m_started = True
            Dim first As String() = m_parser.ReadFields()
            If first IsNot Nothing Then m_fieldCount = first.Length
            If Not m_hasHeaders Then m_pending = first
        End Sub

        Public ReadOnly Property FieldCount() As Integer
            Get
                Start()
                Return m_fieldCount
            End Get
        End Property

        Public Function ReadNextRecord() As Boolean
            Start()
            If m_pending IsNot Nothing Then
                m_fields = m_pending
                m_pending = Nothing
            Else
                m_fields = m_parser.ReadFields()
            End If
            Return m_fields IsNot Nothing
        End Function

        ' A field of the current record; an index past the record's fields throws.
        Default Public ReadOnly Property Item(ByVal field As Integer) As String
            Get
                If m_fields Is Nothing Then Throw New InvalidOperationException("No current record.")
                Return m_fields(field)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            m_parser.Dispose()
        End Sub
    End Class

End Namespace
