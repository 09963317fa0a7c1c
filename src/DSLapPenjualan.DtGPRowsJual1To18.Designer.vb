Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtGPRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtGP As DtGPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.BranchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Branch' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.BranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Produk() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.ProdukColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Produk' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.ProdukColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Produk1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Produk1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Produk1' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Produk1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual1' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp1' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual2' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp2' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual3' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp3' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual4' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp4' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual5' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp5' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual6' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp6' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual7' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp7' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual8' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp8' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual9' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GP9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.GP9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP9' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.GP9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual10' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp10' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual11' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp11' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual12' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp12' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual13' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp13' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual14' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp14' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual15' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp15() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp15Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp15' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual16' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp16() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp16Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp16' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual17' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp17() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp17Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp17' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Jual18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Jual18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Jual18' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Jual18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gp18() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtGP.Gp18Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gp18' in table 'DtGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtGP.Gp18Column) = value
            End Set
        End Property
        
    End Class
    
End Class
