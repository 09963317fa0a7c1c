' Typed Crystal Reports wrapper for the embedded RptFrmGlJurnalBK.rpt, plus an ICachedReport
' component that creates it. The report side returns constant resource names whose setters do
' nothing, maps seven sections by position (including one group header and one group footer), and
' exposes the first parameter field. The cache side fixes its three settings, throws on any
' attempt to change them, and builds a new report on each CreateReport call with this component's
' Site attached.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Public Class RptFrmGlJurnalBK
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' Short resource name; FullResourceName below repeats this same text after a namespace
            ' prefix, so both must change together.
            Return "RptFrmGlJurnalBK.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Always True; assignments are discarded.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The "NorneMex." prefix must match the manifest resource name of the embedded .rpt.
            Return "NorneMex.RptFrmGlJurnalBK.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Indexes 0 to 6 follow the section order stored in the .rpt: the group header is at
            ' 2, the group footer at 4, and plain sections fill the other positions.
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
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Footer closing the group opened at index 2; editing the group in the layout can move
            ' both indexes.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False),  DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_strprinted() As CrystalDecisions.Shared.IParameterField
        Get
            ' First parameter by position; adding a parameter ahead of it in the report changes
            ' what this returns.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptFrmGlJurnalBK
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Cacheable is always True; like the other settings here, setting it throws
    ''' NotSupportedException.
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
            ' Returns False, so logon info is not shared.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Timeout is the library default and is not stored here.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Every call returns a fresh report; only Site is carried over from this component.
        Dim rpt As RptFrmGlJurnalBK = New RptFrmGlJurnalBK()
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
