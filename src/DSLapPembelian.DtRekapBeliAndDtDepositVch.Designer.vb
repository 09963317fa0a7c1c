Option Strict Off
Option Explicit On

Partial Public Class DSLapPembelian
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtRekapBeliDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtRekapBeliRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columngroup = New Global.System.Data.DataColumn("group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngroup)
            Me.columnnopo = New Global.System.Data.DataColumn("nopo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnopo)
            Me.columnnosj = New Global.System.Data.DataColumn("nosj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnosj)
            Me.columnnosrn = New Global.System.Data.DataColumn("nosrn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnosrn)
            Me.columntglpo = New Global.System.Data.DataColumn("tglpo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglpo)
            Me.columntglsj = New Global.System.Data.DataColumn("tglsj", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglsj)
            Me.column1produk = New Global.System.Data.DataColumn("1produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column1produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1produk")
            Me.column1produk.ExtendedProperties.Add("Generator_UserColumnName", "1produk")
            MyBase.Columns.Add(Me.column1produk)
            Me.column1unit = New Global.System.Data.DataColumn("1unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column1unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1unit")
            Me.column1unit.ExtendedProperties.Add("Generator_UserColumnName", "1unit")
            MyBase.Columns.Add(Me.column1unit)
            Me.column1rp = New Global.System.Data.DataColumn("1rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column1rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1rp")
            Me.column1rp.ExtendedProperties.Add("Generator_UserColumnName", "1rp")
            MyBase.Columns.Add(Me.column1rp)
            Me.column2produk = New Global.System.Data.DataColumn("2produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column2produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2produk")
            Me.column2produk.ExtendedProperties.Add("Generator_UserColumnName", "2produk")
            MyBase.Columns.Add(Me.column2produk)
            Me.column2unit = New Global.System.Data.DataColumn("2unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column2unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2unit")
            Me.column2unit.ExtendedProperties.Add("Generator_UserColumnName", "2unit")
            MyBase.Columns.Add(Me.column2unit)
            Me.column2rp = New Global.System.Data.DataColumn("2rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column2rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2rp")
            Me.column2rp.ExtendedProperties.Add("Generator_UserColumnName", "2rp")
            MyBase.Columns.Add(Me.column2rp)
            Me.column3produk = New Global.System.Data.DataColumn("3produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column3produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3produk")
            Me.column3produk.ExtendedProperties.Add("Generator_UserColumnName", "3produk")
            MyBase.Columns.Add(Me.column3produk)
            Me.column3unit = New Global.System.Data.DataColumn("3unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column3unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3unit")
            Me.column3unit.ExtendedProperties.Add("Generator_UserColumnName", "3unit")
            MyBase.Columns.Add(Me.column3unit)
            Me.column3rp = New Global.System.Data.DataColumn("3rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column3rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3rp")
            Me.column3rp.ExtendedProperties.Add("Generator_UserColumnName", "3rp")
            MyBase.Columns.Add(Me.column3rp)
            Me.column4produk = New Global.System.Data.DataColumn("4produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column4produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column4produk")
            Me.column4produk.ExtendedProperties.Add("Generator_UserColumnName", "4produk")
            MyBase.Columns.Add(Me.column4produk)
            Me.column4unit = New Global.System.Data.DataColumn("4unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column4unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column4unit")
            Me.column4unit.ExtendedProperties.Add("Generator_UserColumnName", "4unit")
            MyBase.Columns.Add(Me.column4unit)
            Me.column4rp = New Global.System.Data.DataColumn("4rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column4rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column4rp")
            Me.column4rp.ExtendedProperties.Add("Generator_UserColumnName", "4rp")
            MyBase.Columns.Add(Me.column4rp)
            Me.column5produk = New Global.System.Data.DataColumn("5produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column5produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column5produk")
            Me.column5produk.ExtendedProperties.Add("Generator_UserColumnName", "5produk")
            MyBase.Columns.Add(Me.column5produk)
            Me.column5unit = New Global.System.Data.DataColumn("5unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column5unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column5unit")
            Me.column5unit.ExtendedProperties.Add("Generator_UserColumnName", "5unit")
            MyBase.Columns.Add(Me.column5unit)
            Me.column5rp = New Global.System.Data.DataColumn("5rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column5rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column5rp")
            Me.column5rp.ExtendedProperties.Add("Generator_UserColumnName", "5rp")
            MyBase.Columns.Add(Me.column5rp)
            Me.column6produk = New Global.System.Data.DataColumn("6produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column6produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column6produk")
            Me.column6produk.ExtendedProperties.Add("Generator_UserColumnName", "6produk")
            MyBase.Columns.Add(Me.column6produk)
            Me.column6unit = New Global.System.Data.DataColumn("6unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column6unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column6unit")
            Me.column6unit.ExtendedProperties.Add("Generator_UserColumnName", "6unit")
            MyBase.Columns.Add(Me.column6unit)
            Me.column6rp = New Global.System.Data.DataColumn("6rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column6rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column6rp")
            Me.column6rp.ExtendedProperties.Add("Generator_UserColumnName", "6rp")
            MyBase.Columns.Add(Me.column6rp)
            Me.column7produk = New Global.System.Data.DataColumn("7produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column7produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column7produk")
            Me.column7produk.ExtendedProperties.Add("Generator_UserColumnName", "7produk")
            MyBase.Columns.Add(Me.column7produk)
            Me.column7unit = New Global.System.Data.DataColumn("7unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column7unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column7unit")
            Me.column7unit.ExtendedProperties.Add("Generator_UserColumnName", "7unit")
            MyBase.Columns.Add(Me.column7unit)
            Me.column7rp = New Global.System.Data.DataColumn("7rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column7rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column7rp")
            Me.column7rp.ExtendedProperties.Add("Generator_UserColumnName", "7rp")
            MyBase.Columns.Add(Me.column7rp)
            Me.column8produk = New Global.System.Data.DataColumn("8produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column8produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column8produk")
            Me.column8produk.ExtendedProperties.Add("Generator_UserColumnName", "8produk")
            MyBase.Columns.Add(Me.column8produk)
            Me.column8unit = New Global.System.Data.DataColumn("8unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column8unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column8unit")
            Me.column8unit.ExtendedProperties.Add("Generator_UserColumnName", "8unit")
            MyBase.Columns.Add(Me.column8unit)
            Me.column8rp = New Global.System.Data.DataColumn("8rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column8rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column8rp")
            Me.column8rp.ExtendedProperties.Add("Generator_UserColumnName", "8rp")
            MyBase.Columns.Add(Me.column8rp)
            Me.column9produk = New Global.System.Data.DataColumn("9produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column9produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column9produk")
            Me.column9produk.ExtendedProperties.Add("Generator_UserColumnName", "9produk")
            MyBase.Columns.Add(Me.column9produk)
            Me.column9unit = New Global.System.Data.DataColumn("9unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column9unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column9unit")
            Me.column9unit.ExtendedProperties.Add("Generator_UserColumnName", "9unit")
            MyBase.Columns.Add(Me.column9unit)
            Me.column9rp = New Global.System.Data.DataColumn("9rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column9rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column9rp")
            Me.column9rp.ExtendedProperties.Add("Generator_UserColumnName", "9rp")
            MyBase.Columns.Add(Me.column9rp)
            Me.column10produk = New Global.System.Data.DataColumn("10produk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column10produk.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column10produk")
            Me.column10produk.ExtendedProperties.Add("Generator_UserColumnName", "10produk")
            MyBase.Columns.Add(Me.column10produk)
            Me.column10unit = New Global.System.Data.DataColumn("10unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column10unit.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column10unit")
            Me.column10unit.ExtendedProperties.Add("Generator_UserColumnName", "10unit")
            MyBase.Columns.Add(Me.column10unit)
            Me.column10rp = New Global.System.Data.DataColumn("10rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column10rp.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column10rp")
            Me.column10rp.ExtendedProperties.Add("Generator_UserColumnName", "10rp")
            MyBase.Columns.Add(Me.column10rp)
            Me.column1unit.DefaultValue = CType(0,Decimal)
            Me.column1rp.DefaultValue = CType(0,Decimal)
            Me.column2unit.DefaultValue = CType(0,Decimal)
            Me.column2rp.DefaultValue = CType(0,Decimal)
            Me.column3unit.DefaultValue = CType(0,Decimal)
            Me.column3rp.DefaultValue = CType(0,Decimal)
            Me.column4unit.DefaultValue = CType(0,Decimal)
            Me.column4rp.DefaultValue = CType(0,Decimal)
            Me.column5unit.DefaultValue = CType(0,Decimal)
            Me.column5rp.DefaultValue = CType(0,Decimal)
            Me.column6unit.DefaultValue = CType(0,Decimal)
            Me.column6rp.DefaultValue = CType(0,Decimal)
            Me.column7unit.DefaultValue = CType(0,Decimal)
            Me.column7rp.DefaultValue = CType(0,Decimal)
            Me.column8unit.DefaultValue = CType(0,Decimal)
            Me.column8rp.DefaultValue = CType(0,Decimal)
            Me.column9unit.DefaultValue = CType(0,Decimal)
            Me.column9rp.DefaultValue = CType(0,Decimal)
            Me.column10unit.DefaultValue = CType(0,Decimal)
            Me.column10rp.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtRekapBeliRow() As DtRekapBeliRow
            Return CType(Me.NewRow,DtRekapBeliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtRekapBeliRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtRekapBeliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtRekapBeliRowChangedEvent) Is Nothing) Then
                RaiseEvent DtRekapBeliRowChanged(Me, New DtRekapBeliRowChangeEvent(CType(e.Row,DtRekapBeliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtRekapBeliRowChangingEvent) Is Nothing) Then
                RaiseEvent DtRekapBeliRowChanging(Me, New DtRekapBeliRowChangeEvent(CType(e.Row,DtRekapBeliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtRekapBeliRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtRekapBeliRowDeleted(Me, New DtRekapBeliRowChangeEvent(CType(e.Row,DtRekapBeliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtRekapBeliRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtRekapBeliRowDeleting(Me, New DtRekapBeliRowChangeEvent(CType(e.Row,DtRekapBeliRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtRekapBeliRow(ByVal row As DtRekapBeliRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DSLapPembelian = New DSLapPembelian
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DtRekapBeliDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class DtDepositVchDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtDepositVchRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnperiod As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnno_po As Global.System.Data.DataColumn
        
        Private columntgl_po As Global.System.Data.DataColumn
        
        Private columnDpst_po As Global.System.Data.DataColumn
        
        Private columnno_byr As Global.System.Data.DataColumn
        
        Private columntgl_byr As Global.System.Data.DataColumn
        
        Private columndpst_byr As Global.System.Data.DataColumn
        
        Private columnterima_no As Global.System.Data.DataColumn
        
        Private columnterima_tgl As Global.System.Data.DataColumn
        
        Private columnterima_rp As Global.System.Data.DataColumn
        
        Private columnhide_po As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtDepositVch"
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
        Public ReadOnly Property periodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiod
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
        Public ReadOnly Property no_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_po
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tgl_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_po
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Dpst_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDpst_po
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property no_byrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_byr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tgl_byrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_byr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dpst_byrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndpst_byr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terima_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnterima_no
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terima_tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnterima_tgl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terima_rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnterima_rp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hide_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhide_po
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtDepositVchRow
            Get
                Return CType(Me.Rows(index),DtDepositVchRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtDepositVchRowChanging As DtDepositVchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtDepositVchRowChanged As DtDepositVchRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtDepositVchRowDeleting As DtDepositVchRowChangeEventHandler
        
    End Class
    
End Class
