Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSumJualRow)
        
        Private columnspa15j As Global.System.Data.DataColumn
        
        Private columnspa15h As Global.System.Data.DataColumn
        
        Private columnspb10u As Global.System.Data.DataColumn
        
        Private columnspb10j As Global.System.Data.DataColumn
        
        Private columnspb10h As Global.System.Data.DataColumn
        
        Private columnspds3u As Global.System.Data.DataColumn
        
        Private columnspds3j As Global.System.Data.DataColumn
        
        Private columnspds3h As Global.System.Data.DataColumn
        
        Private columnspm2u As Global.System.Data.DataColumn
        
        Private columnspm2j As Global.System.Data.DataColumn
        
        Private columnspm2h As Global.System.Data.DataColumn
        
        Private columnspds2u As Global.System.Data.DataColumn
        
        Private columnspds2j As Global.System.Data.DataColumn
        
        Private columnspds2h As Global.System.Data.DataColumn
        
        Private columnspa24u As Global.System.Data.DataColumn
        
        Private columnspa24j As Global.System.Data.DataColumn
        
        Private columnspa24h As Global.System.Data.DataColumn
        
        Private columniin25u As Global.System.Data.DataColumn
        
        Private columniin25j As Global.System.Data.DataColumn
        
        Private columniin25h As Global.System.Data.DataColumn
        
        Private columnspbb5u As Global.System.Data.DataColumn
        
        Private columnspbb5j As Global.System.Data.DataColumn
        
        Private columnspbb5h As Global.System.Data.DataColumn
        
        Private columnspm50u As Global.System.Data.DataColumn
        
        Private columnspm50j As Global.System.Data.DataColumn
        
        Private columnspm50h As Global.System.Data.DataColumn
        
        Private columnspmsu As Global.System.Data.DataColumn
        
        Private columnspmsj As Global.System.Data.DataColumn
        
        Private columnspmsh As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa15jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa15j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa15hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa15h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spb10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb10u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spb10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb10j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spb10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb10h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds3uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds3u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds3jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds3j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds3h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm2uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm2u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm2jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm2j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm2hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm2h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds2uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds2u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds2jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds2j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spds2hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds2h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa24uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa24u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa24jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa24j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spa24hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa24h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iin25uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniin25u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iin25jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniin25j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iin25hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniin25h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spbb5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspbb5u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spbb5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspbb5j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spbb5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspbb5h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm50u
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm50j
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spm50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm50h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spmsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spmsjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmsj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property spmshColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmsh
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSumJualRow
            Get
                Return CType(Me.Rows(index),DtSumJualRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSumJualRowChanging As DtSumJualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSumJualRowChanged As DtSumJualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSumJualRowDeleting As DtSumJualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtSumJualRowDeleted As DtSumJualRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtSumJualRow(ByVal row As DtSumJualRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtSumJualRow( _
                    ByVal company As String,  _
                    ByVal periode As String,  _
                    ByVal cabang As String,  _
                    ByVal tgl As Date,  _
                    ByVal sv5u As Integer,  _
                    ByVal sv5j As Decimal,  _
                    ByVal sv5h As Decimal,  _
                    ByVal sv10u As Integer,  _
                    ByVal sv10j As Decimal,  _
                    ByVal sv10h As Decimal,  _
                    ByVal sv25u As Integer,  _
                    ByVal sv25j As Decimal,  _
                    ByVal sv25h As Decimal,  _
                    ByVal sv50u As Integer,  _
                    ByVal sv50j As Decimal,  _
                    ByVal sv50h As Decimal,  _
                    ByVal sv100u As Integer,  _
                    ByVal sv100j As Decimal,  _
                    ByVal sv100h As Decimal,  _
                    ByVal i5u As Integer,  _
                    ByVal i5j As Decimal,  _
                    ByVal i5h As Decimal,  _
                    ByVal i10u As Integer,  _
                    ByVal i10j As Decimal,  _
                    ByVal i10h As Decimal,  _
                    ByVal i15u As Integer,  _
                    ByVal i15j As Decimal,  _
                    ByVal i15h As Decimal,  _
                    ByVal i25u As Integer,  _
                    ByVal i25j As Decimal,  _
                    ByVal i25h As Decimal,  _
                    ByVal i50u As Integer,  _
                    ByVal i50j As Decimal,  _
                    ByVal i50h As Decimal,  _
                    ByVal i100u As Integer,  _
                    ByVal i100j As Decimal,  _
                    ByVal i100h As Decimal,  _
                    ByVal iltu As Integer,  _
                    ByVal iltj As Decimal,  _
                    ByVal ilth As Decimal,  _
                    ByVal m10u As Integer,  _
                    ByVal m10j As Decimal,  _
                    ByVal m10h As Decimal,  _
                    ByVal m25u As Integer,  _
                    ByVal m25j As Decimal,  _
                    ByVal m25h As Decimal,  _
                    ByVal m50u As Integer,  _
                    ByVal m50j As Decimal,  _
                    ByVal m50h As Decimal,  _
                    ByVal m100u As Integer,  _
                    ByVal m100j As Decimal,  _
                    ByVal m100h As Decimal,  _
                    ByVal so10u As Integer,  _
                    ByVal so10j As Decimal,  _
                    ByVal so10h As Decimal,  _
                    ByVal so20u As Integer,  _
                    ByVal so20j As Decimal,  _
                    ByVal so20h As Decimal,  _
                    ByVal so50u As Integer,  _
                    ByVal so50j As Decimal,  _
                    ByVal so50h As Decimal,  _
                    ByVal so100u As Integer,  _
                    ByVal so100j As Decimal,  _
                    ByVal so100h As Decimal,  _
                    ByVal spi5u As Integer,  _
                    ByVal spi5j As Decimal,  _
                    ByVal spi5h As Decimal,  _
                    ByVal spiu As Integer,  _
                    ByVal spij As Decimal,  _
                    ByVal spih As Decimal,  _
                    ByVal spm5u As Integer,  _
                    ByVal spm5j As Decimal,  _
                    ByVal spm5h As Decimal,  _
                    ByVal spmu As Integer,  _
                    ByVal spmj As Decimal,  _
                    ByVal spmh As Decimal,  _
                    ByVal spsou As Integer,  _
                    ByVal spsoj As Decimal,  _
                    ByVal spsoh As Decimal,  _
                    ByVal spsevmu As Integer,  _
                    ByVal spsevmj As Decimal,  _
                    ByVal spsevmh As Decimal,  _
                    ByVal spsevm3u As Integer,  _
                    ByVal spsevm3j As Decimal,  _
                    ByVal spsevm3h As Decimal,  _
                    ByVal sevu As Integer,  _
                    ByVal sevj As Decimal,  _
                    ByVal sevh As Decimal,  _
                    ByVal spseviu As Decimal,  _
                    ByVal spsevij As Decimal,  _
                    ByVal spsevih As Decimal,  _
                    ByVal spsevi3u As Decimal,  _
                    ByVal spsevi3j As Decimal,  _
                    ByVal spsevi3h As Decimal,  _
                    ByVal spso5u As Decimal,  _
                    ByVal spso5j As Decimal,  _
                    ByVal spso5h As Decimal,  _
                    ByVal spm3u As Integer,  _
                    ByVal spm3j As Decimal,  _
                    ByVal spm3h As Decimal,  _
                    ByVal spi3u As Integer,  _
                    ByVal spi3j As Decimal,  _
                    ByVal spi3h As Decimal,  _
                    ByVal _5u As Integer,  _
                    ByVal _5j As Decimal,  _
                    ByVal _5h As Decimal,  _
                    ByVal _10u As Integer,  _
                    ByVal _10j As Decimal,  _
                    ByVal _10h As Decimal,  _
                    ByVal _20u As Integer,  _
                    ByVal _20j As Decimal,  _
                    ByVal _20h As Decimal,  _
                    ByVal _25u As Integer,  _
                    ByVal _25j As Decimal,  _
                    ByVal _25h As Decimal,  _
                    ByVal _50u As Integer,  _
                    ByVal _50j As Decimal,  _
                    ByVal _50h As Decimal,  _
                    ByVal _75u As Integer,  _
                    ByVal _75j As Decimal,  _
                    ByVal _75h As Decimal,  _
                    ByVal _100u As Integer,  _
                    ByVal _100j As Decimal,  _
                    ByVal _100h As Decimal,  _
                    ByVal _150u As Integer,  _
                    ByVal _150j As Decimal,  _
                    ByVal _150h As Decimal,  _
                    ByVal s5u As Integer,  _
                    ByVal s5j As Decimal,  _
                    ByVal s5h As Decimal,  _
                    ByVal s8u As Integer,  _
                    ByVal s8j As Decimal,  _
                    ByVal s8h As Decimal,  _
                    ByVal s30u As Integer,  _
                    ByVal s30j As Decimal,  _
                    ByVal s30h As Decimal,  _
                    ByVal g5u As Integer,  _
                    ByVal g5j As Decimal,  _
                    ByVal g5h As Decimal,  _
                    ByVal spb15u As Integer,  _
                    ByVal spb15j As Decimal,  _
                    ByVal spb15h As Decimal,  _
                    ByVal spb20u As Integer,  _
                    ByVal spb20j As Decimal,  _
                    ByVal spb20h As Decimal,  _
                    ByVal im50u As Integer,  _
                    ByVal im50j As Decimal,  _
                    ByVal im50h As Decimal,  _
                    ByVal im100u As Integer,  _
                    ByVal im100j As Decimal,  _
                    ByVal im100h As Decimal,  _
                    ByVal im150u As Integer,  _
                    ByVal im150j As Decimal,  _
                    ByVal im150h As Decimal,  _
                    ByVal spds5u As Integer,  _
                    ByVal spds5j As Decimal,  _
                    ByVal spds5h As Decimal,  _
                    ByVal spb5u As Integer,  _
                    ByVal spb5j As Decimal,  _
                    ByVal spb5h As Decimal,  _
                    ByVal _2u As Integer,  _
                    ByVal _2j As Decimal,  _
                    ByVal _2h As Decimal,  _
                    ByVal spi2u As Integer,  _
                    ByVal spi2j As Decimal,  _
                    ByVal spi2h As Decimal,  _
                    ByVal spa15u As Integer,  _
                    ByVal spa15j As Decimal,  _
                    ByVal spa15h As Decimal,  _
                    ByVal spb10u As Integer,  _
                    ByVal spb10j As Decimal,  _
                    ByVal spb10h As Decimal,  _
                    ByVal spds3u As Integer,  _
                    ByVal spds3j As Decimal,  _
                    ByVal spds3h As Decimal,  _
                    ByVal spm2u As Integer,  _
                    ByVal spm2j As Decimal,  _
                    ByVal spm2h As Decimal,  _
                    ByVal spds2u As Integer,  _
                    ByVal spds2j As Decimal,  _
                    ByVal spds2h As Decimal,  _
                    ByVal spa24u As Integer,  _
                    ByVal spa24j As Decimal,  _
                    ByVal spa24h As Decimal,  _
                    ByVal iin25u As Integer,  _
                    ByVal iin25j As Integer,  _
                    ByVal iin25h As Decimal,  _
                    ByVal spbb5u As Integer,  _
                    ByVal spbb5j As Integer,  _
                    ByVal spbb5h As Decimal,  _
                    ByVal spm50u As Integer,  _
                    ByVal spm50j As Decimal,  _
                    ByVal spm50h As Decimal,  _
                    ByVal spmsu As Integer,  _
                    ByVal spmsj As Decimal,  _
                    ByVal spmsh As Decimal) As DtSumJualRow
            Dim rowDtSumJualRow As DtSumJualRow = CType(Me.NewRow,DtSumJualRow)
            Dim columnValuesArray() As Object = New Object() {company, periode, cabang, tgl, sv5u, sv5j, sv5h, sv10u, sv10j, sv10h, sv25u, sv25j, sv25h, sv50u, sv50j, sv50h, sv100u, sv100j, sv100h, i5u, i5j, i5h, i10u, i10j, i10h, i15u, i15j, i15h, i25u, i25j, i25h, i50u, i50j, i50h, i100u, i100j, i100h, iltu, iltj, ilth, m10u, m10j, m10h, m25u, m25j, m25h, m50u, m50j, m50h, m100u, m100j, m100h, so10u, so10j, so10h, so20u, so20j, so20h, so50u, so50j, so50h, so100u, so100j, so100h, spi5u, spi5j, spi5h, spiu, spij, spih, spm5u, spm5j, spm5h, spmu, spmj, spmh, spsou, spsoj, spsoh, spsevmu, spsevmj, spsevmh, spsevm3u, spsevm3j, spsevm3h, sevu, sevj, sevh, spseviu, spsevij, spsevih, spsevi3u, spsevi3j, spsevi3h, spso5u, spso5j, spso5h, spm3u, spm3j, spm3h, spi3u, spi3j, spi3h, _5u, _5j, _5h, _10u, _10j, _10h, _20u, _20j, _20h, _25u, _25j, _25h, _50u, _50j, _50h, _75u, _75j, _75h, _100u, _100j, _100h, _150u, _150j, _150h, s5u, s5j, s5h, s8u, s8j, s8h, s30u, s30j, s30h, g5u, g5j, g5h, spb15u, spb15j, spb15h, spb20u, spb20j, spb20h, im50u, im50j, im50h, im100u, im100j, im100h, im150u, im150j, im150h, spds5u, spds5j, spds5h, spb5u, spb5j, spb5h, _2u, _2j, _2h, spi2u, spi2j, spi2h, spa15u, spa15j, spa15h, spb10u, spb10j, spb10h, spds3u, spds3j, spds3h, spm2u, spm2j, spm2h, spds2u, spds2j, spds2h, spa24u, spa24j, spa24h, iin25u, iin25j, iin25h, spbb5u, spbb5j, spbb5h, spm50u, spm50j, spm50h, spmsu, spmsj, spmsh}
            rowDtSumJualRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtSumJualRow)
            Return rowDtSumJualRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSumJualDataTable = CType(MyBase.Clone,DtSumJualDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSumJualDataTable()
        End Function
        
    End Class
    
End Class
