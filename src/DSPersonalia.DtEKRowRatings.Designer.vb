Option Strict Off
Option Explicit On

Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DtEKRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nkual() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nkualColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nkual' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nkualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kkual() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kkualColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kkual' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kkualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nprod() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nprodColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nprod' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nprodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kprod() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kprodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kprod' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kprodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property npaham() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.npahamColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'npaham' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.npahamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kpaham() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kpahamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kpaham' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kpahamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property norga() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.norgaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'norga' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.norgaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property knorga() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.knorgaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'knorga' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.knorgaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tteknis() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tteknisColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tteknis' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tteknisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property av_teknis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.av_teknisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'av_teknis' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.av_teknisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ninde() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nindeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ninde' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nindeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kinde() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kindeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kinde' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kindeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ntim() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.ntimColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ntim' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.ntimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ktim() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.ktimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ktim' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.ktimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nhub() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nhubColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nhub' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nhubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property khub() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.khubColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'khub' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.khubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nprilaku() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nprilakuColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nprilaku' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nprilakuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kperilaku() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kperilakuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kperilaku' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kperilakuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tinter() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tinterColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tinter' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tinterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property av_inter() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.av_interColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'av_inter' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.av_interColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nhadir() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nhadirColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nhadir' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nhadirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property khadir() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.khadirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'khadir' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.khadirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nwaktu() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.nwaktuColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nwaktu' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.nwaktuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kwaktu() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.kwaktuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kwaktu' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.kwaktuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tpribadi() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tpribadiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tpribadi' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tpribadiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property av_pribadi() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.av_pribadiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'av_pribadi' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.av_pribadiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_akhir() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.t_akhirColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 't_akhir' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.t_akhirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property promosi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.promosiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'promosi' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.promosiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prindah() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.prindahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'prindah' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.prindahColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gaji() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.gajiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gaji' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.gajiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pelatihan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.pelatihanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pelatihan' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.pelatihanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dll() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.dllColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dll' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.dllColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property penyelia1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.penyelia1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'penyelia1' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.penyelia1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property penyelia2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.penyelia2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'penyelia2' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.penyelia2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tar_jualsev() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tar_jualsevColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tar_jualsev' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tar_jualsevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property real_jualsev() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.real_jualsevColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'real_jualsev' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.real_jualsevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tar_spsev() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tar_spsevColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tar_spsev' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tar_spsevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property real_spsev() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.real_spsevColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'real_spsev' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.real_spsevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tar_rs() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.tar_rsColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tar_rs' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.tar_rsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property real_rs() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtEK.real_rsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'real_rs' in table 'DtEK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtEK.real_rsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
