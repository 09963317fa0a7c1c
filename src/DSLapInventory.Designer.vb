Option Strict Off
Option Explicit On

Partial Public Class DSLapInventory
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class DtPersediaanGlobalDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtPersediaanGlobalRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnperiode As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnproduct As Global.System.Data.DataColumn
        
        Private columndescription As Global.System.Data.DataColumn
        
        Private columnsaw As Global.System.Data.DataColumn
        
        Private columnsawrp As Global.System.Data.DataColumn
        
        Private columnmasuk As Global.System.Data.DataColumn
        
        Private columnmasukrp As Global.System.Data.DataColumn
        
        Private columnmasuk1 As Global.System.Data.DataColumn
        
        Private columnmasuk1rp As Global.System.Data.DataColumn
        
        Private columnkeluar As Global.System.Data.DataColumn
        
        Private columnkeluarrp As Global.System.Data.DataColumn
        
        Private columnkeluar1 As Global.System.Data.DataColumn
        
        Private columnkeluar1rp As Global.System.Data.DataColumn
        
        Private columnsak As Global.System.Data.DataColumn
        
        Private columnsakrp As Global.System.Data.DataColumn
        
        Private columnitemgroup As Global.System.Data.DataColumn
        
        Private columnjudul As Global.System.Data.DataColumn
        
        Private columntgl As Global.System.Data.DataColumn
        
        Private columnhide As Global.System.Data.DataColumn
        
        Private columnmasuk2 As Global.System.Data.DataColumn
        
        Private columnmasuk2rp As Global.System.Data.DataColumn
        
        Private columnkeluar2 As Global.System.Data.DataColumn
        
        Private columnkeluar2rp As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtPersediaanGlobalRowDeleted As DtPersediaanGlobalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtPersediaanGlobalRow(ByVal row As DtPersediaanGlobalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtPersediaanGlobalRow( _
                    ByVal company As String,  _
                    ByVal periode As String,  _
                    ByVal cabang As String,  _
                    ByVal product As String,  _
                    ByVal description As String,  _
                    ByVal saw As Decimal,  _
                    ByVal sawrp As Decimal,  _
                    ByVal masuk As Decimal,  _
                    ByVal masukrp As Decimal,  _
                    ByVal masuk1 As Decimal,  _
                    ByVal masuk1rp As Decimal,  _
                    ByVal keluar As Decimal,  _
                    ByVal keluarrp As Decimal,  _
                    ByVal keluar1 As Decimal,  _
                    ByVal keluar1rp As Decimal,  _
                    ByVal sak As Decimal,  _
                    ByVal sakrp As Decimal,  _
                    ByVal itemgroup As String,  _
                    ByVal judul As Short,  _
                    ByVal tgl As Date,  _
                    ByVal hide As String,  _
                    ByVal masuk2 As Decimal,  _
                    ByVal masuk2rp As Decimal,  _
                    ByVal keluar2 As Decimal,  _
                    ByVal keluar2rp As Decimal) As DtPersediaanGlobalRow
            Dim rowDtPersediaanGlobalRow As DtPersediaanGlobalRow = CType(Me.NewRow,DtPersediaanGlobalRow)
            Dim columnValuesArray() As Object = New Object() {company, periode, cabang, product, description, saw, sawrp, masuk, masukrp, masuk1, masuk1rp, keluar, keluarrp, keluar1, keluar1rp, sak, sakrp, itemgroup, judul, tgl, hide, masuk2, masuk2rp, keluar2, keluar2rp}
            rowDtPersediaanGlobalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtPersediaanGlobalRow)
            Return rowDtPersediaanGlobalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtPersediaanGlobalDataTable = CType(MyBase.Clone,DtPersediaanGlobalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtPersediaanGlobalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnproduct = MyBase.Columns("product")
            Me.columndescription = MyBase.Columns("description")
            Me.columnsaw = MyBase.Columns("saw")
            Me.columnsawrp = MyBase.Columns("sawrp")
            Me.columnmasuk = MyBase.Columns("masuk")
            Me.columnmasukrp = MyBase.Columns("masukrp")
            Me.columnmasuk1 = MyBase.Columns("masuk1")
            Me.columnmasuk1rp = MyBase.Columns("masuk1rp")
            Me.columnkeluar = MyBase.Columns("keluar")
            Me.columnkeluarrp = MyBase.Columns("keluarrp")
            Me.columnkeluar1 = MyBase.Columns("keluar1")
            Me.columnkeluar1rp = MyBase.Columns("keluar1rp")
            Me.columnsak = MyBase.Columns("sak")
            Me.columnsakrp = MyBase.Columns("sakrp")
            Me.columnitemgroup = MyBase.Columns("itemgroup")
            Me.columnjudul = MyBase.Columns("judul")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columnhide = MyBase.Columns("hide")
            Me.columnmasuk2 = MyBase.Columns("masuk2")
            Me.columnmasuk2rp = MyBase.Columns("masuk2rp")
            Me.columnkeluar2 = MyBase.Columns("keluar2")
            Me.columnkeluar2rp = MyBase.Columns("keluar2rp")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnproduct = New Global.System.Data.DataColumn("product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnsaw = New Global.System.Data.DataColumn("saw", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaw)
            Me.columnsawrp = New Global.System.Data.DataColumn("sawrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsawrp)
            Me.columnmasuk = New Global.System.Data.DataColumn("masuk", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasuk)
            Me.columnmasukrp = New Global.System.Data.DataColumn("masukrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasukrp)
            Me.columnmasuk1 = New Global.System.Data.DataColumn("masuk1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasuk1)
            Me.columnmasuk1rp = New Global.System.Data.DataColumn("masuk1rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasuk1rp)
            Me.columnkeluar = New Global.System.Data.DataColumn("keluar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluar)
            Me.columnkeluarrp = New Global.System.Data.DataColumn("keluarrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluarrp)
            Me.columnkeluar1 = New Global.System.Data.DataColumn("keluar1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluar1)
            Me.columnkeluar1rp = New Global.System.Data.DataColumn("keluar1rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluar1rp)
            Me.columnsak = New Global.System.Data.DataColumn("sak", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsak)
            Me.columnsakrp = New Global.System.Data.DataColumn("sakrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsakrp)
            Me.columnitemgroup = New Global.System.Data.DataColumn("itemgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemgroup)
            Me.columnjudul = New Global.System.Data.DataColumn("judul", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjudul)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columnhide = New Global.System.Data.DataColumn("hide", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhide)
            Me.columnmasuk2 = New Global.System.Data.DataColumn("masuk2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasuk2)
            Me.columnmasuk2rp = New Global.System.Data.DataColumn("masuk2rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasuk2rp)
            Me.columnkeluar2 = New Global.System.Data.DataColumn("keluar2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluar2)
            Me.columnkeluar2rp = New Global.System.Data.DataColumn("keluar2rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeluar2rp)
            Me.columncompany.DefaultValue = CType("",String)
            Me.columnperiode.DefaultValue = CType("",String)
            Me.columncabang.DefaultValue = CType("",String)
            Me.columnproduct.DefaultValue = CType("",String)
            Me.columndescription.DefaultValue = CType("",String)
            Me.columnsaw.DefaultValue = CType(0,Decimal)
            Me.columnsawrp.DefaultValue = CType(0,Decimal)
            Me.columnmasuk.DefaultValue = CType(0,Decimal)
            Me.columnmasukrp.DefaultValue = CType(0,Decimal)
            Me.columnmasuk1.DefaultValue = CType(0,Decimal)
            Me.columnmasuk1rp.DefaultValue = CType(0,Decimal)
            Me.columnkeluar.DefaultValue = CType(0,Decimal)
            Me.columnkeluarrp.DefaultValue = CType(0,Decimal)
            Me.columnkeluar1.DefaultValue = CType(0,Decimal)
            Me.columnkeluar1rp.DefaultValue = CType(0,Decimal)
            Me.columnsak.DefaultValue = CType(0,Decimal)
            Me.columnsakrp.DefaultValue = CType(0,Decimal)
            Me.columnitemgroup.DefaultValue = CType("",String)
            Me.columnjudul.DefaultValue = CType(0,Short)
            Me.columnhide.DefaultValue = CType("0",String)
            Me.columnmasuk2.Caption = "masuk1"
            Me.columnmasuk2.DefaultValue = CType(0,Decimal)
            Me.columnmasuk2rp.Caption = "masuk1rp"
            Me.columnmasuk2rp.DefaultValue = CType(0,Decimal)
            Me.columnkeluar2.Caption = "keluar1"
            Me.columnkeluar2.DefaultValue = CType(0,Decimal)
            Me.columnkeluar2rp.Caption = "keluar1rp"
            Me.columnkeluar2rp.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtPersediaanGlobalRow() As DtPersediaanGlobalRow
            Return CType(Me.NewRow,DtPersediaanGlobalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtPersediaanGlobalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtPersediaanGlobalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtPersediaanGlobalRowChanged(Me, New DtPersediaanGlobalRowChangeEvent(CType(e.Row,DtPersediaanGlobalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtPersediaanGlobalRowChanging(Me, New DtPersediaanGlobalRowChangeEvent(CType(e.Row,DtPersediaanGlobalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtPersediaanGlobalRowDeleted(Me, New DtPersediaanGlobalRowChangeEvent(CType(e.Row,DtPersediaanGlobalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtPersediaanGlobalRowDeleting(Me, New DtPersediaanGlobalRowChangeEvent(CType(e.Row,DtPersediaanGlobalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtPersediaanGlobalRow(ByVal row As DtPersediaanGlobalRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSLapInventory = New DSLapInventory()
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
            attribute2.FixedValue = "DtPersediaanGlobalDataTable"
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
    Partial Public Class DtPersediaanDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtPersediaanDetailRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnperiode As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnjenis_ft As Global.System.Data.DataColumn
        
        Private columnnama_ft As Global.System.Data.DataColumn
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntrno_interger As Global.System.Data.DataColumn
        
        Private columnproduct As Global.System.Data.DataColumn
        
        Private columncolli As Global.System.Data.DataColumn
        
        Private columnqty As Global.System.Data.DataColumn
        
        Private columnqfop As Global.System.Data.DataColumn
        
        Private columnqty_jual As Global.System.Data.DataColumn
        
        Private columnqop As Global.System.Data.DataColumn
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columntipe As Global.System.Data.DataColumn
        
        Private columntipekd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtPersediaanDetail"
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
        Public ReadOnly Property companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jenis_ftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis_ft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nama_ftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama_ft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trno_intergerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno_interger
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property colliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qfopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqfop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qty_jualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty_jual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipekdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipekd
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtPersediaanDetailRow
            Get
                Return CType(Me.Rows(index),DtPersediaanDetailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtPersediaanDetailRowChanging As DtPersediaanDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtPersediaanDetailRowChanged As DtPersediaanDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtPersediaanDetailRowDeleting As DtPersediaanDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtPersediaanDetailRowDeleted As DtPersediaanDetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtPersediaanDetailRow(ByVal row As DtPersediaanDetailRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
