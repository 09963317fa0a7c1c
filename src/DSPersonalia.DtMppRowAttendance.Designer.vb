Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtMppRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtMpp As DtMppDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jab' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.jabColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dll() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.dllColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dll' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.dllColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property abshari1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.abshari1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abshari1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.abshari1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property absmenit1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.absmenit1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'absmenit1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.absmenit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property abshari2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.abshari2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abshari2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.abshari2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property absmenit2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.absmenit2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'absmenit2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.absmenit2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property abshari3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.abshari3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abshari3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.abshari3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property absmenit3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.absmenit3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'absmenit3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.absmenit3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tabshari() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tabshariColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tabshari' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tabshariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tabsmenit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tabsmenitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tabsmenit' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tabsmenitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property skthari1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.skthari1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'skthari1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.skthari1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sktmenit1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.sktmenit1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sktmenit1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.sktmenit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property skthari2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.skthari2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'skthari2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.skthari2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sktmenit2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.sktmenit2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sktmenit2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.sktmenit2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property skthari3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.skthari3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'skthari3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.skthari3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sktmenit3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.sktmenit3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sktmenit3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.sktmenit3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tskthari() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tskthariColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tskthari' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tskthariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tsktmenit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tsktmenitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tsktmenit' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tsktmenitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izhari1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izhari1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izhari1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izhari1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izmenit1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izmenit1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izmenit1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izmenit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izhari2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izhari2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izhari2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izhari2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izmenit2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izmenit2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izmenit2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izmenit2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izhari3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izhari3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izhari3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izhari3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property izmenit3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.izmenit3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'izmenit3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.izmenit3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tizhari() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tizhariColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tizhari' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tizhariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tizmenit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tizmenitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tizmenit' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tizmenitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbthari1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbthari1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbthari1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbthari1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbtmenit1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbtmenit1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbtmenit1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbtmenit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbthari2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbthari2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbthari2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbthari2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbtmenit2() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbtmenit2Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbtmenit2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbtmenit2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbthari3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbthari3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbthari3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbthari3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lbtmenit3() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lbtmenit3Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lbtmenit3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lbtmenit3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlbthari() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tlbthariColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tlbthari' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tlbthariColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tlbtmenit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.tlbtmenitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tlbtmenit' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.tlbtmenitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kualbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kualbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kualbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kualbln1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kualbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kualbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kualbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kualbln2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kualbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kualbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kualbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kualbln3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kualjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kualjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kualjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kualjlsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property hslbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.hslbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hslbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.hslbln1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
