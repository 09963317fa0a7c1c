Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtEKDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtEKRow)

        Private columnnama As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columndt_mulai As Global.System.Data.DataColumn

        Private columnjabatan As Global.System.Data.DataColumn

        Private columndt_eva As Global.System.Data.DataColumn

        Private columnalasan_eva1 As Global.System.Data.DataColumn

        Private columnalasan_eva2 As Global.System.Data.DataColumn

        Private columnalasan_eva3 As Global.System.Data.DataColumn

        Private columndt_gj_akhir As Global.System.Data.DataColumn

        Private columnnlhari As Global.System.Data.DataColumn

        Private columnkhari As Global.System.Data.DataColumn

        Private columnnminggu As Global.System.Data.DataColumn

        Private columnkminggu As Global.System.Data.DataColumn

        Private columnnbulan As Global.System.Data.DataColumn

        Private columnkbulan As Global.System.Data.DataColumn

        Private columntkinerja As Global.System.Data.DataColumn

        Private columnav_kinerja As Global.System.Data.DataColumn

        Private columnnwws As Global.System.Data.DataColumn

        Private columnkwws As Global.System.Data.DataColumn

        Private columnnkual As Global.System.Data.DataColumn

        Private columnkkual As Global.System.Data.DataColumn

        Private columnnprod As Global.System.Data.DataColumn

        Private columnkprod As Global.System.Data.DataColumn

        Private columnnpaham As Global.System.Data.DataColumn

        Private columnkpaham As Global.System.Data.DataColumn

        Private columnnorga As Global.System.Data.DataColumn

        Private columnknorga As Global.System.Data.DataColumn

        Private columntteknis As Global.System.Data.DataColumn

        Private columnav_teknis As Global.System.Data.DataColumn

        Private columnninde As Global.System.Data.DataColumn

        Private columnkinde As Global.System.Data.DataColumn

        Private columnntim As Global.System.Data.DataColumn

        Private columnktim As Global.System.Data.DataColumn

        Private columnnhub As Global.System.Data.DataColumn

        Private columnkhub As Global.System.Data.DataColumn

        Private columnnprilaku As Global.System.Data.DataColumn

        Private columnkperilaku As Global.System.Data.DataColumn

        Private columntinter As Global.System.Data.DataColumn

        Private columnav_inter As Global.System.Data.DataColumn

        Private columnnhadir As Global.System.Data.DataColumn

        Private columnkhadir As Global.System.Data.DataColumn

        Private columnnwaktu As Global.System.Data.DataColumn

        Private columnkwaktu As Global.System.Data.DataColumn

        Private columntpribadi As Global.System.Data.DataColumn

        Private columnav_pribadi As Global.System.Data.DataColumn

        Private columnt_akhir As Global.System.Data.DataColumn

        Private columnpromosi As Global.System.Data.DataColumn

        Private columnprindah As Global.System.Data.DataColumn

        Private columngaji As Global.System.Data.DataColumn

        Private columnpelatihan As Global.System.Data.DataColumn

        Private columndll As Global.System.Data.DataColumn

        Private columnpenyelia1 As Global.System.Data.DataColumn

        Private columnpenyelia2 As Global.System.Data.DataColumn

        Private columntar_jualsev As Global.System.Data.DataColumn

        Private columnreal_jualsev As Global.System.Data.DataColumn

        Private columntar_spsev As Global.System.Data.DataColumn

        Private columnreal_spsev As Global.System.Data.DataColumn

        Private columntar_rs As Global.System.Data.DataColumn

        Private columnreal_rs As Global.System.Data.DataColumn

        Private columntar_vouc As Global.System.Data.DataColumn

        Private columnreal_vouc As Global.System.Data.DataColumn

        Private columntar_sp As Global.System.Data.DataColumn

        Private columnreal_sp As Global.System.Data.DataColumn

        Private columnsjualsev As Global.System.Data.DataColumn

        Private columnsspsev As Global.System.Data.DataColumn

        Private columnsrs As Global.System.Data.DataColumn

        Private columnsvouc As Global.System.Data.DataColumn

        Private columnssp As Global.System.Data.DataColumn

        Private columnnjualsev As Global.System.Data.DataColumn

        Private columnnspsev As Global.System.Data.DataColumn

        Private columnnrs As Global.System.Data.DataColumn

        Private columnnvouc As Global.System.Data.DataColumn

        Private columnnsp As Global.System.Data.DataColumn

        Private columnnjual As Global.System.Data.DataColumn

        Private columnav_jual As Global.System.Data.DataColumn

        Private columnnhubplanggan As Global.System.Data.DataColumn

        Private columnkhubplanggan As Global.System.Data.DataColumn

        Private columntrno1 As Global.System.Data.DataColumn

        Private columngj_terakhir3 As Global.System.Data.DataColumn

        Private columndt_diskusi As Global.System.Data.DataColumn

        Private columnstrposisi1 As Global.System.Data.DataColumn

        Private columnstrposisi2 As Global.System.Data.DataColumn

        Private columnstrposisi3 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property gajiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngaji
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property pelatihanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpelatihan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property dllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property penyelia1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpenyelia1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property penyelia2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpenyelia2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tar_jualsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntar_jualsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property real_jualsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_jualsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tar_spsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntar_spsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property real_spsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_spsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tar_rsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntar_rs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property real_rsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_rs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tar_voucColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntar_vouc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property real_voucColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_vouc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tar_spColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntar_sp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property real_spColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreal_sp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property sjualsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsjualsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property sspsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsspsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property srsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property svoucColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsvouc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property sspColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnssp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property njualsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnjualsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nspsevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnspsev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nvoucColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnvouc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nspColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnsp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property njualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnjual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property av_jualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnav_jual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property nhubplangganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnhubplanggan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property khubplangganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkhubplanggan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property gj_terakhir3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngj_terakhir3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property dt_diskusiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_diskusi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property strposisi1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrposisi1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property strposisi2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrposisi2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property strposisi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrposisi3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtEKRow
            Get
                Return CType(Me.Rows(index),DtEKRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DtEKRowChanging As DtEKRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DtEKRowChanged As DtEKRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DtEKRowDeleting As DtEKRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DtEKRowDeleted As DtEKRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddDtEKRow(ByVal row As DtEKRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddDtEKRow( _
                    ByVal nama As String,  _
                    ByVal nik As String,  _
                    ByVal dep As String,  _
                    ByVal dt_mulai As Date,  _
                    ByVal jabatan As String,  _
                    ByVal dt_eva As Date,  _
                    ByVal alasan_eva1 As String,  _
                    ByVal alasan_eva2 As String,  _
                    ByVal alasan_eva3 As String,  _
                    ByVal dt_gj_akhir As Date,  _
                    ByVal nlhari As Short,  _
                    ByVal khari As String,  _
                    ByVal nminggu As Short,  _
                    ByVal kminggu As String,  _
                    ByVal nbulan As Short,  _
                    ByVal kbulan As String,  _
                    ByVal tkinerja As Short,  _
                    ByVal av_kinerja As Short,  _
                    ByVal nwws As Short,  _
                    ByVal kwws As String,  _
                    ByVal nkual As Short,  _
                    ByVal kkual As String,  _
                    ByVal nprod As Short,  _
                    ByVal kprod As String,  _
                    ByVal npaham As Short,  _
                    ByVal kpaham As String,  _
                    ByVal norga As Short,  _
                    ByVal knorga As String,  _
                    ByVal tteknis As Short,  _
                    ByVal av_teknis As Decimal,  _
                    ByVal ninde As Short,  _
                    ByVal kinde As String,  _
                    ByVal ntim As Short,  _
                    ByVal ktim As String,  _
                    ByVal nhub As Short,  _
                    ByVal khub As String,  _
                    ByVal nprilaku As Short,  _
                    ByVal kperilaku As String,  _
                    ByVal tinter As Short,  _
                    ByVal av_inter As Short,  _
                    ByVal nhadir As Short,  _
                    ByVal khadir As String,  _
                    ByVal nwaktu As Short,  _
                    ByVal kwaktu As String,  _
                    ByVal tpribadi As Short,  _
                    ByVal av_pribadi As Decimal,  _
                    ByVal t_akhir As Short,  _
                    ByVal promosi As String,  _
                    ByVal prindah As String,  _
                    ByVal gaji As Integer,  _
                    ByVal pelatihan As String,  _
                    ByVal dll As String,  _
                    ByVal penyelia1 As String,  _
                    ByVal penyelia2 As String,  _
                    ByVal tar_jualsev As Short,  _
                    ByVal real_jualsev As Short,  _
                    ByVal tar_spsev As Short,  _
                    ByVal real_spsev As Short,  _
                    ByVal tar_rs As Short,  _
                    ByVal real_rs As Integer,  _
                    ByVal tar_vouc As Short,  _
                    ByVal real_vouc As Short,  _
                    ByVal tar_sp As Short,  _
                    ByVal real_sp As Short,  _
                    ByVal sjualsev As Short,  _
                    ByVal sspsev As Short,  _
                    ByVal srs As Short,  _
                    ByVal svouc As Short,  _
                    ByVal ssp As Short,  _
                    ByVal njualsev As Decimal,  _
                    ByVal nspsev As Decimal,  _
                    ByVal nrs As Decimal,  _
                    ByVal nvouc As Decimal,  _
                    ByVal nsp As Decimal,  _
                    ByVal njual As Decimal,  _
                    ByVal av_jual As Decimal,  _
                    ByVal nhubplanggan As Short,  _
                    ByVal khubplanggan As String,  _
                    ByVal trno1 As Integer,  _
                    ByVal gj_terakhir3 As Integer,  _
                    ByVal dt_diskusi As Date,  _
                    ByVal strposisi1 As String,  _
                    ByVal strposisi2 As String,  _
                    ByVal strposisi3 As String) As DtEKRow
            Dim rowDtEKRow As DtEKRow = CType(Me.NewRow,DtEKRow)
            Dim columnValuesArray() As Object = New Object() {nama, nik, dep, dt_mulai, jabatan, dt_eva, alasan_eva1, alasan_eva2, alasan_eva3, dt_gj_akhir, nlhari, khari, nminggu, kminggu, nbulan, kbulan, tkinerja, av_kinerja, nwws, kwws, nkual, kkual, nprod, kprod, npaham, kpaham, norga, knorga, tteknis, av_teknis, ninde, kinde, ntim, ktim, nhub, khub, nprilaku, kperilaku, tinter, av_inter, nhadir, khadir, nwaktu, kwaktu, tpribadi, av_pribadi, t_akhir, promosi, prindah, gaji, pelatihan, dll, penyelia1, penyelia2, tar_jualsev, real_jualsev, tar_spsev, real_spsev, tar_rs, real_rs, tar_vouc, real_vouc, tar_sp, real_sp, sjualsev, sspsev, srs, svouc, ssp, njualsev, nspsev, nrs, nvouc, nsp, njual, av_jual, nhubplanggan, khubplanggan, trno1, gj_terakhir3, dt_diskusi, strposisi1, strposisi2, strposisi3}
            rowDtEKRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtEKRow)
            Return rowDtEKRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtEKDataTable = CType(MyBase.Clone,DtEKDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtEKDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnnama = MyBase.Columns("nama")
            Me.columnnik = MyBase.Columns("nik")
            Me.columndep = MyBase.Columns("dep")
            Me.columndt_mulai = MyBase.Columns("dt_mulai")
            Me.columnjabatan = MyBase.Columns("jabatan")
            Me.columndt_eva = MyBase.Columns("dt_eva")
            Me.columnalasan_eva1 = MyBase.Columns("alasan_eva1")
            Me.columnalasan_eva2 = MyBase.Columns("alasan_eva2")
            Me.columnalasan_eva3 = MyBase.Columns("alasan_eva3")
            Me.columndt_gj_akhir = MyBase.Columns("dt_gj_akhir")
            Me.columnnlhari = MyBase.Columns("nlhari")
            Me.columnkhari = MyBase.Columns("khari")
            Me.columnnminggu = MyBase.Columns("nminggu")
            Me.columnkminggu = MyBase.Columns("kminggu")
            Me.columnnbulan = MyBase.Columns("nbulan")
            Me.columnkbulan = MyBase.Columns("kbulan")
            Me.columntkinerja = MyBase.Columns("tkinerja")
            Me.columnav_kinerja = MyBase.Columns("av_kinerja")
            Me.columnnwws = MyBase.Columns("nwws")
            Me.columnkwws = MyBase.Columns("kwws")
            Me.columnnkual = MyBase.Columns("nkual")
            Me.columnkkual = MyBase.Columns("kkual")
            Me.columnnprod = MyBase.Columns("nprod")
            Me.columnkprod = MyBase.Columns("kprod")
            Me.columnnpaham = MyBase.Columns("npaham")
            Me.columnkpaham = MyBase.Columns("kpaham")
            Me.columnnorga = MyBase.Columns("norga")
            Me.columnknorga = MyBase.Columns("knorga")
            Me.columntteknis = MyBase.Columns("tteknis")
            Me.columnav_teknis = MyBase.Columns("av_teknis")
            Me.columnninde = MyBase.Columns("ninde")
            Me.columnkinde = MyBase.Columns("kinde")
            Me.columnntim = MyBase.Columns("ntim")
            Me.columnktim = MyBase.Columns("ktim")
            Me.columnnhub = MyBase.Columns("nhub")
            Me.columnkhub = MyBase.Columns("khub")
            Me.columnnprilaku = MyBase.Columns("nprilaku")
            Me.columnkperilaku = MyBase.Columns("kperilaku")
            Me.columntinter = MyBase.Columns("tinter")
            Me.columnav_inter = MyBase.Columns("av_inter")
            Me.columnnhadir = MyBase.Columns("nhadir")
            Me.columnkhadir = MyBase.Columns("khadir")
            Me.columnnwaktu = MyBase.Columns("nwaktu")
            Me.columnkwaktu = MyBase.Columns("kwaktu")
            Me.columntpribadi = MyBase.Columns("tpribadi")
            Me.columnav_pribadi = MyBase.Columns("av_pribadi")
            Me.columnt_akhir = MyBase.Columns("t_akhir")
            Me.columnpromosi = MyBase.Columns("promosi")
            Me.columnprindah = MyBase.Columns("prindah")
            Me.columngaji = MyBase.Columns("gaji")
            Me.columnpelatihan = MyBase.Columns("pelatihan")
            Me.columndll = MyBase.Columns("dll")
            Me.columnpenyelia1 = MyBase.Columns("penyelia1")
            Me.columnpenyelia2 = MyBase.Columns("penyelia2")
            Me.columntar_jualsev = MyBase.Columns("tar_jualsev")
            Me.columnreal_jualsev = MyBase.Columns("real_jualsev")
            Me.columntar_spsev = MyBase.Columns("tar_spsev")
            Me.columnreal_spsev = MyBase.Columns("real_spsev")
            Me.columntar_rs = MyBase.Columns("tar_rs")
            Me.columnreal_rs = MyBase.Columns("real_rs")
            Me.columntar_vouc = MyBase.Columns("tar_vouc")
            Me.columnreal_vouc = MyBase.Columns("real_vouc")
            Me.columntar_sp = MyBase.Columns("tar_sp")
            Me.columnreal_sp = MyBase.Columns("real_sp")
            Me.columnsjualsev = MyBase.Columns("sjualsev")
            Me.columnsspsev = MyBase.Columns("sspsev")
            Me.columnsrs = MyBase.Columns("srs")
            Me.columnsvouc = MyBase.Columns("svouc")
            Me.columnssp = MyBase.Columns("ssp")
            Me.columnnjualsev = MyBase.Columns("njualsev")
            Me.columnnspsev = MyBase.Columns("nspsev")
            Me.columnnrs = MyBase.Columns("nrs")
            Me.columnnvouc = MyBase.Columns("nvouc")
            Me.columnnsp = MyBase.Columns("nsp")
            Me.columnnjual = MyBase.Columns("njual")
            Me.columnav_jual = MyBase.Columns("av_jual")
            Me.columnnhubplanggan = MyBase.Columns("nhubplanggan")
            Me.columnkhubplanggan = MyBase.Columns("khubplanggan")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columngj_terakhir3 = MyBase.Columns("gj_terakhir3")
            Me.columndt_diskusi = MyBase.Columns("dt_diskusi")
            Me.columnstrposisi1 = MyBase.Columns("strposisi1")
            Me.columnstrposisi2 = MyBase.Columns("strposisi2")
            Me.columnstrposisi3 = MyBase.Columns("strposisi3")
        End Sub
        
    End Class
    
End Class
