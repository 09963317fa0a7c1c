Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtEKDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtEKRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columndt_mulai = New Global.System.Data.DataColumn("dt_mulai", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_mulai)
            Me.columnjabatan = New Global.System.Data.DataColumn("jabatan", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabatan)
            Me.columndt_eva = New Global.System.Data.DataColumn("dt_eva", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_eva)
            Me.columnalasan_eva1 = New Global.System.Data.DataColumn("alasan_eva1", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalasan_eva1)
            Me.columnalasan_eva2 = New Global.System.Data.DataColumn("alasan_eva2", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalasan_eva2)
            Me.columnalasan_eva3 = New Global.System.Data.DataColumn("alasan_eva3", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalasan_eva3)
            Me.columndt_gj_akhir = New Global.System.Data.DataColumn("dt_gj_akhir", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_gj_akhir)
            Me.columnnlhari = New Global.System.Data.DataColumn("nlhari", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnlhari)
            Me.columnkhari = New Global.System.Data.DataColumn("khari", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkhari)
            Me.columnnminggu = New Global.System.Data.DataColumn("nminggu", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnminggu)
            Me.columnkminggu = New Global.System.Data.DataColumn("kminggu", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkminggu)
            Me.columnnbulan = New Global.System.Data.DataColumn("nbulan", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnbulan)
            Me.columnkbulan = New Global.System.Data.DataColumn("kbulan", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkbulan)
            Me.columntkinerja = New Global.System.Data.DataColumn("tkinerja", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntkinerja)
            Me.columnav_kinerja = New Global.System.Data.DataColumn("av_kinerja", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnav_kinerja)
            Me.columnnwws = New Global.System.Data.DataColumn("nwws", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwws)
            Me.columnkwws = New Global.System.Data.DataColumn("kwws", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkwws)
            Me.columnnkual = New Global.System.Data.DataColumn("nkual", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnkual)
            Me.columnkkual = New Global.System.Data.DataColumn("kkual", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkkual)
            Me.columnnprod = New Global.System.Data.DataColumn("nprod", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnprod)
            Me.columnkprod = New Global.System.Data.DataColumn("kprod", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkprod)
            Me.columnnpaham = New Global.System.Data.DataColumn("npaham", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnpaham)
            Me.columnkpaham = New Global.System.Data.DataColumn("kpaham", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkpaham)
            Me.columnnorga = New Global.System.Data.DataColumn("norga", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorga)
            Me.columnknorga = New Global.System.Data.DataColumn("knorga", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnknorga)
            Me.columntteknis = New Global.System.Data.DataColumn("tteknis", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntteknis)
            Me.columnav_teknis = New Global.System.Data.DataColumn("av_teknis", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnav_teknis)
            Me.columnninde = New Global.System.Data.DataColumn("ninde", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnninde)
            Me.columnkinde = New Global.System.Data.DataColumn("kinde", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkinde)
            Me.columnntim = New Global.System.Data.DataColumn("ntim", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnntim)
            Me.columnktim = New Global.System.Data.DataColumn("ktim", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnktim)
            Me.columnnhub = New Global.System.Data.DataColumn("nhub", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnhub)
            Me.columnkhub = New Global.System.Data.DataColumn("khub", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkhub)
            Me.columnnprilaku = New Global.System.Data.DataColumn("nprilaku", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnprilaku)
            Me.columnkperilaku = New Global.System.Data.DataColumn("kperilaku", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkperilaku)
            Me.columntinter = New Global.System.Data.DataColumn("tinter", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntinter)
            Me.columnav_inter = New Global.System.Data.DataColumn("av_inter", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnav_inter)
            Me.columnnhadir = New Global.System.Data.DataColumn("nhadir", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnhadir)
            Me.columnkhadir = New Global.System.Data.DataColumn("khadir", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkhadir)
            Me.columnnwaktu = New Global.System.Data.DataColumn("nwaktu", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwaktu)
            Me.columnkwaktu = New Global.System.Data.DataColumn("kwaktu", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkwaktu)
            Me.columntpribadi = New Global.System.Data.DataColumn("tpribadi", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntpribadi)
            Me.columnav_pribadi = New Global.System.Data.DataColumn("av_pribadi", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnav_pribadi)
            Me.columnt_akhir = New Global.System.Data.DataColumn("t_akhir", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_akhir)
            Me.columnpromosi = New Global.System.Data.DataColumn("promosi", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpromosi)
            Me.columnprindah = New Global.System.Data.DataColumn("prindah", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprindah)
            Me.columngaji = New Global.System.Data.DataColumn("gaji", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngaji)
            Me.columnpelatihan = New Global.System.Data.DataColumn("pelatihan", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpelatihan)
            Me.columndll = New Global.System.Data.DataColumn("dll", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndll)
            Me.columnpenyelia1 = New Global.System.Data.DataColumn("penyelia1", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpenyelia1)
            Me.columnpenyelia2 = New Global.System.Data.DataColumn("penyelia2", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpenyelia2)
            Me.columntar_jualsev = New Global.System.Data.DataColumn("tar_jualsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntar_jualsev)
            Me.columnreal_jualsev = New Global.System.Data.DataColumn("real_jualsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreal_jualsev)
            Me.columntar_spsev = New Global.System.Data.DataColumn("tar_spsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntar_spsev)
            Me.columnreal_spsev = New Global.System.Data.DataColumn("real_spsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreal_spsev)
            Me.columntar_rs = New Global.System.Data.DataColumn("tar_rs", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntar_rs)
            Me.columnreal_rs = New Global.System.Data.DataColumn("real_rs", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreal_rs)
            Me.columntar_vouc = New Global.System.Data.DataColumn("tar_vouc", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntar_vouc)
            Me.columnreal_vouc = New Global.System.Data.DataColumn("real_vouc", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreal_vouc)
            Me.columntar_sp = New Global.System.Data.DataColumn("tar_sp", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntar_sp)
            Me.columnreal_sp = New Global.System.Data.DataColumn("real_sp", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreal_sp)
            Me.columnsjualsev = New Global.System.Data.DataColumn("sjualsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsjualsev)
            Me.columnsspsev = New Global.System.Data.DataColumn("sspsev", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsspsev)
            Me.columnsrs = New Global.System.Data.DataColumn("srs", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsrs)
            Me.columnsvouc = New Global.System.Data.DataColumn("svouc", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsvouc)
            Me.columnssp = New Global.System.Data.DataColumn("ssp", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssp)
            Me.columnnjualsev = New Global.System.Data.DataColumn("njualsev", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnjualsev)
            Me.columnnspsev = New Global.System.Data.DataColumn("nspsev", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnspsev)
            Me.columnnrs = New Global.System.Data.DataColumn("nrs", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrs)
            Me.columnnvouc = New Global.System.Data.DataColumn("nvouc", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnvouc)
            Me.columnnsp = New Global.System.Data.DataColumn("nsp", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnsp)
            Me.columnnjual = New Global.System.Data.DataColumn("njual", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnjual)
            Me.columnav_jual = New Global.System.Data.DataColumn("av_jual", GetType(System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnav_jual)
            Me.columnnhubplanggan = New Global.System.Data.DataColumn("nhubplanggan", GetType(System.Int16), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnhubplanggan)
            Me.columnkhubplanggan = New Global.System.Data.DataColumn("khubplanggan", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkhubplanggan)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columngj_terakhir3 = New Global.System.Data.DataColumn("gj_terakhir3", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngj_terakhir3)
            Me.columndt_diskusi = New Global.System.Data.DataColumn("dt_diskusi", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_diskusi)
            Me.columnstrposisi1 = New Global.System.Data.DataColumn("strposisi1", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrposisi1)
            Me.columnstrposisi2 = New Global.System.Data.DataColumn("strposisi2", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrposisi2)
            Me.columnstrposisi3 = New Global.System.Data.DataColumn("strposisi3", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrposisi3)
            Me.columnalasan_eva1.Caption = "alasan_eva"
            Me.columnalasan_eva2.Caption = "alasan_eva"
            Me.columnnlhari.DefaultValue = CType(0,Short)
            Me.columnnminggu.DefaultValue = CType(0,Short)
            Me.columnnbulan.DefaultValue = CType(0,Short)
            Me.columntkinerja.DefaultValue = CType(0,Short)
            Me.columnav_kinerja.DefaultValue = CType(0,Short)
            Me.columnnwws.DefaultValue = CType(0,Short)
            Me.columnnkual.DefaultValue = CType(0,Short)
            Me.columnnprod.DefaultValue = CType(0,Short)
            Me.columnnpaham.DefaultValue = CType(0,Short)
            Me.columnnorga.DefaultValue = CType(0,Short)
            Me.columntteknis.DefaultValue = CType(0,Short)
            Me.columnav_teknis.DefaultValue = CType(0D,Decimal)
            Me.columnninde.DefaultValue = CType(0,Short)
            Me.columnntim.DefaultValue = CType(0,Short)
            Me.columnnhub.DefaultValue = CType(0,Short)
            Me.columnnprilaku.DefaultValue = CType(0,Short)
            Me.columntinter.DefaultValue = CType(0,Short)
            Me.columnav_inter.DefaultValue = CType(0,Short)
            Me.columnnhadir.DefaultValue = CType(0,Short)
            Me.columnnwaktu.DefaultValue = CType(0,Short)
            Me.columntpribadi.DefaultValue = CType(0,Short)
            Me.columnav_pribadi.DefaultValue = CType(0D,Decimal)
            Me.columnt_akhir.DefaultValue = CType(0,Short)
            Me.columngaji.DefaultValue = CType(0,Integer)
            Me.columntar_jualsev.DefaultValue = CType(0,Short)
            Me.columnreal_jualsev.DefaultValue = CType(0,Short)
            Me.columntar_spsev.DefaultValue = CType(0,Short)
            Me.columnreal_spsev.DefaultValue = CType(0,Short)
            Me.columntar_rs.DefaultValue = CType(0,Short)
            Me.columnreal_rs.DefaultValue = CType(0,Integer)
            Me.columntar_vouc.DefaultValue = CType(0,Short)
            Me.columnreal_vouc.DefaultValue = CType(0,Short)
            Me.columntar_sp.DefaultValue = CType(0,Short)
            Me.columnreal_sp.DefaultValue = CType(0,Short)
            Me.columnsjualsev.DefaultValue = CType(0,Short)
            Me.columnsspsev.DefaultValue = CType(0,Short)
            Me.columnsvouc.DefaultValue = CType(0,Short)
            Me.columnssp.DefaultValue = CType(0,Short)
            Me.columnnjualsev.DefaultValue = CType(0D,Decimal)
            Me.columnnspsev.DefaultValue = CType(0D,Decimal)
            Me.columnnrs.DefaultValue = CType(0D,Decimal)
            Me.columnnvouc.DefaultValue = CType(0D,Decimal)
            Me.columnnsp.DefaultValue = CType(0D,Decimal)
            Me.columnnjual.DefaultValue = CType(0D,Decimal)
            Me.columnav_jual.DefaultValue = CType(0D,Decimal)
            Me.columnnhubplanggan.DefaultValue = CType(0,Short)
            Me.columngj_terakhir3.Caption = "gj_terakhir"
            Me.columngj_terakhir3.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtEKRow() As DtEKRow
            Return CType(Me.NewRow,DtEKRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtEKRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtEKRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtEKRowChangedEvent) Is Nothing) Then
                RaiseEvent DtEKRowChanged(Me, New DtEKRowChangeEvent(CType(e.Row,DtEKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtEKRowChangingEvent) Is Nothing) Then
                RaiseEvent DtEKRowChanging(Me, New DtEKRowChangeEvent(CType(e.Row,DtEKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtEKRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtEKRowDeleted(Me, New DtEKRowChangeEvent(CType(e.Row,DtEKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtEKRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtEKRowDeleting(Me, New DtEKRowChangeEvent(CType(e.Row,DtEKRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtEKRow(ByVal row As DtEKRow)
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
            attribute2.FixedValue = "DtEKDataTable"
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
    Partial Public Class DtSppkDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSppkRow)
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntgl As Global.System.Data.DataColumn
        
        Private columndep As Global.System.Data.DataColumn
        
        Private columnket As Global.System.Data.DataColumn
        
        Private columnjab As Global.System.Data.DataColumn
        
        Private columnlevel As Global.System.Data.DataColumn
        
        Private columnpendidikan As Global.System.Data.DataColumn
        
        Private columnjlh As Global.System.Data.DataColumn
        
        Private columnket1 As Global.System.Data.DataColumn
        
        Private columntrno1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSppk"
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
        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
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
        Public ReadOnly Property ketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnket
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
        Public ReadOnly Property levelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pendidikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendidikan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ket1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnket1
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSppkRow
            Get
                Return CType(Me.Rows(index),DtSppkRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSppkRowChanging As DtSppkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSppkRowChanged As DtSppkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSppkRowDeleting As DtSppkRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSppkRowDeleted As DtSppkRowChangeEventHandler
        
    End Class
    
End Class
