Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSumJualRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevmu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevmuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevmu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevmuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevmj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevmjColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevmj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevmjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevmh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevmhColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevmh' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevmhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevm3u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevm3uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevm3u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevm3uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevm3j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevm3jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevm3j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevm3jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevm3h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevm3hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevm3h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevm3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sevuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sevuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevj() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sevjColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevj' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sevjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.sevhColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevh' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.sevhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spseviu() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spseviuColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spseviu' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spseviuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevij() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevijColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevij' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevijColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevih() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevihColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevih' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevihColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevi3u() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevi3uColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevi3u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevi3uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevi3j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevi3jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevi3j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevi3jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spsevi3h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spsevi3hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spsevi3h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spsevi3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso5u() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spso5uColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spso5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spso5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spso5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spso5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spso5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm3u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm3uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm3u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm3uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm3j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm3jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm3j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm3jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm3h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spm3hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm3h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spm3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi3u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi3uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi3u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi3uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi3j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi3jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi3j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi3jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi3h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual.spi3hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi3h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual.spi3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._5uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._5uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._5jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._5jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _5h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._5hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '5h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._5hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._10uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._10uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._10jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._10jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _10h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._10hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '10h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._10hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._20uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._20uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._20jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._20jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._20hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._20hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._25uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._25uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._25jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._25jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._25hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._25hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _50u() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._50uColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '50u' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._50uColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _50j() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._50jColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '50j' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._50jColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _50h() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSumJual._50hColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '50h' in table 'DtSumJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSumJual._50hColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
