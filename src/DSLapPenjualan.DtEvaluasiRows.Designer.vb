Option Strict Off
Option Explicit On

Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtEvaluasiRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtEvaluasi As DtEvaluasiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sevN_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sevN_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sevN_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sevN_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sevN_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sevN_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sevN_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sevN_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_Mul_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_Mul_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_Mul_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_Mul_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_Mul_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_Mul_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_Mul_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_Mul_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_Mul_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_Mul_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_Mul_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_Mul_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_Mul_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_Mul_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_Mul_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_Mul_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_Mul_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_Mul_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_Mul_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_Mul_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_MulN_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_MulN_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_MulN_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_MulN_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_MulN_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_MulN_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_MulN_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_MulN_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_MulN_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_MulN_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_MulN_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_MulN_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_MulN_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_MulN_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_MulN_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_MulN_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_MulN_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_MulN_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_MulN_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_MulN_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vch_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vch_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vch_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vch_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vch_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vch_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vch_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vch_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vch_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vch_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vch_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vch_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vch_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vch_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vch_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vch_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vch_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vch_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vch_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vch_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vchN_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vchN_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vchN_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vchN_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vchN_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vchN_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vchN_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vchN_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vchN_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vchN_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vchN_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vchN_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vchN_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vchN_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vchN_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vchN_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_vchN_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_vchN_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_vchN_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_vchN_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sp_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sp_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sp_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sp_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sp_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sp_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sp_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sp_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sp_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sp_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sp_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sp_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sp_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sp_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sp_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sp_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_sp_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_sp_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_sp_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_sp_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_spN_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_spN_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_spN_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_spN_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_spN_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_spN_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_spN_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_spN_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_spN_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_spN_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_spN_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_spN_realColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_spN_point_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_spN_point_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_spN_point_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_spN_point_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_spN_tot_point() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_spN_tot_pointColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_spN_tot_point' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_spN_tot_pointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_hdr_max_bobot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_hdr_max_bobotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_hdr_max_bobot' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_hdr_max_bobotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_hdr_target() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_hdr_targetColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_hdr_target' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_hdr_targetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dep_hdr_real() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtEvaluasi.Dep_hdr_realColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dep_hdr_real' in table 'DtEvaluasi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEvaluasi.Dep_hdr_realColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
