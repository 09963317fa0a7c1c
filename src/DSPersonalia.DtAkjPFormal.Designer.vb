Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjPFormalDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAkjPFormalRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property jur8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjur8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ipk8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnipk8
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkjPFormalRow
            Get
                Return CType(Me.Rows(index),DtAkjPFormalRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDtAkjPFormalRow(ByVal row As DtAkjPFormalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDtAkjPFormalRow( _
                    ByVal pend1 As String,  _
                    ByVal pend2 As String,  _
                    ByVal pend3 As String,  _
                    ByVal pend4 As String,  _
                    ByVal pend5 As String,  _
                    ByVal pend6 As String,  _
                    ByVal pend7 As String,  _
                    ByVal pend8 As String,  _
                    ByVal thdrpen1 As String,  _
                    ByVal thdrpen2 As String,  _
                    ByVal thdrpen3 As String,  _
                    ByVal thdrpen4 As String,  _
                    ByVal thdrpen5 As String,  _
                    ByVal thdrpen6 As String,  _
                    ByVal thdrpen7 As String,  _
                    ByVal thdrpen8 As String,  _
                    ByVal thsmppend1 As String,  _
                    ByVal thsmppend2 As String,  _
                    ByVal thsmppend3 As String,  _
                    ByVal thsmppend4 As String,  _
                    ByVal thsmppend5 As String,  _
                    ByVal thsmppend6 As String,  _
                    ByVal thsmppend7 As String,  _
                    ByVal thsmppend8 As String,  _
                    ByVal bdn_pend1 As String,  _
                    ByVal bdn_pend2 As String,  _
                    ByVal bdn_pend3 As String,  _
                    ByVal bdn_pend4 As String,  _
                    ByVal bdn_pend5 As String,  _
                    ByVal bdn_pend6 As String,  _
                    ByVal bdn_pend7 As String,  _
                    ByVal bdn_pend8 As String,  _
                    ByVal lt11 As String,  _
                    ByVal lt12 As String,  _
                    ByVal lt13 As String,  _
                    ByVal lt14 As String,  _
                    ByVal lt15 As String,  _
                    ByVal lt16 As String,  _
                    ByVal lt17 As String,  _
                    ByVal lt18 As String,  _
                    ByVal jur1 As String,  _
                    ByVal jur2 As String,  _
                    ByVal jur3 As String,  _
                    ByVal jur4 As String,  _
                    ByVal jur5 As String,  _
                    ByVal jur6 As String,  _
                    ByVal jur7 As String,  _
                    ByVal jur8 As String,  _
                    ByVal ipk1 As String,  _
                    ByVal ipk2 As String,  _
                    ByVal ipk3 As String,  _
                    ByVal ipk4 As String,  _
                    ByVal ipk5 As String,  _
                    ByVal ipk6 As String,  _
                    ByVal ipk7 As String,  _
                    ByVal ipk8 As String) As DtAkjPFormalRow
            Dim rowDtAkjPFormalRow As DtAkjPFormalRow = CType(Me.NewRow,DtAkjPFormalRow)
            Dim columnValuesArray() As Object = New Object() {pend1, pend2, pend3, pend4, pend5, pend6, pend7, pend8, thdrpen1, thdrpen2, thdrpen3, thdrpen4, thdrpen5, thdrpen6, thdrpen7, thdrpen8, thsmppend1, thsmppend2, thsmppend3, thsmppend4, thsmppend5, thsmppend6, thsmppend7, thsmppend8, bdn_pend1, bdn_pend2, bdn_pend3, bdn_pend4, bdn_pend5, bdn_pend6, bdn_pend7, bdn_pend8, lt11, lt12, lt13, lt14, lt15, lt16, lt17, lt18, jur1, jur2, jur3, jur4, jur5, jur6, jur7, jur8, ipk1, ipk2, ipk3, ipk4, ipk5, ipk6, ipk7, ipk8}
            rowDtAkjPFormalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtAkjPFormalRow)
            Return rowDtAkjPFormalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAkjPFormalDataTable = CType(MyBase.Clone,DtAkjPFormalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAkjPFormalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnpend1 = MyBase.Columns("pend1")
            Me.columnpend2 = MyBase.Columns("pend2")
            Me.columnpend3 = MyBase.Columns("pend3")
            Me.columnpend4 = MyBase.Columns("pend4")
            Me.columnpend5 = MyBase.Columns("pend5")
            Me.columnpend6 = MyBase.Columns("pend6")
            Me.columnpend7 = MyBase.Columns("pend7")
            Me.columnpend8 = MyBase.Columns("pend8")
            Me.columnthdrpen1 = MyBase.Columns("thdrpen1")
            Me.columnthdrpen2 = MyBase.Columns("thdrpen2")
            Me.columnthdrpen3 = MyBase.Columns("thdrpen3")
            Me.columnthdrpen4 = MyBase.Columns("thdrpen4")
            Me.columnthdrpen5 = MyBase.Columns("thdrpen5")
            Me.columnthdrpen6 = MyBase.Columns("thdrpen6")
            Me.columnthdrpen7 = MyBase.Columns("thdrpen7")
            Me.columnthdrpen8 = MyBase.Columns("thdrpen8")
            Me.columnthsmppend1 = MyBase.Columns("thsmppend1")
            Me.columnthsmppend2 = MyBase.Columns("thsmppend2")
            Me.columnthsmppend3 = MyBase.Columns("thsmppend3")
            Me.columnthsmppend4 = MyBase.Columns("thsmppend4")
            Me.columnthsmppend5 = MyBase.Columns("thsmppend5")
            Me.columnthsmppend6 = MyBase.Columns("thsmppend6")
            Me.columnthsmppend7 = MyBase.Columns("thsmppend7")
            Me.columnthsmppend8 = MyBase.Columns("thsmppend8")
            Me.columnbdn_pend1 = MyBase.Columns("bdn_pend1")
            Me.columnbdn_pend2 = MyBase.Columns("bdn_pend2")
            Me.columnbdn_pend3 = MyBase.Columns("bdn_pend3")
            Me.columnbdn_pend4 = MyBase.Columns("bdn_pend4")
            Me.columnbdn_pend5 = MyBase.Columns("bdn_pend5")
            Me.columnbdn_pend6 = MyBase.Columns("bdn_pend6")
            Me.columnbdn_pend7 = MyBase.Columns("bdn_pend7")
            Me.columnbdn_pend8 = MyBase.Columns("bdn_pend8")
            Me.columnlt11 = MyBase.Columns("lt11")
            Me.columnlt12 = MyBase.Columns("lt12")
            Me.columnlt13 = MyBase.Columns("lt13")
            Me.columnlt14 = MyBase.Columns("lt14")
            Me.columnlt15 = MyBase.Columns("lt15")
            Me.columnlt16 = MyBase.Columns("lt16")
            Me.columnlt17 = MyBase.Columns("lt17")
            Me.columnlt18 = MyBase.Columns("lt18")
            Me.columnjur1 = MyBase.Columns("jur1")
            Me.columnjur2 = MyBase.Columns("jur2")
            Me.columnjur3 = MyBase.Columns("jur3")
            Me.columnjur4 = MyBase.Columns("jur4")
            Me.columnjur5 = MyBase.Columns("jur5")
            Me.columnjur6 = MyBase.Columns("jur6")
            Me.columnjur7 = MyBase.Columns("jur7")
            Me.columnjur8 = MyBase.Columns("jur8")
            Me.columnipk1 = MyBase.Columns("ipk1")
            Me.columnipk2 = MyBase.Columns("ipk2")
            Me.columnipk3 = MyBase.Columns("ipk3")
            Me.columnipk4 = MyBase.Columns("ipk4")
            Me.columnipk5 = MyBase.Columns("ipk5")
            Me.columnipk6 = MyBase.Columns("ipk6")
            Me.columnipk7 = MyBase.Columns("ipk7")
            Me.columnipk8 = MyBase.Columns("ipk8")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnpend1 = New Global.System.Data.DataColumn("pend1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend1)
            Me.columnpend2 = New Global.System.Data.DataColumn("pend2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend2)
            Me.columnpend3 = New Global.System.Data.DataColumn("pend3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend3)
            Me.columnpend4 = New Global.System.Data.DataColumn("pend4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend4)
            Me.columnpend5 = New Global.System.Data.DataColumn("pend5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend5)
            Me.columnpend6 = New Global.System.Data.DataColumn("pend6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend6)
            Me.columnpend7 = New Global.System.Data.DataColumn("pend7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend7)
            Me.columnpend8 = New Global.System.Data.DataColumn("pend8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpend8)
            Me.columnthdrpen1 = New Global.System.Data.DataColumn("thdrpen1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen1)
            Me.columnthdrpen2 = New Global.System.Data.DataColumn("thdrpen2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen2)
            Me.columnthdrpen3 = New Global.System.Data.DataColumn("thdrpen3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen3)
            Me.columnthdrpen4 = New Global.System.Data.DataColumn("thdrpen4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen4)
            Me.columnthdrpen5 = New Global.System.Data.DataColumn("thdrpen5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen5)
            Me.columnthdrpen6 = New Global.System.Data.DataColumn("thdrpen6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen6)
            Me.columnthdrpen7 = New Global.System.Data.DataColumn("thdrpen7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen7)
            Me.columnthdrpen8 = New Global.System.Data.DataColumn("thdrpen8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthdrpen8)
            Me.columnthsmppend1 = New Global.System.Data.DataColumn("thsmppend1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend1)
            Me.columnthsmppend2 = New Global.System.Data.DataColumn("thsmppend2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend2)
            Me.columnthsmppend3 = New Global.System.Data.DataColumn("thsmppend3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend3)
            Me.columnthsmppend4 = New Global.System.Data.DataColumn("thsmppend4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend4)
            Me.columnthsmppend5 = New Global.System.Data.DataColumn("thsmppend5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend5)
            Me.columnthsmppend6 = New Global.System.Data.DataColumn("thsmppend6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend6)
            Me.columnthsmppend7 = New Global.System.Data.DataColumn("thsmppend7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend7)
            Me.columnthsmppend8 = New Global.System.Data.DataColumn("thsmppend8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthsmppend8)
            Me.columnbdn_pend1 = New Global.System.Data.DataColumn("bdn_pend1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend1)
            Me.columnbdn_pend2 = New Global.System.Data.DataColumn("bdn_pend2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend2)
            Me.columnbdn_pend3 = New Global.System.Data.DataColumn("bdn_pend3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend3)
            Me.columnbdn_pend4 = New Global.System.Data.DataColumn("bdn_pend4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend4)
            Me.columnbdn_pend5 = New Global.System.Data.DataColumn("bdn_pend5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend5)
            Me.columnbdn_pend6 = New Global.System.Data.DataColumn("bdn_pend6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend6)
            Me.columnbdn_pend7 = New Global.System.Data.DataColumn("bdn_pend7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend7)
            Me.columnbdn_pend8 = New Global.System.Data.DataColumn("bdn_pend8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbdn_pend8)
            Me.columnlt11 = New Global.System.Data.DataColumn("lt11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt11)
            Me.columnlt12 = New Global.System.Data.DataColumn("lt12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt12)
            Me.columnlt13 = New Global.System.Data.DataColumn("lt13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt13)
            Me.columnlt14 = New Global.System.Data.DataColumn("lt14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt14)
            Me.columnlt15 = New Global.System.Data.DataColumn("lt15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt15)
            Me.columnlt16 = New Global.System.Data.DataColumn("lt16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt16)
            Me.columnlt17 = New Global.System.Data.DataColumn("lt17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt17)
            Me.columnlt18 = New Global.System.Data.DataColumn("lt18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlt18)
            Me.columnjur1 = New Global.System.Data.DataColumn("jur1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur1)
            Me.columnjur2 = New Global.System.Data.DataColumn("jur2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur2)
            Me.columnjur3 = New Global.System.Data.DataColumn("jur3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur3)
            Me.columnjur4 = New Global.System.Data.DataColumn("jur4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur4)
            Me.columnjur5 = New Global.System.Data.DataColumn("jur5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur5)
            Me.columnjur6 = New Global.System.Data.DataColumn("jur6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur6)
            Me.columnjur7 = New Global.System.Data.DataColumn("jur7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur7)
            Me.columnjur8 = New Global.System.Data.DataColumn("jur8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjur8)
            Me.columnipk1 = New Global.System.Data.DataColumn("ipk1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk1)
            Me.columnipk2 = New Global.System.Data.DataColumn("ipk2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk2)
            Me.columnipk3 = New Global.System.Data.DataColumn("ipk3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk3)
            Me.columnipk4 = New Global.System.Data.DataColumn("ipk4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk4)
            Me.columnipk5 = New Global.System.Data.DataColumn("ipk5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk5)
            Me.columnipk6 = New Global.System.Data.DataColumn("ipk6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk6)
            Me.columnipk7 = New Global.System.Data.DataColumn("ipk7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk7)
            Me.columnipk8 = New Global.System.Data.DataColumn("ipk8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipk8)
            Me.columnthsmppend8.Caption = "thsmppend1"
            Me.columnbdn_pend1.Caption = "thsmppend2"
            Me.columnbdn_pend2.Caption = "thsmppend3"
            Me.columnbdn_pend3.Caption = "thsmppend4"
            Me.columnbdn_pend4.Caption = "thsmppend5"
            Me.columnbdn_pend5.Caption = "thsmppend6"
            Me.columnbdn_pend6.Caption = "thsmppend7"
            Me.columnbdn_pend7.Caption = "thsmppend8"
            Me.columnlt11.Caption = "thsmppend2"
            Me.columnlt12.Caption = "thsmppend3"
            Me.columnlt13.Caption = "thsmppend4"
            Me.columnlt14.Caption = "thsmppend5"
            Me.columnlt15.Caption = "thsmppend6"
            Me.columnlt16.Caption = "thsmppend7"
            Me.columnlt17.Caption = "thsmppend8"
            Me.columnlt18.Caption = "bdn_pend8"
            Me.columnjur1.Caption = "DataColumn1"
            Me.columnjur2.Caption = "thsmppend2"
            Me.columnjur3.Caption = "thsmppend3"
            Me.columnjur4.Caption = "thsmppend4"
            Me.columnjur5.Caption = "thsmppend5"
            Me.columnjur6.Caption = "thsmppend6"
            Me.columnjur7.Caption = "thsmppend2"
            Me.columnjur8.Caption = "thsmppend3"
            Me.columnipk1.Caption = "thsmppend4"
            Me.columnipk2.Caption = "thsmppend5"
            Me.columnipk3.Caption = "thsmppend6"
            Me.columnipk4.Caption = "thsmppend7"
            Me.columnipk5.Caption = "thsmppend8"
            Me.columnipk6.Caption = "bdn_pend8"
            Me.columnipk7.Caption = "DataColumn1"
            Me.columnipk8.Caption = "thsmppend7"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDtAkjPFormalRow() As DtAkjPFormalRow
            Return CType(Me.NewRow,DtAkjPFormalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAkjPFormalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAkjPFormalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtAkjPFormalRowChangedEvent) Is Nothing) Then
                RaiseEvent DtAkjPFormalRowChanged(Me, New DtAkjPFormalRowChangeEvent(CType(e.Row,DtAkjPFormalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtAkjPFormalRowChangingEvent) Is Nothing) Then
                RaiseEvent DtAkjPFormalRowChanging(Me, New DtAkjPFormalRowChangeEvent(CType(e.Row,DtAkjPFormalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtAkjPFormalRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtAkjPFormalRowDeleted(Me, New DtAkjPFormalRowChangeEvent(CType(e.Row,DtAkjPFormalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtAkjPFormalRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtAkjPFormalRowDeleting(Me, New DtAkjPFormalRowChangeEvent(CType(e.Row,DtAkjPFormalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDtAkjPFormalRow(ByVal row As DtAkjPFormalRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
