Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet

    Partial Public Class DtMppRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property hslbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.hslbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hslbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.hslbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property hslbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.hslbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hslbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.hslbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property hsljls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.hsljlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hsljls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.hsljlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cybln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.cybln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cybln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.cybln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cybln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.cybln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cybln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.cybln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cybln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.cybln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cybln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.cybln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cyjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.cyjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cyjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.cyjlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kombln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kombln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kombln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kombln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kombln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kombln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kombln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kombln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kombln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kombln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kombln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kombln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property komjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.komjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'komjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.komjlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property krebln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.krebln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'krebln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.krebln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property krebln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.krebln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'krebln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.krebln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property krebln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.krebln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'krebln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.krebln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property krejls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.krejlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'krejls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.krejlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kerbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kerbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kerbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kerbln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kerbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kerbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kerbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kerbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kerbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kerbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kerbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kerbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kerjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kerjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kerjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kerjlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property delebln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.delebln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delebln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.delebln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property delebln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.delebln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delebln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.delebln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property delebln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.delebln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delebln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.delebln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property delejls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.delejlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delejls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.delejlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property lainbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lainbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lainbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lainbln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property lainbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lainbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lainbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lainbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property lainbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lainbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lainbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lainbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property lainjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.lainjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lainjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.lainjlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property telbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.telbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.telbln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property telbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.telbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.telbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property telbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.telbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.telbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property teljls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.teljlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'teljls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.teljlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kepbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kepbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kepbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kepbln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kepbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kepbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kepbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kepbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kepbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kepbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kepbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kepbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property kepjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.kepjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kepjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.kepjlsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property renbln1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.renbln1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renbln1' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.renbln1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property renbln2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.renbln2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renbln2' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.renbln2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property renbln3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.renbln3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renbln3' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.renbln3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property renjls() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.renjlsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renjls' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.renjlsColumn) = value
            End Set
        End Property

    End Class

End Class
