Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtSGPRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _19grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._19grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '19grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._19grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._20trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._20trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._20pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._20pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _20grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._20grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '20grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._20grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _21trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._21trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '21trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._21trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _21pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._21pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '21pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._21pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _21grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._21grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '21grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._21grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _22trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._22trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '22trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._22trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _22pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._22pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '22pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._22pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _22grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._22grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '22grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._22grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _23trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._23trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '23trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._23trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _23pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._23pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '23pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._23pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _23grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._23grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '23grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._23grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _24trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._24trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '24trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._24trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _24pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._24pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '24pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._24pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _24grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._24grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '24grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._24grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._25trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._25trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._25pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._25pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _25grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._25grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '25grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._25grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _26trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._26trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '26trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._26trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _26pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._26pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '26pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._26pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _26grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._26grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '26grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._26grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _27trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._27trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '27trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._27trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _27pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._27pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '27pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._27pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _27grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._27grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '27grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._27grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _28trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._28trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '28trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._28trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _28pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._28pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '28pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._28pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _28grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._28grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '28grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._28grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _29trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._29trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '29trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._29trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _29pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._29pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '29pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._29pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _29grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._29grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '29grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._29grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _30trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._30trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '30trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._30trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _30pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._30pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '30pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._30pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _30grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._30grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '30grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._30grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _31trp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._31trpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '31trp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._31trpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _31pcs() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._31pcsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '31pcs' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._31pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _31grp() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSGP._31grpColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '31grp' in table 'DtSGP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSGP._31grpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsgroupNull() As Boolean
            Return Me.IsNull(Me.tableDtSGP.groupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetgroupNull()
            Me(Me.tableDtSGP.groupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IslineNull() As Boolean
            Return Me.IsNull(Me.tableDtSGP.lineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetlineNull()
            Me(Me.tableDtSGP.lineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsketNull() As Boolean
            Return Me.IsNull(Me.tableDtSGP.ketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetketNull()
            Me(Me.tableDtSGP.ketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_1trpNull() As Boolean
            Return Me.IsNull(Me.tableDtSGP._1trpColumn)
        End Function
        
    End Class
    
End Class
