Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _2u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._2uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._2uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _2j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._2jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._2jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _2h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._2hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._2hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi2u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi2uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi2u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi2uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi2j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi2jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi2j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi2jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi2h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi2hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi2h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi2hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa15u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa15uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa15u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa15uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa15j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa15jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa15j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa15jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa15h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa15hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa15h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa15hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds3u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds3uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds3u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds3uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds3j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds3jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds3j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds3jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds3h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds3hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds3h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm2u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm2uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm2u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm2uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm2j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm2jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm2j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm2jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm2h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm2hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm2h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm2hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds2u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds2uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds2u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds2uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds2j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds2jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds2j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds2jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds2h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds2hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds2h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds2hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa24u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa24uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa24u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa24uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa24j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa24jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa24j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa24jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa24h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spa24hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa24h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spa24hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iin25u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.iin25uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iin25u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.iin25uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iin25j() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.iin25jColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iin25j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.iin25jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iin25h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.iin25hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iin25h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.iin25hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spbb5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spbb5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spbb5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spbb5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spbb5j() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spbb5jColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spbb5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spbb5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spbb5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spbb5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spbb5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spbb5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmsu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmsuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmsu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmsuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmsj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmsjColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmsj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmsjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmsh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spmshColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmsh' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spmshColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
