Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtMppDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtMppRow)
        
        Private columnnik As Global.System.Data.DataColumn
        Private columnnama As Global.System.Data.DataColumn
        Private columnperusahaan As Global.System.Data.DataColumn
        Private columndep As Global.System.Data.DataColumn
        Private columndtmulai As Global.System.Data.DataColumn
        Private columndtakhir As Global.System.Data.DataColumn
        Private columnjab As Global.System.Data.DataColumn
        Private columndll As Global.System.Data.DataColumn
        Private columnabshari1 As Global.System.Data.DataColumn
        Private columnabsmenit1 As Global.System.Data.DataColumn
        Private columnabshari2 As Global.System.Data.DataColumn
        Private columnabsmenit2 As Global.System.Data.DataColumn
        Private columnabshari3 As Global.System.Data.DataColumn
        Private columnabsmenit3 As Global.System.Data.DataColumn
        Private columntabshari As Global.System.Data.DataColumn
        Private columntabsmenit As Global.System.Data.DataColumn
        Private columnskthari1 As Global.System.Data.DataColumn
        Private columnsktmenit1 As Global.System.Data.DataColumn
        Private columnskthari2 As Global.System.Data.DataColumn
        Private columnsktmenit2 As Global.System.Data.DataColumn
        Private columnskthari3 As Global.System.Data.DataColumn
        Private columnsktmenit3 As Global.System.Data.DataColumn
        Private columntskthari As Global.System.Data.DataColumn
        Private columntsktmenit As Global.System.Data.DataColumn
        Private columnizhari1 As Global.System.Data.DataColumn
        Private columnizmenit1 As Global.System.Data.DataColumn
        Private columnizhari2 As Global.System.Data.DataColumn
        Private columnizmenit2 As Global.System.Data.DataColumn
        Private columnizhari3 As Global.System.Data.DataColumn
        Private columnizmenit3 As Global.System.Data.DataColumn
        Private columntizhari As Global.System.Data.DataColumn
        Private columntizmenit As Global.System.Data.DataColumn
        Private columnlbthari1 As Global.System.Data.DataColumn
        Private columnlbtmenit1 As Global.System.Data.DataColumn
        Private columnlbthari2 As Global.System.Data.DataColumn
        Private columnlbtmenit2 As Global.System.Data.DataColumn
        Private columnlbthari3 As Global.System.Data.DataColumn
        Private columnlbtmenit3 As Global.System.Data.DataColumn
        Private columntlbthari As Global.System.Data.DataColumn
        Private columntlbtmenit As Global.System.Data.DataColumn
        Private columnkualbln1 As Global.System.Data.DataColumn
        Private columnkualbln2 As Global.System.Data.DataColumn
        Private columnkualbln3 As Global.System.Data.DataColumn
        Private columnkualjls As Global.System.Data.DataColumn
        Private columnhslbln1 As Global.System.Data.DataColumn
        Private columnhslbln2 As Global.System.Data.DataColumn
        Private columnhslbln3 As Global.System.Data.DataColumn
        Private columnhsljls As Global.System.Data.DataColumn
        Private columncybln1 As Global.System.Data.DataColumn
        Private columncybln2 As Global.System.Data.DataColumn
        Private columncybln3 As Global.System.Data.DataColumn
        Private columncyjls As Global.System.Data.DataColumn
        Private columnkombln1 As Global.System.Data.DataColumn
        Private columnkombln2 As Global.System.Data.DataColumn
        Private columnkombln3 As Global.System.Data.DataColumn
        Private columnkomjls As Global.System.Data.DataColumn
        Private columnkrebln1 As Global.System.Data.DataColumn
        Private columnkrebln2 As Global.System.Data.DataColumn
        Private columnkrebln3 As Global.System.Data.DataColumn
        Private columnkrejls As Global.System.Data.DataColumn
        Private columnkerbln1 As Global.System.Data.DataColumn
        Private columnkerbln2 As Global.System.Data.DataColumn
        Private columnkerbln3 As Global.System.Data.DataColumn
        Private columnkerjls As Global.System.Data.DataColumn
        Private columndelebln1 As Global.System.Data.DataColumn
        Private columndelebln2 As Global.System.Data.DataColumn
        Private columndelebln3 As Global.System.Data.DataColumn
        Private columndelejls As Global.System.Data.DataColumn
        Private columnlainbln1 As Global.System.Data.DataColumn
        Private columnlainbln2 As Global.System.Data.DataColumn
        Private columnlainbln3 As Global.System.Data.DataColumn
        Private columnlainjls As Global.System.Data.DataColumn
        Private columntelbln1 As Global.System.Data.DataColumn
        Private columntelbln2 As Global.System.Data.DataColumn
        Private columntelbln3 As Global.System.Data.DataColumn
        Private columnteljls As Global.System.Data.DataColumn
        Private columnkepbln1 As Global.System.Data.DataColumn
        Private columnkepbln2 As Global.System.Data.DataColumn
        Private columnkepbln3 As Global.System.Data.DataColumn
        Private columnkepjls As Global.System.Data.DataColumn
        Private columnrenbln1 As Global.System.Data.DataColumn
        Private columnrenbln2 As Global.System.Data.DataColumn
        Private columnrenbln3 As Global.System.Data.DataColumn
        Private columnrenjls As Global.System.Data.DataColumn
        Private columntjbln1 As Global.System.Data.DataColumn
        Private columntjbln2 As Global.System.Data.DataColumn
        Private columntjbln3 As Global.System.Data.DataColumn
        Private columntjjls As Global.System.Data.DataColumn
        Private columnditerima As Global.System.Data.DataColumn
        Private columngaji As Global.System.Data.DataColumn
        Private columnfasilitas As Global.System.Data.DataColumn
        Private columndihenti As Global.System.Data.DataColumn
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
        Private columnavteknis As Global.System.Data.DataColumn
        Private columnninde As Global.System.Data.DataColumn
        Private columnkinde As Global.System.Data.DataColumn
        Private columnntim As Global.System.Data.DataColumn
        Private columnktim As Global.System.Data.DataColumn
        Private columnnhub As Global.System.Data.DataColumn
        Private columnkhub As Global.System.Data.DataColumn
        Private columnnprilaku As Global.System.Data.DataColumn
        Private columnkperilaku As Global.System.Data.DataColumn
        Private columntinter As Global.System.Data.DataColumn
        Private columnavinter As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnperusahaan = New Global.System.Data.DataColumn("perusahaan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperusahaan)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columndtmulai = New Global.System.Data.DataColumn("dtmulai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtmulai)
            Me.columndtakhir = New Global.System.Data.DataColumn("dtakhir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtakhir)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columndll = New Global.System.Data.DataColumn("dll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndll)
            Me.columnabshari1 = New Global.System.Data.DataColumn("abshari1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabshari1)
            Me.columnabsmenit1 = New Global.System.Data.DataColumn("absmenit1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabsmenit1)
            Me.columnabshari2 = New Global.System.Data.DataColumn("abshari2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabshari2)
            Me.columnabsmenit2 = New Global.System.Data.DataColumn("absmenit2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabsmenit2)
            Me.columnabshari3 = New Global.System.Data.DataColumn("abshari3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabshari3)
            Me.columnabsmenit3 = New Global.System.Data.DataColumn("absmenit3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabsmenit3)
            Me.columntabshari = New Global.System.Data.DataColumn("tabshari", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntabshari)
            Me.columntabsmenit = New Global.System.Data.DataColumn("tabsmenit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntabsmenit)
            Me.columnskthari1 = New Global.System.Data.DataColumn("skthari1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnskthari1)
            Me.columnsktmenit1 = New Global.System.Data.DataColumn("sktmenit1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsktmenit1)
            Me.columnskthari2 = New Global.System.Data.DataColumn("skthari2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnskthari2)
            Me.columnsktmenit2 = New Global.System.Data.DataColumn("sktmenit2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsktmenit2)
            Me.columnskthari3 = New Global.System.Data.DataColumn("skthari3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnskthari3)
            Me.columnsktmenit3 = New Global.System.Data.DataColumn("sktmenit3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsktmenit3)
            Me.columntskthari = New Global.System.Data.DataColumn("tskthari", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntskthari)
            Me.columntsktmenit = New Global.System.Data.DataColumn("tsktmenit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntsktmenit)
            Me.columnizhari1 = New Global.System.Data.DataColumn("izhari1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizhari1)
            Me.columnizmenit1 = New Global.System.Data.DataColumn("izmenit1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizmenit1)
            Me.columnizhari2 = New Global.System.Data.DataColumn("izhari2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizhari2)
            Me.columnizmenit2 = New Global.System.Data.DataColumn("izmenit2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizmenit2)
            Me.columnizhari3 = New Global.System.Data.DataColumn("izhari3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizhari3)
            Me.columnizmenit3 = New Global.System.Data.DataColumn("izmenit3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnizmenit3)
            Me.columntizhari = New Global.System.Data.DataColumn("tizhari", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntizhari)
            Me.columntizmenit = New Global.System.Data.DataColumn("tizmenit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntizmenit)
            Me.columnlbthari1 = New Global.System.Data.DataColumn("lbthari1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbthari1)
            Me.columnlbtmenit1 = New Global.System.Data.DataColumn("lbtmenit1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbtmenit1)
            Me.columnlbthari2 = New Global.System.Data.DataColumn("lbthari2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbthari2)
            Me.columnlbtmenit2 = New Global.System.Data.DataColumn("lbtmenit2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbtmenit2)
            Me.columnlbthari3 = New Global.System.Data.DataColumn("lbthari3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbthari3)
            Me.columnlbtmenit3 = New Global.System.Data.DataColumn("lbtmenit3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlbtmenit3)
            Me.columntlbthari = New Global.System.Data.DataColumn("tlbthari", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlbthari)
            Me.columntlbtmenit = New Global.System.Data.DataColumn("tlbtmenit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntlbtmenit)
            Me.columnkualbln1 = New Global.System.Data.DataColumn("kualbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkualbln1)
            Me.columnkualbln2 = New Global.System.Data.DataColumn("kualbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkualbln2)
            Me.columnkualbln3 = New Global.System.Data.DataColumn("kualbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkualbln3)
            Me.columnkualjls = New Global.System.Data.DataColumn("kualjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkualjls)
            Me.columnhslbln1 = New Global.System.Data.DataColumn("hslbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhslbln1)
            Me.columnhslbln2 = New Global.System.Data.DataColumn("hslbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhslbln2)
            Me.columnhslbln3 = New Global.System.Data.DataColumn("hslbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhslbln3)
            Me.columnhsljls = New Global.System.Data.DataColumn("hsljls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhsljls)
            Me.columncybln1 = New Global.System.Data.DataColumn("cybln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncybln1)
            Me.columncybln2 = New Global.System.Data.DataColumn("cybln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncybln2)
            Me.columncybln3 = New Global.System.Data.DataColumn("cybln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncybln3)
            Me.columncyjls = New Global.System.Data.DataColumn("cyjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncyjls)
            Me.columnkombln1 = New Global.System.Data.DataColumn("kombln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkombln1)
            Me.columnkombln2 = New Global.System.Data.DataColumn("kombln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkombln2)
            Me.columnkombln3 = New Global.System.Data.DataColumn("kombln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkombln3)
            Me.columnkomjls = New Global.System.Data.DataColumn("komjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkomjls)
            Me.columnkrebln1 = New Global.System.Data.DataColumn("krebln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkrebln1)
            Me.columnkrebln2 = New Global.System.Data.DataColumn("krebln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkrebln2)
            Me.columnkrebln3 = New Global.System.Data.DataColumn("krebln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkrebln3)
            Me.columnkrejls = New Global.System.Data.DataColumn("krejls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkrejls)
            Me.columnkerbln1 = New Global.System.Data.DataColumn("kerbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkerbln1)
            Me.columnkerbln2 = New Global.System.Data.DataColumn("kerbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkerbln2)
            Me.columnkerbln3 = New Global.System.Data.DataColumn("kerbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkerbln3)
            Me.columnkerjls = New Global.System.Data.DataColumn("kerjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkerjls)
            Me.columndelebln1 = New Global.System.Data.DataColumn("delebln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelebln1)
            Me.columndelebln2 = New Global.System.Data.DataColumn("delebln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelebln2)
            Me.columndelebln3 = New Global.System.Data.DataColumn("delebln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelebln3)
            Me.columndelejls = New Global.System.Data.DataColumn("delejls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelejls)
            Me.columnlainbln1 = New Global.System.Data.DataColumn("lainbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlainbln1)
            Me.columnlainbln2 = New Global.System.Data.DataColumn("lainbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlainbln2)
            Me.columnlainbln3 = New Global.System.Data.DataColumn("lainbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlainbln3)
            Me.columnlainjls = New Global.System.Data.DataColumn("lainjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlainjls)
            Me.columntelbln1 = New Global.System.Data.DataColumn("telbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelbln1)
            Me.columntelbln2 = New Global.System.Data.DataColumn("telbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelbln2)
            Me.columntelbln3 = New Global.System.Data.DataColumn("telbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelbln3)
            Me.columnteljls = New Global.System.Data.DataColumn("teljls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteljls)
            Me.columnkepbln1 = New Global.System.Data.DataColumn("kepbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkepbln1)
            Me.columnkepbln2 = New Global.System.Data.DataColumn("kepbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkepbln2)
            Me.columnkepbln3 = New Global.System.Data.DataColumn("kepbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkepbln3)
            Me.columnkepjls = New Global.System.Data.DataColumn("kepjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkepjls)
            Me.columnrenbln1 = New Global.System.Data.DataColumn("renbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenbln1)
            Me.columnrenbln2 = New Global.System.Data.DataColumn("renbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenbln2)
            Me.columnrenbln3 = New Global.System.Data.DataColumn("renbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenbln3)
            Me.columnrenjls = New Global.System.Data.DataColumn("renjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenjls)
            Me.columntjbln1 = New Global.System.Data.DataColumn("tjbln1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjbln1)
            Me.columntjbln2 = New Global.System.Data.DataColumn("tjbln2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjbln2)
            Me.columntjbln3 = New Global.System.Data.DataColumn("tjbln3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjbln3)
            Me.columntjjls = New Global.System.Data.DataColumn("tjjls", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjjls)
            Me.columnditerima = New Global.System.Data.DataColumn("diterima", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnditerima)
            Me.columngaji = New Global.System.Data.DataColumn("gaji", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngaji)
            Me.columnfasilitas = New Global.System.Data.DataColumn("fasilitas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfasilitas)
            Me.columndihenti = New Global.System.Data.DataColumn("dihenti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndihenti)
            Me.columnnwws = New Global.System.Data.DataColumn("nwws", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwws)
            Me.columnkwws = New Global.System.Data.DataColumn("kwws", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkwws)
            Me.columnnkual = New Global.System.Data.DataColumn("nkual", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnkual)
            Me.columnkkual = New Global.System.Data.DataColumn("kkual", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkkual)
            Me.columnnprod = New Global.System.Data.DataColumn("nprod", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnprod)
            Me.columnkprod = New Global.System.Data.DataColumn("kprod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkprod)
            Me.columnnpaham = New Global.System.Data.DataColumn("npaham", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnpaham)
            Me.columnkpaham = New Global.System.Data.DataColumn("kpaham", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkpaham)
            Me.columnnorga = New Global.System.Data.DataColumn("norga", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorga)
            Me.columnknorga = New Global.System.Data.DataColumn("knorga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnknorga)
            Me.columntteknis = New Global.System.Data.DataColumn("tteknis", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntteknis)
            Me.columnavteknis = New Global.System.Data.DataColumn("avteknis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavteknis)
            Me.columnninde = New Global.System.Data.DataColumn("ninde", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnninde)
            Me.columnkinde = New Global.System.Data.DataColumn("kinde", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkinde)
            Me.columnntim = New Global.System.Data.DataColumn("ntim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnntim)
            Me.columnktim = New Global.System.Data.DataColumn("ktim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnktim)
            Me.columnnhub = New Global.System.Data.DataColumn("nhub", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnhub)
            Me.columnkhub = New Global.System.Data.DataColumn("khub", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkhub)
            Me.columnnprilaku = New Global.System.Data.DataColumn("nprilaku", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnprilaku)
            Me.columnkperilaku = New Global.System.Data.DataColumn("kperilaku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkperilaku)
            Me.columntinter = New Global.System.Data.DataColumn("tinter", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntinter)
            Me.columnavinter = New Global.System.Data.DataColumn("avinter", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavinter)
            Me.columnjab.Caption = "DataColumn1"
            Me.columndll.Caption = "DataColumn2"
            Me.columnabshari1.Caption = "DataColumn3"
            Me.columnabshari1.DefaultValue = CType(0,Short)
            Me.columnabsmenit1.Caption = "DataColumn4"
            Me.columnabsmenit1.DefaultValue = CType(0,Short)
            Me.columnabshari2.Caption = "DataColumn5"
            Me.columnabshari2.DefaultValue = CType(0,Short)
            Me.columnabsmenit2.Caption = "DataColumn1"
            Me.columnabsmenit2.DefaultValue = CType(0,Short)
            Me.columnabshari3.Caption = "DataColumn2"
            Me.columnabshari3.DefaultValue = CType(0,Short)
            Me.columnabsmenit3.Caption = "DataColumn3"
            Me.columnabsmenit3.DefaultValue = CType(0,Short)
            Me.columntabshari.Caption = "DataColumn4"
            Me.columntabshari.DefaultValue = CType(0,Short)
            Me.columntabsmenit.Caption = "DataColumn5"
            Me.columntabsmenit.DefaultValue = CType(0,Short)
            Me.columnskthari1.DefaultValue = CType(0,Short)
            Me.columnsktmenit1.Caption = "DataColumn2"
            Me.columnsktmenit1.DefaultValue = CType(0,Short)
            Me.columnskthari2.Caption = "DataColumn3"
            Me.columnskthari2.DefaultValue = CType(0,Short)
            Me.columnsktmenit2.Caption = "DataColumn4"
            Me.columnsktmenit2.DefaultValue = CType(0,Short)
            Me.columnskthari3.Caption = "DataColumn5"
            Me.columnskthari3.DefaultValue = CType(0,Short)
            Me.columnsktmenit3.Caption = "DataColumn2"
            Me.columnsktmenit3.DefaultValue = CType(0,Short)
            Me.columntskthari.Caption = "DataColumn3"
            Me.columntskthari.DefaultValue = CType(0,Short)
            Me.columntsktmenit.Caption = "DataColumn4"
            Me.columntsktmenit.DefaultValue = CType(0,Short)
            Me.columnizhari1.Caption = "DataColumn5"
            Me.columnizhari1.DefaultValue = CType(0,Short)
            Me.columnizmenit1.Caption = "DataColumn2"
            Me.columnizmenit1.DefaultValue = CType(0,Short)
            Me.columnizhari2.Caption = "DataColumn3"
            Me.columnizhari2.DefaultValue = CType(0,Short)
            Me.columnizmenit2.Caption = "DataColumn4"
            Me.columnizmenit2.DefaultValue = CType(0,Short)
            Me.columnizhari3.Caption = "DataColumn5"
            Me.columnizhari3.DefaultValue = CType(0,Short)
            Me.columnizmenit3.Caption = "DataColumn2"
            Me.columnizmenit3.DefaultValue = CType(0,Short)
            Me.columntizhari.Caption = "DataColumn3"
            Me.columntizhari.DefaultValue = CType(0,Short)
            Me.columntizmenit.Caption = "DataColumn4"
            Me.columntizmenit.DefaultValue = CType(0,Short)
            Me.columnlbthari1.Caption = "DataColumn5"
            Me.columnlbthari1.DefaultValue = CType(0,Short)
            Me.columnlbtmenit1.Caption = "DataColumn2"
            Me.columnlbtmenit1.DefaultValue = CType(0,Short)
            Me.columnlbthari2.Caption = "DataColumn3"
            Me.columnlbthari2.DefaultValue = CType(0,Short)
            Me.columnlbtmenit2.Caption = "DataColumn4"
            Me.columnlbtmenit2.DefaultValue = CType(0,Short)
            Me.columnlbthari3.Caption = "DataColumn5"
            Me.columnlbthari3.DefaultValue = CType(0,Short)
            Me.columnlbtmenit3.Caption = "DataColumn2"
            Me.columnlbtmenit3.DefaultValue = CType(0,Short)
            Me.columntlbthari.Caption = "DataColumn2"
            Me.columntlbthari.DefaultValue = CType(0,Short)
            Me.columntlbtmenit.Caption = "DataColumn3"
            Me.columntlbtmenit.DefaultValue = CType(0,Short)
            Me.columnkualbln1.Caption = "DataColumn4"
            Me.columnkualbln2.Caption = "DataColumn5"
            Me.columnkualbln3.Caption = "DataColumn2"
            Me.columnkualjls.Caption = "DataColumn3"
            Me.columnhslbln1.Caption = "DataColumn4"
            Me.columnhslbln2.Caption = "DataColumn5"
            Me.columnhslbln3.Caption = "DataColumn2"
            Me.columnhsljls.Caption = "DataColumn3"
            Me.columncybln1.Caption = "DataColumn4"
            Me.columncybln2.Caption = "DataColumn5"
            Me.columncybln3.Caption = "DataColumn2"
            Me.columncyjls.Caption = "DataColumn3"
            Me.columnkombln1.Caption = "DataColumn4"
            Me.columnkombln2.Caption = "DataColumn5"
            Me.columnkombln3.Caption = "DataColumn2"
            Me.columnkomjls.Caption = "DataColumn3"
            Me.columnkrebln1.Caption = "DataColumn4"
            Me.columnkrebln2.Caption = "DataColumn5"
            Me.columnkrebln3.Caption = "DataColumn2"
            Me.columnkrejls.Caption = "DataColumn3"
            Me.columnkerbln1.Caption = "DataColumn4"
            Me.columnkerbln2.Caption = "DataColumn5"
            Me.columnkerbln3.Caption = "DataColumn2"
            Me.columnkerjls.Caption = "DataColumn3"
            Me.columndelebln1.Caption = "DataColumn4"
            Me.columndelebln2.Caption = "DataColumn5"
            Me.columnlainbln1.Caption = "DataColumn4"
            Me.columnlainbln2.Caption = "DataColumn5"
            Me.columnlainbln3.Caption = "DataColumn4"
            Me.columnlainjls.Caption = "DataColumn5"
            Me.columntelbln1.Caption = "DataColumn4"
            Me.columntelbln2.Caption = "DataColumn5"
            Me.columntelbln3.Caption = "DataColumn4"
            Me.columnteljls.Caption = "DataColumn5"
            Me.columnkepbln1.Caption = "DataColumn4"
            Me.columnkepbln2.Caption = "DataColumn5"
            Me.columnkepbln3.Caption = "DataColumn4"
            Me.columnkepjls.Caption = "DataColumn5"
            Me.columnrenbln1.Caption = "DataColumn4"
            Me.columnrenbln2.Caption = "DataColumn5"
            Me.columnrenjls.Caption = "DataColumn5"
            Me.columntjbln1.Caption = "DataColumn5"
            Me.columntjbln2.Caption = "DataColumn5"
            Me.columntjbln3.Caption = "DataColumn5"
            Me.columntjjls.Caption = "DataColumn5"
            Me.columnditerima.Caption = "DataColumn5"
            Me.columngaji.Caption = "DataColumn5"
            Me.columngaji.DefaultValue = CType(0,Integer)
            Me.columnfasilitas.Caption = "DataColumn5"
            Me.columndihenti.Caption = "DataColumn5"
            Me.columnnwws.DefaultValue = CType(0,Short)
            Me.columnnkual.DefaultValue = CType(0,Short)
            Me.columnnprod.DefaultValue = CType(0,Short)
            Me.columnnpaham.DefaultValue = CType(0,Short)
            Me.columnnorga.DefaultValue = CType(0,Short)
            Me.columntteknis.DefaultValue = CType(0,Short)
            Me.columnavteknis.DefaultValue = CType(0,Decimal)
            Me.columnninde.DefaultValue = CType(0,Short)
            Me.columnntim.DefaultValue = CType(0,Short)
            Me.columnnhub.DefaultValue = CType(0,Short)
            Me.columnnprilaku.DefaultValue = CType(0,Short)
            Me.columntinter.DefaultValue = CType(0,Short)
            Me.columnavinter.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtMppRow() As DtMppRow
            Return CType(Me.NewRow,DtMppRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtMppRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtMppRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtMppRowChanged(Me, New DtMppRowChangeEvent(CType(e.Row,DtMppRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtMppRowChanging(Me, New DtMppRowChangeEvent(CType(e.Row,DtMppRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtMppRowDeleted(Me, New DtMppRowChangeEvent(CType(e.Row,DtMppRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtMppRowDeleting(Me, New DtMppRowChangeEvent(CType(e.Row,DtMppRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtMppRow(ByVal row As DtMppRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
