Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m25u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m25uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm25u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m25uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m25j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m25jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm25j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m25jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m25h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m25hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm25h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m25hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property m100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.m100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'm100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.m100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so20u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so20uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so20u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so20uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so20j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so20jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so20j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so20jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so20h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so20hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so20h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so20hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.so100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.so100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spiu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spiuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spiu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spiuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spij() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spijColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spij' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spijColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spih() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spihColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spih' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spihColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmjColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmhColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmh' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsou() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsouColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsou' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsouColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsoj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsojColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsoj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsoh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsohColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsoh' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsohColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
