Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjPInforDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjPInforRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkjPInforDataTable = CType(MyBase.Clone,DtAkjPInforDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkjPInforDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnloka1 = MyBase.Columns("loka1")
            Me.columnloka2 = MyBase.Columns("loka2")
            Me.columnloka3 = MyBase.Columns("loka3")
            Me.columnloka4 = MyBase.Columns("loka4")
            Me.columnloka5 = MyBase.Columns("loka5")
            Me.columnloka6 = MyBase.Columns("loka6")
            Me.columnlokadr1 = MyBase.Columns("lokadr1")
            Me.columnlokadr2 = MyBase.Columns("lokadr2")
            Me.columnlokadr3 = MyBase.Columns("lokadr3")
            Me.columnlokadr4 = MyBase.Columns("lokadr4")
            Me.columnlokadr5 = MyBase.Columns("lokadr5")
            Me.columnlokadr6 = MyBase.Columns("lokadr6")
            Me.columnlokasmp1 = MyBase.Columns("lokasmp1")
            Me.columnlokasmp2 = MyBase.Columns("lokasmp2")
            Me.columnlokasmp3 = MyBase.Columns("lokasmp3")
            Me.columnlokasmp4 = MyBase.Columns("lokasmp4")
            Me.columnlokasmp5 = MyBase.Columns("lokasmp5")
            Me.columnlokasmp6 = MyBase.Columns("lokasmp6")
            Me.columnlokabdn1 = MyBase.Columns("lokabdn1")
            Me.columnlokabdn2 = MyBase.Columns("lokabdn2")
            Me.columnlokabdn3 = MyBase.Columns("lokabdn3")
            Me.columnlokabdn4 = MyBase.Columns("lokabdn4")
            Me.columnlokabdn5 = MyBase.Columns("lokabdn5")
            Me.columnlokabdn6 = MyBase.Columns("lokabdn6")
            Me.columnlokajur1 = MyBase.Columns("lokajur1")
            Me.columnlokajur2 = MyBase.Columns("lokajur2")
            Me.columnlokajur3 = MyBase.Columns("lokajur3")
            Me.columnlokajur4 = MyBase.Columns("lokajur4")
            Me.columnlokajur5 = MyBase.Columns("lokajur5")
            Me.columnlokajur6 = MyBase.Columns("lokajur6")
            Me.columnlokaket1 = MyBase.Columns("lokaket1")
            Me.columnlokaket2 = MyBase.Columns("lokaket2")
            Me.columnlokaket3 = MyBase.Columns("lokaket3")
            Me.columnlokaket4 = MyBase.Columns("lokaket4")
            Me.columnlokaket5 = MyBase.Columns("lokaket5")
            Me.columnlokaket6 = MyBase.Columns("lokaket6")
            Me.columnbhs1 = MyBase.Columns("bhs1")
            Me.columnbhs2 = MyBase.Columns("bhs2")
            Me.columnbhs3 = MyBase.Columns("bhs3")
            Me.columnbc1 = MyBase.Columns("bc1")
            Me.columnbc2 = MyBase.Columns("bc2")
            Me.columnbc3 = MyBase.Columns("bc3")
            Me.columnbcr1 = MyBase.Columns("bcr1")
            Me.columnbcr2 = MyBase.Columns("bcr2")
            Me.columnbcr3 = MyBase.Columns("bcr3")
            Me.columntls1 = MyBase.Columns("tls1")
            Me.columntls2 = MyBase.Columns("tls2")
            Me.columntls3 = MyBase.Columns("tls3")
            Me.columnnmskill1 = MyBase.Columns("nmskill1")
            Me.columnnmskill2 = MyBase.Columns("nmskill2")
            Me.columnnmskill3 = MyBase.Columns("nmskill3")
            Me.columnketskill1 = MyBase.Columns("ketskill1")
            Me.columnketskill2 = MyBase.Columns("ketskill2")
            Me.columnketskill3 = MyBase.Columns("ketskill3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnloka1 = New Global.System.Data.DataColumn("loka1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka1)
            Me.columnloka2 = New Global.System.Data.DataColumn("loka2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka2)
            Me.columnloka3 = New Global.System.Data.DataColumn("loka3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka3)
            Me.columnloka4 = New Global.System.Data.DataColumn("loka4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka4)
            Me.columnloka5 = New Global.System.Data.DataColumn("loka5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka5)
            Me.columnloka6 = New Global.System.Data.DataColumn("loka6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloka6)
            Me.columnlokadr1 = New Global.System.Data.DataColumn("lokadr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr1)
            Me.columnlokadr2 = New Global.System.Data.DataColumn("lokadr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr2)
            Me.columnlokadr3 = New Global.System.Data.DataColumn("lokadr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr3)
            Me.columnlokadr4 = New Global.System.Data.DataColumn("lokadr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr4)
            Me.columnlokadr5 = New Global.System.Data.DataColumn("lokadr5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr5)
            Me.columnlokadr6 = New Global.System.Data.DataColumn("lokadr6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokadr6)
            Me.columnlokasmp1 = New Global.System.Data.DataColumn("lokasmp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp1)
            Me.columnlokasmp2 = New Global.System.Data.DataColumn("lokasmp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp2)
            Me.columnlokasmp3 = New Global.System.Data.DataColumn("lokasmp3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp3)
            Me.columnlokasmp4 = New Global.System.Data.DataColumn("lokasmp4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp4)
            Me.columnlokasmp5 = New Global.System.Data.DataColumn("lokasmp5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp5)
            Me.columnlokasmp6 = New Global.System.Data.DataColumn("lokasmp6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokasmp6)
            Me.columnlokabdn1 = New Global.System.Data.DataColumn("lokabdn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn1)
            Me.columnlokabdn2 = New Global.System.Data.DataColumn("lokabdn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn2)
            Me.columnlokabdn3 = New Global.System.Data.DataColumn("lokabdn3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn3)
            Me.columnlokabdn4 = New Global.System.Data.DataColumn("lokabdn4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn4)
            Me.columnlokabdn5 = New Global.System.Data.DataColumn("lokabdn5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn5)
            Me.columnlokabdn6 = New Global.System.Data.DataColumn("lokabdn6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokabdn6)
            Me.columnlokajur1 = New Global.System.Data.DataColumn("lokajur1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur1)
            Me.columnlokajur2 = New Global.System.Data.DataColumn("lokajur2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur2)
            Me.columnlokajur3 = New Global.System.Data.DataColumn("lokajur3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur3)
            Me.columnlokajur4 = New Global.System.Data.DataColumn("lokajur4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur4)
            Me.columnlokajur5 = New Global.System.Data.DataColumn("lokajur5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur5)
            Me.columnlokajur6 = New Global.System.Data.DataColumn("lokajur6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokajur6)
            Me.columnlokaket1 = New Global.System.Data.DataColumn("lokaket1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket1)
            Me.columnlokaket2 = New Global.System.Data.DataColumn("lokaket2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket2)
            Me.columnlokaket3 = New Global.System.Data.DataColumn("lokaket3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket3)
            Me.columnlokaket4 = New Global.System.Data.DataColumn("lokaket4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket4)
            Me.columnlokaket5 = New Global.System.Data.DataColumn("lokaket5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket5)
            Me.columnlokaket6 = New Global.System.Data.DataColumn("lokaket6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlokaket6)
            Me.columnbhs1 = New Global.System.Data.DataColumn("bhs1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbhs1)
            Me.columnbhs2 = New Global.System.Data.DataColumn("bhs2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbhs2)
            Me.columnbhs3 = New Global.System.Data.DataColumn("bhs3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbhs3)
            Me.columnbc1 = New Global.System.Data.DataColumn("bc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbc1)
            Me.columnbc2 = New Global.System.Data.DataColumn("bc2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbc2)
            Me.columnbc3 = New Global.System.Data.DataColumn("bc3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbc3)
            Me.columnbcr1 = New Global.System.Data.DataColumn("bcr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbcr1)
            Me.columnbcr2 = New Global.System.Data.DataColumn("bcr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbcr2)
            Me.columnbcr3 = New Global.System.Data.DataColumn("bcr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbcr3)
            Me.columntls1 = New Global.System.Data.DataColumn("tls1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntls1)
            Me.columntls2 = New Global.System.Data.DataColumn("tls2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntls2)
            Me.columntls3 = New Global.System.Data.DataColumn("tls3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntls3)
            Me.columnnmskill1 = New Global.System.Data.DataColumn("nmskill1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmskill1)
            Me.columnnmskill2 = New Global.System.Data.DataColumn("nmskill2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmskill2)
            Me.columnnmskill3 = New Global.System.Data.DataColumn("nmskill3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmskill3)
            Me.columnketskill1 = New Global.System.Data.DataColumn("ketskill1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnketskill1)
            Me.columnketskill2 = New Global.System.Data.DataColumn("ketskill2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnketskill2)
            Me.columnketskill3 = New Global.System.Data.DataColumn("ketskill3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnketskill3)
            Me.columnloka1.Caption = "DataColumn1"
            Me.columnloka2.Caption = "DataColumn1"
            Me.columnloka3.Caption = "DataColumn1"
            Me.columnloka4.Caption = "DataColumn1"
            Me.columnloka5.Caption = "DataColumn1"
            Me.columnloka6.Caption = "DataColumn1"
            Me.columnlokadr1.Caption = "DataColumn1"
            Me.columnlokadr2.Caption = "DataColumn1"
            Me.columnlokadr3.Caption = "DataColumn1"
            Me.columnlokadr4.Caption = "DataColumn1"
            Me.columnlokadr5.Caption = "DataColumn1"
            Me.columnlokadr6.Caption = "DataColumn1"
            Me.columnlokasmp1.Caption = "DataColumn1"
            Me.columnlokasmp2.Caption = "DataColumn1"
            Me.columnlokasmp3.Caption = "DataColumn1"
            Me.columnlokasmp4.Caption = "DataColumn1"
            Me.columnlokasmp5.Caption = "DataColumn1"
            Me.columnlokasmp6.Caption = "DataColumn1"
            Me.columnlokabdn1.Caption = "DataColumn1"
            Me.columnlokabdn2.Caption = "DataColumn1"
            Me.columnlokabdn3.Caption = "DataColumn1"
            Me.columnlokabdn4.Caption = "DataColumn1"
            Me.columnlokabdn5.Caption = "DataColumn1"
            Me.columnlokabdn6.Caption = "DataColumn1"
            Me.columnlokajur1.Caption = "DataColumn1"
            Me.columnlokajur2.Caption = "DataColumn1"
            Me.columnlokajur3.Caption = "DataColumn1"
            Me.columnlokajur4.Caption = "DataColumn1"
            Me.columnlokajur5.Caption = "DataColumn1"
            Me.columnlokajur6.Caption = "DataColumn1"
            Me.columnlokaket1.Caption = "DataColumn1"
            Me.columnlokaket2.Caption = "DataColumn1"
            Me.columnlokaket3.Caption = "DataColumn1"
            Me.columnlokaket4.Caption = "DataColumn1"
            Me.columnlokaket5.Caption = "DataColumn1"
            Me.columnlokaket6.Caption = "DataColumn1"
            Me.columnbhs1.Caption = "DataColumn1"
            Me.columnbhs2.Caption = "DataColumn1"
            Me.columnbhs3.Caption = "DataColumn1"
            Me.columnbc1.Caption = "DataColumn1"
            Me.columnbc2.Caption = "DataColumn1"
            Me.columnbc3.Caption = "DataColumn1"
            Me.columnbcr1.Caption = "DataColumn1"
            Me.columnbcr2.Caption = "DataColumn1"
            Me.columnbcr3.Caption = "DataColumn1"
            Me.columntls1.Caption = "DataColumn1"
            Me.columntls2.Caption = "DataColumn1"
            Me.columntls3.Caption = "DataColumn1"
            Me.columnnmskill1.Caption = "DataColumn1"
            Me.columnnmskill2.Caption = "DataColumn1"
            Me.columnnmskill3.Caption = "DataColumn1"
            Me.columnketskill1.Caption = "DataColumn1"
            Me.columnketskill2.Caption = "DataColumn1"
            Me.columnketskill3.Caption = "DataColumn1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkjPInforRow() As DtAkjPInforRow
            Return CType(Me.NewRow,DtAkjPInforRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkjPInforRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkjPInforRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtAkjPInforRowChanged(Me, New DtAkjPInforRowChangeEvent(CType(e.Row,DtAkjPInforRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtAkjPInforRowChanging(Me, New DtAkjPInforRowChangeEvent(CType(e.Row,DtAkjPInforRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtAkjPInforRowDeleted(Me, New DtAkjPInforRowChangeEvent(CType(e.Row,DtAkjPInforRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtAkjPInforRowDeleting(Me, New DtAkjPInforRowChangeEvent(CType(e.Row,DtAkjPInforRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkjPInforRow(ByVal row As DtAkjPInforRow)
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
            attribute2.FixedValue = "DtAkjPInforDataTable"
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
    Partial Public Class DtAkjKerDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjKerRow)
        
        Private columnwktdr1 As Global.System.Data.DataColumn
        
        Private columnwktdr2 As Global.System.Data.DataColumn
        
        Private columnwktdr3 As Global.System.Data.DataColumn
        
        Private columnwktdr4 As Global.System.Data.DataColumn
        
        Private columnwktdr5 As Global.System.Data.DataColumn
        
        Private columnwktdr6 As Global.System.Data.DataColumn
        
        Private columnwktsmp1 As Global.System.Data.DataColumn
        
        Private columnwktsmp2 As Global.System.Data.DataColumn
        
        Private columnwktsmp3 As Global.System.Data.DataColumn
        
        Private columnwktsmp4 As Global.System.Data.DataColumn
        
        Private columnwktsmp5 As Global.System.Data.DataColumn
        
        Private columnwktsmp6 As Global.System.Data.DataColumn
        
        Private columnprus1 As Global.System.Data.DataColumn
        
        Private columnprus2 As Global.System.Data.DataColumn
        
        Private columnprus3 As Global.System.Data.DataColumn
        
        Private columnprus4 As Global.System.Data.DataColumn
        
        Private columnprus5 As Global.System.Data.DataColumn
        
        Private columnprus6 As Global.System.Data.DataColumn
        
        Private columnusha1 As Global.System.Data.DataColumn
        
        Private columnusha2 As Global.System.Data.DataColumn
        
        Private columnusha3 As Global.System.Data.DataColumn
        
        Private columnusha4 As Global.System.Data.DataColumn
        
        Private columnusha5 As Global.System.Data.DataColumn
        
        Private columnusha6 As Global.System.Data.DataColumn
        
        Private columnjabmula1 As Global.System.Data.DataColumn
        
        Private columnjabmula2 As Global.System.Data.DataColumn
        
        Private columnjabmula3 As Global.System.Data.DataColumn
        
        Private columnjabmula4 As Global.System.Data.DataColumn
        
        Private columnjabmula5 As Global.System.Data.DataColumn
        
        Private columnjabmula6 As Global.System.Data.DataColumn
        
        Private columnjabakhir1 As Global.System.Data.DataColumn
        
        Private columnjabakhir2 As Global.System.Data.DataColumn
        
        Private columnjabakhir3 As Global.System.Data.DataColumn
        
        Private columnjabakhir4 As Global.System.Data.DataColumn
        
        Private columnjabakhir5 As Global.System.Data.DataColumn
        
        Private columnjabakhir6 As Global.System.Data.DataColumn
        
        Private columngjmula1 As Global.System.Data.DataColumn
        
        Private columngjmula2 As Global.System.Data.DataColumn
        
        Private columngjmula3 As Global.System.Data.DataColumn
        
        Private columngjmula4 As Global.System.Data.DataColumn
        
        Private columngjmula5 As Global.System.Data.DataColumn
        
        Private columngjmula6 As Global.System.Data.DataColumn
        
        Private columngjakhir1 As Global.System.Data.DataColumn
        
        Private columngjakhir2 As Global.System.Data.DataColumn
        
        Private columngjakhir3 As Global.System.Data.DataColumn
        
        Private columngjakhir4 As Global.System.Data.DataColumn
        
        Private columngjakhir5 As Global.System.Data.DataColumn
        
        Private columngjakhir6 As Global.System.Data.DataColumn
        
        Private columntgsakhir1 As Global.System.Data.DataColumn
        
        Private columntgsakhir2 As Global.System.Data.DataColumn
        
        Private columntgsakhir3 As Global.System.Data.DataColumn
        
        Private columntgsakhir4 As Global.System.Data.DataColumn
        
        Private columntgsakhir5 As Global.System.Data.DataColumn
        
        Private columntgsakhir6 As Global.System.Data.DataColumn
        
        Private columnalskluar1 As Global.System.Data.DataColumn
        
        Private columnalskluar2 As Global.System.Data.DataColumn
        
        Private columnalskluar3 As Global.System.Data.DataColumn
        
        Private columnalskluar4 As Global.System.Data.DataColumn
        
        Private columnalskluar5 As Global.System.Data.DataColumn
        
        Private columnalskluar6 As Global.System.Data.DataColumn
        
        Private columnnmref1 As Global.System.Data.DataColumn
        
        Private columnnmref2 As Global.System.Data.DataColumn
        
        Private columnnmref3 As Global.System.Data.DataColumn
        
        Private columnalmtref1 As Global.System.Data.DataColumn
        
        Private columnalmtref2 As Global.System.Data.DataColumn
        
        Private columnalmtref3 As Global.System.Data.DataColumn
        
        Private columnjabref1 As Global.System.Data.DataColumn
        
        Private columnjabref2 As Global.System.Data.DataColumn
        
        Private columnjabref3 As Global.System.Data.DataColumn
        
        Private columnling As Global.System.Data.DataColumn
        
        Private columnjnsker As Global.System.Data.DataColumn
        
        Private columnjnskeral As Global.System.Data.DataColumn
        
        Private columnkonshift As Global.System.Data.DataColumn
        
        Private columnalsshift As Global.System.Data.DataColumn
        
        Private columnkonrot As Global.System.Data.DataColumn
        
        Private columnalsrot As Global.System.Data.DataColumn
        
        Private columnkonlem As Global.System.Data.DataColumn
        
        Private columnalslem As Global.System.Data.DataColumn
        
        Private columnkonmlm As Global.System.Data.DataColumn
        
        Private columnalsmlm As Global.System.Data.DataColumn
        
        Private columnkonjln As Global.System.Data.DataColumn
        
        Private columnalsjln As Global.System.Data.DataColumn
        
        Private columnkontmpt As Global.System.Data.DataColumn
        
        Private columnalstmpt As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjKer"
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
        Public ReadOnly Property wktdr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wktdr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wktdr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr3
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKerRowChanging As DtAkjKerRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKerRowChanged As DtAkjKerRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKerRowDeleting As DtAkjKerRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjKerRowDeleted As DtAkjKerRowChangeEventHandler
        
    End Class
    
End Class
