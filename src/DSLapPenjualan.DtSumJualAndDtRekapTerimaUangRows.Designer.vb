Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspbb5uNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spbb5uColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspbb5uNull()
            Me(Me.tableDtSumJual.spbb5uColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspbb5jNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spbb5jColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspbb5jNull()
            Me(Me.tableDtSumJual.spbb5jColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspbb5hNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spbb5hColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspbb5hNull()
            Me(Me.tableDtSumJual.spbb5hColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspm50uNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spm50uColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspm50uNull()
            Me(Me.tableDtSumJual.spm50uColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspm50jNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spm50jColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspm50jNull()
            Me(Me.tableDtSumJual.spm50jColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isspm50hNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spm50hColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setspm50hNull()
            Me(Me.tableDtSumJual.spm50hColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsspmsuNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spmsuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetspmsuNull()
            Me(Me.tableDtSumJual.spmsuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsspmsjNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spmsjColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetspmsjNull()
            Me(Me.tableDtSumJual.spmsjColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsspmshNull() As Boolean
            Return Me.IsNull(Me.tableDtSumJual.spmshColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetspmshNull()
            Me(Me.tableDtSumJual.spmshColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtRekapTerimaUangRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtRekapTerimaUang As DtRekapTerimaUangDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRekapTerimaUang = CType(Me.Table,DtRekapTerimaUangDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.tglColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.tglColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cabang() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.cabangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cabang' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.cabangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sales() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.salesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sales' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.salesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.tlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tl' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.tlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cd_cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.cd_custColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_cust' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.cd_custColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.custColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cust' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.custColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property no_inv() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.no_invColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'no_inv' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.no_invColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property no_faktur() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.no_fakturColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'no_faktur' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.no_fakturColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgl_faktur() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.tgl_fakturColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl_faktur' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.tgl_fakturColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_jual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.tot_jualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_jual' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.tot_jualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Byr_tunai() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Byr_tunaiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Byr_tunai' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Byr_tunaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Byr_ebank() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Byr_ebankColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Byr_ebank' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Byr_ebankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Byr_ar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Byr_arColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Byr_ar' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Byr_arColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lunas1_ar_tunai() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Lunas1_ar_tunaiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lunas1_ar_tunai' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Lunas1_ar_tunaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lunas1_ar_ebank() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Lunas1_ar_ebankColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lunas1_ar_ebank' in table 'DtRekapTerimaUang' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Lunas1_ar_ebankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lunas2_ar_tunai() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Lunas2_ar_tunaiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lunas2_ar_tunai' in table 'DtRekapTerimaUang' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Lunas2_ar_tunaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lunas2_ar_ebank() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.Lunas2_ar_ebankColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lunas2_ar_ebank' in table 'DtRekapTerimaUang' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.Lunas2_ar_ebankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sv5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sv5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sv10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv10' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sv10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sv25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv25' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sv25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sv50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv50' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sv50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sv100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv100' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sv100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.m10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm10' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.m10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.m25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm25' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.m25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.m50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm50' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.m50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.m100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm100' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.m100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spm5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spm5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
