' Stand-in for CrystalDecisions.Windows.Forms (no Crystal renderer here): CrystalReportViewer shows its report's
' parameter values as text and its tables in a grid, one tab per table.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_parameters As New TextBox
        Private ReadOnly m_tabs As New TabControl
        Private m_reportSource As Object
        Private m_report As ReportDocument

        Public Property ShowPrintButton() As Boolean = True
        Public Property ShowExportButton() As Boolean = True
        Public Property ActiveViewIndex() As Integer = -1
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""
        Public Property ToolPanelView() As ToolPanelViewType

        Public Sub New()
            m_parameters.Multiline = True
            m_parameters.ReadOnly = True
            m_parameters.ScrollBars = ScrollBars.Vertical
            m_parameters.Dock = DockStyle.Top
            m_parameters.Height = 60
            m_tabs.Dock = DockStyle.Fill
            Controls.Add(m_tabs)
            Controls.Add(m_parameters)
        End Sub

        ' A ReportDocument, or an ICachedReport that makes one.
        Public Property ReportSource() As Object
            Get
                Return m_reportSource
            End Get
            Set(ByVal value As Object)
                If m_report IsNot Nothing Then RemoveHandler m_report.Changed, AddressOf ReportChanged
                m_reportSource = value
                If TypeOf value Is CrystalDecisions.ReportSource.ICachedReport Then
                    m_report = DirectCast(value, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                Else
                    m_report = TryCast(value, ReportDocument)
                End If
                If m_report IsNot Nothing Then AddHandler m_report.Changed, AddressOf ReportChanged
                ShowReport()
            End Set
        End Property

        Private Sub ReportChanged(ByVal sender As Object, ByVal e As EventArgs)
            ShowReport()
        End Sub

        Private Sub ShowReport()
            m_tabs.TabPages.Clear()
            m_parameters.Text = ""
            If m_report Is Nothing Then Return
            Dim lines As New List(Of String)
            For Each p As ParameterFieldDefinition In m_report.DataDefinition.ParameterFields
                lines.Add(p.Name & ": " & Convert.ToString(p.Value))
            Next
            m_parameters.Text = String.Join(Environment.NewLine, lines)
            For Each table As DataTable In m_report.Data.Tables
                Dim grid As New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.DataSource = table
                Dim page As New TabPage(table.TableName)
                page.Controls.Add(grid)
                m_tabs.TabPages.Add(page)
            Next
        End Sub
    End Class

End Namespace
