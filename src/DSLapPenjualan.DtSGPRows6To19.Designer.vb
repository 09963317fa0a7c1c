Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSGPRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._6pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._6pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _6grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._6grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '6grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._6grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._7trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._7trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._7pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._7pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _7grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._7grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '7grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._7grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._8trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._8trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._8pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._8pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _8grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._8grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '8grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._8grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._9trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._9trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._9pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._9pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _9grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._9grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '9grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._9grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._10trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._10trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._10pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._10pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._10grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._10grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._11trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._11trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._11pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._11pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _11grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._11grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '11grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._11grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._12trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._12trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._12pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._12pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _12grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._12grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '12grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._12grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._13trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._13trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._13pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._13pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _13grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._13grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '13grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._13grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._14trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._14trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._14pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._14pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _14grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._14grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '14grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._14grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._15trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._15trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._15pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._15pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _15grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._15grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '15grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._15grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._16trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._16trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._16pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._16pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _16grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._16grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '16grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._16grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._17trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._17trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._17pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._17pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _17grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._17grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '17grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._17grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._18trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._18trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._18pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._18pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _18grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._18grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '18grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._18grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._19trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._19trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._19pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._19pcsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
