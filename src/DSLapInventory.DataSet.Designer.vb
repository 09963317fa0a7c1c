Option Strict Off
Option Explicit On

' The parts of the typed dataset DSLapInventory that none of its other Designer files hold: the dataset's own
' constructor, tables and InitClass, the row-change delegates and event classes, and the table and row
' members missing from the other parts, written in the TypedDataSetGenerator style of its neighbours.
Partial Public Class DSLapInventory
    Inherits Global.System.Data.DataSet

    Private tableDtMasuk As DtMasukDataTable

    Private tableDtPersediaanDetail As DtPersediaanDetailDataTable

    Private tableDtPersediaanGlobal As DtPersediaanGlobalDataTable

    Private tableDtPersediaanSev As DtPersediaanSevDataTable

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
    Public ReadOnly Property DtMasuk() As DtMasukDataTable
        Get
            Return Me.tableDtMasuk
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtPersediaanDetail() As DtPersediaanDetailDataTable
        Get
            Return Me.tableDtPersediaanDetail
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtPersediaanGlobal() As DtPersediaanGlobalDataTable
        Get
            Return Me.tableDtPersediaanGlobal
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtPersediaanSev() As DtPersediaanSevDataTable
        Get
            Return Me.tableDtPersediaanSev
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSLapInventory = CType(MyBase.Clone,DSLapInventory)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtMasuk = CType(MyBase.Tables("DtMasuk"),DtMasukDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtMasuk) Is Nothing) Then
                Me.tableDtMasuk.InitVars
            End If
        End If
        Me.tableDtPersediaanDetail = CType(MyBase.Tables("DtPersediaanDetail"),DtPersediaanDetailDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtPersediaanDetail) Is Nothing) Then
                Me.tableDtPersediaanDetail.InitVars
            End If
        End If
        Me.tableDtPersediaanGlobal = CType(MyBase.Tables("DtPersediaanGlobal"),DtPersediaanGlobalDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtPersediaanGlobal) Is Nothing) Then
                Me.tableDtPersediaanGlobal.InitVars
            End If
        End If
        Me.tableDtPersediaanSev = CType(MyBase.Tables("DtPersediaanSev"),DtPersediaanSevDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtPersediaanSev) Is Nothing) Then
                Me.tableDtPersediaanSev.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSLapInventory"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSLapInventory.xsd"
        Me.EnforceConstraints = True
        Me.tableDtMasuk = New DtMasukDataTable()
        MyBase.Tables.Add(Me.tableDtMasuk)
        Me.tableDtPersediaanDetail = New DtPersediaanDetailDataTable()
        MyBase.Tables.Add(Me.tableDtPersediaanDetail)
        Me.tableDtPersediaanGlobal = New DtPersediaanGlobalDataTable()
        MyBase.Tables.Add(Me.tableDtPersediaanGlobal)
        Me.tableDtPersediaanSev = New DtPersediaanSevDataTable()
        MyBase.Tables.Add(Me.tableDtPersediaanSev)
    End Sub

    Public Delegate Sub DtMasukRowChangeEventHandler(ByVal sender As Object, ByVal e As DtMasukRowChangeEvent)

    Public Delegate Sub DtPersediaanDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPersediaanDetailRowChangeEvent)

    Public Delegate Sub DtPersediaanGlobalRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPersediaanGlobalRowChangeEvent)

    Public Delegate Sub DtPersediaanSevRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPersediaanSevRowChangeEvent)

    Partial Public Class DtMasukRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjenisNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.jenisColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjenisNull()
            Me(Me.tableDtMasuk.jenisColumn) = Global.System.Convert.DBNull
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
        Public Function IsnosjNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.nosjColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnosjNull()
            Me(Me.tableDtMasuk.nosjColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdariNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.dariColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdariNull()
            Me(Me.tableDtMasuk.dariColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsposupNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.posupColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetposupNull()
            Me(Me.tableDtMasuk.posupColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprodukNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprodukNull()
            Me(Me.tableDtMasuk.produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduknmNull() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.ProduknmColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduknmNull()
            Me(Me.tableDtMasuk.ProduknmColumn) = Global.System.Convert.DBNull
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
        Public Function Ismsisdn1Null() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.msisdn1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmsisdn1Null()
            Me(Me.tableDtMasuk.msisdn1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismsisdn2Null() As Boolean
            Return Me.IsNull(Me.tableDtMasuk.msisdn2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmsisdn2Null()
            Me(Me.tableDtMasuk.msisdn2Column) = Global.System.Convert.DBNull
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

    Partial Public Class DtPersediaanDetailRow
        Inherits Global.System.Data.DataRow

        Private tableDtPersediaanDetail As DtPersediaanDetailDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtPersediaanDetail = CType(Me.Table,DtPersediaanDetailDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.companyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property periode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.periodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periode' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.periodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cabang() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.cabangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cabang' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.cabangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property jenis_ft() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.jenis_ftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis_ft' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.jenis_ftColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nama_ft() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.nama_ftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama_ft' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.nama_ftColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.trnoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trno_interger() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.trno_intergerColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno_interger' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.trno_intergerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property product() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.productColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.productColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colli() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.colliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colli' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.colliColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.qtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qfop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.qfopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qfop' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.qfopColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty_jual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.qty_jualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty_jual' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.qty_jualColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qop() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.qopColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qop' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.qopColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.trdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.tipeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipe' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.tipeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipekd() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanDetail.tipekdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipekd' in table 'DtPersediaanDetail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanDetail.tipekdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscompanyNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.companyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcompanyNull()
            Me(Me.tableDtPersediaanDetail.companyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsperiodeNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.periodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetperiodeNull()
            Me(Me.tableDtPersediaanDetail.periodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscabangNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.cabangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcabangNull()
            Me(Me.tableDtPersediaanDetail.cabangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjenis_ftNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.jenis_ftColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjenis_ftNull()
            Me(Me.tableDtPersediaanDetail.jenis_ftColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnama_ftNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.nama_ftColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnama_ftNull()
            Me(Me.tableDtPersediaanDetail.nama_ftColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrnoNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.trnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrnoNull()
            Me(Me.tableDtPersediaanDetail.trnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istrno_intergerNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.trno_intergerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settrno_intergerNull()
            Me(Me.tableDtPersediaanDetail.trno_intergerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproductNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.productColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproductNull()
            Me(Me.tableDtPersediaanDetail.productColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.colliColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliNull()
            Me(Me.tableDtPersediaanDetail.colliColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableDtPersediaanDetail.qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqfopNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.qfopColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqfopNull()
            Me(Me.tableDtPersediaanDetail.qfopColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isqty_jualNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.qty_jualColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setqty_jualNull()
            Me(Me.tableDtPersediaanDetail.qty_jualColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqopNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.qopColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqopNull()
            Me(Me.tableDtPersediaanDetail.qopColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtPersediaanDetail.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipeNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.tipeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipeNull()
            Me(Me.tableDtPersediaanDetail.tipeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipekdNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanDetail.tipekdColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipekdNull()
            Me(Me.tableDtPersediaanDetail.tipekdColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtPersediaanDetailRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtPersediaanDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPersediaanDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtPersediaanDetailRow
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

    Partial Public Class DtPersediaanGlobalDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtPersediaanGlobal"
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
        Public ReadOnly Property companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaw
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sawrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsawrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasuk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masukrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasukrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masuk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasuk1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masuk1rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasuk1rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluar
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluarrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluarrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluar1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluar1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluar1rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluar1rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsak
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sakrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsakrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property itemgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemgroup
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property judulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjudul
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property hideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhide
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masuk2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasuk2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property masuk2rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasuk2rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluar2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluar2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keluar2rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeluar2rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtPersediaanGlobalRow
            Get
                Return CType(Me.Rows(index),DtPersediaanGlobalRow)
            End Get
        End Property

        Public Event DtPersediaanGlobalRowChanging As DtPersediaanGlobalRowChangeEventHandler

        Public Event DtPersediaanGlobalRowChanged As DtPersediaanGlobalRowChangeEventHandler

        Public Event DtPersediaanGlobalRowDeleting As DtPersediaanGlobalRowChangeEventHandler

    End Class

    Partial Public Class DtPersediaanGlobalRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetitemgroupNull()
            Me(Me.tableDtPersediaanGlobal.itemgroupColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjudulNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.judulColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjudulNull()
            Me(Me.tableDtPersediaanGlobal.judulColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstglNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.tglColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettglNull()
            Me(Me.tableDtPersediaanGlobal.tglColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IshideNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.hideColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SethideNull()
            Me(Me.tableDtPersediaanGlobal.hideColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismasuk2Null() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.masuk2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmasuk2Null()
            Me(Me.tableDtPersediaanGlobal.masuk2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismasuk2rpNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.masuk2rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmasuk2rpNull()
            Me(Me.tableDtPersediaanGlobal.masuk2rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iskeluar2Null() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.keluar2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setkeluar2Null()
            Me(Me.tableDtPersediaanGlobal.keluar2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iskeluar2rpNull() As Boolean
            Return Me.IsNull(Me.tableDtPersediaanGlobal.keluar2rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setkeluar2rpNull()
            Me(Me.tableDtPersediaanGlobal.keluar2rpColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtPersediaanGlobalRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtPersediaanGlobalRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPersediaanGlobalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtPersediaanGlobalRow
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

    Partial Public Class DtPersediaanSevRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtPersediaanSev = CType(Me.Table,DtPersediaanSevDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtPersediaanSev.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtPersediaanSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtPersediaanSev.companyColumn) = value
            End Set
        End Property

    End Class

    Public Class DtPersediaanSevRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtPersediaanSevRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPersediaanSevRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtPersediaanSevRow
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
