Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSumJualRow)
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnperiode As Global.System.Data.DataColumn
        
        Private columncabang As Global.System.Data.DataColumn
        
        Private columntgl As Global.System.Data.DataColumn
        
        Private columnsv5u As Global.System.Data.DataColumn
        
        Private columnsv5j As Global.System.Data.DataColumn
        
        Private columnsv5h As Global.System.Data.DataColumn
        
        Private columnsv10u As Global.System.Data.DataColumn
        
        Private columnsv10j As Global.System.Data.DataColumn
        
        Private columnsv10h As Global.System.Data.DataColumn
        
        Private columnsv25u As Global.System.Data.DataColumn
        
        Private columnsv25j As Global.System.Data.DataColumn
        
        Private columnsv25h As Global.System.Data.DataColumn
        
        Private columnsv50u As Global.System.Data.DataColumn
        
        Private columnsv50j As Global.System.Data.DataColumn
        
        Private columnsv50h As Global.System.Data.DataColumn
        
        Private columnsv100u As Global.System.Data.DataColumn
        
        Private columnsv100j As Global.System.Data.DataColumn
        
        Private columnsv100h As Global.System.Data.DataColumn
        
        Private columni5u As Global.System.Data.DataColumn
        
        Private columni5j As Global.System.Data.DataColumn
        
        Private columni5h As Global.System.Data.DataColumn
        
        Private columni10u As Global.System.Data.DataColumn
        
        Private columni10j As Global.System.Data.DataColumn
        
        Private columni10h As Global.System.Data.DataColumn
        
        Private columni15u As Global.System.Data.DataColumn
        
        Private columni15j As Global.System.Data.DataColumn
        
        Private columni15h As Global.System.Data.DataColumn
        
        Private columni25u As Global.System.Data.DataColumn
        
        Private columni25j As Global.System.Data.DataColumn
        
        Private columni25h As Global.System.Data.DataColumn
        
        Private columni50u As Global.System.Data.DataColumn
        
        Private columni50j As Global.System.Data.DataColumn
        
        Private columni50h As Global.System.Data.DataColumn
        
        Private columni100u As Global.System.Data.DataColumn
        
        Private columni100j As Global.System.Data.DataColumn
        
        Private columni100h As Global.System.Data.DataColumn
        
        Private columniltu As Global.System.Data.DataColumn
        
        Private columniltj As Global.System.Data.DataColumn
        
        Private columnilth As Global.System.Data.DataColumn
        
        Private columnm10u As Global.System.Data.DataColumn
        
        Private columnm10j As Global.System.Data.DataColumn
        
        Private columnm10h As Global.System.Data.DataColumn
        
        Private columnm25u As Global.System.Data.DataColumn
        
        Private columnm25j As Global.System.Data.DataColumn
        
        Private columnm25h As Global.System.Data.DataColumn
        
        Private columnm50u As Global.System.Data.DataColumn
        
        Private columnm50j As Global.System.Data.DataColumn
        
        Private columnm50h As Global.System.Data.DataColumn
        
        Private columnm100u As Global.System.Data.DataColumn
        
        Private columnm100j As Global.System.Data.DataColumn
        
        Private columnm100h As Global.System.Data.DataColumn
        
        Private columnso10u As Global.System.Data.DataColumn
        
        Private columnso10j As Global.System.Data.DataColumn
        
        Private columnso10h As Global.System.Data.DataColumn
        
        Private columnso20u As Global.System.Data.DataColumn
        
        Private columnso20j As Global.System.Data.DataColumn
        
        Private columnso20h As Global.System.Data.DataColumn
        
        Private columnso50u As Global.System.Data.DataColumn
        
        Private columnso50j As Global.System.Data.DataColumn
        
        Private columnso50h As Global.System.Data.DataColumn
        
        Private columnso100u As Global.System.Data.DataColumn
        
        Private columnso100j As Global.System.Data.DataColumn
        
        Private columnso100h As Global.System.Data.DataColumn
        
        Private columnspi5u As Global.System.Data.DataColumn
        
        Private columnspi5j As Global.System.Data.DataColumn
        
        Private columnspi5h As Global.System.Data.DataColumn
        
        Private columnspiu As Global.System.Data.DataColumn
        
        Private columnspij As Global.System.Data.DataColumn
        
        Private columnspih As Global.System.Data.DataColumn
        
        Private columnspm5u As Global.System.Data.DataColumn
        
        Private columnspm5j As Global.System.Data.DataColumn
        
        Private columnspm5h As Global.System.Data.DataColumn
        
        Private columnspmu As Global.System.Data.DataColumn
        
        Private columnspmj As Global.System.Data.DataColumn
        
        Private columnspmh As Global.System.Data.DataColumn
        
        Private columnspsou As Global.System.Data.DataColumn
        
        Private columnspsoj As Global.System.Data.DataColumn
        
        Private columnspsoh As Global.System.Data.DataColumn
        
        Private columnspsevmu As Global.System.Data.DataColumn
        
        Private columnspsevmj As Global.System.Data.DataColumn
        
        Private columnspsevmh As Global.System.Data.DataColumn
        
        Private columnspsevm3u As Global.System.Data.DataColumn
        
        Private columnspsevm3j As Global.System.Data.DataColumn
        
        Private columnspsevm3h As Global.System.Data.DataColumn
        
        Private columnsevu As Global.System.Data.DataColumn
        
        Private columnsevj As Global.System.Data.DataColumn
        
        Private columnsevh As Global.System.Data.DataColumn
        
        Private columnspseviu As Global.System.Data.DataColumn
        
        Private columnspsevij As Global.System.Data.DataColumn
        
        Private columnspsevih As Global.System.Data.DataColumn
        
        Private columnspsevi3u As Global.System.Data.DataColumn
        
        Private columnspsevi3j As Global.System.Data.DataColumn
        
        Private columnspsevi3h As Global.System.Data.DataColumn
        
        Private columnspso5u As Global.System.Data.DataColumn
        
        Private columnspso5j As Global.System.Data.DataColumn
        
        Private columnspso5h As Global.System.Data.DataColumn
        
        Private columnspm3u As Global.System.Data.DataColumn
        
        Private columnspm3j As Global.System.Data.DataColumn
        
        Private columnspm3h As Global.System.Data.DataColumn
        
        Private columnspi3u As Global.System.Data.DataColumn
        
        Private columnspi3j As Global.System.Data.DataColumn
        
        Private columnspi3h As Global.System.Data.DataColumn
        
        Private column5u As Global.System.Data.DataColumn
        
        Private column5j As Global.System.Data.DataColumn
        
        Private column5h As Global.System.Data.DataColumn
        
        Private column10u As Global.System.Data.DataColumn
        
        Private column10j As Global.System.Data.DataColumn
        
        Private column10h As Global.System.Data.DataColumn
        
        Private column20u As Global.System.Data.DataColumn
        
        Private column20j As Global.System.Data.DataColumn
        
        Private column20h As Global.System.Data.DataColumn
        
        Private column25u As Global.System.Data.DataColumn
        
        Private column25j As Global.System.Data.DataColumn
        
        Private column25h As Global.System.Data.DataColumn
        
        Private column50u As Global.System.Data.DataColumn
        
        Private column50j As Global.System.Data.DataColumn
        
        Private column50h As Global.System.Data.DataColumn
        
        Private column75u As Global.System.Data.DataColumn
        
        Private column75j As Global.System.Data.DataColumn
        
        Private column75h As Global.System.Data.DataColumn
        
        Private column100u As Global.System.Data.DataColumn
        
        Private column100j As Global.System.Data.DataColumn
        
        Private column100h As Global.System.Data.DataColumn
        
        Private column150u As Global.System.Data.DataColumn
        
        Private column150j As Global.System.Data.DataColumn
        
        Private column150h As Global.System.Data.DataColumn
        
        Private columns5u As Global.System.Data.DataColumn
        
        Private columns5j As Global.System.Data.DataColumn
        
        Private columns5h As Global.System.Data.DataColumn
        
        Private columns8u As Global.System.Data.DataColumn
        
        Private columns8j As Global.System.Data.DataColumn
        
        Private columns8h As Global.System.Data.DataColumn
        
        Private columns30u As Global.System.Data.DataColumn
        
        Private columns30j As Global.System.Data.DataColumn
        
        Private columns30h As Global.System.Data.DataColumn
        
        Private columng5u As Global.System.Data.DataColumn
        
        Private columng5j As Global.System.Data.DataColumn
        
        Private columng5h As Global.System.Data.DataColumn
        
        Private columnspb15u As Global.System.Data.DataColumn
        
        Private columnspb15j As Global.System.Data.DataColumn
        
        Private columnspb15h As Global.System.Data.DataColumn
        
        Private columnspb20u As Global.System.Data.DataColumn
        
        Private columnspb20j As Global.System.Data.DataColumn
        
        Private columnspb20h As Global.System.Data.DataColumn
        
        Private columnim50u As Global.System.Data.DataColumn
        
        Private columnim50j As Global.System.Data.DataColumn
        
        Private columnim50h As Global.System.Data.DataColumn
        
        Private columnim100u As Global.System.Data.DataColumn
        
        Private columnim100j As Global.System.Data.DataColumn
        
        Private columnim100h As Global.System.Data.DataColumn
        
        Private columnim150u As Global.System.Data.DataColumn
        
        Private columnim150j As Global.System.Data.DataColumn
        
        Private columnim150h As Global.System.Data.DataColumn
        
        Private columnspds5u As Global.System.Data.DataColumn
        
        Private columnspds5j As Global.System.Data.DataColumn
        
        Private columnspds5h As Global.System.Data.DataColumn
        
        Private columnspb5u As Global.System.Data.DataColumn
        
        Private columnspb5j As Global.System.Data.DataColumn
        
        Private columnspb5h As Global.System.Data.DataColumn
        
        Private column2u As Global.System.Data.DataColumn
        
        Private column2j As Global.System.Data.DataColumn
        
        Private column2h As Global.System.Data.DataColumn
        
        Private columnspi2u As Global.System.Data.DataColumn
        
        Private columnspi2j As Global.System.Data.DataColumn
        
        Private columnspi2h As Global.System.Data.DataColumn
        
        Private columnspa15u As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columnsv5u = MyBase.Columns("sv5u")
            Me.columnsv5j = MyBase.Columns("sv5j")
            Me.columnsv5h = MyBase.Columns("sv5h")
            Me.columnsv10u = MyBase.Columns("sv10u")
            Me.columnsv10j = MyBase.Columns("sv10j")
            Me.columnsv10h = MyBase.Columns("sv10h")
            Me.columnsv25u = MyBase.Columns("sv25u")
            Me.columnsv25j = MyBase.Columns("sv25j")
            Me.columnsv25h = MyBase.Columns("sv25h")
            Me.columnsv50u = MyBase.Columns("sv50u")
            Me.columnsv50j = MyBase.Columns("sv50j")
            Me.columnsv50h = MyBase.Columns("sv50h")
            Me.columnsv100u = MyBase.Columns("sv100u")
            Me.columnsv100j = MyBase.Columns("sv100j")
            Me.columnsv100h = MyBase.Columns("sv100h")
            Me.columni5u = MyBase.Columns("i5u")
            Me.columni5j = MyBase.Columns("i5j")
            Me.columni5h = MyBase.Columns("i5h")
            Me.columni10u = MyBase.Columns("i10u")
            Me.columni10j = MyBase.Columns("i10j")
            Me.columni10h = MyBase.Columns("i10h")
            Me.columni15u = MyBase.Columns("i15u")
            Me.columni15j = MyBase.Columns("i15j")
            Me.columni15h = MyBase.Columns("i15h")
            Me.columni25u = MyBase.Columns("i25u")
            Me.columni25j = MyBase.Columns("i25j")
            Me.columni25h = MyBase.Columns("i25h")
            Me.columni50u = MyBase.Columns("i50u")
            Me.columni50j = MyBase.Columns("i50j")
            Me.columni50h = MyBase.Columns("i50h")
            Me.columni100u = MyBase.Columns("i100u")
            Me.columni100j = MyBase.Columns("i100j")
            Me.columni100h = MyBase.Columns("i100h")
            Me.columniltu = MyBase.Columns("iltu")
            Me.columniltj = MyBase.Columns("iltj")
            Me.columnilth = MyBase.Columns("ilth")
            Me.columnm10u = MyBase.Columns("m10u")
            Me.columnm10j = MyBase.Columns("m10j")
            Me.columnm10h = MyBase.Columns("m10h")
            Me.columnm25u = MyBase.Columns("m25u")
            Me.columnm25j = MyBase.Columns("m25j")
            Me.columnm25h = MyBase.Columns("m25h")
            Me.columnm50u = MyBase.Columns("m50u")
            Me.columnm50j = MyBase.Columns("m50j")
            Me.columnm50h = MyBase.Columns("m50h")
            Me.columnm100u = MyBase.Columns("m100u")
            Me.columnm100j = MyBase.Columns("m100j")
            Me.columnm100h = MyBase.Columns("m100h")
            Me.columnso10u = MyBase.Columns("so10u")
            Me.columnso10j = MyBase.Columns("so10j")
            Me.columnso10h = MyBase.Columns("so10h")
            Me.columnso20u = MyBase.Columns("so20u")
            Me.columnso20j = MyBase.Columns("so20j")
            Me.columnso20h = MyBase.Columns("so20h")
            Me.columnso50u = MyBase.Columns("so50u")
            Me.columnso50j = MyBase.Columns("so50j")
            Me.columnso50h = MyBase.Columns("so50h")
            Me.columnso100u = MyBase.Columns("so100u")
            Me.columnso100j = MyBase.Columns("so100j")
            Me.columnso100h = MyBase.Columns("so100h")
            Me.columnspi5u = MyBase.Columns("spi5u")
            Me.columnspi5j = MyBase.Columns("spi5j")
            Me.columnspi5h = MyBase.Columns("spi5h")
            Me.columnspiu = MyBase.Columns("spiu")
            Me.columnspij = MyBase.Columns("spij")
            Me.columnspih = MyBase.Columns("spih")
            Me.columnspm5u = MyBase.Columns("spm5u")
            Me.columnspm5j = MyBase.Columns("spm5j")
            Me.columnspm5h = MyBase.Columns("spm5h")
            Me.columnspmu = MyBase.Columns("spmu")
            Me.columnspmj = MyBase.Columns("spmj")
            Me.columnspmh = MyBase.Columns("spmh")
            Me.columnspsou = MyBase.Columns("spsou")
            Me.columnspsoj = MyBase.Columns("spsoj")
            Me.columnspsoh = MyBase.Columns("spsoh")
            Me.columnspsevmu = MyBase.Columns("spsevmu")
            Me.columnspsevmj = MyBase.Columns("spsevmj")
            Me.columnspsevmh = MyBase.Columns("spsevmh")
            Me.columnspsevm3u = MyBase.Columns("spsevm3u")
            Me.columnspsevm3j = MyBase.Columns("spsevm3j")
            Me.columnspsevm3h = MyBase.Columns("spsevm3h")
            Me.columnsevu = MyBase.Columns("sevu")
            Me.columnsevj = MyBase.Columns("sevj")
            Me.columnsevh = MyBase.Columns("sevh")
            Me.columnspseviu = MyBase.Columns("spseviu")
            Me.columnspsevij = MyBase.Columns("spsevij")
            Me.columnspsevih = MyBase.Columns("spsevih")
            Me.columnspsevi3u = MyBase.Columns("spsevi3u")
            Me.columnspsevi3j = MyBase.Columns("spsevi3j")
            Me.columnspsevi3h = MyBase.Columns("spsevi3h")
            Me.columnspso5u = MyBase.Columns("spso5u")
            Me.columnspso5j = MyBase.Columns("spso5j")
            Me.columnspso5h = MyBase.Columns("spso5h")
            Me.columnspm3u = MyBase.Columns("spm3u")
            Me.columnspm3j = MyBase.Columns("spm3j")
            Me.columnspm3h = MyBase.Columns("spm3h")
            Me.columnspi3u = MyBase.Columns("spi3u")
            Me.columnspi3j = MyBase.Columns("spi3j")
            Me.columnspi3h = MyBase.Columns("spi3h")
            Me.column5u = MyBase.Columns("5u")
            Me.column5j = MyBase.Columns("5j")
            Me.column5h = MyBase.Columns("5h")
            Me.column10u = MyBase.Columns("10u")
            Me.column10j = MyBase.Columns("10j")
            Me.column10h = MyBase.Columns("10h")
            Me.column20u = MyBase.Columns("20u")
            Me.column20j = MyBase.Columns("20j")
            Me.column20h = MyBase.Columns("20h")
            Me.column25u = MyBase.Columns("25u")
            Me.column25j = MyBase.Columns("25j")
            Me.column25h = MyBase.Columns("25h")
            Me.column50u = MyBase.Columns("50u")
            Me.column50j = MyBase.Columns("50j")
            Me.column50h = MyBase.Columns("50h")
            Me.column75u = MyBase.Columns("75u")
            Me.column75j = MyBase.Columns("75j")
            Me.column75h = MyBase.Columns("75h")
            Me.column100u = MyBase.Columns("100u")
            Me.column100j = MyBase.Columns("100j")
            Me.column100h = MyBase.Columns("100h")
            Me.column150u = MyBase.Columns("150u")
            Me.column150j = MyBase.Columns("150j")
            Me.column150h = MyBase.Columns("150h")
            Me.columns5u = MyBase.Columns("s5u")
            Me.columns5j = MyBase.Columns("s5j")
            Me.columns5h = MyBase.Columns("s5h")
            Me.columns8u = MyBase.Columns("s8u")
            Me.columns8j = MyBase.Columns("s8j")
            Me.columns8h = MyBase.Columns("s8h")
            Me.columns30u = MyBase.Columns("s30u")
            Me.columns30j = MyBase.Columns("s30j")
            Me.columns30h = MyBase.Columns("s30h")
            Me.columng5u = MyBase.Columns("g5u")
            Me.columng5j = MyBase.Columns("g5j")
            Me.columng5h = MyBase.Columns("g5h")
            Me.columnspb15u = MyBase.Columns("spb15u")
            Me.columnspb15j = MyBase.Columns("spb15j")
            Me.columnspb15h = MyBase.Columns("spb15h")
            Me.columnspb20u = MyBase.Columns("spb20u")
            Me.columnspb20j = MyBase.Columns("spb20j")
            Me.columnspb20h = MyBase.Columns("spb20h")
            Me.columnim50u = MyBase.Columns("im50u")
            Me.columnim50j = MyBase.Columns("im50j")
            Me.columnim50h = MyBase.Columns("im50h")
            Me.columnim100u = MyBase.Columns("im100u")
            Me.columnim100j = MyBase.Columns("im100j")
            Me.columnim100h = MyBase.Columns("im100h")
            Me.columnim150u = MyBase.Columns("im150u")
            Me.columnim150j = MyBase.Columns("im150j")
            Me.columnim150h = MyBase.Columns("im150h")
            Me.columnspds5u = MyBase.Columns("spds5u")
            Me.columnspds5j = MyBase.Columns("spds5j")
            Me.columnspds5h = MyBase.Columns("spds5h")
            Me.columnspb5u = MyBase.Columns("spb5u")
            Me.columnspb5j = MyBase.Columns("spb5j")
            Me.columnspb5h = MyBase.Columns("spb5h")
            Me.column2u = MyBase.Columns("2u")
            Me.column2j = MyBase.Columns("2j")
            Me.column2h = MyBase.Columns("2h")
            Me.columnspi2u = MyBase.Columns("spi2u")
            Me.columnspi2j = MyBase.Columns("spi2j")
            Me.columnspi2h = MyBase.Columns("spi2h")
            Me.columnspa15u = MyBase.Columns("spa15u")
            Me.columnspa15j = MyBase.Columns("spa15j")
            Me.columnspa15h = MyBase.Columns("spa15h")
            Me.columnspb10u = MyBase.Columns("spb10u")
            Me.columnspb10j = MyBase.Columns("spb10j")
            Me.columnspb10h = MyBase.Columns("spb10h")
            Me.columnspds3u = MyBase.Columns("spds3u")
            Me.columnspds3j = MyBase.Columns("spds3j")
            Me.columnspds3h = MyBase.Columns("spds3h")
            Me.columnspm2u = MyBase.Columns("spm2u")
            Me.columnspm2j = MyBase.Columns("spm2j")
            Me.columnspm2h = MyBase.Columns("spm2h")
            Me.columnspds2u = MyBase.Columns("spds2u")
            Me.columnspds2j = MyBase.Columns("spds2j")
            Me.columnspds2h = MyBase.Columns("spds2h")
            Me.columnspa24u = MyBase.Columns("spa24u")
            Me.columnspa24j = MyBase.Columns("spa24j")
            Me.columnspa24h = MyBase.Columns("spa24h")
            Me.columniin25u = MyBase.Columns("iin25u")
            Me.columniin25j = MyBase.Columns("iin25j")
            Me.columniin25h = MyBase.Columns("iin25h")
            Me.columnspbb5u = MyBase.Columns("spbb5u")
            Me.columnspbb5j = MyBase.Columns("spbb5j")
            Me.columnspbb5h = MyBase.Columns("spbb5h")
            Me.columnspm50u = MyBase.Columns("spm50u")
            Me.columnspm50j = MyBase.Columns("spm50j")
            Me.columnspm50h = MyBase.Columns("spm50h")
            Me.columnspmsu = MyBase.Columns("spmsu")
            Me.columnspmsj = MyBase.Columns("spmsj")
            Me.columnspmsh = MyBase.Columns("spmsh")
        End Sub
    End Class
    
End Class
