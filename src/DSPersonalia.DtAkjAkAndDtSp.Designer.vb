Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjAkDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjAkRow)
        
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
            attribute2.FixedValue = "DtAkjAkDataTable"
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
    Partial Public Class DtSpDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSpRow)
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columnnmr As Global.System.Data.DataColumn
        
        Private columnnama As Global.System.Data.DataColumn
        
        Private columndep As Global.System.Data.DataColumn
        
        Private columncab As Global.System.Data.DataColumn
        
        Private columnjab As Global.System.Data.DataColumn
        
        Private columnhal As Global.System.Data.DataColumn
        
        Private columnkjdan1 As Global.System.Data.DataColumn
        
        Private columnkjdan2 As Global.System.Data.DataColumn
        
        Private columnkjdan3 As Global.System.Data.DataColumn
        
        Private columndrtglsp2 As Global.System.Data.DataColumn
        
        Private columnsmptglsp2 As Global.System.Data.DataColumn
        
        Private columndrtglsp1 As Global.System.Data.DataColumn
        
        Private columnsmptglsp1 As Global.System.Data.DataColumn
        
        Private columndrtglsp3 As Global.System.Data.DataColumn
        
        Private columnsmptglsp3 As Global.System.Data.DataColumn
        
        Private columntrno1 As Global.System.Data.DataColumn
        
        Private columntrbln As Global.System.Data.DataColumn
        
        Private columntrthn As Global.System.Data.DataColumn
        
        Private columntglsp1 As Global.System.Data.DataColumn
        
        Private columntglspsblm As Global.System.Data.DataColumn
        
        Private columntglkslhn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSp"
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
        Public ReadOnly Property nmrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property halColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kjdan1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkjdan1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kjdan2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkjdan2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kjdan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkjdan3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drtglsp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrtglsp2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smptglsp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmptglsp2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drtglsp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrtglsp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smptglsp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmptglsp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drtglsp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrtglsp3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smptglsp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmptglsp3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trblnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrbln
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trthnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrthn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tglsp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntglsp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tglspsblmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglspsblm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tglkslhnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglkslhn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSpRow
            Get
                Return CType(Me.Rows(index),DtSpRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSpRowChanging As DtSpRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSpRowChanged As DtSpRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSpRowDeleting As DtSpRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSpRowDeleted As DtSpRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtSpRow(ByVal row As DtSpRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtSpRow( _
                    ByVal trno As String,  _
                    ByVal nmr As String,  _
                    ByVal nama As String,  _
                    ByVal dep As String,  _
                    ByVal cab As String,  _
                    ByVal jab As String,  _
                    ByVal hal As String,  _
                    ByVal kjdan1 As String,  _
                    ByVal kjdan2 As String,  _
                    ByVal kjdan3 As String,  _
                    ByVal drtglsp2 As String,  _
                    ByVal smptglsp2 As String,  _
                    ByVal drtglsp1 As String,  _
                    ByVal smptglsp1 As String,  _
                    ByVal drtglsp3 As String,  _
                    ByVal smptglsp3 As String,  _
                    ByVal trno1 As Integer,  _
                    ByVal trbln As String,  _
                    ByVal trthn As String,  _
                    ByVal tglsp1 As String,  _
                    ByVal tglspsblm As String,  _
                    ByVal tglkslhn As String) As DtSpRow
            Dim rowDtSpRow As DtSpRow = CType(Me.NewRow,DtSpRow)
            Dim columnValuesArray() As Object = New Object() {trno, nmr, nama, dep, cab, jab, hal, kjdan1, kjdan2, kjdan3, drtglsp2, smptglsp2, drtglsp1, smptglsp1, drtglsp3, smptglsp3, trno1, trbln, trthn, tglsp1, tglspsblm, tglkslhn}
            rowDtSpRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtSpRow)
            Return rowDtSpRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSpDataTable = CType(MyBase.Clone,DtSpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSpDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnmr = MyBase.Columns("nmr")
            Me.columnnama = MyBase.Columns("nama")
            Me.columndep = MyBase.Columns("dep")
            Me.columncab = MyBase.Columns("cab")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnhal = MyBase.Columns("hal")
            Me.columnkjdan1 = MyBase.Columns("kjdan1")
            Me.columnkjdan2 = MyBase.Columns("kjdan2")
            Me.columnkjdan3 = MyBase.Columns("kjdan3")
            Me.columndrtglsp2 = MyBase.Columns("drtglsp2")
            Me.columnsmptglsp2 = MyBase.Columns("smptglsp2")
            Me.columndrtglsp1 = MyBase.Columns("drtglsp1")
            Me.columnsmptglsp1 = MyBase.Columns("smptglsp1")
            Me.columndrtglsp3 = MyBase.Columns("drtglsp3")
            Me.columnsmptglsp3 = MyBase.Columns("smptglsp3")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columntrbln = MyBase.Columns("trbln")
            Me.columntrthn = MyBase.Columns("trthn")
            Me.columntglsp1 = MyBase.Columns("tglsp1")
            Me.columntglspsblm = MyBase.Columns("tglspsblm")
            Me.columntglkslhn = MyBase.Columns("tglkslhn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnmr = New Global.System.Data.DataColumn("nmr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmr)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columncab = New Global.System.Data.DataColumn("cab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncab)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnhal = New Global.System.Data.DataColumn("hal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhal)
            Me.columnkjdan1 = New Global.System.Data.DataColumn("kjdan1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkjdan1)
            Me.columnkjdan2 = New Global.System.Data.DataColumn("kjdan2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkjdan2)
            Me.columnkjdan3 = New Global.System.Data.DataColumn("kjdan3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkjdan3)
            Me.columndrtglsp2 = New Global.System.Data.DataColumn("drtglsp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrtglsp2)
            Me.columnsmptglsp2 = New Global.System.Data.DataColumn("smptglsp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmptglsp2)
            Me.columndrtglsp1 = New Global.System.Data.DataColumn("drtglsp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrtglsp1)
            Me.columnsmptglsp1 = New Global.System.Data.DataColumn("smptglsp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmptglsp1)
            Me.columndrtglsp3 = New Global.System.Data.DataColumn("drtglsp3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrtglsp3)
            Me.columnsmptglsp3 = New Global.System.Data.DataColumn("smptglsp3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmptglsp3)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columntrbln = New Global.System.Data.DataColumn("trbln", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrbln)
            Me.columntrthn = New Global.System.Data.DataColumn("trthn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrthn)
            Me.columntglsp1 = New Global.System.Data.DataColumn("tglsp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglsp1)
            Me.columntglspsblm = New Global.System.Data.DataColumn("tglspsblm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglspsblm)
            Me.columntglkslhn = New Global.System.Data.DataColumn("tglkslhn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntglkslhn)
            Me.columntrno.Caption = "DataColumn1"
            Me.columnnmr.Caption = "DataColumn1"
            Me.columnnama.Caption = "DataColumn1"
            Me.columndep.Caption = "DataColumn1"
            Me.columncab.Caption = "DataColumn1"
            Me.columnjab.Caption = "DataColumn1"
            Me.columnhal.Caption = "DataColumn1"
            Me.columnkjdan1.Caption = "DataColumn1"
            Me.columnkjdan2.Caption = "DataColumn1"
            Me.columndrtglsp2.Caption = "DataColumn1"
            Me.columnsmptglsp2.Caption = "DataColumn1"
            Me.columndrtglsp1.Caption = "DataColumn1"
            Me.columnsmptglsp1.Caption = "DataColumn1"
            Me.columndrtglsp3.Caption = "DataColumn1"
            Me.columnsmptglsp3.Caption = "DataColumn1"
            Me.columntrno1.Caption = "DataColumn1"
            Me.columntrbln.Caption = "DataColumn1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtSpRow() As DtSpRow
            Return CType(Me.NewRow,DtSpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSpRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtSpRowChangedEvent) Is Nothing) Then
                RaiseEvent DtSpRowChanged(Me, New DtSpRowChangeEvent(CType(e.Row,DtSpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtSpRowChangingEvent) Is Nothing) Then
                RaiseEvent DtSpRowChanging(Me, New DtSpRowChangeEvent(CType(e.Row,DtSpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtSpRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtSpRowDeleted(Me, New DtSpRowChangeEvent(CType(e.Row,DtSpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtSpRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtSpRowDeleting(Me, New DtSpRowChangeEvent(CType(e.Row,DtSpRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtSpRow(ByVal row As DtSpRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
