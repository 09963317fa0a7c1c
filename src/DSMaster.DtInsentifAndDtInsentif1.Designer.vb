Option Strict Off
Option Explicit On

Partial Public Class DSMaster
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtInsentifDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtInsentifRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtInsentifRowDeleted As DtInsentifRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtInsentifRow(ByVal row As DtInsentifRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtInsentifRow( _
                    ByVal cabang As String,  _
                    ByVal periode As Integer,  _
                    ByVal periode1 As String,  _
                    ByVal sales As String,  _
                    ByVal _1point As Decimal,  _
                    ByVal _2point As Decimal,  _
                    ByVal _3point As Decimal,  _
                    ByVal _4point As Decimal,  _
                    ByVal _5point As Decimal,  _
                    ByVal _6point As Decimal,  _
                    ByVal _7point As Decimal,  _
                    ByVal _8point As Decimal,  _
                    ByVal _9point As Decimal,  _
                    ByVal tot_point As Decimal,  _
                    ByVal fin_point As Decimal,  _
                    ByVal insentif As Decimal,  _
                    ByVal bayar As Decimal,  _
                    ByVal kategori As String,  _
                    ByVal nom As String,  _
                    ByVal jual As Integer,  _
                    ByVal bonus As Integer,  _
                    ByVal tot_bonus As Integer,  _
                    ByVal jrs_ot As Integer,  _
                    ByVal jkm_ot As Integer,  _
                    ByVal to_ot As Integer,  _
                    ByVal jrs_ao As Integer,  _
                    ByVal jkm_ao As Integer,  _
                    ByVal to_ao As Integer,  _
                    ByVal tokm_ao As Integer,  _
                    ByVal jo_sp As Integer,  _
                    ByVal jo_vf As Integer,  _
                    ByVal jp As Integer,  _
                    ByVal jk As Integer,  _
                    ByVal jpro As Integer,  _
                    ByVal jhari As Integer) As DtInsentifRow
            Dim rowDtInsentifRow As DtInsentifRow = CType(Me.NewRow,DtInsentifRow)
            Dim columnValuesArray() As Object = New Object() {cabang, periode, periode1, sales, _1point, _2point, _3point, _4point, _5point, _6point, _7point, _8point, _9point, tot_point, fin_point, insentif, bayar, kategori, nom, jual, bonus, tot_bonus, jrs_ot, jkm_ot, to_ot, jrs_ao, jkm_ao, to_ao, tokm_ao, jo_sp, jo_vf, jp, jk, jpro, jhari}
            rowDtInsentifRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtInsentifRow)
            Return rowDtInsentifRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtInsentifDataTable = CType(MyBase.Clone,DtInsentifDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtInsentifDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columnperiode1 = MyBase.Columns("periode1")
            Me.columnsales = MyBase.Columns("sales")
            Me.column1point = MyBase.Columns("1point")
            Me.column2point = MyBase.Columns("2point")
            Me.column3point = MyBase.Columns("3point")
            Me.column4point = MyBase.Columns("4point")
            Me.column5point = MyBase.Columns("5point")
            Me.column6point = MyBase.Columns("6point")
            Me.column7point = MyBase.Columns("7point")
            Me.column8point = MyBase.Columns("8point")
            Me.column9point = MyBase.Columns("9point")
            Me.columntot_point = MyBase.Columns("tot_point")
            Me.columnfin_point = MyBase.Columns("fin_point")
            Me.columninsentif = MyBase.Columns("insentif")
            Me.columnbayar = MyBase.Columns("bayar")
            Me.columnkategori = MyBase.Columns("kategori")
            Me.columnnom = MyBase.Columns("nom")
            Me.columnjual = MyBase.Columns("jual")
            Me.columnbonus = MyBase.Columns("bonus")
            Me.columntot_bonus = MyBase.Columns("tot_bonus")
            Me.columnjrs_ot = MyBase.Columns("jrs_ot")
            Me.columnjkm_ot = MyBase.Columns("jkm_ot")
            Me.columnto_ot = MyBase.Columns("to_ot")
            Me.columnjrs_ao = MyBase.Columns("jrs_ao")
            Me.columnjkm_ao = MyBase.Columns("jkm_ao")
            Me.columnto_ao = MyBase.Columns("to_ao")
            Me.columntokm_ao = MyBase.Columns("tokm_ao")
            Me.columnjo_sp = MyBase.Columns("jo_sp")
            Me.columnjo_vf = MyBase.Columns("jo_vf")
            Me.columnjp = MyBase.Columns("jp")
            Me.columnjk = MyBase.Columns("jk")
            Me.columnjpro = MyBase.Columns("jpro")
            Me.columnjhari = MyBase.Columns("jhari")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columnperiode1 = New Global.System.Data.DataColumn("periode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode1)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.column1point = New Global.System.Data.DataColumn("1point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column1point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1point")
            Me.column1point.ExtendedProperties.Add("Generator_UserColumnName", "1point")
            MyBase.Columns.Add(Me.column1point)
            Me.column2point = New Global.System.Data.DataColumn("2point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column2point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2point")
            Me.column2point.ExtendedProperties.Add("Generator_UserColumnName", "2point")
            MyBase.Columns.Add(Me.column2point)
            Me.column3point = New Global.System.Data.DataColumn("3point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column3point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3point")
            Me.column3point.ExtendedProperties.Add("Generator_UserColumnName", "3point")
            MyBase.Columns.Add(Me.column3point)
            Me.column4point = New Global.System.Data.DataColumn("4point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column4point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column4point")
            Me.column4point.ExtendedProperties.Add("Generator_UserColumnName", "4point")
            MyBase.Columns.Add(Me.column4point)
            Me.column5point = New Global.System.Data.DataColumn("5point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column5point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column5point")
            Me.column5point.ExtendedProperties.Add("Generator_UserColumnName", "5point")
            MyBase.Columns.Add(Me.column5point)
            Me.column6point = New Global.System.Data.DataColumn("6point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column6point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column6point")
            Me.column6point.ExtendedProperties.Add("Generator_UserColumnName", "6point")
            MyBase.Columns.Add(Me.column6point)
            Me.column7point = New Global.System.Data.DataColumn("7point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column7point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column7point")
            Me.column7point.ExtendedProperties.Add("Generator_UserColumnName", "7point")
            MyBase.Columns.Add(Me.column7point)
            Me.column8point = New Global.System.Data.DataColumn("8point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column8point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column8point")
            Me.column8point.ExtendedProperties.Add("Generator_UserColumnName", "8point")
            MyBase.Columns.Add(Me.column8point)
            Me.column9point = New Global.System.Data.DataColumn("9point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.column9point.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column9point")
            Me.column9point.ExtendedProperties.Add("Generator_UserColumnName", "9point")
            MyBase.Columns.Add(Me.column9point)
            Me.columntot_point = New Global.System.Data.DataColumn("tot_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_point)
            Me.columnfin_point = New Global.System.Data.DataColumn("fin_point", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfin_point)
            Me.columninsentif = New Global.System.Data.DataColumn("insentif", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninsentif)
            Me.columnbayar = New Global.System.Data.DataColumn("bayar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbayar)
            Me.columnkategori = New Global.System.Data.DataColumn("kategori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkategori)
            Me.columnnom = New Global.System.Data.DataColumn("nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnom)
            Me.columnjual = New Global.System.Data.DataColumn("jual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjual)
            Me.columnbonus = New Global.System.Data.DataColumn("bonus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbonus)
            Me.columntot_bonus = New Global.System.Data.DataColumn("tot_bonus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_bonus)
            Me.columnjrs_ot = New Global.System.Data.DataColumn("jrs_ot", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjrs_ot)
            Me.columnjkm_ot = New Global.System.Data.DataColumn("jkm_ot", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjkm_ot)
            Me.columnto_ot = New Global.System.Data.DataColumn("to_ot", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_ot)
            Me.columnjrs_ao = New Global.System.Data.DataColumn("jrs_ao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjrs_ao)
            Me.columnjkm_ao = New Global.System.Data.DataColumn("jkm_ao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjkm_ao)
            Me.columnto_ao = New Global.System.Data.DataColumn("to_ao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_ao)
            Me.columntokm_ao = New Global.System.Data.DataColumn("tokm_ao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntokm_ao)
            Me.columnjo_sp = New Global.System.Data.DataColumn("jo_sp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjo_sp)
            Me.columnjo_vf = New Global.System.Data.DataColumn("jo_vf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjo_vf)
            Me.columnjp = New Global.System.Data.DataColumn("jp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjp)
            Me.columnjk = New Global.System.Data.DataColumn("jk", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjk)
            Me.columnjpro = New Global.System.Data.DataColumn("jpro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjpro)
            Me.columnjhari = New Global.System.Data.DataColumn("jhari", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjhari)
            Me.columnperiode.DefaultValue = CType(0,Integer)
            Me.column1point.DefaultValue = CType(0,Decimal)
            Me.column2point.DefaultValue = CType(0,Decimal)
            Me.column3point.DefaultValue = CType(0,Decimal)
            Me.column4point.DefaultValue = CType(0,Decimal)
            Me.column5point.DefaultValue = CType(0,Decimal)
            Me.column6point.DefaultValue = CType(0,Decimal)
            Me.column7point.DefaultValue = CType(0,Decimal)
            Me.column8point.DefaultValue = CType(0,Decimal)
            Me.column9point.DefaultValue = CType(0,Decimal)
            Me.columntot_point.DefaultValue = CType(0,Decimal)
            Me.columnfin_point.DefaultValue = CType(0,Decimal)
            Me.columninsentif.DefaultValue = CType(0,Decimal)
            Me.columnbayar.DefaultValue = CType(0,Decimal)
            Me.columnjual.DefaultValue = CType(0,Integer)
            Me.columnbonus.DefaultValue = CType(0,Integer)
            Me.columntot_bonus.Caption = "5j"
            Me.columntot_bonus.DefaultValue = CType(0,Integer)
            Me.columnjrs_ot.DefaultValue = CType(0,Integer)
            Me.columnjkm_ot.DefaultValue = CType(0,Integer)
            Me.columnto_ot.DefaultValue = CType(0,Integer)
            Me.columnjrs_ao.DefaultValue = CType(0,Integer)
            Me.columnjkm_ao.DefaultValue = CType(0,Integer)
            Me.columnto_ao.DefaultValue = CType(0,Integer)
            Me.columntokm_ao.DefaultValue = CType(0,Integer)
            Me.columnjo_sp.DefaultValue = CType(0,Integer)
            Me.columnjo_vf.DefaultValue = CType(0,Integer)
            Me.columnjp.DefaultValue = CType(0,Integer)
            Me.columnjk.DefaultValue = CType(0,Integer)
            Me.columnjpro.DefaultValue = CType(0,Integer)
            Me.columnjhari.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtInsentifRow() As DtInsentifRow
            Return CType(Me.NewRow,DtInsentifRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtInsentifRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtInsentifRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtInsentifRowChanged(Me, New DtInsentifRowChangeEvent(CType(e.Row,DtInsentifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtInsentifRowChanging(Me, New DtInsentifRowChangeEvent(CType(e.Row,DtInsentifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtInsentifRowDeleted(Me, New DtInsentifRowChangeEvent(CType(e.Row,DtInsentifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtInsentifRowDeleting(Me, New DtInsentifRowChangeEvent(CType(e.Row,DtInsentifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtInsentifRow(ByVal row As DtInsentifRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSMaster = New DSMaster()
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
            attribute2.FixedValue = "DtInsentifDataTable"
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
    Partial Public Class DtInsentif1DataTable
        Inherits Global.System.Data.TypedTableBase(Of DtInsentif1Row)
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columnj1 As Global.System.Data.DataColumn
        
        Private columni1 As Global.System.Data.DataColumn
        
        Private columnj2 As Global.System.Data.DataColumn
        
        Private columni2 As Global.System.Data.DataColumn
        
        Private columnj3 As Global.System.Data.DataColumn
        
        Private columni3 As Global.System.Data.DataColumn
        
        Private columnj4 As Global.System.Data.DataColumn
        
        Private columni4 As Global.System.Data.DataColumn
        
        Private columnj5 As Global.System.Data.DataColumn
        
        Private columni5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtInsentif1"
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
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property j1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnj1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property i1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property j2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnj2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property i2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property j3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnj3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property i3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property j4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnj4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property i4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property j5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnj5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property i5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni5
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtInsentif1Row
            Get
                Return CType(Me.Rows(index),DtInsentif1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtInsentif1RowChanging As DtInsentif1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtInsentif1RowChanged As DtInsentif1RowChangeEventHandler
        
    End Class
    
End Class
