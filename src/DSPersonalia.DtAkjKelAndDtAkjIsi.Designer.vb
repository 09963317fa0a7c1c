Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjKelDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjKelRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnmayah = New Global.System.Data.DataColumn("nmayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmayah)
            Me.columntmpayah = New Global.System.Data.DataColumn("tmpayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmpayah)
            Me.columntlahirayah = New Global.System.Data.DataColumn("tlahirayah", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahirayah)
            Me.columnsukuayah = New Global.System.Data.DataColumn("sukuayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsukuayah)
            Me.columnpendayah = New Global.System.Data.DataColumn("pendayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendayah)
            Me.columnkerayah = New Global.System.Data.DataColumn("kerayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkerayah)
            Me.columnalmtayah = New Global.System.Data.DataColumn("almtayah", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtayah)
            Me.columnnm = New Global.System.Data.DataColumn("nm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnm)
            Me.columntmpt = New Global.System.Data.DataColumn("tmpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmpt)
            Me.columntlahir = New Global.System.Data.DataColumn("tlahir", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahir)
            Me.columnsuku = New Global.System.Data.DataColumn("suku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsuku)
            Me.columnpend = New Global.System.Data.DataColumn("pend", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend)
            Me.columnker = New Global.System.Data.DataColumn("ker", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnker)
            Me.columnalmt = New Global.System.Data.DataColumn("almt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmt)
            Me.columnnmibu = New Global.System.Data.DataColumn("nmibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmibu)
            Me.columntmptibu = New Global.System.Data.DataColumn("tmptibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmptibu)
            Me.columntlahiribu = New Global.System.Data.DataColumn("tlahiribu", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahiribu)
            Me.columnsukuibu = New Global.System.Data.DataColumn("sukuibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsukuibu)
            Me.columnpendibu = New Global.System.Data.DataColumn("pendibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendibu)
            Me.columnkeribu = New Global.System.Data.DataColumn("keribu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeribu)
            Me.columnalmtibu = New Global.System.Data.DataColumn("almtibu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtibu)
            Me.columnnman1 = New Global.System.Data.DataColumn("nman1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnman1)
            Me.columnnman2 = New Global.System.Data.DataColumn("nman2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnman2)
            Me.columnnman3 = New Global.System.Data.DataColumn("nman3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnman3)
            Me.columntmptan1 = New Global.System.Data.DataColumn("tmptan1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmptan1)
            Me.columntmptan2 = New Global.System.Data.DataColumn("tmptan2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmptan2)
            Me.columntmptan3 = New Global.System.Data.DataColumn("tmptan3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntmptan3)
            Me.columntlahiran1 = New Global.System.Data.DataColumn("tlahiran1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahiran1)
            Me.columntlahiran2 = New Global.System.Data.DataColumn("tlahiran2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahiran2)
            Me.columntlahiran3 = New Global.System.Data.DataColumn("tlahiran3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlahiran3)
            Me.columnsukun1 = New Global.System.Data.DataColumn("sukun1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsukun1)
            Me.columnsukun2 = New Global.System.Data.DataColumn("sukun2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsukun2)
            Me.columnsukun3 = New Global.System.Data.DataColumn("sukun3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsukun3)
            Me.columnpendan1 = New Global.System.Data.DataColumn("pendan1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendan1)
            Me.columnpendan2 = New Global.System.Data.DataColumn("pendan2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendan2)
            Me.columnpendan3 = New Global.System.Data.DataColumn("pendan3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendan3)
            Me.columnkeran1 = New Global.System.Data.DataColumn("keran1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeran1)
            Me.columnkeran2 = New Global.System.Data.DataColumn("keran2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeran2)
            Me.columnkeran3 = New Global.System.Data.DataColumn("keran3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeran3)
            Me.columnalmtan1 = New Global.System.Data.DataColumn("almtan1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtan1)
            Me.columnalmtan2 = New Global.System.Data.DataColumn("almtan2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtan2)
            Me.columnalmtan3 = New Global.System.Data.DataColumn("almtan3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmtan3)
            Me.columnjmlkklk = New Global.System.Data.DataColumn("jmlkklk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjmlkklk)
            Me.columnjmladlk = New Global.System.Data.DataColumn("jmladlk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjmladlk)
            Me.columnjmlkkpr = New Global.System.Data.DataColumn("jmlkkpr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjmlkkpr)
            Me.columnjmladpr = New Global.System.Data.DataColumn("jmladpr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjmladpr)
            Me.columnnmsau1 = New Global.System.Data.DataColumn("nmsau1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmsau1)
            Me.columnnmsau2 = New Global.System.Data.DataColumn("nmsau2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmsau2)
            Me.columnnmsau3 = New Global.System.Data.DataColumn("nmsau3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmsau3)
            Me.columnnmsau4 = New Global.System.Data.DataColumn("nmsau4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmsau4)
            Me.columnjksau1 = New Global.System.Data.DataColumn("jksau1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjksau1)
            Me.columnjksau2 = New Global.System.Data.DataColumn("jksau2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjksau2)
            Me.columnjksau3 = New Global.System.Data.DataColumn("jksau3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjksau3)
            Me.columnjksau4 = New Global.System.Data.DataColumn("jksau4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjksau4)
            Me.columnusiajk1 = New Global.System.Data.DataColumn("usiajk1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusiajk1)
            Me.columnusiajk2 = New Global.System.Data.DataColumn("usiajk2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusiajk2)
            Me.columnusiajk3 = New Global.System.Data.DataColumn("usiajk3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusiajk3)
            Me.columnusiajk4 = New Global.System.Data.DataColumn("usiajk4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusiajk4)
            Me.columnpendsau1 = New Global.System.Data.DataColumn("pendsau1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendsau1)
            Me.columnpendsau2 = New Global.System.Data.DataColumn("pendsau2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendsau2)
            Me.columnpendsau3 = New Global.System.Data.DataColumn("pendsau3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendsau3)
            Me.columnpendsau4 = New Global.System.Data.DataColumn("pendsau4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendsau4)
            Me.columnjabsau1 = New Global.System.Data.DataColumn("jabsau1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabsau1)
            Me.columnjabsau2 = New Global.System.Data.DataColumn("jabsau2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabsau2)
            Me.columnjabsau3 = New Global.System.Data.DataColumn("jabsau3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabsau3)
            Me.columnjabsau4 = New Global.System.Data.DataColumn("jabsau4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabsau4)
            Me.columnnmken1 = New Global.System.Data.DataColumn("nmken1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmken1)
            Me.columnnmken2 = New Global.System.Data.DataColumn("nmken2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmken2)
            Me.columnnmken3 = New Global.System.Data.DataColumn("nmken3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnmken3)
            Me.columnjabken1 = New Global.System.Data.DataColumn("jabken1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabken1)
            Me.columnjabken2 = New Global.System.Data.DataColumn("jabken2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabken2)
            Me.columnjabken3 = New Global.System.Data.DataColumn("jabken3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabken3)
            Me.columnhubjab1 = New Global.System.Data.DataColumn("hubjab1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhubjab1)
            Me.columnhubjab2 = New Global.System.Data.DataColumn("hubjab2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhubjab2)
            Me.columnhubjab3 = New Global.System.Data.DataColumn("hubjab3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhubjab3)
            Me.columnnmayah.Caption = "DataColumn1"
            Me.columntmpayah.Caption = "DataColumn1"
            Me.columntlahirayah.Caption = "DataColumn1"
            Me.columnsukuayah.Caption = "DataColumn1"
            Me.columnpendayah.Caption = "DataColumn1"
            Me.columnkerayah.Caption = "DataColumn1"
            Me.columnalmtayah.Caption = "DataColumn1"
            Me.columnnm.Caption = "DataColumn1"
            Me.columntmpt.Caption = "DataColumn1"
            Me.columntlahir.Caption = "DataColumn1"
            Me.columnsuku.Caption = "DataColumn1"
            Me.columnpend.Caption = "DataColumn1"
            Me.columnker.Caption = "DataColumn1"
            Me.columnalmt.Caption = "DataColumn1"
            Me.columnnmibu.Caption = "DataColumn1"
            Me.columntmptibu.Caption = "DataColumn1"
            Me.columntlahiribu.Caption = "DataColumn1"
            Me.columnsukuibu.Caption = "DataColumn1"
            Me.columnpendibu.Caption = "DataColumn1"
            Me.columnkeribu.Caption = "DataColumn1"
            Me.columnalmtibu.Caption = "DataColumn1"
            Me.columnnman1.Caption = "DataColumn1"
            Me.columnnman2.Caption = "DataColumn1"
            Me.columnnman3.Caption = "DataColumn1"
            Me.columntmptan1.Caption = "DataColumn1"
            Me.columntmptan2.Caption = "DataColumn1"
            Me.columntlahiran1.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columntlahiran2.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columntlahiran3.Caption = "DataColumn1"
            Me.columnsukun1.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnsukun2.Caption = "DataColumn1"
            Me.columnsukun3.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnpendan1.Caption = "DataColumn1"
            Me.columnpendan2.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnpendan3.Caption = "DataColumn1"
            Me.columnkeran1.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnkeran2.Caption = "DataColumn1"
            Me.columnkeran3.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnalmtan1.Caption = "DataColumn1"
            Me.columnalmtan2.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnalmtan3.Caption = "DataColumn1"
            Me.columnjmlkklk.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnjmladlk.Caption = "DataColumn1"
            Me.columnjmlkkpr.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnjmladpr.Caption = "DataColumn1"
            Me.columnnmsau1.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnnmsau2.Caption = "DataColumn1"
            Me.columnnmsau3.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnnmsau4.Caption = "DataColumn1"
            Me.columnjksau1.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnjksau2.Caption = "DataColumn1"
            Me.columnjksau3.Caption = "DataColumn1DataColumn1DataColumn1DataColumn1"
            Me.columnjksau4.Caption = "DataColumn1"
            Me.columnusiajk2.Caption = "DataColumn1"
            Me.columnusiajk3.Caption = "DataColumn2"
            Me.columnusiajk4.Caption = "DataColumn1"
            Me.columnpendsau1.Caption = "DataColumn2"
            Me.columnpendsau2.Caption = "DataColumn1"
            Me.columnpendsau3.Caption = "DataColumn2"
            Me.columnpendsau4.Caption = "DataColumn1"
            Me.columnjabsau1.Caption = "DataColumn2"
            Me.columnjabsau2.Caption = "DataColumn1"
            Me.columnjabsau3.Caption = "DataColumn2"
            Me.columnjabsau4.Caption = "DataColumn1"
            Me.columnnmken1.Caption = "DataColumn2"
            Me.columnnmken2.Caption = "DataColumn1"
            Me.columnnmken3.Caption = "DataColumn2"
            Me.columnjabken1.Caption = "DataColumn1"
            Me.columnjabken2.Caption = "DataColumn2"
            Me.columnjabken3.Caption = "DataColumn1"
            Me.columnhubjab1.Caption = "DataColumn2"
            Me.columnhubjab2.Caption = "DataColumn1"
            Me.columnhubjab3.Caption = "DataColumn2"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkjKelRow() As DtAkjKelRow
            Return CType(Me.NewRow,DtAkjKelRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkjKelRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkjKelRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtAkjKelRowChangedEvent) Is Nothing) Then
                RaiseEvent DtAkjKelRowChanged(Me, New DtAkjKelRowChangeEvent(CType(e.Row,DtAkjKelRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtAkjKelRowChangingEvent) Is Nothing) Then
                RaiseEvent DtAkjKelRowChanging(Me, New DtAkjKelRowChangeEvent(CType(e.Row,DtAkjKelRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtAkjKelRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtAkjKelRowDeleted(Me, New DtAkjKelRowChangeEvent(CType(e.Row,DtAkjKelRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtAkjKelRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtAkjKelRowDeleting(Me, New DtAkjKelRowChangeEvent(CType(e.Row,DtAkjKelRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkjKelRow(ByVal row As DtAkjKelRow)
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
            attribute2.FixedValue = "DtAkjKelDataTable"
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
    Partial Public Class DtAkjIsiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjIsiRow)
        
        Private columnplamar As Global.System.Data.DataColumn
        
        Private columnsttusplmr As Global.System.Data.DataColumn
        
        Private columndtkonmulai As Global.System.Data.DataColumn
        
        Private columndtkonakhir As Global.System.Data.DataColumn
        
        Private columnmasa_percobaan As Global.System.Data.DataColumn
        
        Private columnkantor As Global.System.Data.DataColumn
        
        Private columnbagian As Global.System.Data.DataColumn
        
        Private columnjab As Global.System.Data.DataColumn
        
        Private columndep As Global.System.Data.DataColumn
        
        Private columnwwcr As Global.System.Data.DataColumn
        
        Private columnketwwcr As Global.System.Data.DataColumn
        
        Private columnkep As Global.System.Data.DataColumn
        
        Private columnketkep As Global.System.Data.DataColumn
        
        Private columndtmulai As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjIsi"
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
        Public ReadOnly Property plamarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplamar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sttusplmrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsttusplmr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dtkonmulaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtkonmulai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dtkonakhirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtkonakhir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property masa_percobaanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasa_percobaan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kantorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bagianColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbagian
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
        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wwcrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwwcr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ketwwcrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnketwwcr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkep
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjIsiRowChanging As DtAkjIsiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjIsiRowChanged As DtAkjIsiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjIsiRowDeleting As DtAkjIsiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtAkjIsiRowDeleted As DtAkjIsiRowChangeEventHandler
        
    End Class
    
End Class
