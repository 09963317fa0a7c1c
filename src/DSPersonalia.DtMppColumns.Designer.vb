Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtMppDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtMppRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lainbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlainbln2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lainbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlainbln3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lainjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlainjls
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntelbln1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntelbln2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntelbln3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property teljlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnteljls
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kepbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkepbln1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kepbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkepbln2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kepbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkepbln3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kepjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkepjls
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property renbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenbln1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property renbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenbln2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property renbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenbln3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property renjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenjls
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tjbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntjbln1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tjbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntjbln2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tjbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntjbln3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tjjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntjjls
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property diterimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnditerima
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gajiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngaji
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fasilitasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfasilitas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dihentiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndihenti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nwwsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwws
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kwwsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkwws
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nkualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnkual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kkualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkkual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nprodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnprod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kprodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkprod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property npahamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnpaham
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kpahamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkpaham
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property norgaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorga
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property knorgaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnknorga
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tteknisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntteknis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property avteknisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavteknis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnninde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkinde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ntimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnntim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ktimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnktim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nhubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnhub
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property khubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkhub
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nprilakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnprilaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kperilakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkperilaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tinterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntinter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property avinterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnavinter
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtMppRow
            Get
                Return CType(Me.Rows(index),DtMppRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtMppRowChanging As DtMppRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtMppRowChanged As DtMppRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtMppRowDeleting As DtMppRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtMppRowDeleted As DtMppRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtMppRow(ByVal row As DtMppRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtMppRow( _
                    ByVal nik As String,  _
                    ByVal nama As String,  _
                    ByVal perusahaan As String,  _
                    ByVal dep As String,  _
                    ByVal dtmulai As String,  _
                    ByVal dtakhir As String,  _
                    ByVal jab As String,  _
                    ByVal dll As String,  _
                    ByVal abshari1 As Short,  _
                    ByVal absmenit1 As Short,  _
                    ByVal abshari2 As Short,  _
                    ByVal absmenit2 As Short,  _
                    ByVal abshari3 As Short,  _
                    ByVal absmenit3 As Short,  _
                    ByVal tabshari As Short,  _
                    ByVal tabsmenit As Short,  _
                    ByVal skthari1 As Short,  _
                    ByVal sktmenit1 As Short,  _
                    ByVal skthari2 As Short,  _
                    ByVal sktmenit2 As Short,  _
                    ByVal skthari3 As Short,  _
                    ByVal sktmenit3 As Short,  _
                    ByVal tskthari As Short,  _
                    ByVal tsktmenit As Short,  _
                    ByVal izhari1 As Short,  _
                    ByVal izmenit1 As Short,  _
                    ByVal izhari2 As Short,  _
                    ByVal izmenit2 As Short,  _
                    ByVal izhari3 As Short,  _
                    ByVal izmenit3 As Short,  _
                    ByVal tizhari As Short,  _
                    ByVal tizmenit As Short,  _
                    ByVal lbthari1 As Short,  _
                    ByVal lbtmenit1 As Short,  _
                    ByVal lbthari2 As Short,  _
                    ByVal lbtmenit2 As Short,  _
                    ByVal lbthari3 As Short,  _
                    ByVal lbtmenit3 As Short,  _
                    ByVal tlbthari As Short,  _
                    ByVal tlbtmenit As Short,  _
                    ByVal kualbln1 As String,  _
                    ByVal kualbln2 As String,  _
                    ByVal kualbln3 As String,  _
                    ByVal kualjls As String,  _
                    ByVal hslbln1 As String,  _
                    ByVal hslbln2 As String,  _
                    ByVal hslbln3 As String,  _
                    ByVal hsljls As String,  _
                    ByVal cybln1 As String,  _
                    ByVal cybln2 As String,  _
                    ByVal cybln3 As String,  _
                    ByVal cyjls As String,  _
                    ByVal kombln1 As String,  _
                    ByVal kombln2 As String,  _
                    ByVal kombln3 As String,  _
                    ByVal komjls As String,  _
                    ByVal krebln1 As String,  _
                    ByVal krebln2 As String,  _
                    ByVal krebln3 As String,  _
                    ByVal krejls As String,  _
                    ByVal kerbln1 As String,  _
                    ByVal kerbln2 As String,  _
                    ByVal kerbln3 As String,  _
                    ByVal kerjls As String,  _
                    ByVal delebln1 As String,  _
                    ByVal delebln2 As String,  _
                    ByVal delebln3 As String,  _
                    ByVal delejls As String,  _
                    ByVal lainbln1 As String,  _
                    ByVal lainbln2 As String,  _
                    ByVal lainbln3 As String,  _
                    ByVal lainjls As String,  _
                    ByVal telbln1 As String,  _
                    ByVal telbln2 As String,  _
                    ByVal telbln3 As String,  _
                    ByVal teljls As String,  _
                    ByVal kepbln1 As String,  _
                    ByVal kepbln2 As String,  _
                    ByVal kepbln3 As String,  _
                    ByVal kepjls As String,  _
                    ByVal renbln1 As String,  _
                    ByVal renbln2 As String,  _
                    ByVal renbln3 As String,  _
                    ByVal renjls As String,  _
                    ByVal tjbln1 As String,  _
                    ByVal tjbln2 As String,  _
                    ByVal tjbln3 As String,  _
                    ByVal tjjls As String,  _
                    ByVal diterima As String,  _
                    ByVal gaji As Integer,  _
                    ByVal fasilitas As String,  _
                    ByVal dihenti As String,  _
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
                    ByVal avteknis As Decimal,  _
                    ByVal ninde As Short,  _
                    ByVal kinde As String,  _
                    ByVal ntim As Short,  _
                    ByVal ktim As String,  _
                    ByVal nhub As Short,  _
                    ByVal khub As String,  _
                    ByVal nprilaku As Short,  _
                    ByVal kperilaku As String,  _
                    ByVal tinter As Short,  _
                    ByVal avinter As Decimal) As DtMppRow
            Dim rowDtMppRow As DtMppRow = CType(Me.NewRow,DtMppRow)
            Dim columnValuesArray() As Object = New Object() {nik, nama, perusahaan, dep, dtmulai, dtakhir, jab, dll, abshari1, absmenit1, abshari2, absmenit2, abshari3, absmenit3, tabshari, tabsmenit, skthari1, sktmenit1, skthari2, sktmenit2, skthari3, sktmenit3, tskthari, tsktmenit, izhari1, izmenit1, izhari2, izmenit2, izhari3, izmenit3, tizhari, tizmenit, lbthari1, lbtmenit1, lbthari2, lbtmenit2, lbthari3, lbtmenit3, tlbthari, tlbtmenit, kualbln1, kualbln2, kualbln3, kualjls, hslbln1, hslbln2, hslbln3, hsljls, cybln1, cybln2, cybln3, cyjls, kombln1, kombln2, kombln3, komjls, krebln1, krebln2, krebln3, krejls, kerbln1, kerbln2, kerbln3, kerjls, delebln1, delebln2, delebln3, delejls, lainbln1, lainbln2, lainbln3, lainjls, telbln1, telbln2, telbln3, teljls, kepbln1, kepbln2, kepbln3, kepjls, renbln1, renbln2, renbln3, renjls, tjbln1, tjbln2, tjbln3, tjjls, diterima, gaji, fasilitas, dihenti, nwws, kwws, nkual, kkual, nprod, kprod, npaham, kpaham, norga, knorga, tteknis, avteknis, ninde, kinde, ntim, ktim, nhub, khub, nprilaku, kperilaku, tinter, avinter}
            rowDtMppRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtMppRow)
            Return rowDtMppRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtMppDataTable = CType(MyBase.Clone,DtMppDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtMppDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnperusahaan = MyBase.Columns("perusahaan")
            Me.columndep = MyBase.Columns("dep")
            Me.columndtmulai = MyBase.Columns("dtmulai")
            Me.columndtakhir = MyBase.Columns("dtakhir")
            Me.columnjab = MyBase.Columns("jab")
            Me.columndll = MyBase.Columns("dll")
            Me.columnabshari1 = MyBase.Columns("abshari1")
            Me.columnabsmenit1 = MyBase.Columns("absmenit1")
            Me.columnabshari2 = MyBase.Columns("abshari2")
            Me.columnabsmenit2 = MyBase.Columns("absmenit2")
            Me.columnabshari3 = MyBase.Columns("abshari3")
            Me.columnabsmenit3 = MyBase.Columns("absmenit3")
            Me.columntabshari = MyBase.Columns("tabshari")
            Me.columntabsmenit = MyBase.Columns("tabsmenit")
            Me.columnskthari1 = MyBase.Columns("skthari1")
            Me.columnsktmenit1 = MyBase.Columns("sktmenit1")
            Me.columnskthari2 = MyBase.Columns("skthari2")
            Me.columnsktmenit2 = MyBase.Columns("sktmenit2")
            Me.columnskthari3 = MyBase.Columns("skthari3")
            Me.columnsktmenit3 = MyBase.Columns("sktmenit3")
            Me.columntskthari = MyBase.Columns("tskthari")
            Me.columntsktmenit = MyBase.Columns("tsktmenit")
            Me.columnizhari1 = MyBase.Columns("izhari1")
            Me.columnizmenit1 = MyBase.Columns("izmenit1")
            Me.columnizhari2 = MyBase.Columns("izhari2")
            Me.columnizmenit2 = MyBase.Columns("izmenit2")
            Me.columnizhari3 = MyBase.Columns("izhari3")
            Me.columnizmenit3 = MyBase.Columns("izmenit3")
            Me.columntizhari = MyBase.Columns("tizhari")
            Me.columntizmenit = MyBase.Columns("tizmenit")
            Me.columnlbthari1 = MyBase.Columns("lbthari1")
            Me.columnlbtmenit1 = MyBase.Columns("lbtmenit1")
            Me.columnlbthari2 = MyBase.Columns("lbthari2")
            Me.columnlbtmenit2 = MyBase.Columns("lbtmenit2")
            Me.columnlbthari3 = MyBase.Columns("lbthari3")
            Me.columnlbtmenit3 = MyBase.Columns("lbtmenit3")
            Me.columntlbthari = MyBase.Columns("tlbthari")
            Me.columntlbtmenit = MyBase.Columns("tlbtmenit")
            Me.columnkualbln1 = MyBase.Columns("kualbln1")
            Me.columnkualbln2 = MyBase.Columns("kualbln2")
            Me.columnkualbln3 = MyBase.Columns("kualbln3")
            Me.columnkualjls = MyBase.Columns("kualjls")
            Me.columnhslbln1 = MyBase.Columns("hslbln1")
            Me.columnhslbln2 = MyBase.Columns("hslbln2")
            Me.columnhslbln3 = MyBase.Columns("hslbln3")
            Me.columnhsljls = MyBase.Columns("hsljls")
            Me.columncybln1 = MyBase.Columns("cybln1")
            Me.columncybln2 = MyBase.Columns("cybln2")
            Me.columncybln3 = MyBase.Columns("cybln3")
            Me.columncyjls = MyBase.Columns("cyjls")
            Me.columnkombln1 = MyBase.Columns("kombln1")
            Me.columnkombln2 = MyBase.Columns("kombln2")
            Me.columnkombln3 = MyBase.Columns("kombln3")
            Me.columnkomjls = MyBase.Columns("komjls")
            Me.columnkrebln1 = MyBase.Columns("krebln1")
            Me.columnkrebln2 = MyBase.Columns("krebln2")
            Me.columnkrebln3 = MyBase.Columns("krebln3")
            Me.columnkrejls = MyBase.Columns("krejls")
            Me.columnkerbln1 = MyBase.Columns("kerbln1")
            Me.columnkerbln2 = MyBase.Columns("kerbln2")
            Me.columnkerbln3 = MyBase.Columns("kerbln3")
            Me.columnkerjls = MyBase.Columns("kerjls")
            Me.columndelebln1 = MyBase.Columns("delebln1")
            Me.columndelebln2 = MyBase.Columns("delebln2")
            Me.columndelebln3 = MyBase.Columns("delebln3")
            Me.columndelejls = MyBase.Columns("delejls")
            Me.columnlainbln1 = MyBase.Columns("lainbln1")
            Me.columnlainbln2 = MyBase.Columns("lainbln2")
            Me.columnlainbln3 = MyBase.Columns("lainbln3")
            Me.columnlainjls = MyBase.Columns("lainjls")
            Me.columntelbln1 = MyBase.Columns("telbln1")
            Me.columntelbln2 = MyBase.Columns("telbln2")
            Me.columntelbln3 = MyBase.Columns("telbln3")
            Me.columnteljls = MyBase.Columns("teljls")
            Me.columnkepbln1 = MyBase.Columns("kepbln1")
            Me.columnkepbln2 = MyBase.Columns("kepbln2")
            Me.columnkepbln3 = MyBase.Columns("kepbln3")
            Me.columnkepjls = MyBase.Columns("kepjls")
            Me.columnrenbln1 = MyBase.Columns("renbln1")
            Me.columnrenbln2 = MyBase.Columns("renbln2")
            Me.columnrenbln3 = MyBase.Columns("renbln3")
            Me.columnrenjls = MyBase.Columns("renjls")
            Me.columntjbln1 = MyBase.Columns("tjbln1")
            Me.columntjbln2 = MyBase.Columns("tjbln2")
            Me.columntjbln3 = MyBase.Columns("tjbln3")
            Me.columntjjls = MyBase.Columns("tjjls")
            Me.columnditerima = MyBase.Columns("diterima")
            Me.columngaji = MyBase.Columns("gaji")
            Me.columnfasilitas = MyBase.Columns("fasilitas")
            Me.columndihenti = MyBase.Columns("dihenti")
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
            Me.columnavteknis = MyBase.Columns("avteknis")
            Me.columnninde = MyBase.Columns("ninde")
            Me.columnkinde = MyBase.Columns("kinde")
            Me.columnntim = MyBase.Columns("ntim")
            Me.columnktim = MyBase.Columns("ktim")
            Me.columnnhub = MyBase.Columns("nhub")
            Me.columnkhub = MyBase.Columns("khub")
            Me.columnnprilaku = MyBase.Columns("nprilaku")
            Me.columnkperilaku = MyBase.Columns("kperilaku")
            Me.columntinter = MyBase.Columns("tinter")
            Me.columnavinter = MyBase.Columns("avinter")
        End Sub
        
    End Class
    
End Class
