Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSevUnitDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSevUnitRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSLapPenjualan = New DSLapPenjualan()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DtSevUnitDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DtSevClusterDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSevClusterRow)
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnarea As Global.System.Data.DataColumn
        
        Private columnsales_area As Global.System.Data.DataColumn
        
        Private columncluster As Global.System.Data.DataColumn
        
        Private columnsubcluster As Global.System.Data.DataColumn
        
        Private columnwilayah_kd As Global.System.Data.DataColumn
        
        Private columnwilayah_nm As Global.System.Data.DataColumn
        
        Private columntotal_ts As Global.System.Data.DataColumn
        
        Private columnw1_jlh As Global.System.Data.DataColumn
        
        Private columnw1_outlet As Global.System.Data.DataColumn
        
        Private columnw2_jlh As Global.System.Data.DataColumn
        
        Private columnw2_outlet As Global.System.Data.DataColumn
        
        Private columnw3_jlh As Global.System.Data.DataColumn
        
        Private columnw3_outlet As Global.System.Data.DataColumn
        
        Private columnw4_jlh As Global.System.Data.DataColumn
        
        Private columnw4_outlet As Global.System.Data.DataColumn
        
        Private columnw5_jlh As Global.System.Data.DataColumn
        
        Private columnw5_outlet As Global.System.Data.DataColumn
        
        Private columnT_jlh As Global.System.Data.DataColumn
        
        Private columnT_outlet As Global.System.Data.DataColumn
        
        Private columntotal_outlet_all As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSevCluster"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property areaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sales_areaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales_area
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property clusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncluster
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property subclusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubcluster
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wilayah_kdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwilayah_kd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wilayah_nmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwilayah_nm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property total_tsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_ts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w1_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw1_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w1_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw1_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w2_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw2_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w2_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw2_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w3_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw3_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w3_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw3_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w4_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw4_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w4_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw4_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w5_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw5_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property w5_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnw5_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT_jlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property T_outletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnT_outlet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property total_outlet_allColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_outlet_all
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSevClusterRow
            Get
                Return CType(Me.Rows(index),DtSevClusterRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSevClusterRowChanging As DtSevClusterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSevClusterRowChanged As DtSevClusterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSevClusterRowDeleting As DtSevClusterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSevClusterRowDeleted As DtSevClusterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtSevClusterRow(ByVal row As DtSevClusterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtSevClusterRow( _
                    ByVal cabang As String,  _
                    ByVal area As String,  _
                    ByVal sales_area As String,  _
                    ByVal cluster As String,  _
                    ByVal subcluster As String,  _
                    ByVal wilayah_kd As String,  _
                    ByVal wilayah_nm As String,  _
                    ByVal total_ts As Integer,  _
                    ByVal w1_jlh As Long,  _
                    ByVal w1_outlet As Integer,  _
                    ByVal w2_jlh As Long,  _
                    ByVal w2_outlet As Integer,  _
                    ByVal w3_jlh As Long,  _
                    ByVal w3_outlet As Integer,  _
                    ByVal w4_jlh As Long,  _
                    ByVal w4_outlet As Integer,  _
                    ByVal w5_jlh As Long,  _
                    ByVal w5_outlet As Integer,  _
                    ByVal T_jlh As Long,  _
                    ByVal T_outlet As Integer,  _
                    ByVal total_outlet_all As Integer) As DtSevClusterRow
            Dim rowDtSevClusterRow As DtSevClusterRow = CType(Me.NewRow,DtSevClusterRow)
            Dim columnValuesArray() As Object = New Object() {cabang, area, sales_area, cluster, subcluster, wilayah_kd, wilayah_nm, total_ts, w1_jlh, w1_outlet, w2_jlh, w2_outlet, w3_jlh, w3_outlet, w4_jlh, w4_outlet, w5_jlh, w5_outlet, T_jlh, T_outlet, total_outlet_all}
            rowDtSevClusterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtSevClusterRow)
            Return rowDtSevClusterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSevClusterDataTable = CType(MyBase.Clone,DtSevClusterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSevClusterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnarea = MyBase.Columns("area")
            Me.columnsales_area = MyBase.Columns("sales_area")
            Me.columncluster = MyBase.Columns("cluster")
            Me.columnsubcluster = MyBase.Columns("subcluster")
            Me.columnwilayah_kd = MyBase.Columns("wilayah_kd")
            Me.columnwilayah_nm = MyBase.Columns("wilayah_nm")
            Me.columntotal_ts = MyBase.Columns("total_ts")
            Me.columnw1_jlh = MyBase.Columns("w1_jlh")
            Me.columnw1_outlet = MyBase.Columns("w1_outlet")
            Me.columnw2_jlh = MyBase.Columns("w2_jlh")
            Me.columnw2_outlet = MyBase.Columns("w2_outlet")
            Me.columnw3_jlh = MyBase.Columns("w3_jlh")
            Me.columnw3_outlet = MyBase.Columns("w3_outlet")
            Me.columnw4_jlh = MyBase.Columns("w4_jlh")
            Me.columnw4_outlet = MyBase.Columns("w4_outlet")
            Me.columnw5_jlh = MyBase.Columns("w5_jlh")
            Me.columnw5_outlet = MyBase.Columns("w5_outlet")
            Me.columnT_jlh = MyBase.Columns("T_jlh")
            Me.columnT_outlet = MyBase.Columns("T_outlet")
            Me.columntotal_outlet_all = MyBase.Columns("total_outlet_all")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnarea = New Global.System.Data.DataColumn("area", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarea)
            Me.columnsales_area = New Global.System.Data.DataColumn("sales_area", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales_area)
            Me.columncluster = New Global.System.Data.DataColumn("cluster", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncluster)
            Me.columnsubcluster = New Global.System.Data.DataColumn("subcluster", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubcluster)
            Me.columnwilayah_kd = New Global.System.Data.DataColumn("wilayah_kd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwilayah_kd)
            Me.columnwilayah_nm = New Global.System.Data.DataColumn("wilayah_nm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwilayah_nm)
            Me.columntotal_ts = New Global.System.Data.DataColumn("total_ts", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_ts)
            Me.columnw1_jlh = New Global.System.Data.DataColumn("w1_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw1_jlh)
            Me.columnw1_outlet = New Global.System.Data.DataColumn("w1_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw1_outlet)
            Me.columnw2_jlh = New Global.System.Data.DataColumn("w2_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw2_jlh)
            Me.columnw2_outlet = New Global.System.Data.DataColumn("w2_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw2_outlet)
            Me.columnw3_jlh = New Global.System.Data.DataColumn("w3_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw3_jlh)
            Me.columnw3_outlet = New Global.System.Data.DataColumn("w3_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw3_outlet)
            Me.columnw4_jlh = New Global.System.Data.DataColumn("w4_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw4_jlh)
            Me.columnw4_outlet = New Global.System.Data.DataColumn("w4_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw4_outlet)
            Me.columnw5_jlh = New Global.System.Data.DataColumn("w5_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw5_jlh)
            Me.columnw5_outlet = New Global.System.Data.DataColumn("w5_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnw5_outlet)
            Me.columnT_jlh = New Global.System.Data.DataColumn("T_jlh", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_jlh)
            Me.columnT_outlet = New Global.System.Data.DataColumn("T_outlet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_outlet)
            Me.columntotal_outlet_all = New Global.System.Data.DataColumn("total_outlet_all", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_outlet_all)
            Me.columntotal_ts.DefaultValue = CType(0,Integer)
            Me.columnw1_jlh.DefaultValue = CType(0,Long)
            Me.columnw1_outlet.DefaultValue = CType(0,Integer)
            Me.columnw2_jlh.Caption = "w1_jlh"
            Me.columnw2_jlh.DefaultValue = CType(0,Long)
            Me.columnw2_outlet.Caption = "w1_outlet"
            Me.columnw2_outlet.DefaultValue = CType(0,Integer)
            Me.columnw3_jlh.Caption = "w1_jlh"
            Me.columnw3_jlh.DefaultValue = CType(0,Long)
            Me.columnw3_outlet.Caption = "w1_outlet"
            Me.columnw3_outlet.DefaultValue = CType(0,Integer)
            Me.columnw4_jlh.Caption = "w1_jlh"
            Me.columnw4_jlh.DefaultValue = CType(0,Long)
            Me.columnw4_outlet.Caption = "w1_outlet"
            Me.columnw4_outlet.DefaultValue = CType(0,Integer)
            Me.columnw5_jlh.DefaultValue = CType(0,Long)
            Me.columnw5_outlet.DefaultValue = CType(0,Integer)
            Me.columnT_jlh.Caption = "w1_jlh"
            Me.columnT_jlh.DefaultValue = CType(0,Long)
            Me.columnT_outlet.Caption = "w1_outlet"
            Me.columnT_outlet.DefaultValue = CType(0,Integer)
            Me.columntotal_outlet_all.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtSevClusterRow() As DtSevClusterRow
            Return CType(Me.NewRow,DtSevClusterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSevClusterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSevClusterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtSevClusterRowChangedEvent) Is Nothing) Then
                RaiseEvent DtSevClusterRowChanged(Me, New DtSevClusterRowChangeEvent(CType(e.Row,DtSevClusterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtSevClusterRowChangingEvent) Is Nothing) Then
                RaiseEvent DtSevClusterRowChanging(Me, New DtSevClusterRowChangeEvent(CType(e.Row,DtSevClusterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtSevClusterRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtSevClusterRowDeleted(Me, New DtSevClusterRowChangeEvent(CType(e.Row,DtSevClusterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtSevClusterRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtSevClusterRowDeleting(Me, New DtSevClusterRowChangeEvent(CType(e.Row,DtSevClusterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtSevClusterRow(ByVal row As DtSevClusterRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
