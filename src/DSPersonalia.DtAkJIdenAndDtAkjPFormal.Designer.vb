Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkJIdenDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkJIdenRow)
        
        Private columnnik As Global.System.Data.DataColumn
        
        Private columnjab As Global.System.Data.DataColumn
        
        Private columnphoto As Global.System.Data.DataColumn
        
        Private columnnama As Global.System.Data.DataColumn
        
        Private columntmpt As Global.System.Data.DataColumn
        
        Private columntgl_lahir As Global.System.Data.DataColumn
        
        Private columns_kawin As Global.System.Data.DataColumn
        
        Private columnnks As Global.System.Data.DataColumn
        
        Private columnjk As Global.System.Data.DataColumn
        
        Private columnwarga As Global.System.Data.DataColumn
        
        Private columnsuku As Global.System.Data.DataColumn
        
        Private columnagama As Global.System.Data.DataColumn
        
        Private columnalmt As Global.System.Data.DataColumn
        
        Private columntelp As Global.System.Data.DataColumn
        
        Private columns_rumah As Global.System.Data.DataColumn
        
        Private columnnm_darurat1 As Global.System.Data.DataColumn
        
        Private columnnm_darurat2 As Global.System.Data.DataColumn
        
        Private columnhub_darurat1 As Global.System.Data.DataColumn
        
        Private columnhub_darurat2 As Global.System.Data.DataColumn
        
        Private columnalmt_darurat1 As Global.System.Data.DataColumn
        
        Private columnalmt_darurat2 As Global.System.Data.DataColumn
        
        Private columnhoby As Global.System.Data.DataColumn
        
        Private columnpenddkn As Global.System.Data.DataColumn
        
        Private columnsrn_lamar As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkJIdenRowChanging As DtAkJIdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkJIdenRowChanged As DtAkJIdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkJIdenRowDeleting As DtAkJIdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkJIdenRowDeleted As DtAkJIdenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkJIdenDataTable = CType(MyBase.Clone,DtAkJIdenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkJIdenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnik = MyBase.Columns("nik")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnphoto = MyBase.Columns("photo")
            Me.columnnama = MyBase.Columns("nama")
            Me.columntmpt = MyBase.Columns("tmpt")
            Me.columntgl_lahir = MyBase.Columns("tgl_lahir")
            Me.columns_kawin = MyBase.Columns("s_kawin")
            Me.columnnks = MyBase.Columns("nks")
            Me.columnjk = MyBase.Columns("jk")
            Me.columnwarga = MyBase.Columns("warga")
            Me.columnsuku = MyBase.Columns("suku")
            Me.columnagama = MyBase.Columns("agama")
            Me.columnalmt = MyBase.Columns("almt")
            Me.columntelp = MyBase.Columns("telp")
            Me.columns_rumah = MyBase.Columns("s_rumah")
            Me.columnnm_darurat1 = MyBase.Columns("nm_darurat1")
            Me.columnnm_darurat2 = MyBase.Columns("nm_darurat2")
            Me.columnhub_darurat1 = MyBase.Columns("hub_darurat1")
            Me.columnhub_darurat2 = MyBase.Columns("hub_darurat2")
            Me.columnalmt_darurat1 = MyBase.Columns("almt_darurat1")
            Me.columnalmt_darurat2 = MyBase.Columns("almt_darurat2")
            Me.columnhoby = MyBase.Columns("hoby")
            Me.columnpenddkn = MyBase.Columns("penddkn")
            Me.columnsrn_lamar = MyBase.Columns("srn_lamar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnphoto = New Global.System.Data.DataColumn("photo", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnphoto)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columntmpt = New Global.System.Data.DataColumn("tmpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmpt)
            Me.columntgl_lahir = New Global.System.Data.DataColumn("tgl_lahir", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_lahir)
            Me.columns_kawin = New Global.System.Data.DataColumn("s_kawin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns_kawin)
            Me.columnnks = New Global.System.Data.DataColumn("nks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnks)
            Me.columnjk = New Global.System.Data.DataColumn("jk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjk)
            Me.columnwarga = New Global.System.Data.DataColumn("warga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwarga)
            Me.columnsuku = New Global.System.Data.DataColumn("suku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsuku)
            Me.columnagama = New Global.System.Data.DataColumn("agama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagama)
            Me.columnalmt = New Global.System.Data.DataColumn("almt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmt)
            Me.columntelp = New Global.System.Data.DataColumn("telp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelp)
            Me.columns_rumah = New Global.System.Data.DataColumn("s_rumah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columns_rumah)
            Me.columnnm_darurat1 = New Global.System.Data.DataColumn("nm_darurat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnm_darurat1)
            Me.columnnm_darurat2 = New Global.System.Data.DataColumn("nm_darurat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnm_darurat2)
            Me.columnhub_darurat1 = New Global.System.Data.DataColumn("hub_darurat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhub_darurat1)
            Me.columnhub_darurat2 = New Global.System.Data.DataColumn("hub_darurat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhub_darurat2)
            Me.columnalmt_darurat1 = New Global.System.Data.DataColumn("almt_darurat1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmt_darurat1)
            Me.columnalmt_darurat2 = New Global.System.Data.DataColumn("almt_darurat2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmt_darurat2)
            Me.columnhoby = New Global.System.Data.DataColumn("hoby", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhoby)
            Me.columnpenddkn = New Global.System.Data.DataColumn("penddkn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpenddkn)
            Me.columnsrn_lamar = New Global.System.Data.DataColumn("srn_lamar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsrn_lamar)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkJIdenRow() As DtAkJIdenRow
            Return CType(Me.NewRow,DtAkJIdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkJIdenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkJIdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtAkJIdenRowChanged(Me, New DtAkJIdenRowChangeEvent(CType(e.Row,DtAkJIdenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtAkJIdenRowChanging(Me, New DtAkJIdenRowChangeEvent(CType(e.Row,DtAkJIdenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtAkJIdenRowDeleted(Me, New DtAkJIdenRowChangeEvent(CType(e.Row,DtAkJIdenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtAkJIdenRowDeleting(Me, New DtAkJIdenRowChangeEvent(CType(e.Row,DtAkJIdenRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkJIdenRow(ByVal row As DtAkJIdenRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSPersonalia = New DSPersonalia()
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
            attribute2.FixedValue = "DtAkJIdenDataTable"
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
    Partial Public Class DtAkjPFormalDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjPFormalRow)
        
        Private columnpend1 As Global.System.Data.DataColumn
        
        Private columnpend2 As Global.System.Data.DataColumn
        
        Private columnpend3 As Global.System.Data.DataColumn
        
        Private columnpend4 As Global.System.Data.DataColumn
        
        Private columnpend5 As Global.System.Data.DataColumn
        
        Private columnpend6 As Global.System.Data.DataColumn
        
        Private columnpend7 As Global.System.Data.DataColumn
        
        Private columnpend8 As Global.System.Data.DataColumn
        
        Private columnthdrpen1 As Global.System.Data.DataColumn
        
        Private columnthdrpen2 As Global.System.Data.DataColumn
        
        Private columnthdrpen3 As Global.System.Data.DataColumn
        
        Private columnthdrpen4 As Global.System.Data.DataColumn
        
        Private columnthdrpen5 As Global.System.Data.DataColumn
        
        Private columnthdrpen6 As Global.System.Data.DataColumn
        
        Private columnthdrpen7 As Global.System.Data.DataColumn
        
        Private columnthdrpen8 As Global.System.Data.DataColumn
        
        Private columnthsmppend1 As Global.System.Data.DataColumn
        
        Private columnthsmppend2 As Global.System.Data.DataColumn
        
        Private columnthsmppend3 As Global.System.Data.DataColumn
        
        Private columnthsmppend4 As Global.System.Data.DataColumn
        
        Private columnthsmppend5 As Global.System.Data.DataColumn
        
        Private columnthsmppend6 As Global.System.Data.DataColumn
        
        Private columnthsmppend7 As Global.System.Data.DataColumn
        
        Private columnthsmppend8 As Global.System.Data.DataColumn
        
        Private columnbdn_pend1 As Global.System.Data.DataColumn
        
        Private columnbdn_pend2 As Global.System.Data.DataColumn
        
        Private columnbdn_pend3 As Global.System.Data.DataColumn
        
        Private columnbdn_pend4 As Global.System.Data.DataColumn
        
        Private columnbdn_pend5 As Global.System.Data.DataColumn
        
        Private columnbdn_pend6 As Global.System.Data.DataColumn
        
        Private columnbdn_pend7 As Global.System.Data.DataColumn
        
        Private columnbdn_pend8 As Global.System.Data.DataColumn
        
        Private columnlt11 As Global.System.Data.DataColumn
        
        Private columnlt12 As Global.System.Data.DataColumn
        
        Private columnlt13 As Global.System.Data.DataColumn
        
        Private columnlt14 As Global.System.Data.DataColumn
        
        Private columnlt15 As Global.System.Data.DataColumn
        
        Private columnlt16 As Global.System.Data.DataColumn
        
        Private columnlt17 As Global.System.Data.DataColumn
        
        Private columnlt18 As Global.System.Data.DataColumn
        
        Private columnjur1 As Global.System.Data.DataColumn
        
        Private columnjur2 As Global.System.Data.DataColumn
        
        Private columnjur3 As Global.System.Data.DataColumn
        
        Private columnjur4 As Global.System.Data.DataColumn
        
        Private columnjur5 As Global.System.Data.DataColumn
        
        Private columnjur6 As Global.System.Data.DataColumn
        
        Private columnjur7 As Global.System.Data.DataColumn
        
        Private columnjur8 As Global.System.Data.DataColumn
        
        Private columnipk1 As Global.System.Data.DataColumn
        
        Private columnipk2 As Global.System.Data.DataColumn
        
        Private columnipk3 As Global.System.Data.DataColumn
        
        Private columnipk4 As Global.System.Data.DataColumn
        
        Private columnipk5 As Global.System.Data.DataColumn
        
        Private columnipk6 As Global.System.Data.DataColumn
        
        Private columnipk7 As Global.System.Data.DataColumn
        
        Private columnipk8 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjPFormalRowChanging As DtAkjPFormalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjPFormalRowChanged As DtAkjPFormalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjPFormalRowDeleting As DtAkjPFormalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjPFormalRowDeleted As DtAkjPFormalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjPFormal"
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
        Public ReadOnly Property pend1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pend8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thdrpen8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthdrpen8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thsmppend8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnthsmppend8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bdn_pend8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbdn_pend8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lt18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlt18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur1
            End Get
        End Property
        
    End Class
    
End Class
