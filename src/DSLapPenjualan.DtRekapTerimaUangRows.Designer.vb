Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtRekapTerimaUangRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i10' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i25' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i50' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i100' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ilt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.iltColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ilt' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.iltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spi5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spi5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.so10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so10' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.so10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.so20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so20' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.so20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.so50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so50' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.so50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.so100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so100' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.so100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spsoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spsoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sevmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevm' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sevmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevm3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sevm3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevm3' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sevm3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevdeposit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sevdepositColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevdeposit' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sevdepositColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.seviColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevi' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.seviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevi3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.sevi3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevi3' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.sevi3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spso5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spso5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spi3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi3' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spi3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spm3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm3' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spm3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.i15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i15' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.i15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spds5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spds5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.im50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im50' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.im50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.im100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im100' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.im100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im150() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.im150Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im150' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.im150Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spb15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb15' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spb15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spb20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb20' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spb20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spb5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spb5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spi2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi2' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spi2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spa15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa15' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spa15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spb10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb10' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spb10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spds3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds3' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spds3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spm2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm2' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spm2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spds2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds2' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spds2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iin25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.iin25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iin25' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.iin25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa24() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spa24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa24' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spa24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spbb5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapTerimaUang.spbb5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spbb5' in table 'DtRekapTerimaUang' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapTerimaUang.spbb5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
