Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTRekapSalesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.so10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so10' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.so10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.so20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so20' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.so20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.so50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so50' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.so50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property so100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.so100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'so100' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.so100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spso() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spsoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spso' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spsoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevm() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.sevmColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevm' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.sevmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sevi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.seviColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sevi' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.seviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sev_deposit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.sev_depositColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sev_deposit' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.sev_depositColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jdl_team() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.jdl_teamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jdl_team' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.jdl_teamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spi3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spi3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spi3' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spi3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spm3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spm3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spm3' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spm3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_faktur_sp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.tot_faktur_spColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_faktur_sp' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.tot_faktur_spColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_faktur_vch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.tot_faktur_vchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_faktur_vch' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.tot_faktur_vchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spds5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spds5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spds5' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spds5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.im50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im50' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.im50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.im100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im100' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.im100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property im150() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.im150Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'im150' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.im150Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spbColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spb' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tot_faktur1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.tot_faktur1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tot_faktur1' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.tot_faktur1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sev_deposit1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.sev_deposit1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sev_deposit1' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.sev_deposit1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalsprp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.totalsprpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalsprp' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.totalsprpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalvchrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.totalvchrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalvchrp' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.totalvchrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalspsevrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.totalspsevrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalspsevrp' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.totalspsevrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iin() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.iinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iin' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.iinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spa24() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spa24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spa24' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spa24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spbb5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spbb5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spbb5' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spbb5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spib() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spibColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spib' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spmbColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmb' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spmbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spig() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spigColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spig' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spmg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTRekapSales.spmgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'spmg' in table 'DTRekapSales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTRekapSales.spmgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscompanyNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.companyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcompanyNull()
            Me(Me.tableDTRekapSales.companyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsperiodeNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.periodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetperiodeNull()
            Me(Me.tableDTRekapSales.periodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscabangNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.cabangColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcabangNull()
            Me(Me.tableDTRekapSales.cabangColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssalesNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.salesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsalesNull()
            Me(Me.tableDTRekapSales.salesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsteamNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.teamColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetteamNull()
            Me(Me.tableDTRekapSales.teamColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istot_fakturNull() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.tot_fakturColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settot_fakturNull()
            Me(Me.tableDTRekapSales.tot_fakturColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issv5Null() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.sv5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsv5Null()
            Me(Me.tableDTRekapSales.sv5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issv10Null() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.sv10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsv10Null()
            Me(Me.tableDTRekapSales.sv10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issv25Null() As Boolean
            Return Me.IsNull(Me.tableDTRekapSales.sv25Column)
        End Function
        
    End Class
    
End Class
