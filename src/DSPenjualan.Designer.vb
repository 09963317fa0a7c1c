Option Strict Off
Option Explicit On

Partial Public Class DSPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTJualHarianDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTJualHarianRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntrnoxx As Global.System.Data.DataColumn
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnjudul As Global.System.Data.DataColumn
        
        Private columnproduk As Global.System.Data.DataColumn
        
        Private columnsa As Global.System.Data.DataColumn
        
        Private columntarik As Global.System.Data.DataColumn
        
        Private columnminta1 As Global.System.Data.DataColumn
        
        Private columnminta2 As Global.System.Data.DataColumn
        
        Private columnjual As Global.System.Data.DataColumn
        
        Private columnsev As Global.System.Data.DataColumn
        
        Private columnproduk1 As Global.System.Data.DataColumn
        
        Private columntotal_fisik As Global.System.Data.DataColumn
        
        Private columnttl_stok As Global.System.Data.DataColumn
        
        Private columnttl_sisa As Global.System.Data.DataColumn
        
        Private columnitemgroup As Global.System.Data.DataColumn
        
        Private columnjlh_rs As Global.System.Data.DataColumn
        
        Private columnfisik_tunai As Global.System.Data.DataColumn
        
        Private columnfisik_ebank As Global.System.Data.DataColumn
        
        Private columnsev_tunai As Global.System.Data.DataColumn
        
        Private columnsev_ebank As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ttl_sisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnttl_sisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itemgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemgroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jlh_rsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlh_rs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fisik_tunaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfisik_tunai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fisik_ebankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfisik_ebank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sev_tunaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev_tunai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sev_ebankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev_ebank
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTJualHarianRow
            Get
                Return CType(Me.Rows(index),DTJualHarianRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTJualHarianRowChanging As DTJualHarianRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTJualHarianRowChanged As DTJualHarianRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTJualHarianRowDeleting As DTJualHarianRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTJualHarianRowDeleted As DTJualHarianRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDTJualHarianRow(ByVal row As DTJualHarianRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDTJualHarianRow( _
                    ByVal company As String,  _
                    ByVal trno As Integer,  _
                    ByVal trnoxx As String,  _
                    ByVal trdate As Date,  _
                    ByVal sales As String,  _
                    ByVal remarks As String,  _
                    ByVal cabang As String,  _
                    ByVal judul As Short,  _
                    ByVal produk As String,  _
                    ByVal sa As Decimal,  _
                    ByVal tarik As Decimal,  _
                    ByVal minta1 As Decimal,  _
                    ByVal minta2 As Decimal,  _
                    ByVal jual As Decimal,  _
                    ByVal sev As Decimal,  _
                    ByVal produk1 As String,  _
                    ByVal total_fisik As Decimal,  _
                    ByVal ttl_stok As Decimal,  _
                    ByVal ttl_sisa As Decimal,  _
                    ByVal itemgroup As String,  _
                    ByVal jlh_rs As Integer,  _
                    ByVal fisik_tunai As Decimal,  _
                    ByVal fisik_ebank As Decimal,  _
                    ByVal sev_tunai As Decimal,  _
                    ByVal sev_ebank As Decimal) As DTJualHarianRow
            Dim rowDTJualHarianRow As DTJualHarianRow = CType(Me.NewRow,DTJualHarianRow)
            Dim columnValuesArray() As Object = New Object() {company, trno, trnoxx, trdate, sales, remarks, cabang, judul, produk, sa, tarik, minta1, minta2, jual, sev, produk1, total_fisik, ttl_stok, ttl_sisa, itemgroup, jlh_rs, fisik_tunai, fisik_ebank, sev_tunai, sev_ebank}
            rowDTJualHarianRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTJualHarianRow)
            Return rowDTJualHarianRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTJualHarianDataTable = CType(MyBase.Clone,DTJualHarianDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTJualHarianDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columntrno = MyBase.Columns("trno")
            Me.columntrnoxx = MyBase.Columns("trnoxx")
            Me.columntrdate = MyBase.Columns("trdate")
            Me.columnsales = MyBase.Columns("sales")
            Me.columnremarks = MyBase.Columns("remarks")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnjudul = MyBase.Columns("judul")
            Me.columnproduk = MyBase.Columns("produk")
            Me.columnsa = MyBase.Columns("sa")
            Me.columntarik = MyBase.Columns("tarik")
            Me.columnminta1 = MyBase.Columns("minta1")
            Me.columnminta2 = MyBase.Columns("minta2")
            Me.columnjual = MyBase.Columns("jual")
            Me.columnsev = MyBase.Columns("sev")
            Me.columnproduk1 = MyBase.Columns("produk1")
            Me.columntotal_fisik = MyBase.Columns("total_fisik")
            Me.columnttl_stok = MyBase.Columns("ttl_stok")
            Me.columnttl_sisa = MyBase.Columns("ttl_sisa")
            Me.columnitemgroup = MyBase.Columns("itemgroup")
            Me.columnjlh_rs = MyBase.Columns("jlh_rs")
            Me.columnfisik_tunai = MyBase.Columns("fisik_tunai")
            Me.columnfisik_ebank = MyBase.Columns("fisik_ebank")
            Me.columnsev_tunai = MyBase.Columns("sev_tunai")
            Me.columnsev_ebank = MyBase.Columns("sev_ebank")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntrnoxx = New Global.System.Data.DataColumn("trnoxx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrnoxx)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnjudul = New Global.System.Data.DataColumn("judul", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjudul)
            Me.columnproduk = New Global.System.Data.DataColumn("produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduk)
            Me.columnsa = New Global.System.Data.DataColumn("sa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsa)
            Me.columntarik = New Global.System.Data.DataColumn("tarik", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntarik)
            Me.columnminta1 = New Global.System.Data.DataColumn("minta1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnminta1)
            Me.columnminta2 = New Global.System.Data.DataColumn("minta2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnminta2)
            Me.columnjual = New Global.System.Data.DataColumn("jual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjual)
            Me.columnsev = New Global.System.Data.DataColumn("sev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev)
            Me.columnproduk1 = New Global.System.Data.DataColumn("produk1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduk1)
            Me.columntotal_fisik = New Global.System.Data.DataColumn("total_fisik", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_fisik)
            Me.columnttl_stok = New Global.System.Data.DataColumn("ttl_stok", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnttl_stok)
            Me.columnttl_sisa = New Global.System.Data.DataColumn("ttl_sisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnttl_sisa)
            Me.columnitemgroup = New Global.System.Data.DataColumn("itemgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemgroup)
            Me.columnjlh_rs = New Global.System.Data.DataColumn("jlh_rs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlh_rs)
            Me.columnfisik_tunai = New Global.System.Data.DataColumn("fisik_tunai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfisik_tunai)
            Me.columnfisik_ebank = New Global.System.Data.DataColumn("fisik_ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfisik_ebank)
            Me.columnsev_tunai = New Global.System.Data.DataColumn("sev_tunai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_tunai)
            Me.columnsev_ebank = New Global.System.Data.DataColumn("sev_ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_ebank)
            Me.columncompany.DefaultValue = CType("",String)
            Me.columntrno.DefaultValue = CType(0,Integer)
            Me.columntrnoxx.DefaultValue = CType("",String)
            Me.columnsales.DefaultValue = CType("",String)
            Me.columnremarks.DefaultValue = CType("",String)
            Me.columncabang.DefaultValue = CType("",String)
            Me.columnjudul.DefaultValue = CType(0,Short)
            Me.columnproduk.DefaultValue = CType("",String)
            Me.columnsa.DefaultValue = CType(0,Decimal)
            Me.columntarik.DefaultValue = CType(0,Decimal)
            Me.columnminta1.DefaultValue = CType(0,Decimal)
            Me.columnminta2.DefaultValue = CType(0,Decimal)
            Me.columnjual.DefaultValue = CType(0,Decimal)
            Me.columnsev.DefaultValue = CType(0,Decimal)
            Me.columnproduk1.DefaultValue = CType("",String)
            Me.columntotal_fisik.DefaultValue = CType(0,Decimal)
            Me.columnttl_stok.DefaultValue = CType(0,Decimal)
            Me.columnttl_sisa.DefaultValue = CType(0,Decimal)
            Me.columnjlh_rs.DefaultValue = CType(0,Integer)
            Me.columnfisik_tunai.DefaultValue = CType(0,Decimal)
            Me.columnfisik_ebank.DefaultValue = CType(0,Decimal)
            Me.columnsev_tunai.DefaultValue = CType(0,Decimal)
            Me.columnsev_ebank.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDTJualHarianRow() As DTJualHarianRow
            Return CType(Me.NewRow,DTJualHarianRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTJualHarianRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTJualHarianRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTJualHarianRowChangedEvent) Is Nothing) Then
                RaiseEvent DTJualHarianRowChanged(Me, New DTJualHarianRowChangeEvent(CType(e.Row,DTJualHarianRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTJualHarianRowChangingEvent) Is Nothing) Then
                RaiseEvent DTJualHarianRowChanging(Me, New DTJualHarianRowChangeEvent(CType(e.Row,DTJualHarianRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTJualHarianRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTJualHarianRowDeleted(Me, New DTJualHarianRowChangeEvent(CType(e.Row,DTJualHarianRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DTJualHarianRowDeletingEvent) Is Nothing) Then
                RaiseEvent DTJualHarianRowDeleting(Me, New DTJualHarianRowChangeEvent(CType(e.Row,DTJualHarianRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDTJualHarianRow(ByVal row As DTJualHarianRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSPenjualan = New DSPenjualan()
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
            attribute2.FixedValue = "DTJualHarianDataTable"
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
    Partial Public Class DTSevDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTSevRow)
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columnmsisdn1 As Global.System.Data.DataColumn
        
        Private columnmsisdn2 As Global.System.Data.DataColumn
        
        Private columnnorefd2 As Global.System.Data.DataColumn
        
        Private columndt_topup As Global.System.Data.DataColumn
        
        Private columnhr_topup As Global.System.Data.DataColumn
        
        Private columnqty_topup As Global.System.Data.DataColumn
        
        Private columnbayar As Global.System.Data.DataColumn
        
        Private columndisc As Global.System.Data.DataColumn
        
        Private columndisca As Global.System.Data.DataColumn
        
        Private columnnorefd3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTSev"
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
        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msisdn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msisdn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property norefd2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorefd2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dt_topupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_topup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hr_topupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhr_topup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty_topupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty_topup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bayarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbayar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property discColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property discaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property norefd3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorefd3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTSevRow
            Get
                Return CType(Me.Rows(index),DTSevRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTSevRowChanging As DTSevRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTSevRowChanged As DTSevRowChangeEventHandler
        
    End Class
    
End Class
