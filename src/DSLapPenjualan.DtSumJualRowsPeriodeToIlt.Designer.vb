Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtSumJual As DtSumJualDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property periode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.periodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periode' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.periodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cabang() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.cabangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cabang' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.cabangColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tgl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.tglColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.tglColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv25u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv25uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv25u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv25uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv25j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv25jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv25j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv25jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv25h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv25hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv25h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv25hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sv100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sv100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sv100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sv100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i15u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i15uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i15u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i15uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i15j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i15jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i15j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i15jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i15h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i15hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i15h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i15hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i25u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i25uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i25u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i25uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i25j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i25jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i25j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i25jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i25h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i25hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i25h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i25hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property i100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.i100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'i100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.i100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iltu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.iltuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iltu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.iltuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iltj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.iltjColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iltj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.iltjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ilth() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.ilthColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ilth' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.ilthColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
