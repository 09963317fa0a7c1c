'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSPersonalia"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Private tableDtAbsensi As DtAbsensiDataTable
    
    Private tableDtSPD As DtSPDDataTable
    
    Private tableDtSPIK As DtSPIKDataTable
    
    Private tableDtSPP As DtSPPDataTable
    
    Private tableDtSM As DtSMDataTable
    
    Private tableDtEi As DtEiDataTable
    
    Private tableDtEK As DtEKDataTable
    
    Private tableDtSppk As DtSppkDataTable
    
    Private tableDtAkJIden As DtAkJIdenDataTable
    
    Private tableDtAkjPFormal As DtAkjPFormalDataTable
    
    Private tableDtAkjPInfor As DtAkjPInforDataTable
    
    Private tableDtAkjKer As DtAkjKerDataTable
    
    Private tableDtAkjKel As DtAkjKelDataTable
    
    Private tableDtAkjIsi As DtAkjIsiDataTable
    
    Private tableDtAkjLain As DtAkjLainDataTable
    
    Private tableDtAkjAk As DtAkjAkDataTable
    
    Private tableDtSp As DtSpDataTable
    
    Private tableDtMpp As DtMppDataTable
    
    Private tableDtRekapEIntv As DtRekapEIntvDataTable
    
    Private tableDtRekapAbsensi As DtRekapAbsensiDataTable
    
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
            If (Not (ds.Tables("DtAbsensi")) Is Nothing) Then
                MyBase.Tables.Add(New DtAbsensiDataTable(ds.Tables("DtAbsensi")))
            End If
            If (Not (ds.Tables("DtSPD")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPDDataTable(ds.Tables("DtSPD")))
            End If
            If (Not (ds.Tables("DtSPIK")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPIKDataTable(ds.Tables("DtSPIK")))
            End If
            If (Not (ds.Tables("DtSPP")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPPDataTable(ds.Tables("DtSPP")))
            End If
            If (Not (ds.Tables("DtSM")) Is Nothing) Then
                MyBase.Tables.Add(New DtSMDataTable(ds.Tables("DtSM")))
            End If
            If (Not (ds.Tables("DtEi")) Is Nothing) Then
                MyBase.Tables.Add(New DtEiDataTable(ds.Tables("DtEi")))
            End If
            If (Not (ds.Tables("DtEK")) Is Nothing) Then
                MyBase.Tables.Add(New DtEKDataTable(ds.Tables("DtEK")))
            End If
            If (Not (ds.Tables("DtSppk")) Is Nothing) Then
                MyBase.Tables.Add(New DtSppkDataTable(ds.Tables("DtSppk")))
            End If
            If (Not (ds.Tables("DtAkJIden")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkJIdenDataTable(ds.Tables("DtAkJIden")))
            End If
            If (Not (ds.Tables("DtAkjPFormal")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjPFormalDataTable(ds.Tables("DtAkjPFormal")))
            End If
            If (Not (ds.Tables("DtAkjPInfor")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjPInforDataTable(ds.Tables("DtAkjPInfor")))
            End If
            If (Not (ds.Tables("DtAkjKer")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjKerDataTable(ds.Tables("DtAkjKer")))
            End If
            If (Not (ds.Tables("DtAkjKel")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjKelDataTable(ds.Tables("DtAkjKel")))
            End If
            If (Not (ds.Tables("DtAkjIsi")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjIsiDataTable(ds.Tables("DtAkjIsi")))
            End If
            If (Not (ds.Tables("DtAkjLain")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjLainDataTable(ds.Tables("DtAkjLain")))
            End If
            If (Not (ds.Tables("DtAkjAk")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjAkDataTable(ds.Tables("DtAkjAk")))
            End If
            If (Not (ds.Tables("DtSp")) Is Nothing) Then
                MyBase.Tables.Add(New DtSpDataTable(ds.Tables("DtSp")))
            End If
            If (Not (ds.Tables("DtMpp")) Is Nothing) Then
                MyBase.Tables.Add(New DtMppDataTable(ds.Tables("DtMpp")))
            End If
            If (Not (ds.Tables("DtRekapEIntv")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapEIntvDataTable(ds.Tables("DtRekapEIntv")))
            End If
            If (Not (ds.Tables("DtRekapAbsensi")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapAbsensiDataTable(ds.Tables("DtRekapAbsensi")))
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
    Public ReadOnly Property DtAbsensi() As DtAbsensiDataTable
        Get
            Return Me.tableDtAbsensi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSPD() As DtSPDDataTable
        Get
            Return Me.tableDtSPD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSPIK() As DtSPIKDataTable
        Get
            Return Me.tableDtSPIK
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSPP() As DtSPPDataTable
        Get
            Return Me.tableDtSPP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSM() As DtSMDataTable
        Get
            Return Me.tableDtSM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtEi() As DtEiDataTable
        Get
            Return Me.tableDtEi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtEK() As DtEKDataTable
        Get
            Return Me.tableDtEK
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSppk() As DtSppkDataTable
        Get
            Return Me.tableDtSppk
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkJIden() As DtAkJIdenDataTable
        Get
            Return Me.tableDtAkJIden
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjPFormal() As DtAkjPFormalDataTable
        Get
            Return Me.tableDtAkjPFormal
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjPInfor() As DtAkjPInforDataTable
        Get
            Return Me.tableDtAkjPInfor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjKer() As DtAkjKerDataTable
        Get
            Return Me.tableDtAkjKer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjKel() As DtAkjKelDataTable
        Get
            Return Me.tableDtAkjKel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjIsi() As DtAkjIsiDataTable
        Get
            Return Me.tableDtAkjIsi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjLain() As DtAkjLainDataTable
        Get
            Return Me.tableDtAkjLain
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtAkjAk() As DtAkjAkDataTable
        Get
            Return Me.tableDtAkjAk
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtSp() As DtSpDataTable
        Get
            Return Me.tableDtSp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtMpp() As DtMppDataTable
        Get
            Return Me.tableDtMpp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRekapEIntv() As DtRekapEIntvDataTable
        Get
            Return Me.tableDtRekapEIntv
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DtRekapAbsensi() As DtRekapAbsensiDataTable
        Get
            Return Me.tableDtRekapAbsensi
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
        Dim cln As DSPersonalia = CType(MyBase.Clone,DSPersonalia)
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
            If (Not (ds.Tables("DtAbsensi")) Is Nothing) Then
                MyBase.Tables.Add(New DtAbsensiDataTable(ds.Tables("DtAbsensi")))
            End If
            If (Not (ds.Tables("DtSPD")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPDDataTable(ds.Tables("DtSPD")))
            End If
            If (Not (ds.Tables("DtSPIK")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPIKDataTable(ds.Tables("DtSPIK")))
            End If
            If (Not (ds.Tables("DtSPP")) Is Nothing) Then
                MyBase.Tables.Add(New DtSPPDataTable(ds.Tables("DtSPP")))
            End If
            If (Not (ds.Tables("DtSM")) Is Nothing) Then
                MyBase.Tables.Add(New DtSMDataTable(ds.Tables("DtSM")))
            End If
            If (Not (ds.Tables("DtEi")) Is Nothing) Then
                MyBase.Tables.Add(New DtEiDataTable(ds.Tables("DtEi")))
            End If
            If (Not (ds.Tables("DtEK")) Is Nothing) Then
                MyBase.Tables.Add(New DtEKDataTable(ds.Tables("DtEK")))
            End If
            If (Not (ds.Tables("DtSppk")) Is Nothing) Then
                MyBase.Tables.Add(New DtSppkDataTable(ds.Tables("DtSppk")))
            End If
            If (Not (ds.Tables("DtAkJIden")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkJIdenDataTable(ds.Tables("DtAkJIden")))
            End If
            If (Not (ds.Tables("DtAkjPFormal")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjPFormalDataTable(ds.Tables("DtAkjPFormal")))
            End If
            If (Not (ds.Tables("DtAkjPInfor")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjPInforDataTable(ds.Tables("DtAkjPInfor")))
            End If
            If (Not (ds.Tables("DtAkjKer")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjKerDataTable(ds.Tables("DtAkjKer")))
            End If
            If (Not (ds.Tables("DtAkjKel")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjKelDataTable(ds.Tables("DtAkjKel")))
            End If
            If (Not (ds.Tables("DtAkjIsi")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjIsiDataTable(ds.Tables("DtAkjIsi")))
            End If
            If (Not (ds.Tables("DtAkjLain")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjLainDataTable(ds.Tables("DtAkjLain")))
            End If
            If (Not (ds.Tables("DtAkjAk")) Is Nothing) Then
                MyBase.Tables.Add(New DtAkjAkDataTable(ds.Tables("DtAkjAk")))
            End If
            If (Not (ds.Tables("DtSp")) Is Nothing) Then
                MyBase.Tables.Add(New DtSpDataTable(ds.Tables("DtSp")))
            End If
            If (Not (ds.Tables("DtMpp")) Is Nothing) Then
                MyBase.Tables.Add(New DtMppDataTable(ds.Tables("DtMpp")))
            End If
            If (Not (ds.Tables("DtRekapEIntv")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapEIntvDataTable(ds.Tables("DtRekapEIntv")))
            End If
            If (Not (ds.Tables("DtRekapAbsensi")) Is Nothing) Then
                MyBase.Tables.Add(New DtRekapAbsensiDataTable(ds.Tables("DtRekapAbsensi")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtAbsensi = CType(MyBase.Tables("DtAbsensi"),DtAbsensiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAbsensi) Is Nothing) Then
                Me.tableDtAbsensi.InitVars
            End If
        End If
        Me.tableDtSPD = CType(MyBase.Tables("DtSPD"),DtSPDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSPD) Is Nothing) Then
                Me.tableDtSPD.InitVars
            End If
        End If
        Me.tableDtSPIK = CType(MyBase.Tables("DtSPIK"),DtSPIKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSPIK) Is Nothing) Then
                Me.tableDtSPIK.InitVars
            End If
        End If
        Me.tableDtSPP = CType(MyBase.Tables("DtSPP"),DtSPPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSPP) Is Nothing) Then
                Me.tableDtSPP.InitVars
            End If
        End If
        Me.tableDtSM = CType(MyBase.Tables("DtSM"),DtSMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSM) Is Nothing) Then
                Me.tableDtSM.InitVars
            End If
        End If
        Me.tableDtEi = CType(MyBase.Tables("DtEi"),DtEiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtEi) Is Nothing) Then
                Me.tableDtEi.InitVars
            End If
        End If
        Me.tableDtEK = CType(MyBase.Tables("DtEK"),DtEKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtEK) Is Nothing) Then
                Me.tableDtEK.InitVars
            End If
        End If
        Me.tableDtSppk = CType(MyBase.Tables("DtSppk"),DtSppkDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSppk) Is Nothing) Then
                Me.tableDtSppk.InitVars
            End If
        End If
        Me.tableDtAkJIden = CType(MyBase.Tables("DtAkJIden"),DtAkJIdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkJIden) Is Nothing) Then
                Me.tableDtAkJIden.InitVars
            End If
        End If
        Me.tableDtAkjPFormal = CType(MyBase.Tables("DtAkjPFormal"),DtAkjPFormalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjPFormal) Is Nothing) Then
                Me.tableDtAkjPFormal.InitVars
            End If
        End If
        Me.tableDtAkjPInfor = CType(MyBase.Tables("DtAkjPInfor"),DtAkjPInforDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjPInfor) Is Nothing) Then
                Me.tableDtAkjPInfor.InitVars
            End If
        End If
        Me.tableDtAkjKer = CType(MyBase.Tables("DtAkjKer"),DtAkjKerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjKer) Is Nothing) Then
                Me.tableDtAkjKer.InitVars
            End If
        End If
        Me.tableDtAkjKel = CType(MyBase.Tables("DtAkjKel"),DtAkjKelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjKel) Is Nothing) Then
                Me.tableDtAkjKel.InitVars
            End If
        End If
        Me.tableDtAkjIsi = CType(MyBase.Tables("DtAkjIsi"),DtAkjIsiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjIsi) Is Nothing) Then
                Me.tableDtAkjIsi.InitVars
            End If
        End If
        Me.tableDtAkjLain = CType(MyBase.Tables("DtAkjLain"),DtAkjLainDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjLain) Is Nothing) Then
                Me.tableDtAkjLain.InitVars
            End If
        End If
        Me.tableDtAkjAk = CType(MyBase.Tables("DtAkjAk"),DtAkjAkDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtAkjAk) Is Nothing) Then
                Me.tableDtAkjAk.InitVars
            End If
        End If
        Me.tableDtSp = CType(MyBase.Tables("DtSp"),DtSpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSp) Is Nothing) Then
                Me.tableDtSp.InitVars
            End If
        End If
        Me.tableDtMpp = CType(MyBase.Tables("DtMpp"),DtMppDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtMpp) Is Nothing) Then
                Me.tableDtMpp.InitVars
            End If
        End If
        Me.tableDtRekapEIntv = CType(MyBase.Tables("DtRekapEIntv"),DtRekapEIntvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtRekapEIntv) Is Nothing) Then
                Me.tableDtRekapEIntv.InitVars
            End If
        End If
        Me.tableDtRekapAbsensi = CType(MyBase.Tables("DtRekapAbsensi"),DtRekapAbsensiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtRekapAbsensi) Is Nothing) Then
                Me.tableDtRekapAbsensi.InitVars
            End If
        End If
    End Sub
    
End Class
