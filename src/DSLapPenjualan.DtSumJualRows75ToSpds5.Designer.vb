Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _75u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._75uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '75u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._75uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _75j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._75jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '75j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._75jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _75h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._75hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '75h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._75hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _150u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._150uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '150u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._150uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _150j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._150jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '150j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._150jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _150h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._150hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '150h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._150hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s8u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s8uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's8u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s8uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s8j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s8jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's8j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s8jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s8h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s8hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's8h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s8hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s30u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s30uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's30u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s30uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s30j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s30jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's30j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s30jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s30h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.s30hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's30h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.s30hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.g5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'g5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.g5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.g5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'g5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.g5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property g5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.g5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'g5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.g5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb15u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb15uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb15u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb15uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb15j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb15jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb15j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb15jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb15h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb15hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb15h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb15hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb20u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb20uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb20u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb20uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb20j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb20jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb20j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb20jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb20h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spb20hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb20h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spb20hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im50hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im100u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im100uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im100u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im100uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im100j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im100jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im100j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im100jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im100h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im100hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im100h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im100hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im150u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im150uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im150u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im150uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im150j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im150jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im150j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im150jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im150h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.im150hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im150h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.im150hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spds5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spds5hColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
