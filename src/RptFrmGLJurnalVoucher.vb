' Wraps the embedded Crystal Reports file RptFrmGlJurnalVoucher.rpt in a typed ReportClass and
' pairs it with a cacheable component that builds new instances of it. The report class exposes
' fixed resource names for loading, positional accessors for its seven sections, and its first
' parameter field. The cache class implements ICachedReport with constant settings whose setters
' refuse changes, and its CreateReport hands each caller a fresh report carrying the component's
' Site.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Public Class RptFrmGlJurnalVoucher
    Inherits ReportClass

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Constant name of the embedded report; assignments are ignored, so the loaded layout cannot
    ''' be redirected at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "RptFrmGlJurnalVoucher.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed to True; the setter discards assignments like the other overrides.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified manifest name used to find the .rpt in the assembly; it ends with the
    ''' same text that ResourceName returns, and the two must stay in step.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "NorneMex.RptFrmGlJurnalVoucher.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden),Browsable(False)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are read by position, 0 to 6, with the group header at 2 and the group
            ' footer at 4; adding or reordering sections in the .rpt shifts every accessor below.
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

    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden),Browsable(False)>  _
    Public ReadOnly Property Parameter_strprinted() As CrystalDecisions.Shared.IParameterField
        Get
            ' Returns the first parameter field by index, not by name, so it follows whatever
            ' parameter comes first in the report.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptFrmGlJurnalVoucher
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Every setter in this class throws NotSupportedException; the values are fixed: cacheable, no
    ''' shared logon info and the default timeout.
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
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            Throw (New NotSupportedException())
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new report object is built on each call; copying Site gives it the same container as
        ' this component.
        Dim rpt As RptFrmGlJurnalVoucher = New RptFrmGlJurnalVoucher()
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
