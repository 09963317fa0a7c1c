Partial Public Class DSPayroll
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtpphIDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtpphIRow)
        
        Private columntahun As Global.System.Data.DataColumn
        
        Private column1npwp As Global.System.Data.DataColumn
        
        Private column1nama As Global.System.Data.DataColumn
        
        Private column1bruto As Global.System.Data.DataColumn
        
        Private column1pph As Global.System.Data.DataColumn
        
        Private column2npwp As Global.System.Data.DataColumn
        
        Private column2nama As Global.System.Data.DataColumn
        
        Private column2bruto As Global.System.Data.DataColumn
        
        Private column2pph As Global.System.Data.DataColumn
        
        Private column3npwp As Global.System.Data.DataColumn
        
        Private column3nama As Global.System.Data.DataColumn
        
        Private column3bruto As Global.System.Data.DataColumn
        
        Private column3pph As Global.System.Data.DataColumn
        
        Private column4npwp As Global.System.Data.DataColumn
        
        Private column4nama As Global.System.Data.DataColumn
        
        Private column4bruto As Global.System.Data.DataColumn
        
        Private column4pph As Global.System.Data.DataColumn
        
        Private column5npwp As Global.System.Data.DataColumn
        
        Private column5nama As Global.System.Data.DataColumn
        
        Private column5bruto As Global.System.Data.DataColumn
        
        Private column5pph As Global.System.Data.DataColumn
        
        Private column6npwp As Global.System.Data.DataColumn
        
        Private column6nama As Global.System.Data.DataColumn
        
        Private column6bruto As Global.System.Data.DataColumn
        
        Private column6pph As Global.System.Data.DataColumn
        
        Private column7npwp As Global.System.Data.DataColumn
        
        Private column7nama As Global.System.Data.DataColumn
        
        Private column7bruto As Global.System.Data.DataColumn
        
        Private column7pph As Global.System.Data.DataColumn
        
        Private column8npwp As Global.System.Data.DataColumn
        
        Private column8nama As Global.System.Data.DataColumn
        
        Private column8bruto As Global.System.Data.DataColumn
        
        Private column8pph As Global.System.Data.DataColumn
        
        Private column9npwp As Global.System.Data.DataColumn
        
        Private column9nama As Global.System.Data.DataColumn
        
        Private column9bruto As Global.System.Data.DataColumn
        
        Private column9pph As Global.System.Data.DataColumn
        
        Private column10npwp As Global.System.Data.DataColumn
        
        Private column10nama As Global.System.Data.DataColumn
        
        Private column10bruto As Global.System.Data.DataColumn
        
        Private column10pph As Global.System.Data.DataColumn
        
        Private column11npwp As Global.System.Data.DataColumn
        
        Private column11nama As Global.System.Data.DataColumn
        
        Private column11bruto As Global.System.Data.DataColumn
        
        Private column11pph As Global.System.Data.DataColumn
        
        Private column12npwp As Global.System.Data.DataColumn
        
        Private column12nama As Global.System.Data.DataColumn
        
        Private column12bruto As Global.System.Data.DataColumn
        
        Private column12pph As Global.System.Data.DataColumn
        
        Private column13npwp As Global.System.Data.DataColumn
        
        Private column13nama As Global.System.Data.DataColumn
        
        Private column13bruto As Global.System.Data.DataColumn
        
        Private column13pph As Global.System.Data.DataColumn
        
        Private column14npwp As Global.System.Data.DataColumn
        
        Private column14nama As Global.System.Data.DataColumn
        
        Private column14bruto As Global.System.Data.DataColumn
        
        Private column14pph As Global.System.Data.DataColumn
        
        Private column15npwp As Global.System.Data.DataColumn
        
        Private column15nama As Global.System.Data.DataColumn
        
        Private column15bruto As Global.System.Data.DataColumn
        
        Private column15pph As Global.System.Data.DataColumn
        
        Private column16npwp As Global.System.Data.DataColumn
        
        Private column16nama As Global.System.Data.DataColumn
        
        Private column16bruto As Global.System.Data.DataColumn
        
        Private column16pph As Global.System.Data.DataColumn
        
        Private column17npwp As Global.System.Data.DataColumn
        
        Private column17nama As Global.System.Data.DataColumn
        
        Private column17bruto As Global.System.Data.DataColumn
        
        Private column17pph As Global.System.Data.DataColumn
        
        Private column18npwp As Global.System.Data.DataColumn
        
        Private column18nama As Global.System.Data.DataColumn
        
        Private column18bruto As Global.System.Data.DataColumn
        
        Private column18pph As Global.System.Data.DataColumn
        
        Private column19npwp As Global.System.Data.DataColumn
        
        Private column19nama As Global.System.Data.DataColumn
        
        Private column19bruto As Global.System.Data.DataColumn
        
        Private column19pph As Global.System.Data.DataColumn
        
        Private column20npwp As Global.System.Data.DataColumn
        
        Private column20nama As Global.System.Data.DataColumn
        
        Private column20bruto As Global.System.Data.DataColumn
        
        Private column20pph As Global.System.Data.DataColumn
        
        Private columntotalbpph As Global.System.Data.DataColumn
        
        Private columntotalpph As Global.System.Data.DataColumn
        
        Private columntotalb As Global.System.Data.DataColumn
        
        Private columntotalbjlh As Global.System.Data.DataColumn
        
        Private columnhal As Global.System.Data.DataColumn
        
        Private columnhalto As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _19brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column19bruto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _19pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column19pph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _20npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20npwp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _20namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20nama
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _20brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20bruto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _20pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20pph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property totalbpphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalbpph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property totalpphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalpph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property totalbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property totalbjlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalbjlh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property halColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haltoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhalto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtpphIRow
            Get
                Return CType(Me.Rows(index),DtpphIRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtpphIRowChanging As DtpphIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtpphIRowChanged As DtpphIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtpphIRowDeleting As DtpphIRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DtpphIRowDeleted As DtpphIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtpphIRow(ByVal row As DtpphIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtpphIRow( _
                    ByVal tahun As String,  _
                    ByVal _1npwp As String,  _
                    ByVal _1nama As String,  _
                    ByVal _1bruto As Long,  _
                    ByVal _1pph As Integer,  _
                    ByVal _2npwp As String,  _
                    ByVal _2nama As String,  _
                    ByVal _2bruto As Long,  _
                    ByVal _2pph As Integer,  _
                    ByVal _3npwp As String,  _
                    ByVal _3nama As String,  _
                    ByVal _3bruto As Long,  _
                    ByVal _3pph As Integer,  _
                    ByVal _4npwp As String,  _
                    ByVal _4nama As String,  _
                    ByVal _4bruto As Long,  _
                    ByVal _4pph As Integer,  _
                    ByVal _5npwp As String,  _
                    ByVal _5nama As String,  _
                    ByVal _5bruto As Long,  _
                    ByVal _5pph As Integer,  _
                    ByVal _6npwp As String,  _
                    ByVal _6nama As String,  _
                    ByVal _6bruto As Long,  _
                    ByVal _6pph As Integer,  _
                    ByVal _7npwp As String,  _
                    ByVal _7nama As String,  _
                    ByVal _7bruto As Long,  _
                    ByVal _7pph As Integer,  _
                    ByVal _8npwp As String,  _
                    ByVal _8nama As String,  _
                    ByVal _8bruto As Long,  _
                    ByVal _8pph As Integer,  _
                    ByVal _9npwp As String,  _
                    ByVal _9nama As String,  _
                    ByVal _9bruto As Long,  _
                    ByVal _9pph As Integer,  _
                    ByVal _10npwp As String,  _
                    ByVal _10nama As String,  _
                    ByVal _10bruto As Long,  _
                    ByVal _10pph As Integer,  _
                    ByVal _11npwp As String,  _
                    ByVal _11nama As String,  _
                    ByVal _11bruto As Long,  _
                    ByVal _11pph As Integer,  _
                    ByVal _12npwp As String,  _
                    ByVal _12nama As String,  _
                    ByVal _12bruto As Long,  _
                    ByVal _12pph As Integer,  _
                    ByVal _13npwp As String,  _
                    ByVal _13nama As String,  _
                    ByVal _13bruto As Long,  _
                    ByVal _13pph As Integer,  _
                    ByVal _14npwp As String,  _
                    ByVal _14nama As String,  _
                    ByVal _14bruto As Long,  _
                    ByVal _14pph As Integer,  _
                    ByVal _15npwp As String,  _
                    ByVal _15nama As String,  _
                    ByVal _15bruto As Long,  _
                    ByVal _15pph As Integer,  _
                    ByVal _16npwp As String,  _
                    ByVal _16nama As String,  _
                    ByVal _16bruto As Long,  _
                    ByVal _16pph As Integer,  _
                    ByVal _17npwp As String,  _
                    ByVal _17nama As String,  _
                    ByVal _17bruto As Long,  _
                    ByVal _17pph As Integer,  _
                    ByVal _18npwp As String,  _
                    ByVal _18nama As String,  _
                    ByVal _18bruto As Long,  _
                    ByVal _18pph As Integer,  _
                    ByVal _19npwp As String,  _
                    ByVal _19nama As String,  _
                    ByVal _19bruto As Long,  _
                    ByVal _19pph As Integer,  _
                    ByVal _20npwp As String,  _
                    ByVal _20nama As String,  _
                    ByVal _20bruto As Long,  _
                    ByVal _20pph As Integer,  _
                    ByVal totalbpph As Long,  _
                    ByVal totalpph As Long,  _
                    ByVal totalb As Long,  _
                    ByVal totalbjlh As Integer,  _
                    ByVal hal As Short,  _
                    ByVal halto As Integer) As DtpphIRow
            Dim rowDtpphIRow As DtpphIRow = CType(Me.NewRow,DtpphIRow)
            Dim columnValuesArray() As Object = New Object() {tahun, _1npwp, _1nama, _1bruto, _1pph, _2npwp, _2nama, _2bruto, _2pph, _3npwp, _3nama, _3bruto, _3pph, _4npwp, _4nama, _4bruto, _4pph, _5npwp, _5nama, _5bruto, _5pph, _6npwp, _6nama, _6bruto, _6pph, _7npwp, _7nama, _7bruto, _7pph, _8npwp, _8nama, _8bruto, _8pph, _9npwp, _9nama, _9bruto, _9pph, _10npwp, _10nama, _10bruto, _10pph, _11npwp, _11nama, _11bruto, _11pph, _12npwp, _12nama, _12bruto, _12pph, _13npwp, _13nama, _13bruto, _13pph, _14npwp, _14nama, _14bruto, _14pph, _15npwp, _15nama, _15bruto, _15pph, _16npwp, _16nama, _16bruto, _16pph, _17npwp, _17nama, _17bruto, _17pph, _18npwp, _18nama, _18bruto, _18pph, _19npwp, _19nama, _19bruto, _19pph, _20npwp, _20nama, _20bruto, _20pph, totalbpph, totalpph, totalb, totalbjlh, hal, halto}
            rowDtpphIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtpphIRow)
            Return rowDtpphIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtpphIDataTable = CType(MyBase.Clone,DtpphIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtpphIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntahun = MyBase.Columns("tahun")
            Me.column1npwp = MyBase.Columns("1npwp")
            Me.column1nama = MyBase.Columns("1nama")
            Me.column1bruto = MyBase.Columns("1bruto")
            Me.column1pph = MyBase.Columns("1pph")
            Me.column2npwp = MyBase.Columns("2npwp")
            Me.column2nama = MyBase.Columns("2nama")
            Me.column2bruto = MyBase.Columns("2bruto")
            Me.column2pph = MyBase.Columns("2pph")
            Me.column3npwp = MyBase.Columns("3npwp")
            Me.column3nama = MyBase.Columns("3nama")
            Me.column3bruto = MyBase.Columns("3bruto")
            Me.column3pph = MyBase.Columns("3pph")
            Me.column4npwp = MyBase.Columns("4npwp")
            Me.column4nama = MyBase.Columns("4nama")
            Me.column4bruto = MyBase.Columns("4bruto")
            Me.column4pph = MyBase.Columns("4pph")
            Me.column5npwp = MyBase.Columns("5npwp")
            Me.column5nama = MyBase.Columns("5nama")
            Me.column5bruto = MyBase.Columns("5bruto")
            Me.column5pph = MyBase.Columns("5pph")
            Me.column6npwp = MyBase.Columns("6npwp")
            Me.column6nama = MyBase.Columns("6nama")
            Me.column6bruto = MyBase.Columns("6bruto")
            Me.column6pph = MyBase.Columns("6pph")
            Me.column7npwp = MyBase.Columns("7npwp")
            Me.column7nama = MyBase.Columns("7nama")
            Me.column7bruto = MyBase.Columns("7bruto")
            Me.column7pph = MyBase.Columns("7pph")
            Me.column8npwp = MyBase.Columns("8npwp")
            Me.column8nama = MyBase.Columns("8nama")
            Me.column8bruto = MyBase.Columns("8bruto")
            Me.column8pph = MyBase.Columns("8pph")
            Me.column9npwp = MyBase.Columns("9npwp")
            Me.column9nama = MyBase.Columns("9nama")
            Me.column9bruto = MyBase.Columns("9bruto")
            Me.column9pph = MyBase.Columns("9pph")
            Me.column10npwp = MyBase.Columns("10npwp")
            Me.column10nama = MyBase.Columns("10nama")
            Me.column10bruto = MyBase.Columns("10bruto")
            Me.column10pph = MyBase.Columns("10pph")
            Me.column11npwp = MyBase.Columns("11npwp")
            Me.column11nama = MyBase.Columns("11nama")
            Me.column11bruto = MyBase.Columns("11bruto")
            Me.column11pph = MyBase.Columns("11pph")
            Me.column12npwp = MyBase.Columns("12npwp")
            Me.column12nama = MyBase.Columns("12nama")
            Me.column12bruto = MyBase.Columns("12bruto")
            Me.column12pph = MyBase.Columns("12pph")
            Me.column13npwp = MyBase.Columns("13npwp")
            Me.column13nama = MyBase.Columns("13nama")
            Me.column13bruto = MyBase.Columns("13bruto")
            Me.column13pph = MyBase.Columns("13pph")
            Me.column14npwp = MyBase.Columns("14npwp")
            Me.column14nama = MyBase.Columns("14nama")
            Me.column14bruto = MyBase.Columns("14bruto")
            Me.column14pph = MyBase.Columns("14pph")
            Me.column15npwp = MyBase.Columns("15npwp")
            Me.column15nama = MyBase.Columns("15nama")
            Me.column15bruto = MyBase.Columns("15bruto")
            Me.column15pph = MyBase.Columns("15pph")
            Me.column16npwp = MyBase.Columns("16npwp")
            Me.column16nama = MyBase.Columns("16nama")
            Me.column16bruto = MyBase.Columns("16bruto")
            Me.column16pph = MyBase.Columns("16pph")
            Me.column17npwp = MyBase.Columns("17npwp")
            Me.column17nama = MyBase.Columns("17nama")
            Me.column17bruto = MyBase.Columns("17bruto")
            Me.column17pph = MyBase.Columns("17pph")
            Me.column18npwp = MyBase.Columns("18npwp")
            Me.column18nama = MyBase.Columns("18nama")
            Me.column18bruto = MyBase.Columns("18bruto")
            Me.column18pph = MyBase.Columns("18pph")
            Me.column19npwp = MyBase.Columns("19npwp")
            Me.column19nama = MyBase.Columns("19nama")
            Me.column19bruto = MyBase.Columns("19bruto")
            Me.column19pph = MyBase.Columns("19pph")
            Me.column20npwp = MyBase.Columns("20npwp")
            Me.column20nama = MyBase.Columns("20nama")
            Me.column20bruto = MyBase.Columns("20bruto")
            Me.column20pph = MyBase.Columns("20pph")
            Me.columntotalbpph = MyBase.Columns("totalbpph")
            Me.columntotalpph = MyBase.Columns("totalpph")
            Me.columntotalb = MyBase.Columns("totalb")
            Me.columntotalbjlh = MyBase.Columns("totalbjlh")
            Me.columnhal = MyBase.Columns("hal")
            Me.columnhalto = MyBase.Columns("halto")
        End Sub
        
    End Class
    
End Class
