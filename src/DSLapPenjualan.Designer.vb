'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSLapPenjualan"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Private tableDTSEV As DTSEVDataTable
    
    Private tableDTPenjualan As DTPenjualanDataTable
    
    Private tableSponsor As SponsorDataTable
    
    Private tableDtKmSev As DtKmSevDataTable
    
    Private tableDtGP As DtGPDataTable
    
    Private tableDtRekapJual As DtRekapJualDataTable
    
    Private tableDtPenjualanWil As DtPenjualanWilDataTable
    
    Private tableDtJualFaktur As DtJualFakturDataTable
    
    Private tableDtSumJual As DtSumJualDataTable
    
    Private tableDtRekapTerimaUang As DtRekapTerimaUangDataTable
    
    Private tableDtEvaluasi As DtEvaluasiDataTable
    
    Private tableDtSumJualNew As DtSumJualNewDataTable
    
    Private tableDtSumJualN As DtSumJualNDataTable
    
    Private tableDtRSAktif As DtRSAktifDataTable
    
    Private tableDTRekapSales As DTRekapSalesDataTable
    
    Private tableDTPenj As DTPenjDataTable
    
    Private tableDtSGP As DtSGPDataTable
    
    Private tableDtSevUnit As DtSevUnitDataTable
    
    Private tableDtSevCluster As DtSevClusterDataTable
    
    Private tableDtRSNonAktif As DtRSNonAktifDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DTSEV")) Is Nothing) Then
                MyBase.Tables.Add(New DTSEVDataTable(ds.Tables("DTSEV")))
            End If
            If (Not (ds.Tables("DTPenjualan")) Is Nothing) Then
                MyBase.Tables.Add(New DTPenjualanDataTable(ds.Tables("DTPenjualan")))
            End If
            If (Not (ds.Tables("Sponsor")) Is Nothing) Then
                MyBase.Tables.Add(New SponsorDataTable(ds.Tables("Sponsor")))
            End If
            If (Not (ds.Tables("DtKmSev")) Is Nothing) Then
                MyBase.Tables.Add(New DtKmSevDataTable(ds.Tables("DtKmSev")))
            End If
            If (Not (ds.Tables("DtGP")) Is Nothing) Then
                MyBase.Tables.Add(New DtGPDataTable(ds.Tables("DtGP")))
            End If
            If (Not (ds.Tables("DtRekapJual")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapJualDataTable(ds.Tables("DtRekapJual")))
            End If
            If (Not (ds.Tables("DtPenjualanWil")) Is Nothing) Then
                MyBase.Tables.Add(New DtPenjualanWilDataTable(ds.Tables("DtPenjualanWil")))
            End If
            If (Not (ds.Tables("DtJualFaktur")) Is Nothing) Then
                MyBase.Tables.Add(New DtJualFakturDataTable(ds.Tables("DtJualFaktur")))
            End If
            If (Not (ds.Tables("DtSumJual")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualDataTable(ds.Tables("DtSumJual")))
            End If
            If (Not (ds.Tables("DtRekapTerimaUang")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapTerimaUangDataTable(ds.Tables("DtRekapTerimaUang")))
            End If
            If (Not (ds.Tables("DtEvaluasi")) Is Nothing) Then
                MyBase.Tables.Add(New DtEvaluasiDataTable(ds.Tables("DtEvaluasi")))
            End If
            If (Not (ds.Tables("DtSumJualNew")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualNewDataTable(ds.Tables("DtSumJualNew")))
            End If
            If (Not (ds.Tables("DtSumJualN")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualNDataTable(ds.Tables("DtSumJualN")))
            End If
            If (Not (ds.Tables("DtRSAktif")) Is Nothing) Then
                MyBase.Tables.Add(New DtRSAktifDataTable(ds.Tables("DtRSAktif")))
            End If
            If (Not (ds.Tables("DTRekapSales")) Is Nothing) Then
                MyBase.Tables.Add(New DTRekapSalesDataTable(ds.Tables("DTRekapSales")))
            End If
            If (Not (ds.Tables("DTPenj")) Is Nothing) Then
                MyBase.Tables.Add(New DTPenjDataTable(ds.Tables("DTPenj")))
            End If
            If (Not (ds.Tables("DtSGP")) Is Nothing) Then
                MyBase.Tables.Add(New DtSGPDataTable(ds.Tables("DtSGP")))
            End If
            If (Not (ds.Tables("DtSevUnit")) Is Nothing) Then
                MyBase.Tables.Add(New DtSevUnitDataTable(ds.Tables("DtSevUnit")))
            End If
            If (Not (ds.Tables("DtSevCluster")) Is Nothing) Then
                MyBase.Tables.Add(New DtSevClusterDataTable(ds.Tables("DtSevCluster")))
            End If
            If (Not (ds.Tables("DtRSNonAktif")) Is Nothing) Then
                MyBase.Tables.Add(New DtRSNonAktifDataTable(ds.Tables("DtRSNonAktif")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTSEV() As DTSEVDataTable
        Get
            Return Me.tableDTSEV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTPenjualan() As DTPenjualanDataTable
        Get
            Return Me.tableDTPenjualan
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sponsor() As SponsorDataTable
        Get
            Return Me.tableSponsor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtKmSev() As DtKmSevDataTable
        Get
            Return Me.tableDtKmSev
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtGP() As DtGPDataTable
        Get
            Return Me.tableDtGP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRekapJual() As DtRekapJualDataTable
        Get
            Return Me.tableDtRekapJual
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtPenjualanWil() As DtPenjualanWilDataTable
        Get
            Return Me.tableDtPenjualanWil
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtJualFaktur() As DtJualFakturDataTable
        Get
            Return Me.tableDtJualFaktur
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSumJual() As DtSumJualDataTable
        Get
            Return Me.tableDtSumJual
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRekapTerimaUang() As DtRekapTerimaUangDataTable
        Get
            Return Me.tableDtRekapTerimaUang
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtEvaluasi() As DtEvaluasiDataTable
        Get
            Return Me.tableDtEvaluasi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSumJualNew() As DtSumJualNewDataTable
        Get
            Return Me.tableDtSumJualNew
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSumJualN() As DtSumJualNDataTable
        Get
            Return Me.tableDtSumJualN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRSAktif() As DtRSAktifDataTable
        Get
            Return Me.tableDtRSAktif
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTRekapSales() As DTRekapSalesDataTable
        Get
            Return Me.tableDTRekapSales
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTPenj() As DTPenjDataTable
        Get
            Return Me.tableDTPenj
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSGP() As DtSGPDataTable
        Get
            Return Me.tableDtSGP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSevUnit() As DtSevUnitDataTable
        Get
            Return Me.tableDtSevUnit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSevCluster() As DtSevClusterDataTable
        Get
            Return Me.tableDtSevCluster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRSNonAktif() As DtRSNonAktifDataTable
        Get
            Return Me.tableDtRSNonAktif
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSLapPenjualan = CType(MyBase.Clone,DSLapPenjualan)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DTSEV")) Is Nothing) Then
                MyBase.Tables.Add(New DTSEVDataTable(ds.Tables("DTSEV")))
            End If
            If (Not (ds.Tables("DTPenjualan")) Is Nothing) Then
                MyBase.Tables.Add(New DTPenjualanDataTable(ds.Tables("DTPenjualan")))
            End If
            If (Not (ds.Tables("Sponsor")) Is Nothing) Then
                MyBase.Tables.Add(New SponsorDataTable(ds.Tables("Sponsor")))
            End If
            If (Not (ds.Tables("DtKmSev")) Is Nothing) Then
                MyBase.Tables.Add(New DtKmSevDataTable(ds.Tables("DtKmSev")))
            End If
            If (Not (ds.Tables("DtGP")) Is Nothing) Then
                MyBase.Tables.Add(New DtGPDataTable(ds.Tables("DtGP")))
            End If
            If (Not (ds.Tables("DtRekapJual")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapJualDataTable(ds.Tables("DtRekapJual")))
            End If
            If (Not (ds.Tables("DtPenjualanWil")) Is Nothing) Then
                MyBase.Tables.Add(New DtPenjualanWilDataTable(ds.Tables("DtPenjualanWil")))
            End If
            If (Not (ds.Tables("DtJualFaktur")) Is Nothing) Then
                MyBase.Tables.Add(New DtJualFakturDataTable(ds.Tables("DtJualFaktur")))
            End If
            If (Not (ds.Tables("DtSumJual")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualDataTable(ds.Tables("DtSumJual")))
            End If
            If (Not (ds.Tables("DtRekapTerimaUang")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapTerimaUangDataTable(ds.Tables("DtRekapTerimaUang")))
            End If
            If (Not (ds.Tables("DtEvaluasi")) Is Nothing) Then
                MyBase.Tables.Add(New DtEvaluasiDataTable(ds.Tables("DtEvaluasi")))
            End If
            If (Not (ds.Tables("DtSumJualNew")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualNewDataTable(ds.Tables("DtSumJualNew")))
            End If
            If (Not (ds.Tables("DtSumJualN")) Is Nothing) Then
                MyBase.Tables.Add(New DtSumJualNDataTable(ds.Tables("DtSumJualN")))
            End If
            If (Not (ds.Tables("DtRSAktif")) Is Nothing) Then
                MyBase.Tables.Add(New DtRSAktifDataTable(ds.Tables("DtRSAktif")))
            End If
            If (Not (ds.Tables("DTRekapSales")) Is Nothing) Then
                MyBase.Tables.Add(New DTRekapSalesDataTable(ds.Tables("DTRekapSales")))
            End If
            If (Not (ds.Tables("DTPenj")) Is Nothing) Then
                MyBase.Tables.Add(New DTPenjDataTable(ds.Tables("DTPenj")))
            End If
            If (Not (ds.Tables("DtSGP")) Is Nothing) Then
                MyBase.Tables.Add(New DtSGPDataTable(ds.Tables("DtSGP")))
            End If
            If (Not (ds.Tables("DtSevUnit")) Is Nothing) Then
                MyBase.Tables.Add(New DtSevUnitDataTable(ds.Tables("DtSevUnit")))
            End If
            If (Not (ds.Tables("DtSevCluster")) Is Nothing) Then
                MyBase.Tables.Add(New DtSevClusterDataTable(ds.Tables("DtSevCluster")))
            End If
            If (Not (ds.Tables("DtRSNonAktif")) Is Nothing) Then
                MyBase.Tables.Add(New DtRSNonAktifDataTable(ds.Tables("DtRSNonAktif")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
