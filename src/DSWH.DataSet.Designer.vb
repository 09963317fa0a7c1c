Option Strict Off
Option Explicit On

' The parts of the typed dataset DSWH that none of its other Designer files hold: the dataset's own
' constructor, tables and InitClass, the row-change delegates and event classes, and the table and row
' members missing from the other parts, written in the TypedDataSetGenerator style of its neighbours.
Partial Public Class DSWH
    Inherits Global.System.Data.DataSet

    Private tableDtKeluar As DtKeluarDataTable

    Private tableDtKeluarRp As DtKeluarRpDataTable

    Private tableDtKeluarSEV As DtKeluarSEVDataTable

    Private tableDtKomisiSEV As DtKomisiSEVDataTable

    Private tableDtMasuk As DtMasukDataTable

    Private tableDtMasukSev As DtMasukSevDataTable

    Private tableDtSA As DtSADataTable

    Private tableDtSOP As DtSOPDataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        Me.InitVars(False)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtKeluar() As DtKeluarDataTable
        Get
            Return Me.tableDtKeluar
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtKeluarRp() As DtKeluarRpDataTable
        Get
            Return Me.tableDtKeluarRp
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtKeluarSEV() As DtKeluarSEVDataTable
        Get
            Return Me.tableDtKeluarSEV
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtKomisiSEV() As DtKomisiSEVDataTable
        Get
            Return Me.tableDtKomisiSEV
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtMasuk() As DtMasukDataTable
        Get
            Return Me.tableDtMasuk
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtMasukSev() As DtMasukSevDataTable
        Get
            Return Me.tableDtMasukSev
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtSA() As DtSADataTable
        Get
            Return Me.tableDtSA
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtSOP() As DtSOPDataTable
        Get
            Return Me.tableDtSOP
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSWH = CType(MyBase.Clone,DSWH)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtKeluar = CType(MyBase.Tables("DtKeluar"),DtKeluarDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtKeluar) Is Nothing) Then
                Me.tableDtKeluar.InitVars
            End If
        End If
        Me.tableDtKeluarRp = CType(MyBase.Tables("DtKeluarRp"),DtKeluarRpDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtKeluarRp) Is Nothing) Then
                Me.tableDtKeluarRp.InitVars
            End If
        End If
        Me.tableDtKeluarSEV = CType(MyBase.Tables("DtKeluarSEV"),DtKeluarSEVDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtKeluarSEV) Is Nothing) Then
                Me.tableDtKeluarSEV.InitVars
            End If
        End If
        Me.tableDtKomisiSEV = CType(MyBase.Tables("DtKomisiSEV"),DtKomisiSEVDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtKomisiSEV) Is Nothing) Then
                Me.tableDtKomisiSEV.InitVars
            End If
        End If
        Me.tableDtMasuk = CType(MyBase.Tables("DtMasuk"),DtMasukDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtMasuk) Is Nothing) Then
                Me.tableDtMasuk.InitVars
            End If
        End If
        Me.tableDtMasukSev = CType(MyBase.Tables("DtMasukSev"),DtMasukSevDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtMasukSev) Is Nothing) Then
                Me.tableDtMasukSev.InitVars
            End If
        End If
        Me.tableDtSA = CType(MyBase.Tables("DtSA"),DtSADataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSA) Is Nothing) Then
                Me.tableDtSA.InitVars
            End If
        End If
        Me.tableDtSOP = CType(MyBase.Tables("DtSOP"),DtSOPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSOP) Is Nothing) Then
                Me.tableDtSOP.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSWH"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSWH.xsd"
        Me.EnforceConstraints = True
        Me.tableDtKeluar = New DtKeluarDataTable()
        MyBase.Tables.Add(Me.tableDtKeluar)
        Me.tableDtKeluarRp = New DtKeluarRpDataTable()
        MyBase.Tables.Add(Me.tableDtKeluarRp)
        Me.tableDtKeluarSEV = New DtKeluarSEVDataTable()
        MyBase.Tables.Add(Me.tableDtKeluarSEV)
        Me.tableDtKomisiSEV = New DtKomisiSEVDataTable()
        MyBase.Tables.Add(Me.tableDtKomisiSEV)
        Me.tableDtMasuk = New DtMasukDataTable()
        MyBase.Tables.Add(Me.tableDtMasuk)
        Me.tableDtMasukSev = New DtMasukSevDataTable()
        MyBase.Tables.Add(Me.tableDtMasukSev)
        Me.tableDtSA = New DtSADataTable()
        MyBase.Tables.Add(Me.tableDtSA)
        Me.tableDtSOP = New DtSOPDataTable()
        MyBase.Tables.Add(Me.tableDtSOP)
    End Sub

    Public Delegate Sub DtKeluarRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKeluarRowChangeEvent)

    Public Delegate Sub DtKeluarRpRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKeluarRpRowChangeEvent)

    Public Delegate Sub DtKeluarSEVRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKeluarSEVRowChangeEvent)

    Public Delegate Sub DtKomisiSEVRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKomisiSEVRowChangeEvent)

    Public Delegate Sub DtMasukRowChangeEventHandler(ByVal sender As Object, ByVal e As DtMasukRowChangeEvent)

    Public Delegate Sub DtMasukSevRowChangeEventHandler(ByVal sender As Object, ByVal e As DtMasukSevRowChangeEvent)

    Public Delegate Sub DtSARowChangeEventHandler(ByVal sender As Object, ByVal e As DtSARowChangeEvent)

    Public Delegate Sub DtSOPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSOPRowChangeEvent)

    Partial Public Class DtKeluarRow
        Inherits Global.System.Data.DataRow

        Private tableDtKeluar As DtKeluarDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtKeluar = CType(Me.Table,DtKeluarDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trno() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.trnoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.trnoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.trdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.tipeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipe' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.tipeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noref() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.norefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noref' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.norefColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _to() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.toColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_to' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.toColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.remarksColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.productColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.productColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.colliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colli' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.colliColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property location() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.locationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'location' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.locationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.qtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.snColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sn' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.snColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trnoxx() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.trnoxxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trnoxx' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.trnoxxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property produk1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.produk1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'produk1' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.produk1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property jenis_sIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.jenis_sInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis_sIn' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.jenis_sInColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property jamt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.jamtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jamt' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.jamtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reft() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.reftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'reft' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.reftColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property frmsisdn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.frmsisdnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'frmsisdn' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.frmsisdnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tomsisdn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtKeluar.tomsisdnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tomsisdn' in table 'DtKeluar' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtKeluar.tomsisdnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.trnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoNull()
            Me(Me.tableDtKeluar.trnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtKeluar.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipeNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.tipeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipeNull()
            Me(Me.tableDtKeluar.tipeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnorefNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.norefColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnorefNull()
            Me(Me.tableDtKeluar.norefColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_toNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.toColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_toNull()
            Me(Me.tableDtKeluar.toColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.remarksColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDtKeluar.remarksColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.productColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductNull()
            Me(Me.tableDtKeluar.productColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.colliColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliNull()
            Me(Me.tableDtKeluar.colliColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslocationNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.locationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlocationNull()
            Me(Me.tableDtKeluar.locationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableDtKeluar.qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssnNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.snColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsnNull()
            Me(Me.tableDtKeluar.snColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoxxNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.trnoxxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoxxNull()
            Me(Me.tableDtKeluar.trnoxxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduk1Null() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.produk1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduk1Null()
            Me(Me.tableDtKeluar.produk1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjenis_sInNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.jenis_sInColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjenis_sInNull()
            Me(Me.tableDtKeluar.jenis_sInColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjamtNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.jamtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjamtNull()
            Me(Me.tableDtKeluar.jamtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreftNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.reftColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreftNull()
            Me(Me.tableDtKeluar.reftColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfrmsisdnNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.frmsisdnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfrmsisdnNull()
            Me(Me.tableDtKeluar.frmsisdnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstomsisdnNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluar.tomsisdnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettomsisdnNull()
            Me(Me.tableDtKeluar.tomsisdnColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtKeluarRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKeluarRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtKeluarRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtKeluarRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtKeluarRpRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduk1Null() As Boolean
            Return Me.IsNull(Me.tableDtKeluarRp.produk1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduk1Null()
            Me(Me.tableDtKeluarRp.produk1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrpNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluarRp.rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrpNull()
            Me(Me.tableDtKeluarRp.rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoxxNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluarRp.trnoxxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoxxNull()
            Me(Me.tableDtKeluarRp.trnoxxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjns_cusNull() As Boolean
            Return Me.IsNull(Me.tableDtKeluarRp.jns_cusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjns_cusNull()
            Me(Me.tableDtKeluarRp.jns_cusColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtKeluarRpRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKeluarRpRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtKeluarRpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtKeluarRpRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class DtKeluarSEVRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKeluarSEVRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtKeluarSEVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtKeluarSEVRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtKomisiSEVDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfrom
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property msisdn_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn_no
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property msisdn_namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn_nama
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property topup_tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntopup_tgl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property topup_jamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntopup_jam
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property topup_jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntopup_jlh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoxxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrnoxx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtKomisiSEVRow
            Get
                Return CType(Me.Rows(index),DtKomisiSEVRow)
            End Get
        End Property

        Public Event DtKomisiSEVRowChanging As DtKomisiSEVRowChangeEventHandler

        Public Event DtKomisiSEVRowChanged As DtKomisiSEVRowChangeEventHandler

        Public Event DtKomisiSEVRowDeleting As DtKomisiSEVRowChangeEventHandler

        Public Event DtKomisiSEVRowDeleted As DtKomisiSEVRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDtKomisiSEVRow(ByVal row As DtKomisiSEVRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDtKomisiSEVRow(ByVal trno As Integer, ByVal trdate As Date, ByVal from As String, ByVal remarks As String, ByVal msisdn_no As String, ByVal msisdn_nama As String, ByVal topup_tgl As Date, ByVal topup_jam As String, ByVal topup_jlh As Decimal, ByVal trnoxx As String) As DtKomisiSEVRow
            Dim rowDtKomisiSEVRow As DtKomisiSEVRow = CType(Me.NewRow,DtKomisiSEVRow)
            Dim columnValuesArray() As Object = New Object() {trno, trdate, from, remarks, msisdn_no, msisdn_nama, topup_tgl, topup_jam, topup_jlh, trnoxx}
            rowDtKomisiSEVRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtKomisiSEVRow)
            Return rowDtKomisiSEVRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtKomisiSEVDataTable = CType(MyBase.Clone,DtKomisiSEVDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtKomisiSEVDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columntrdate = MyBase.Columns("trdate")
            Me.columnfrom = MyBase.Columns("from")
            Me.columnremarks = MyBase.Columns("remarks")
            Me.columnmsisdn_no = MyBase.Columns("msisdn_no")
            Me.columnmsisdn_nama = MyBase.Columns("msisdn_nama")
            Me.columntopup_tgl = MyBase.Columns("topup_tgl")
            Me.columntopup_jam = MyBase.Columns("topup_jam")
            Me.columntopup_jlh = MyBase.Columns("topup_jlh")
            Me.columntrnoxx = MyBase.Columns("trnoxx")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnfrom = New Global.System.Data.DataColumn("from", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfrom)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columnmsisdn_no = New Global.System.Data.DataColumn("msisdn_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn_no)
            Me.columnmsisdn_nama = New Global.System.Data.DataColumn("msisdn_nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn_nama)
            Me.columntopup_tgl = New Global.System.Data.DataColumn("topup_tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntopup_tgl)
            Me.columntopup_jam = New Global.System.Data.DataColumn("topup_jam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntopup_jam)
            Me.columntopup_jlh = New Global.System.Data.DataColumn("topup_jlh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntopup_jlh)
            Me.columntrnoxx = New Global.System.Data.DataColumn("trnoxx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrnoxx)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDtKomisiSEVRow() As DtKomisiSEVRow
            Return CType(Me.NewRow,DtKomisiSEVRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtKomisiSEVRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtKomisiSEVRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtKomisiSEVRowChangedEvent) Is Nothing) Then
                RaiseEvent DtKomisiSEVRowChanged(Me, New DtKomisiSEVRowChangeEvent(CType(e.Row,DtKomisiSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtKomisiSEVRowChangingEvent) Is Nothing) Then
                RaiseEvent DtKomisiSEVRowChanging(Me, New DtKomisiSEVRowChangeEvent(CType(e.Row,DtKomisiSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtKomisiSEVRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtKomisiSEVRowDeleted(Me, New DtKomisiSEVRowChangeEvent(CType(e.Row,DtKomisiSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtKomisiSEVRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtKomisiSEVRowDeleting(Me, New DtKomisiSEVRowChangeEvent(CType(e.Row,DtKomisiSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDtKomisiSEVRow(ByVal row As DtKomisiSEVRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtKomisiSEVRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfromNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.fromColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfromNull()
            Me(Me.tableDtKomisiSEV.fromColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.remarksColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDtKomisiSEV.remarksColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismsisdn_noNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.msisdn_noColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmsisdn_noNull()
            Me(Me.tableDtKomisiSEV.msisdn_noColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismsisdn_namaNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.msisdn_namaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmsisdn_namaNull()
            Me(Me.tableDtKomisiSEV.msisdn_namaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_tglNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.topup_tglColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_tglNull()
            Me(Me.tableDtKomisiSEV.topup_tglColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_jamNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.topup_jamColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_jamNull()
            Me(Me.tableDtKomisiSEV.topup_jamColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_jlhNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.topup_jlhColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_jlhNull()
            Me(Me.tableDtKomisiSEV.topup_jlhColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoxxNull() As Boolean
            Return Me.IsNull(Me.tableDtKomisiSEV.trnoxxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoxxNull()
            Me(Me.tableDtKomisiSEV.trnoxxColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtKomisiSEVRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKomisiSEVRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtKomisiSEVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtKomisiSEVRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtMasukDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtMasuk"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipe
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property norefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoref
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfrom
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property toColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property colliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolli
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_bornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_born
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_berlakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_berlaku
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_aktifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_aktif
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property snColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoxxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrnoxx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nosjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnosj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property produk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduk1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jenis_srnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis_srn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jamtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjamt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property reftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreft
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtMasukRow
            Get
                Return CType(Me.Rows(index),DtMasukRow)
            End Get
        End Property

        Public Event DtMasukRowChanging As DtMasukRowChangeEventHandler

        Public Event DtMasukRowChanged As DtMasukRowChangeEventHandler

    End Class

    Partial Public Class DtMasukRow
        Inherits Global.System.Data.DataRow

        Private tableDtMasuk As DtMasukDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtMasuk = CType(Me.Table,DtMasukDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trno() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.trnoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.trnoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.trdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.tipeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipe' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.tipeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noref() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.norefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noref' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.norefColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property from() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.fromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'from' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.fromColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _to() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.toColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '_to' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.toColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.remarksColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.productColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.productColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.colliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colli' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.colliColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.qtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_born() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.dt_bornColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_born' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.dt_bornColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_berlaku() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.dt_berlakuColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_berlaku' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.dt_berlakuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_aktif() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.dt_aktifColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_aktif' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.dt_aktifColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.snColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sn' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.snColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trnoxx() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.trnoxxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trnoxx' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.trnoxxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nosj() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.nosjColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nosj' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.nosjColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property produk1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.produk1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'produk1' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.produk1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property jenis_srn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.jenis_srnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis_srn' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.jenis_srnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property jamt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.jamtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jamt' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.jamtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reft() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasuk.reftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'reft' in table 'DtMasuk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasuk.reftColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.trnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoNull()
            Me(Me.tableDtMasuk.trnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtMasuk.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipeNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.tipeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipeNull()
            Me(Me.tableDtMasuk.tipeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnorefNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.norefColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnorefNull()
            Me(Me.tableDtMasuk.norefColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfromNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.fromColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfromNull()
            Me(Me.tableDtMasuk.fromColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_toNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.toColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_toNull()
            Me(Me.tableDtMasuk.toColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.remarksColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDtMasuk.remarksColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.productColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductNull()
            Me(Me.tableDtMasuk.productColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.colliColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliNull()
            Me(Me.tableDtMasuk.colliColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableDtMasuk.qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_bornNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.dt_bornColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_bornNull()
            Me(Me.tableDtMasuk.dt_bornColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_berlakuNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.dt_berlakuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_berlakuNull()
            Me(Me.tableDtMasuk.dt_berlakuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_aktifNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.dt_aktifColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_aktifNull()
            Me(Me.tableDtMasuk.dt_aktifColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssnNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.snColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsnNull()
            Me(Me.tableDtMasuk.snColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoxxNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.trnoxxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoxxNull()
            Me(Me.tableDtMasuk.trnoxxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnosjNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.nosjColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnosjNull()
            Me(Me.tableDtMasuk.nosjColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isproduk1Null() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.produk1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setproduk1Null()
            Me(Me.tableDtMasuk.produk1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjenis_srnNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.jenis_srnColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjenis_srnNull()
            Me(Me.tableDtMasuk.jenis_srnColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjamtNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.jamtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjamtNull()
            Me(Me.tableDtMasuk.jamtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreftNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.reftColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreftNull()
            Me(Me.tableDtMasuk.reftColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtMasukRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtMasukRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtMasukRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtMasukRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtMasukSevRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtMasukSev = CType(Me.Table,DtMasukSevDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trno() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.trnoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.trnoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.trdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.tipeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipe' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.tipeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property from() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.fromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'from' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.fromColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noref() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.norefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noref' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.norefColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarks' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.remarksColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property topup_tgl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.topup_tglColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'topup_tgl' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.topup_tglColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property topup_jam() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.topup_jamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'topup_jam' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.topup_jamColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property topup_jlh() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.topup_jlhColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'topup_jlh' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.topup_jlhColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property msisdn_dari() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.msisdn_dariColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msisdn_dari' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.msisdn_dariColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property msisdn_ke() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.msisdn_keColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msisdn_ke' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.msisdn_keColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trnoxx() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.trnoxxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trnoxx' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.trnoxxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noref1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMasukSev.noref1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noref1' in table 'DtMasukSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMasukSev.noref1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.trnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoNull()
            Me(Me.tableDtMasukSev.trnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtMasukSev.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipeNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.tipeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipeNull()
            Me(Me.tableDtMasukSev.tipeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfromNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.fromColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfromNull()
            Me(Me.tableDtMasukSev.fromColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnorefNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.norefColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnorefNull()
            Me(Me.tableDtMasukSev.norefColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.remarksColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDtMasukSev.remarksColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_tglNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.topup_tglColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_tglNull()
            Me(Me.tableDtMasukSev.topup_tglColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_jamNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.topup_jamColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_jamNull()
            Me(Me.tableDtMasukSev.topup_jamColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istopup_jlhNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.topup_jlhColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settopup_jlhNull()
            Me(Me.tableDtMasukSev.topup_jlhColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismsisdn_dariNull() As Boolean
            Return Me.IsNull(Me.tableDtMasukSev.msisdn_dariColumn)
        End Function

    End Class

    Public Class DtMasukSevRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtMasukSevRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtMasukSevRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtMasukSevRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtSADataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSA"
            Me.BeginInit
            Me.InitClass
            ' FrmSAPrint writes the product's code (product1) after trnoxx, at 13.
            Me.Columns.Add("product1", GetType(String)).SetOrdinal(13)
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property colliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolli
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property locationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlocation
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_bornColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_born
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_berlakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_berlaku
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dt_aktifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_aktif
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property snColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trnoxxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrnoxx
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property isiseriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisiseri
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSARow
            Get
                Return CType(Me.Rows(index),DtSARow)
            End Get
        End Property

        Public Event DtSARowChanging As DtSARowChangeEventHandler

    End Class

    Partial Public Class DtSARow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_born() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.dt_bornColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_born' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.dt_bornColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_berlaku() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.dt_berlakuColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_berlaku' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.dt_berlakuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dt_aktif() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.dt_aktifColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_aktif' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.dt_aktifColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.snColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sn' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.snColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trnoxx() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.trnoxxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trnoxx' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.trnoxxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property isiseri() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtSA.isiseriColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isiseri' in table 'DtSA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSA.isiseriColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.trnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoNull()
            Me(Me.tableDtSA.trnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtSA.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremarksNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.remarksColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremarksNull()
            Me(Me.tableDtSA.remarksColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.productColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductNull()
            Me(Me.tableDtSA.productColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.colliColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliNull()
            Me(Me.tableDtSA.colliColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspriceNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.priceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpriceNull()
            Me(Me.tableDtSA.priceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslocationNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.locationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlocationNull()
            Me(Me.tableDtSA.locationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableDtSA.qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_bornNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.dt_bornColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_bornNull()
            Me(Me.tableDtSA.dt_bornColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_berlakuNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.dt_berlakuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_berlakuNull()
            Me(Me.tableDtSA.dt_berlakuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdt_aktifNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.dt_aktifColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdt_aktifNull()
            Me(Me.tableDtSA.dt_aktifColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssnNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.snColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsnNull()
            Me(Me.tableDtSA.snColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoxxNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.trnoxxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoxxNull()
            Me(Me.tableDtSA.trnoxxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsisiseriNull() As Boolean
            Return Me.IsNull(Me.tableDtSA.isiseriColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetisiseriNull()
            Me(Me.tableDtSA.isiseriColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtSARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSARow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSARow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtSOPRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSOP = CType(Me.Table,DtSOPDataTable)
        End Sub

    End Class

    Public Class DtSOPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSOPRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSOPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSOPRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
