' Stand-in for CrystalDecisions.CrystalReports.Engine: a report keeps the data source and parameter values
' the code hands it (there is no layout engine; CrystalReportViewer shows what it holds).
Imports System.ComponentModel

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private m_data As New DataSet

        ' Raised when the data source or a parameter value changes, so a viewer showing the report follows.
        Public Event Changed As EventHandler

        ' A copy of the data handed to SetDataSource, taken when it is handed over.
        Friend ReadOnly Property Data() As DataSet
            Get
                Return m_data
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As New DataDefinition
        Public ReadOnly Property ReportDefinition() As New ReportDefinition
        Public ReadOnly Property PrintOptions() As New PrintOptions

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            m_data = dataSet.Copy()
            OnChanged()
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            m_data = New DataSet
            m_data.Tables.Add(dataTable.Copy())
            OnChanged()
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            DataDefinition.ParameterFields.Field(name).Value = value
            OnChanged()
        End Sub

        ' Printing is a device job: this stand-in has no renderer or printer, so it prints nothing.
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        End Sub

        ' Releases the report: the stand-in drops the data it holds.
        Public Sub Close()
            m_data = New DataSet
        End Sub

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ' Base of the generated report classes, which name their embedded layout.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property FullResourceName() As String
        Public Overridable Property NewGenerator() As Boolean
    End Class

    Public Class PrintOptions
        Public Property PaperSize() As CrystalDecisions.Shared.PaperSize
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New ParameterFieldDefinitions
    End Class

    ' The report's parameters in the order their values were first set.
    Public Class ParameterFieldDefinitions
        Inherits System.Collections.ObjectModel.Collection(Of ParameterFieldDefinition)

        ' The parameter of that name, added when its value is first set.
        Friend Function Field(ByVal name As String) As ParameterFieldDefinition
            For Each p As ParameterFieldDefinition In Me
                If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Dim newField As New ParameterFieldDefinition(name)
            Add(newField)
            Return newField
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField

        Private ReadOnly m_name As String

        Friend Sub New(ByVal name As String)
            m_name = name
        End Sub

        Public ReadOnly Property Name() As String Implements CrystalDecisions.Shared.IParameterField.Name
            Get
                Return m_name
            End Get
        End Property

        Public Property Value() As Object
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections() As New Sections
    End Class

    ' There is no layout file, so a section is made when the code first asks for its index.
    Public Class Sections
        Private ReadOnly m_list As New List(Of Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While m_list.Count <= index
                    m_list.Add(New Section)
                End While
                Return m_list(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

End Namespace
