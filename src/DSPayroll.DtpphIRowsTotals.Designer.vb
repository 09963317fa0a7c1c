Partial Public Class DSPayroll
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtpphIRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._13pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._13pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._14npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._14npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._14namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._14namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._14brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._14brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._14pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._14pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._15npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._15npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._15namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._15namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._15brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._15brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._15pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._15pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._16npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._16npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._16namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._16namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._16brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._16brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._16pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._16pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._17npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._17npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._17namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._17namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._17brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._17brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._17pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._17pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._18npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._18npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._18namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._18namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._18brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._18brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._18pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._18pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._19npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._19npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._19namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._19namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._19brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._19brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._19pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._19pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._20npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._20npwpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._20namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._20namaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._20brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._20brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._20pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._20pphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalbpph() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.totalbpphColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalbpph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.totalbpphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalpph() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.totalpphColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalpph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.totalpphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalb() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.totalbColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalb' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.totalbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalbjlh() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.totalbjlhColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalbjlh' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.totalbjlhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property hal() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.halColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hal' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.halColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property halto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.haltoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'halto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.haltoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstahunNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI.tahunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettahunNull()
            Me(Me.tableDtpphI.tahunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_1npwpNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI._1npwpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_1npwpNull()
            Me(Me.tableDtpphI._1npwpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_1namaNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI._1namaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_1namaNull()
            Me(Me.tableDtpphI._1namaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_1brutoNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI._1brutoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_1brutoNull()
            Me(Me.tableDtpphI._1brutoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_1pphNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI._1pphColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_1pphNull()
            Me(Me.tableDtpphI._1pphColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_2npwpNull() As Boolean
            Return Me.IsNull(Me.tableDtpphI._2npwpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_2npwpNull()
            Me(Me.tableDtpphI._2npwpColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
