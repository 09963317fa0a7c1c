Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTRekapSalesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTRekapSalesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTRekapSalesRowChanged As DTRekapSalesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTRekapSalesRowDeleting As DTRekapSalesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DTRekapSalesRowDeleted As DTRekapSalesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDTRekapSalesRow(ByVal row As DTRekapSalesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDTRekapSalesRow( _
                    ByVal company As String,  _
                    ByVal periode As String,  _
                    ByVal cabang As String,  _
                    ByVal sales As String,  _
                    ByVal team As String,  _
                    ByVal tot_faktur As Integer,  _
                    ByVal sv5 As Integer,  _
                    ByVal sv10 As Integer,  _
                    ByVal sv25 As Integer,  _
                    ByVal sv50 As Integer,  _
                    ByVal sv100 As Integer,  _
                    ByVal m10 As Integer,  _
                    ByVal m25 As Integer,  _
                    ByVal m50 As Integer,  _
                    ByVal m100 As Integer,  _
                    ByVal i5 As Integer,  _
                    ByVal i10 As Integer,  _
                    ByVal i15 As Integer,  _
                    ByVal i25 As Integer,  _
                    ByVal i50 As Integer,  _
                    ByVal i100 As Integer,  _
                    ByVal ilt As Integer,  _
                    ByVal so10 As Integer,  _
                    ByVal so20 As Integer,  _
                    ByVal so50 As Integer,  _
                    ByVal so100 As Integer,  _
                    ByVal spm As Integer,  _
                    ByVal spi As Integer,  _
                    ByVal spso As Integer,  _
                    ByVal sevm As Integer,  _
                    ByVal sevi As Integer,  _
                    ByVal sev_deposit As Decimal,  _
                    ByVal jdl_team As String,  _
                    ByVal spi3 As Integer,  _
                    ByVal spm3 As Integer,  _
                    ByVal tot_faktur_sp As Integer,  _
                    ByVal tot_faktur_vch As Integer,  _
                    ByVal spds5 As Integer,  _
                    ByVal im50 As Integer,  _
                    ByVal im100 As Integer,  _
                    ByVal im150 As Integer,  _
                    ByVal spb As Integer,  _
                    ByVal tot_faktur1 As Integer,  _
                    ByVal sev_deposit1 As Decimal,  _
                    ByVal totalsprp As Decimal,  _
                    ByVal totalvchrp As Decimal,  _
                    ByVal totalspsevrp As Decimal,  _
                    ByVal iin As Integer,  _
                    ByVal spa24 As Integer,  _
                    ByVal spbb5 As Integer,  _
                    ByVal spib As Integer,  _
                    ByVal spmb As Integer,  _
                    ByVal spig As Integer,  _
                    ByVal spmg As Integer) As DTRekapSalesRow
            Dim rowDTRekapSalesRow As DTRekapSalesRow = CType(Me.NewRow,DTRekapSalesRow)
            Dim columnValuesArray() As Object = New Object() {company, periode, cabang, sales, team, tot_faktur, sv5, sv10, sv25, sv50, sv100, m10, m25, m50, m100, i5, i10, i15, i25, i50, i100, ilt, so10, so20, so50, so100, spm, spi, spso, sevm, sevi, sev_deposit, jdl_team, spi3, spm3, tot_faktur_sp, tot_faktur_vch, spds5, im50, im100, im150, spb, tot_faktur1, sev_deposit1, totalsprp, totalvchrp, totalspsevrp, iin, spa24, spbb5, spib, spmb, spig, spmg}
            rowDTRekapSalesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTRekapSalesRow)
            Return rowDTRekapSalesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTRekapSalesDataTable = CType(MyBase.Clone,DTRekapSalesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTRekapSalesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnsales = MyBase.Columns("sales")
            Me.columnteam = MyBase.Columns("team")
            Me.columntot_faktur = MyBase.Columns("tot_faktur")
            Me.columnsv5 = MyBase.Columns("sv5")
            Me.columnsv10 = MyBase.Columns("sv10")
            Me.columnsv25 = MyBase.Columns("sv25")
            Me.columnsv50 = MyBase.Columns("sv50")
            Me.columnsv100 = MyBase.Columns("sv100")
            Me.columnm10 = MyBase.Columns("m10")
            Me.columnm25 = MyBase.Columns("m25")
            Me.columnm50 = MyBase.Columns("m50")
            Me.columnm100 = MyBase.Columns("m100")
            Me.columni5 = MyBase.Columns("i5")
            Me.columni10 = MyBase.Columns("i10")
            Me.columni15 = MyBase.Columns("i15")
            Me.columni25 = MyBase.Columns("i25")
            Me.columni50 = MyBase.Columns("i50")
            Me.columni100 = MyBase.Columns("i100")
            Me.columnilt = MyBase.Columns("ilt")
            Me.columnso10 = MyBase.Columns("so10")
            Me.columnso20 = MyBase.Columns("so20")
            Me.columnso50 = MyBase.Columns("so50")
            Me.columnso100 = MyBase.Columns("so100")
            Me.columnspm = MyBase.Columns("spm")
            Me.columnspi = MyBase.Columns("spi")
            Me.columnspso = MyBase.Columns("spso")
            Me.columnsevm = MyBase.Columns("sevm")
            Me.columnsevi = MyBase.Columns("sevi")
            Me.columnsev_deposit = MyBase.Columns("sev_deposit")
            Me.columnjdl_team = MyBase.Columns("jdl_team")
            Me.columnspi3 = MyBase.Columns("spi3")
            Me.columnspm3 = MyBase.Columns("spm3")
            Me.columntot_faktur_sp = MyBase.Columns("tot_faktur_sp")
            Me.columntot_faktur_vch = MyBase.Columns("tot_faktur_vch")
            Me.columnspds5 = MyBase.Columns("spds5")
            Me.columnim50 = MyBase.Columns("im50")
            Me.columnim100 = MyBase.Columns("im100")
            Me.columnim150 = MyBase.Columns("im150")
            Me.columnspb = MyBase.Columns("spb")
            Me.columntot_faktur1 = MyBase.Columns("tot_faktur1")
            Me.columnsev_deposit1 = MyBase.Columns("sev_deposit1")
            Me.columntotalsprp = MyBase.Columns("totalsprp")
            Me.columntotalvchrp = MyBase.Columns("totalvchrp")
            Me.columntotalspsevrp = MyBase.Columns("totalspsevrp")
            Me.columniin = MyBase.Columns("iin")
            Me.columnspa24 = MyBase.Columns("spa24")
            Me.columnspbb5 = MyBase.Columns("spbb5")
            Me.columnspib = MyBase.Columns("spib")
            Me.columnspmb = MyBase.Columns("spmb")
            Me.columnspig = MyBase.Columns("spig")
            Me.columnspmg = MyBase.Columns("spmg")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columnteam = New Global.System.Data.DataColumn("team", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteam)
            Me.columntot_faktur = New Global.System.Data.DataColumn("tot_faktur", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_faktur)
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
            Me.columni5 = New Global.System.Data.DataColumn("i5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni5)
            Me.columni10 = New Global.System.Data.DataColumn("i10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni10)
            Me.columni15 = New Global.System.Data.DataColumn("i15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni15)
            Me.columni25 = New Global.System.Data.DataColumn("i25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni25)
            Me.columni50 = New Global.System.Data.DataColumn("i50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni50)
            Me.columni100 = New Global.System.Data.DataColumn("i100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni100)
            Me.columnilt = New Global.System.Data.DataColumn("ilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnilt)
            Me.columnso10 = New Global.System.Data.DataColumn("so10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso10)
            Me.columnso20 = New Global.System.Data.DataColumn("so20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso20)
            Me.columnso50 = New Global.System.Data.DataColumn("so50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso50)
            Me.columnso100 = New Global.System.Data.DataColumn("so100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso100)
            Me.columnspm = New Global.System.Data.DataColumn("spm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm)
            Me.columnspi = New Global.System.Data.DataColumn("spi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi)
            Me.columnspso = New Global.System.Data.DataColumn("spso", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspso)
            Me.columnsevm = New Global.System.Data.DataColumn("sevm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevm)
            Me.columnsevi = New Global.System.Data.DataColumn("sevi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsevi)
            Me.columnsev_deposit = New Global.System.Data.DataColumn("sev_deposit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_deposit)
            Me.columnjdl_team = New Global.System.Data.DataColumn("jdl_team", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjdl_team)
            Me.columnspi3 = New Global.System.Data.DataColumn("spi3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspi3)
            Me.columnspm3 = New Global.System.Data.DataColumn("spm3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspm3)
            Me.columntot_faktur_sp = New Global.System.Data.DataColumn("tot_faktur_sp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_faktur_sp)
            Me.columntot_faktur_vch = New Global.System.Data.DataColumn("tot_faktur_vch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_faktur_vch)
            Me.columnspds5 = New Global.System.Data.DataColumn("spds5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspds5)
            Me.columnim50 = New Global.System.Data.DataColumn("im50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim50)
            Me.columnim100 = New Global.System.Data.DataColumn("im100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim100)
            Me.columnim150 = New Global.System.Data.DataColumn("im150", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnim150)
            Me.columnspb = New Global.System.Data.DataColumn("spb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspb)
            Me.columntot_faktur1 = New Global.System.Data.DataColumn("tot_faktur1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntot_faktur1)
            Me.columnsev_deposit1 = New Global.System.Data.DataColumn("sev_deposit1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_deposit1)
            Me.columntotalsprp = New Global.System.Data.DataColumn("totalsprp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotalsprp)
            Me.columntotalvchrp = New Global.System.Data.DataColumn("totalvchrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotalvchrp)
            Me.columntotalspsevrp = New Global.System.Data.DataColumn("totalspsevrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotalspsevrp)
            Me.columniin = New Global.System.Data.DataColumn("iin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniin)
            Me.columnspa24 = New Global.System.Data.DataColumn("spa24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspa24)
            Me.columnspbb5 = New Global.System.Data.DataColumn("spbb5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspbb5)
            Me.columnspib = New Global.System.Data.DataColumn("spib", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspib)
            Me.columnspmb = New Global.System.Data.DataColumn("spmb", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspmb)
            Me.columnspig = New Global.System.Data.DataColumn("spig", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspig)
            Me.columnspmg = New Global.System.Data.DataColumn("spmg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspmg)
            Me.columntot_faktur.Caption = "tot_faktur_sev"
            Me.columntot_faktur.DefaultValue = CType(0,Integer)
            Me.columnsv5.DefaultValue = CType(0,Integer)
            Me.columnsv10.DefaultValue = CType(0,Integer)
            Me.columnsv25.DefaultValue = CType(0,Integer)
            Me.columnsv50.DefaultValue = CType(0,Integer)
            Me.columnsv100.DefaultValue = CType(0,Integer)
            Me.columnm10.DefaultValue = CType(0,Integer)
            Me.columnm25.DefaultValue = CType(0,Integer)
            Me.columnm50.DefaultValue = CType(0,Integer)
            Me.columnm100.DefaultValue = CType(0,Integer)
            Me.columni5.DefaultValue = CType(0,Integer)
            Me.columni10.DefaultValue = CType(0,Integer)
            Me.columni15.DefaultValue = CType(0,Integer)
            Me.columni25.DefaultValue = CType(0,Integer)
            Me.columni50.DefaultValue = CType(0,Integer)
            Me.columni100.DefaultValue = CType(0,Integer)
            Me.columnilt.DefaultValue = CType(0,Integer)
            Me.columnso10.DefaultValue = CType(0,Integer)
            Me.columnso20.DefaultValue = CType(0,Integer)
            Me.columnso50.DefaultValue = CType(0,Integer)
            Me.columnso100.DefaultValue = CType(0,Integer)
            Me.columnspm.DefaultValue = CType(0,Integer)
            Me.columnspi.DefaultValue = CType(0,Integer)
            Me.columnspso.DefaultValue = CType(0,Integer)
            Me.columnsevm.DefaultValue = CType(0,Integer)
            Me.columnsevi.DefaultValue = CType(0,Integer)
            Me.columnsev_deposit.DefaultValue = CType(0,Decimal)
            Me.columnspi3.DefaultValue = CType(0,Integer)
            Me.columnspm3.DefaultValue = CType(0,Integer)
            Me.columntot_faktur_sp.DefaultValue = CType(0,Integer)
            Me.columntot_faktur_vch.DefaultValue = CType(0,Integer)
            Me.columnspds5.DefaultValue = CType(0,Integer)
            Me.columnim50.DefaultValue = CType(0,Integer)
            Me.columnim100.DefaultValue = CType(0,Integer)
            Me.columnim150.DefaultValue = CType(0,Integer)
            Me.columnspb.DefaultValue = CType(0,Integer)
            Me.columntot_faktur1.DefaultValue = CType(0,Integer)
            Me.columnsev_deposit1.DefaultValue = CType(0,Decimal)
            Me.columntotalsprp.DefaultValue = CType(0,Decimal)
            Me.columntotalvchrp.DefaultValue = CType(0,Decimal)
            Me.columntotalspsevrp.DefaultValue = CType(0,Decimal)
            Me.columniin.DefaultValue = CType(0,Integer)
            Me.columnspa24.Caption = "iin"
            Me.columnspa24.DefaultValue = CType(0,Integer)
            Me.columnspbb5.DefaultValue = CType(0,Integer)
            Me.columnspib.DefaultValue = CType(0,Integer)
            Me.columnspmb.DefaultValue = CType(0,Integer)
            Me.columnspig.DefaultValue = CType(0,Integer)
            Me.columnspmg.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDTRekapSalesRow() As DTRekapSalesRow
            Return CType(Me.NewRow,DTRekapSalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTRekapSalesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTRekapSalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DTRekapSalesRowChanged(Me, New DTRekapSalesRowChangeEvent(CType(e.Row,DTRekapSalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DTRekapSalesRowChanging(Me, New DTRekapSalesRowChangeEvent(CType(e.Row,DTRekapSalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DTRekapSalesRowDeleted(Me, New DTRekapSalesRowChangeEvent(CType(e.Row,DTRekapSalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DTRekapSalesRowDeleting(Me, New DTRekapSalesRowChangeEvent(CType(e.Row,DTRekapSalesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDTRekapSalesRow(ByVal row As DTRekapSalesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSLapPenjualan = New DSLapPenjualan()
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
            attribute2.FixedValue = "DTRekapSalesDataTable"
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
    Partial Public Class DTPenjDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTPenjRow)
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columncust As Global.System.Data.DataColumn
        
        Private columncustname As Global.System.Data.DataColumn
        
        Private columninv As Global.System.Data.DataColumn
        
        Private columntgl As Global.System.Data.DataColumn
        
        Private columnproduk As Global.System.Data.DataColumn
        
        Private columnprodukname As Global.System.Data.DataColumn
        
        Private columnjlh As Global.System.Data.DataColumn
        
        Private columnharga As Global.System.Data.DataColumn
        
        Private columnnors As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTPenj"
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
        
    End Class
    
End Class
