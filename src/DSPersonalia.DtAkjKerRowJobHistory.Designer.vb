Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtAkjKerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabmula6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabmula6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabmula6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabmula6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jabakhir6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.jabakhir6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabakhir6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.jabakhir6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjmula6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjmula6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjmula6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjmula6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gjakhir6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.gjakhir6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gjakhir6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.gjakhir6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgsakhir6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.tgsakhir6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgsakhir6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.tgsakhir6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar3' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar4' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar5' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alskluar6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.alskluar6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'alskluar6' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.alskluar6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmref1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.nmref1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmref1' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.nmref1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nmref2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKer.nmref2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmref2' in table 'DtAkjKer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKer.nmref2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
