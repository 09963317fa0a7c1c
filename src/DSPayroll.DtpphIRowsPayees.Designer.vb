Partial Public Class DSPayroll
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtpphIRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtpphI As DtpphIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _3pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._3pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '3pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._3pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _4npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._4npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '4npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._4npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _4nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._4namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '4nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._4namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _4bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._4brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '4bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._4brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _4pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._4pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '4pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._4pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._5npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._5npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._5namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._5namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._5brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._5brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._5pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._5pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._6npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._6npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._6namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._6namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._6brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._6brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._6pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._6pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._7npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._7npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._7namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._7namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._7brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._7brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._7pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._7pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._8npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._8npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._8namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._8namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._8brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._8brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._8pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._8pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._9npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._9npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._9namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._9namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._9brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._9brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._9pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._9pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._10npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._10npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._10namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._10namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._10brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._10brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._10pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._10pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._11npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._11npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._11namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._11namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._11brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._11brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._11pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._11pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._12npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._12npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._12namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._12namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._12brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._12brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._12pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._12pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._13npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._13npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._13namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._13namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._13brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._13brutoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
