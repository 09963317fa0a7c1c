' Defines the typed Crystal Reports class for the embedded RptFrmGLSAPrint.rpt and a component
' that serves it to report-source caching. The report class returns constant resource names, gives
' positional access to five sections and returns its first parameter field. The cache component
' reports fixed settings, rejects any change to them, and creates a fresh report sharing its own
' Site on each request.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Public Class RptFrmGLSAPrint
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' Bare file name of the embedded layout; the setter ignores assignments, so this value
            ' is always returned.
            Return "RptFrmGLSAPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Constant True with a setter that discards assignments.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The "NorneMex." prefix must match the manifest resource name of the .rpt.
            Return "NorneMex.RptFrmGLSAPrint.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Five sections are addressed by index 0 to 4, with no group sections; a layout with a
            ' different section count or order would make these accessors return the wrong section
            ' or fail.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden),Browsable(False)>  _
    Public ReadOnly Property Parameter_strprinted() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter index 0 is whatever field comes first in the report, whatever its name.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptFrmGLSAPrint
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns True and throws NotSupportedException on assignment, as do the other two settings
    ''' below.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' False: reports created here do not share database logon info.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout comes from the library's default constant rather than a value stored in
            ' this class.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call yields a new, independent report instance, with Site copied from this
        ' component.
        Dim rpt As RptFrmGLSAPrint = New RptFrmGLSAPrint()
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The default key is used.
        ' To customize, derive from this class and provide your own logic for determining the cache key.

        Return key
    End Function
End Class
