Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjLainDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjLainRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtAkjLainRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtAkjLainRowDeleted(Me, New DtAkjLainRowChangeEvent(CType(e.Row,DtAkjLainRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtAkjLainRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtAkjLainRowDeleting(Me, New DtAkjLainRowChangeEvent(CType(e.Row,DtAkjLainRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkjLainRow(ByVal row As DtAkjLainRow)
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
            attribute2.FixedValue = "DtAkjLainDataTable"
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
    Partial Public Class DtAkjAkDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjAkRow)
        
        Private columnnmak1 As Global.System.Data.DataColumn
        
        Private columnnmak2 As Global.System.Data.DataColumn
        
        Private columnnmak3 As Global.System.Data.DataColumn
        
        Private columndrak1 As Global.System.Data.DataColumn
        
        Private columndrak2 As Global.System.Data.DataColumn
        
        Private columndrak3 As Global.System.Data.DataColumn
        
        Private columnsmpak1 As Global.System.Data.DataColumn
        
        Private columnsmpak2 As Global.System.Data.DataColumn
        
        Private columnsmpak3 As Global.System.Data.DataColumn
        
        Private columnalmtak1 As Global.System.Data.DataColumn
        
        Private columnalmtak2 As Global.System.Data.DataColumn
        
        Private columnalmtak3 As Global.System.Data.DataColumn
        
        Private columnorgak1 As Global.System.Data.DataColumn
        
        Private columnorgak2 As Global.System.Data.DataColumn
        
        Private columnorgak3 As Global.System.Data.DataColumn
        
        Private columnjabak1 As Global.System.Data.DataColumn
        
        Private columnjabak2 As Global.System.Data.DataColumn
        
        Private columnjabak3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjAk"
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
        Public ReadOnly Property nmak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nmak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nmak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmak3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property drak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndrak3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smpak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmpak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smpak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmpak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smpak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmpak3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property almtak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property almtak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property almtak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtak3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property orgak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnorgak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property orgak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnorgak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property orgak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnorgak3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabak1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabak1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabak2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabak2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jabak3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabak3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkjAkRow
            Get
                Return CType(Me.Rows(index),DtAkjAkRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjAkRowChanging As DtAkjAkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjAkRowChanged As DtAkjAkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjAkRowDeleting As DtAkjAkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjAkRowDeleted As DtAkjAkRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtAkjAkRow(ByVal row As DtAkjAkRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtAkjAkRow( _
                      ByVal nmak1 As String,  _
                    ByVal nmak2 As String,  _
                    ByVal nmak3 As String,  _
                    ByVal drak1 As String,  _
                    ByVal drak2 As String,  _
                    ByVal drak3 As String,  _
                    ByVal smpak1 As String,  _
                    ByVal smpak2 As String,  _
                    ByVal smpak3 As String,  _
                    ByVal almtak1 As String,  _
                    ByVal almtak2 As String,  _
                    ByVal almtak3 As String,  _
                    ByVal orgak1 As String,  _
                    ByVal orgak2 As String,  _
                    ByVal orgak3 As String,  _
                    ByVal jabak1 As String,  _
                    ByVal jabak2 As String,  _
                    ByVal jabak3 As String) As DtAkjAkRow
            Dim rowDtAkjAkRow As DtAkjAkRow = CType(Me.NewRow,DtAkjAkRow)
            Dim columnValuesArray() As Object = New Object() {nmak1, nmak2, nmak3, drak1, drak2, drak3, smpak1, smpak2, smpak3, almtak1, almtak2, almtak3, orgak1, orgak2, orgak3, jabak1, jabak2, jabak3}
            rowDtAkjAkRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtAkjAkRow)
            Return rowDtAkjAkRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkjAkDataTable = CType(MyBase.Clone,DtAkjAkDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkjAkDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnmak1 = MyBase.Columns("nmak1")
            Me.columnnmak2 = MyBase.Columns("nmak2")
            Me.columnnmak3 = MyBase.Columns("nmak3")
            Me.columndrak1 = MyBase.Columns("drak1")
            Me.columndrak2 = MyBase.Columns("drak2")
            Me.columndrak3 = MyBase.Columns("drak3")
            Me.columnsmpak1 = MyBase.Columns("smpak1")
            Me.columnsmpak2 = MyBase.Columns("smpak2")
            Me.columnsmpak3 = MyBase.Columns("smpak3")
            Me.columnalmtak1 = MyBase.Columns("almtak1")
            Me.columnalmtak2 = MyBase.Columns("almtak2")
            Me.columnalmtak3 = MyBase.Columns("almtak3")
            Me.columnorgak1 = MyBase.Columns("orgak1")
            Me.columnorgak2 = MyBase.Columns("orgak2")
            Me.columnorgak3 = MyBase.Columns("orgak3")
            Me.columnjabak1 = MyBase.Columns("jabak1")
            Me.columnjabak2 = MyBase.Columns("jabak2")
            Me.columnjabak3 = MyBase.Columns("jabak3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnmak1 = New Global.System.Data.DataColumn("nmak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmak1)
            Me.columnnmak2 = New Global.System.Data.DataColumn("nmak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmak2)
            Me.columnnmak3 = New Global.System.Data.DataColumn("nmak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmak3)
            Me.columndrak1 = New Global.System.Data.DataColumn("drak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrak1)
            Me.columndrak2 = New Global.System.Data.DataColumn("drak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrak2)
            Me.columndrak3 = New Global.System.Data.DataColumn("drak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndrak3)
            Me.columnsmpak1 = New Global.System.Data.DataColumn("smpak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmpak1)
            Me.columnsmpak2 = New Global.System.Data.DataColumn("smpak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmpak2)
            Me.columnsmpak3 = New Global.System.Data.DataColumn("smpak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmpak3)
            Me.columnalmtak1 = New Global.System.Data.DataColumn("almtak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtak1)
            Me.columnalmtak2 = New Global.System.Data.DataColumn("almtak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtak2)
            Me.columnalmtak3 = New Global.System.Data.DataColumn("almtak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtak3)
            Me.columnorgak1 = New Global.System.Data.DataColumn("orgak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorgak1)
            Me.columnorgak2 = New Global.System.Data.DataColumn("orgak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorgak2)
            Me.columnorgak3 = New Global.System.Data.DataColumn("orgak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorgak3)
            Me.columnjabak1 = New Global.System.Data.DataColumn("jabak1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabak1)
            Me.columnjabak2 = New Global.System.Data.DataColumn("jabak2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabak2)
            Me.columnjabak3 = New Global.System.Data.DataColumn("jabak3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabak3)
            Me.columnnmak1.Caption = "DataColumn1"
            Me.columnnmak2.Caption = "DataColumn1"
            Me.columnnmak3.Caption = "DataColumn1"
            Me.columndrak1.Caption = "DataColumn1"
            Me.columndrak2.Caption = "DataColumn1"
            Me.columndrak3.Caption = "DataColumn1"
            Me.columnsmpak1.Caption = "DataColumn1"
            Me.columnsmpak2.Caption = "DataColumn1"
            Me.columnsmpak3.Caption = "DataColumn1"
            Me.columnalmtak1.Caption = "DataColumn1"
            Me.columnalmtak2.Caption = "DataColumn1"
            Me.columnalmtak3.Caption = "DataColumn1"
            Me.columnorgak1.Caption = "DataColumn1"
            Me.columnorgak2.Caption = "DataColumn1"
            Me.columnorgak3.Caption = "DataColumn1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkjAkRow() As DtAkjAkRow
            Return CType(Me.NewRow,DtAkjAkRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkjAkRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkjAkRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtAkjAkRowChangedEvent) Is Nothing) Then
                RaiseEvent DtAkjAkRowChanged(Me, New DtAkjAkRowChangeEvent(CType(e.Row,DtAkjAkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtAkjAkRowChangingEvent) Is Nothing) Then
                RaiseEvent DtAkjAkRowChanging(Me, New DtAkjAkRowChangeEvent(CType(e.Row,DtAkjAkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtAkjAkRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtAkjAkRowDeleted(Me, New DtAkjAkRowChangeEvent(CType(e.Row,DtAkjAkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtAkjAkRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtAkjAkRowDeleting(Me, New DtAkjAkRowChangeEvent(CType(e.Row,DtAkjAkRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkjAkRow(ByVal row As DtAkjAkRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
