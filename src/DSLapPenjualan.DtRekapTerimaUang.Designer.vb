Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtRekapTerimaUangDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtRekapTerimaUangRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iin25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniin25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spbb5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspbb5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spmsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspms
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As DtRekapTerimaUangRow
            Get
                Return CType(Me.Rows(index),DtRekapTerimaUangRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtRekapTerimaUangRowChanging As DtRekapTerimaUangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtRekapTerimaUangRowChanged As DtRekapTerimaUangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtRekapTerimaUangRowDeleting As DtRekapTerimaUangRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtRekapTerimaUangRowDeleted As DtRekapTerimaUangRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtRekapTerimaUangRow(ByVal row As DtRekapTerimaUangRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtRekapTerimaUangRow(ByVal Company As String, ByVal tgl As Date, ByVal cabang As String, ByVal sales As String, ByVal tl As String, ByVal cd_cust As String, ByVal cust As String, ByVal no_inv As String, ByVal no_faktur As String, ByVal tgl_faktur As Date, ByVal tot_jual As Decimal, ByVal Byr_tunai As Decimal, ByVal Byr_ebank As Decimal, ByVal Byr_ar As Decimal, ByVal Lunas1_ar_tunai As Decimal, ByVal Lunas1_ar_ebank As Decimal, ByVal Lunas2_ar_tunai As Decimal, ByVal Lunas2_ar_ebank As Decimal, ByVal sv5 As Integer, ByVal sv10 As Integer, ByVal sv25 As Integer, ByVal sv50 As Integer, ByVal sv100 As Integer, ByVal m10 As Integer, ByVal m25 As Integer, ByVal m50 As Integer, ByVal m100 As Integer, ByVal spm As Integer, ByVal spm5 As Integer, ByVal i5 As Integer, ByVal i10 As Integer, ByVal i25 As Integer, ByVal i50 As Integer, ByVal i100 As Integer, ByVal ilt As Integer, ByVal spi As Integer, ByVal spi5 As Integer, ByVal so10 As Integer, ByVal so20 As Integer, ByVal so50 As Integer, ByVal so100 As Integer, ByVal spso As Integer, ByVal sevm As Integer, ByVal sevm3 As Integer, ByVal sevdeposit As Decimal, ByVal sevi As Integer, ByVal sevi3 As Integer, ByVal spso5 As Integer, ByVal spi3 As Integer, ByVal spm3 As Integer, ByVal i15 As Integer, ByVal spds5 As Integer, ByVal im50 As Integer, ByVal im100 As Integer, ByVal im150 As Integer, ByVal spb15 As Integer, ByVal spb20 As Integer, ByVal spb5 As Integer, ByVal spi2 As Integer, ByVal spa15 As Integer, ByVal spb10 As Integer, ByVal spds3 As Integer, ByVal spm2 As Integer, ByVal spds2 As Integer, ByVal iin25 As Integer, ByVal spa24 As Integer, ByVal spbb5 As Integer, ByVal spm50 As Integer, ByVal spms As Integer) As DtRekapTerimaUangRow
            Dim rowDtRekapTerimaUangRow As DtRekapTerimaUangRow = CType(Me.NewRow,DtRekapTerimaUangRow)
            Dim columnValuesArray() As Object = New Object() {Company, tgl, cabang, sales, tl, cd_cust, cust, no_inv, no_faktur, tgl_faktur, tot_jual, Byr_tunai, Byr_ebank, Byr_ar, Lunas1_ar_tunai, Lunas1_ar_ebank, Lunas2_ar_tunai, Lunas2_ar_ebank, sv5, sv10, sv25, sv50, sv100, m10, m25, m50, m100, spm, spm5, i5, i10, i25, i50, i100, ilt, spi, spi5, so10, so20, so50, so100, spso, sevm, sevm3, sevdeposit, sevi, sevi3, spso5, spi3, spm3, i15, spds5, im50, im100, im150, spb15, spb20, spb5, spi2, spa15, spb10, spds3, spm2, spds2, iin25, spa24, spbb5, spm50, spms}
            rowDtRekapTerimaUangRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtRekapTerimaUangRow)
            Return rowDtRekapTerimaUangRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtRekapTerimaUangDataTable = CType(MyBase.Clone,DtRekapTerimaUangDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtRekapTerimaUangDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCompany = MyBase.Columns("Company")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnsales = MyBase.Columns("sales")
            Me.columntl = MyBase.Columns("tl")
            Me.columncd_cust = MyBase.Columns("cd_cust")
            Me.columncust = MyBase.Columns("cust")
            Me.columnno_inv = MyBase.Columns("no_inv")
            Me.columnno_faktur = MyBase.Columns("no_faktur")
            Me.columntgl_faktur = MyBase.Columns("tgl_faktur")
            Me.columntot_jual = MyBase.Columns("tot_jual")
            Me.columnByr_tunai = MyBase.Columns("Byr_tunai")
            Me.columnByr_ebank = MyBase.Columns("Byr_ebank")
            Me.columnByr_ar = MyBase.Columns("Byr_ar")
            Me.columnLunas1_ar_tunai = MyBase.Columns("Lunas1_ar_tunai")
            Me.columnLunas1_ar_ebank = MyBase.Columns("Lunas1_ar_ebank")
            Me.columnLunas2_ar_tunai = MyBase.Columns("Lunas2_ar_tunai")
            Me.columnLunas2_ar_ebank = MyBase.Columns("Lunas2_ar_ebank")
            Me.columnsv5 = MyBase.Columns("sv5")
            Me.columnsv10 = MyBase.Columns("sv10")
            Me.columnsv25 = MyBase.Columns("sv25")
            Me.columnsv50 = MyBase.Columns("sv50")
            Me.columnsv100 = MyBase.Columns("sv100")
            Me.columnm10 = MyBase.Columns("m10")
            Me.columnm25 = MyBase.Columns("m25")
            Me.columnm50 = MyBase.Columns("m50")
            Me.columnm100 = MyBase.Columns("m100")
            Me.columnspm = MyBase.Columns("spm")
            Me.columnspm5 = MyBase.Columns("spm5")
            Me.columni5 = MyBase.Columns("i5")
            Me.columni10 = MyBase.Columns("i10")
            Me.columni25 = MyBase.Columns("i25")
            Me.columni50 = MyBase.Columns("i50")
            Me.columni100 = MyBase.Columns("i100")
            Me.columnilt = MyBase.Columns("ilt")
            Me.columnspi = MyBase.Columns("spi")
            Me.columnspi5 = MyBase.Columns("spi5")
            Me.columnso10 = MyBase.Columns("so10")
            Me.columnso20 = MyBase.Columns("so20")
            Me.columnso50 = MyBase.Columns("so50")
            Me.columnso100 = MyBase.Columns("so100")
            Me.columnspso = MyBase.Columns("spso")
            Me.columnsevm = MyBase.Columns("sevm")
            Me.columnsevm3 = MyBase.Columns("sevm3")
            Me.columnsevdeposit = MyBase.Columns("sevdeposit")
            Me.columnsevi = MyBase.Columns("sevi")
            Me.columnsevi3 = MyBase.Columns("sevi3")
            Me.columnspso5 = MyBase.Columns("spso5")
            Me.columnspi3 = MyBase.Columns("spi3")
            Me.columnspm3 = MyBase.Columns("spm3")
            Me.columni15 = MyBase.Columns("i15")
            Me.columnspds5 = MyBase.Columns("spds5")
            Me.columnim50 = MyBase.Columns("im50")
            Me.columnim100 = MyBase.Columns("im100")
            Me.columnim150 = MyBase.Columns("im150")
            Me.columnspb15 = MyBase.Columns("spb15")
            Me.columnspb20 = MyBase.Columns("spb20")
            Me.columnspb5 = MyBase.Columns("spb5")
            Me.columnspi2 = MyBase.Columns("spi2")
            Me.columnspa15 = MyBase.Columns("spa15")
            Me.columnspb10 = MyBase.Columns("spb10")
            Me.columnspds3 = MyBase.Columns("spds3")
            Me.columnspm2 = MyBase.Columns("spm2")
            Me.columnspds2 = MyBase.Columns("spds2")
            Me.columniin25 = MyBase.Columns("iin25")
            Me.columnspa24 = MyBase.Columns("spa24")
            Me.columnspbb5 = MyBase.Columns("spbb5")
            Me.columnspm50 = MyBase.Columns("spm50")
            Me.columnspms = MyBase.Columns("spms")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columntl = New Global.System.Data.DataColumn("tl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntl)
            Me.columncd_cust = New Global.System.Data.DataColumn("cd_cust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncd_cust)
            Me.columncust = New Global.System.Data.DataColumn("cust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncust)
            Me.columnno_inv = New Global.System.Data.DataColumn("no_inv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno_inv)
            Me.columnno_faktur = New Global.System.Data.DataColumn("no_faktur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno_faktur)
            Me.columntgl_faktur = New Global.System.Data.DataColumn("tgl_faktur", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_faktur)
            Me.columntot_jual = New Global.System.Data.DataColumn("tot_jual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_jual)
            Me.columnByr_tunai = New Global.System.Data.DataColumn("Byr_tunai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnByr_tunai)
            Me.columnByr_ebank = New Global.System.Data.DataColumn("Byr_ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnByr_ebank)
            Me.columnByr_ar = New Global.System.Data.DataColumn("Byr_ar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnByr_ar)
            Me.columnLunas1_ar_tunai = New Global.System.Data.DataColumn("Lunas1_ar_tunai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLunas1_ar_tunai)
            Me.columnLunas1_ar_ebank = New Global.System.Data.DataColumn("Lunas1_ar_ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLunas1_ar_ebank)
            Me.columnLunas2_ar_tunai = New Global.System.Data.DataColumn("Lunas2_ar_tunai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLunas2_ar_tunai)
            Me.columnLunas2_ar_ebank = New Global.System.Data.DataColumn("Lunas2_ar_ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLunas2_ar_ebank)
            Me.columnsv5 = New Global.System.Data.DataColumn("sv5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsv5)
            Me.columnsv10 = New Global.System.Data.DataColumn("sv10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsv10)
            Me.columnsv25 = New Global.System.Data.DataColumn("sv25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsv25)
            Me.columnsv50 = New Global.System.Data.DataColumn("sv50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsv50)
            Me.columnsv100 = New Global.System.Data.DataColumn("sv100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsv100)
            Me.columnm10 = New Global.System.Data.DataColumn("m10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm10)
            Me.columnm25 = New Global.System.Data.DataColumn("m25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm25)
            Me.columnm50 = New Global.System.Data.DataColumn("m50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm50)
            Me.columnm100 = New Global.System.Data.DataColumn("m100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm100)
            Me.columnspm = New Global.System.Data.DataColumn("spm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm)
            Me.columnspm5 = New Global.System.Data.DataColumn("spm5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm5)
            Me.columni5 = New Global.System.Data.DataColumn("i5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni5)
            Me.columni10 = New Global.System.Data.DataColumn("i10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni10)
            Me.columni25 = New Global.System.Data.DataColumn("i25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni25)
            Me.columni50 = New Global.System.Data.DataColumn("i50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni50)
            Me.columni100 = New Global.System.Data.DataColumn("i100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni100)
            Me.columnilt = New Global.System.Data.DataColumn("ilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnilt)
            Me.columnspi = New Global.System.Data.DataColumn("spi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi)
            Me.columnspi5 = New Global.System.Data.DataColumn("spi5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi5)
            Me.columnso10 = New Global.System.Data.DataColumn("so10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso10)
            Me.columnso20 = New Global.System.Data.DataColumn("so20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso20)
            Me.columnso50 = New Global.System.Data.DataColumn("so50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso50)
            Me.columnso100 = New Global.System.Data.DataColumn("so100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso100)
            Me.columnspso = New Global.System.Data.DataColumn("spso", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspso)
            Me.columnsevm = New Global.System.Data.DataColumn("sevm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevm)
            Me.columnsevm3 = New Global.System.Data.DataColumn("sevm3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevm3)
            Me.columnsevdeposit = New Global.System.Data.DataColumn("sevdeposit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevdeposit)
            Me.columnsevi = New Global.System.Data.DataColumn("sevi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevi)
            Me.columnsevi3 = New Global.System.Data.DataColumn("sevi3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevi3)
            Me.columnspso5 = New Global.System.Data.DataColumn("spso5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspso5)
            Me.columnspi3 = New Global.System.Data.DataColumn("spi3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi3)
            Me.columnspm3 = New Global.System.Data.DataColumn("spm3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm3)
            Me.columni15 = New Global.System.Data.DataColumn("i15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni15)
            Me.columnspds5 = New Global.System.Data.DataColumn("spds5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspds5)
            Me.columnim50 = New Global.System.Data.DataColumn("im50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim50)
            Me.columnim100 = New Global.System.Data.DataColumn("im100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim100)
            Me.columnim150 = New Global.System.Data.DataColumn("im150", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim150)
            Me.columnspb15 = New Global.System.Data.DataColumn("spb15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspb15)
            Me.columnspb20 = New Global.System.Data.DataColumn("spb20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspb20)
            Me.columnspb5 = New Global.System.Data.DataColumn("spb5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspb5)
            Me.columnspi2 = New Global.System.Data.DataColumn("spi2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi2)
            Me.columnspa15 = New Global.System.Data.DataColumn("spa15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspa15)
            Me.columnspb10 = New Global.System.Data.DataColumn("spb10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspb10)
            Me.columnspds3 = New Global.System.Data.DataColumn("spds3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspds3)
            Me.columnspm2 = New Global.System.Data.DataColumn("spm2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm2)
            Me.columnspds2 = New Global.System.Data.DataColumn("spds2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspds2)
            Me.columniin25 = New Global.System.Data.DataColumn("iin25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniin25)
            Me.columnspa24 = New Global.System.Data.DataColumn("spa24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspa24)
            Me.columnspbb5 = New Global.System.Data.DataColumn("spbb5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspbb5)
            Me.columnspm50 = New Global.System.Data.DataColumn("spm50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm50)
            Me.columnspms = New Global.System.Data.DataColumn("spms", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspms)
            Me.columntot_jual.DefaultValue = CType(0,Decimal)
            Me.columnByr_tunai.DefaultValue = CType(0,Decimal)
            Me.columnByr_ebank.DefaultValue = CType(0,Decimal)
            Me.columnByr_ar.DefaultValue = CType(0,Decimal)
            Me.columnLunas1_ar_tunai.DefaultValue = CType(0,Decimal)
            Me.columnLunas1_ar_ebank.DefaultValue = CType(0,Decimal)
            Me.columnLunas2_ar_tunai.DefaultValue = CType(0,Decimal)
            Me.columnLunas2_ar_ebank.DefaultValue = CType(0,Decimal)
            Me.columnsv5.DefaultValue = CType(0,Integer)
            Me.columnsv10.DefaultValue = CType(0,Integer)
            Me.columnsv25.DefaultValue = CType(0,Integer)
            Me.columnsv50.DefaultValue = CType(0,Integer)
            Me.columnsv100.DefaultValue = CType(0,Integer)
            Me.columnm10.DefaultValue = CType(0,Integer)
            Me.columnm25.DefaultValue = CType(0,Integer)
            Me.columnm50.DefaultValue = CType(0,Integer)
            Me.columnm100.DefaultValue = CType(0,Integer)
            Me.columnspm.DefaultValue = CType(0,Integer)
            Me.columnspm5.DefaultValue = CType(0,Integer)
            Me.columni5.DefaultValue = CType(0,Integer)
            Me.columni10.DefaultValue = CType(0,Integer)
            Me.columni25.DefaultValue = CType(0,Integer)
            Me.columni50.DefaultValue = CType(0,Integer)
            Me.columni100.DefaultValue = CType(0,Integer)
            Me.columnilt.DefaultValue = CType(0,Integer)
            Me.columnspi.DefaultValue = CType(0,Integer)
            Me.columnspi5.DefaultValue = CType(0,Integer)
            Me.columnso10.DefaultValue = CType(0,Integer)
            Me.columnso20.DefaultValue = CType(0,Integer)
            Me.columnso50.DefaultValue = CType(0,Integer)
            Me.columnso100.DefaultValue = CType(0,Integer)
            Me.columnspso.DefaultValue = CType(0,Integer)
            Me.columnsevm.DefaultValue = CType(0,Integer)
            Me.columnsevm3.DefaultValue = CType(0,Integer)
            Me.columnsevdeposit.DefaultValue = CType(0,Decimal)
            Me.columnsevi.DefaultValue = CType(0,Integer)
            Me.columnsevi3.DefaultValue = CType(0,Integer)
            Me.columnspso5.DefaultValue = CType(0,Integer)
            Me.columnspi3.DefaultValue = CType(0,Integer)
            Me.columnspm3.DefaultValue = CType(0,Integer)
            Me.columni15.DefaultValue = CType(0,Integer)
            Me.columnspds5.DefaultValue = CType(0,Integer)
            Me.columnim50.DefaultValue = CType(0,Integer)
            Me.columnim100.DefaultValue = CType(0,Integer)
            Me.columnim150.DefaultValue = CType(0,Integer)
            Me.columnspb15.DefaultValue = CType(0,Integer)
            Me.columnspb20.DefaultValue = CType(0,Integer)
            Me.columnspb5.DefaultValue = CType(0,Integer)
            Me.columnspi2.DefaultValue = CType(0,Integer)
            Me.columnspa15.Caption = "spb15"
            Me.columnspa15.DefaultValue = CType(0,Integer)
            Me.columnspb10.Caption = "spb20"
            Me.columnspb10.DefaultValue = CType(0,Integer)
            Me.columnspds3.DefaultValue = CType(0,Integer)
            Me.columnspm2.Caption = "spi2"
            Me.columnspm2.DefaultValue = CType(0,Integer)
            Me.columnspds2.DefaultValue = CType(0,Integer)
            Me.columniin25.DefaultValue = CType(0,Integer)
            Me.columnspa24.Caption = "iin25"
            Me.columnspa24.DefaultValue = CType(0,Integer)
            Me.columnspbb5.DefaultValue = CType(0,Integer)
            Me.columnspm50.DefaultValue = CType(0,Integer)
            Me.columnspms.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtRekapTerimaUangRow() As DtRekapTerimaUangRow
            Return CType(Me.NewRow,DtRekapTerimaUangRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtRekapTerimaUangRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtRekapTerimaUangRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtRekapTerimaUangRowChangedEvent) Is Nothing) Then
                RaiseEvent DtRekapTerimaUangRowChanged(Me, New DtRekapTerimaUangRowChangeEvent(CType(e.Row,DtRekapTerimaUangRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtRekapTerimaUangRowChangingEvent) Is Nothing) Then
                RaiseEvent DtRekapTerimaUangRowChanging(Me, New DtRekapTerimaUangRowChangeEvent(CType(e.Row,DtRekapTerimaUangRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
