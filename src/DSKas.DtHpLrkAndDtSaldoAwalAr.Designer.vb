Option Strict Off
Option Explicit On

Partial Public Class DSKas
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtHpLrkDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtHpLrkRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtHpLrkDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiod = MyBase.Columns("period")
            Me.columnbulan = MyBase.Columns("bulan")
            Me.columnhari1 = MyBase.Columns("hari1")
            Me.columnhari2 = MyBase.Columns("hari2")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnproduct = MyBase.Columns("product")
            Me.columndescription = MyBase.Columns("description")
            Me.columnhptot1 = MyBase.Columns("hptot1")
            Me.columnhprat1 = MyBase.Columns("hprat1")
            Me.columnhptot2 = MyBase.Columns("hptot2")
            Me.columnhprat2 = MyBase.Columns("hprat2")
            Me.columnlrtot1 = MyBase.Columns("lrtot1")
            Me.columnlrrat1 = MyBase.Columns("lrrat1")
            Me.columnlrtot2 = MyBase.Columns("lrtot2")
            Me.columnlrrat2 = MyBase.Columns("lrrat2")
            Me.columnitemgroup = MyBase.Columns("itemgroup")
            Me.columnjudul = MyBase.Columns("judul")
            Me.columnhptotq1 = MyBase.Columns("hptotq1")
            Me.columnhptotq2 = MyBase.Columns("hptotq2")
            Me.columnhrg_modal = MyBase.Columns("hrg_modal")
            Me.columntotjual1 = MyBase.Columns("totjual1")
            Me.columntotjual2 = MyBase.Columns("totjual2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnperiod = New Global.System.Data.DataColumn("period", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiod)
            Me.columnbulan = New Global.System.Data.DataColumn("bulan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbulan)
            Me.columnhari1 = New Global.System.Data.DataColumn("hari1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhari1)
            Me.columnhari2 = New Global.System.Data.DataColumn("hari2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhari2)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnproduct = New Global.System.Data.DataColumn("product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct)
            Me.columndescription = New Global.System.Data.DataColumn("description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescription)
            Me.columnhptot1 = New Global.System.Data.DataColumn("hptot1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhptot1)
            Me.columnhprat1 = New Global.System.Data.DataColumn("hprat1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhprat1)
            Me.columnhptot2 = New Global.System.Data.DataColumn("hptot2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhptot2)
            Me.columnhprat2 = New Global.System.Data.DataColumn("hprat2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhprat2)
            Me.columnlrtot1 = New Global.System.Data.DataColumn("lrtot1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrtot1)
            Me.columnlrrat1 = New Global.System.Data.DataColumn("lrrat1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrrat1)
            Me.columnlrtot2 = New Global.System.Data.DataColumn("lrtot2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrtot2)
            Me.columnlrrat2 = New Global.System.Data.DataColumn("lrrat2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrrat2)
            Me.columnitemgroup = New Global.System.Data.DataColumn("itemgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemgroup)
            Me.columnjudul = New Global.System.Data.DataColumn("judul", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjudul)
            Me.columnhptotq1 = New Global.System.Data.DataColumn("hptotq1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhptotq1)
            Me.columnhptotq2 = New Global.System.Data.DataColumn("hptotq2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhptotq2)
            Me.columnhrg_modal = New Global.System.Data.DataColumn("hrg_modal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhrg_modal)
            Me.columntotjual1 = New Global.System.Data.DataColumn("totjual1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotjual1)
            Me.columntotjual2 = New Global.System.Data.DataColumn("totjual2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotjual2)
            Me.columncompany.DefaultValue = CType("", String)
            Me.columnperiod.DefaultValue = CType("", String)
            Me.columnbulan.DefaultValue = CType("", String)
            Me.columncabang.DefaultValue = CType("", String)
            Me.columnproduct.DefaultValue = CType("", String)
            Me.columndescription.DefaultValue = CType("", String)
            Me.columnhptot1.DefaultValue = CType(0, Decimal)
            Me.columnhprat1.DefaultValue = CType(0, Decimal)
            Me.columnhptot2.DefaultValue = CType(0, Decimal)
            Me.columnhprat2.DefaultValue = CType(0, Decimal)
            Me.columnlrtot1.DefaultValue = CType(0, Decimal)
            Me.columnlrrat1.DefaultValue = CType(0, Decimal)
            Me.columnlrtot2.DefaultValue = CType(0, Decimal)
            Me.columnlrrat2.DefaultValue = CType(0, Decimal)
            Me.columnitemgroup.DefaultValue = CType("", String)
            Me.columnjudul.DefaultValue = CType(0, Short)
            Me.columnhptotq1.DefaultValue = CType(0, Decimal)
            Me.columnhptotq2.DefaultValue = CType(0, Decimal)
            Me.columnhrg_modal.DefaultValue = CType(0, Decimal)
            Me.columntotjual1.DefaultValue = CType(0, Decimal)
            Me.columntotjual2.DefaultValue = CType(0, Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtHpLrkRow() As DtHpLrkRow
            Return CType(Me.NewRow,DtHpLrkRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtHpLrkRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtHpLrkRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtHpLrkRowChangedEvent) Is Nothing) Then
                RaiseEvent DtHpLrkRowChanged(Me, New DtHpLrkRowChangeEvent(CType(e.Row,DtHpLrkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtHpLrkRowChangingEvent) Is Nothing) Then
                RaiseEvent DtHpLrkRowChanging(Me, New DtHpLrkRowChangeEvent(CType(e.Row,DtHpLrkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtHpLrkRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtHpLrkRowDeleted(Me, New DtHpLrkRowChangeEvent(CType(e.Row,DtHpLrkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtHpLrkRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtHpLrkRowDeleting(Me, New DtHpLrkRowChangeEvent(CType(e.Row,DtHpLrkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtHpLrkRow(ByVal row As DtHpLrkRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSKas = New DSKas()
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
            attribute2.FixedValue = "DtHpLrkDataTable"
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
    Partial Public Class DtSaldoAwalArDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSaldoAwalArRow)
        
        Private columnnosa As Global.System.Data.DataColumn
        
        Private columntglsa As Global.System.Data.DataColumn
        
        Private columnSales As Global.System.Data.DataColumn
        
        Private columnjlhtagihan As Global.System.Data.DataColumn
        
        Private columntglbayar As Global.System.Data.DataColumn
        
        Private columnjlhbayar As Global.System.Data.DataColumn
        
        Private columnjlhsisa As Global.System.Data.DataColumn
        
        Private columnnosa_int As Global.System.Data.DataColumn
        
        Private columnno_terima As Global.System.Data.DataColumn
        
        Private columnjenis As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSaldoAwalAr"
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
        Public ReadOnly Property nosaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnosa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tglsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jlhtagihanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlhtagihan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tglbayarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglbayar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jlhbayarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlhbayar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jlhsisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlhsisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nosa_intColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnosa_int
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property no_terimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_terima
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSaldoAwalArRow
            Get
                Return CType(Me.Rows(index),DtSaldoAwalArRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSaldoAwalArRowChanging As DtSaldoAwalArRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSaldoAwalArRowChanged As DtSaldoAwalArRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSaldoAwalArRowDeleting As DtSaldoAwalArRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSaldoAwalArRowDeleted As DtSaldoAwalArRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtSaldoAwalArRow(ByVal row As DtSaldoAwalArRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtSaldoAwalArRow(ByVal nosa As String, ByVal tglsa As Date, ByVal Sales As String, ByVal jlhtagihan As Decimal, ByVal tglbayar As Date, ByVal jlhbayar As Decimal, ByVal jlhsisa As Decimal, ByVal nosa_int As Integer, ByVal no_terima As String, ByVal jenis As Short) As DtSaldoAwalArRow
            Dim rowDtSaldoAwalArRow As DtSaldoAwalArRow = CType(Me.NewRow,DtSaldoAwalArRow)
            Dim columnValuesArray() As Object = New Object() {nosa, tglsa, Sales, jlhtagihan, tglbayar, jlhbayar, jlhsisa, nosa_int, no_terima, jenis}
            rowDtSaldoAwalArRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtSaldoAwalArRow)
            Return rowDtSaldoAwalArRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSaldoAwalArDataTable = CType(MyBase.Clone,DtSaldoAwalArDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSaldoAwalArDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnosa = MyBase.Columns("nosa")
            Me.columntglsa = MyBase.Columns("tglsa")
            Me.columnSales = MyBase.Columns("Sales")
            Me.columnjlhtagihan = MyBase.Columns("jlhtagihan")
            Me.columntglbayar = MyBase.Columns("tglbayar")
            Me.columnjlhbayar = MyBase.Columns("jlhbayar")
            Me.columnjlhsisa = MyBase.Columns("jlhsisa")
            Me.columnnosa_int = MyBase.Columns("nosa_int")
            Me.columnno_terima = MyBase.Columns("no_terima")
            Me.columnjenis = MyBase.Columns("jenis")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnosa = New Global.System.Data.DataColumn("nosa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnosa)
            Me.columntglsa = New Global.System.Data.DataColumn("tglsa", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglsa)
            Me.columnSales = New Global.System.Data.DataColumn("Sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales)
            Me.columnjlhtagihan = New Global.System.Data.DataColumn("jlhtagihan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlhtagihan)
            Me.columntglbayar = New Global.System.Data.DataColumn("tglbayar", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglbayar)
            Me.columnjlhbayar = New Global.System.Data.DataColumn("jlhbayar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlhbayar)
            Me.columnjlhsisa = New Global.System.Data.DataColumn("jlhsisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlhsisa)
            Me.columnnosa_int = New Global.System.Data.DataColumn("nosa_int", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnosa_int)
            Me.columnno_terima = New Global.System.Data.DataColumn("no_terima", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno_terima)
            Me.columnjenis = New Global.System.Data.DataColumn("jenis", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenis)
            Me.columnjlhtagihan.DefaultValue = CType(0, Decimal)
            Me.columnjlhbayar.DefaultValue = CType(0, Decimal)
            Me.columnjlhsisa.DefaultValue = CType(0, Decimal)
            Me.columnjenis.DefaultValue = CType(0, Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtSaldoAwalArRow() As DtSaldoAwalArRow
            Return CType(Me.NewRow,DtSaldoAwalArRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSaldoAwalArRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSaldoAwalArRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtSaldoAwalArRowChangedEvent) Is Nothing) Then
                RaiseEvent DtSaldoAwalArRowChanged(Me, New DtSaldoAwalArRowChangeEvent(CType(e.Row,DtSaldoAwalArRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
