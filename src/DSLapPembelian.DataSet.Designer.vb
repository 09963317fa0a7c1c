Option Strict Off
Option Explicit On

' The parts of the typed dataset DSLapPembelian that none of its other Designer files hold: the dataset's own
' constructor, tables and InitClass, the row-change delegates and event classes, and the table and row
' members missing from the other parts, written in the TypedDataSetGenerator style of its neighbours.
Partial Public Class DSLapPembelian
    Inherits Global.System.Data.DataSet

    Private tableDtDepositSP As DtDepositSPDataTable

    Private tableDtDepositVch As DtDepositVchDataTable

    Private tableDtOutSPO As DtOutSPODataTable

    Private tableDtRekapBeli As DtRekapBeliDataTable

    Private tablePembelian As PembelianDataTable

    Private tablePembelianSEV As PembelianSEVDataTable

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
    Public ReadOnly Property DtDepositSP() As DtDepositSPDataTable
        Get
            Return Me.tableDtDepositSP
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtDepositVch() As DtDepositVchDataTable
        Get
            Return Me.tableDtDepositVch
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtOutSPO() As DtOutSPODataTable
        Get
            Return Me.tableDtOutSPO
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtRekapBeli() As DtRekapBeliDataTable
        Get
            Return Me.tableDtRekapBeli
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Pembelian() As PembelianDataTable
        Get
            Return Me.tablePembelian
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property PembelianSEV() As PembelianSEVDataTable
        Get
            Return Me.tablePembelianSEV
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSLapPembelian = CType(MyBase.Clone,DSLapPembelian)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtDepositSP = CType(MyBase.Tables("DtDepositSP"),DtDepositSPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtDepositSP) Is Nothing) Then
                Me.tableDtDepositSP.InitVars
            End If
        End If
        Me.tableDtDepositVch = CType(MyBase.Tables("DtDepositVch"),DtDepositVchDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtDepositVch) Is Nothing) Then
                Me.tableDtDepositVch.InitVars
            End If
        End If
        Me.tableDtOutSPO = CType(MyBase.Tables("DtOutSPO"),DtOutSPODataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtOutSPO) Is Nothing) Then
                Me.tableDtOutSPO.InitVars
            End If
        End If
        Me.tableDtRekapBeli = CType(MyBase.Tables("DtRekapBeli"),DtRekapBeliDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtRekapBeli) Is Nothing) Then
                Me.tableDtRekapBeli.InitVars
            End If
        End If
        Me.tablePembelian = CType(MyBase.Tables("Pembelian"),PembelianDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePembelian) Is Nothing) Then
                Me.tablePembelian.InitVars
            End If
        End If
        Me.tablePembelianSEV = CType(MyBase.Tables("PembelianSEV"),PembelianSEVDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePembelianSEV) Is Nothing) Then
                Me.tablePembelianSEV.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSLapPembelian"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSLapPembelian.xsd"
        Me.EnforceConstraints = True
        Me.tableDtDepositSP = New DtDepositSPDataTable()
        MyBase.Tables.Add(Me.tableDtDepositSP)
        Me.tableDtDepositVch = New DtDepositVchDataTable()
        MyBase.Tables.Add(Me.tableDtDepositVch)
        Me.tableDtOutSPO = New DtOutSPODataTable()
        MyBase.Tables.Add(Me.tableDtOutSPO)
        Me.tableDtRekapBeli = New DtRekapBeliDataTable()
        MyBase.Tables.Add(Me.tableDtRekapBeli)
        Me.tablePembelian = New PembelianDataTable()
        MyBase.Tables.Add(Me.tablePembelian)
        Me.tablePembelianSEV = New PembelianSEVDataTable()
        MyBase.Tables.Add(Me.tablePembelianSEV)
    End Sub

    Public Delegate Sub DtDepositSPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtDepositSPRowChangeEvent)

    Public Delegate Sub DtDepositVchRowChangeEventHandler(ByVal sender As Object, ByVal e As DtDepositVchRowChangeEvent)

    Public Delegate Sub DtOutSPORowChangeEventHandler(ByVal sender As Object, ByVal e As DtOutSPORowChangeEvent)

    Public Delegate Sub DtRekapBeliRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapBeliRowChangeEvent)

    Public Delegate Sub PembelianRowChangeEventHandler(ByVal sender As Object, ByVal e As PembelianRowChangeEvent)

    Public Delegate Sub PembelianSEVRowChangeEventHandler(ByVal sender As Object, ByVal e As PembelianSEVRowChangeEvent)

    Partial Public Class DtDepositSPDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiod = MyBase.Columns("period")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnsa = MyBase.Columns("sa")
            Me.columni_qty = MyBase.Columns("i_qty")
            Me.columni_rp = MyBase.Columns("i_rp")
            Me.columnm_qty = MyBase.Columns("m_qty")
            Me.columnm_rp = MyBase.Columns("m_rp")
            Me.columnso_qty = MyBase.Columns("so_qty")
            Me.columnso_rp = MyBase.Columns("so_rp")
            Me.columnsev_qty = MyBase.Columns("sev_qty")
            Me.columnsev_rp = MyBase.Columns("sev_rp")
            Me.columnkebutuhan = MyBase.Columns("kebutuhan")
            Me.columnpembayaran = MyBase.Columns("pembayaran")
            Me.column1i_qty = MyBase.Columns("1i_qty")
            Me.column1i_rp = MyBase.Columns("1i_rp")
            Me.column1m_qty = MyBase.Columns("1m_qty")
            Me.column1m_rp = MyBase.Columns("1m_rp")
            Me.column1so_qty = MyBase.Columns("1so_qty")
            Me.column1so_rp = MyBase.Columns("1so_rp")
            Me.column1sev_qty = MyBase.Columns("1sev_qty")
            Me.column1sev_rp = MyBase.Columns("1sev_rp")
            Me.columngroup = MyBase.Columns("group")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnperiod = New Global.System.Data.DataColumn("period", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiod)
            Me.columncabang = New Global.System.Data.DataColumn("cabang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncabang)
            Me.columnsa = New Global.System.Data.DataColumn("sa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsa)
            Me.columni_qty = New Global.System.Data.DataColumn("i_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni_qty)
            Me.columni_rp = New Global.System.Data.DataColumn("i_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columni_rp)
            Me.columnm_qty = New Global.System.Data.DataColumn("m_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_qty)
            Me.columnm_rp = New Global.System.Data.DataColumn("m_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_rp)
            Me.columnso_qty = New Global.System.Data.DataColumn("so_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso_qty)
            Me.columnso_rp = New Global.System.Data.DataColumn("so_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnso_rp)
            Me.columnsev_qty = New Global.System.Data.DataColumn("sev_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_qty)
            Me.columnsev_rp = New Global.System.Data.DataColumn("sev_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev_rp)
            Me.columnkebutuhan = New Global.System.Data.DataColumn("kebutuhan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkebutuhan)
            Me.columnpembayaran = New Global.System.Data.DataColumn("pembayaran", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpembayaran)
            Me.column1i_qty = New Global.System.Data.DataColumn("1i_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1i_qty)
            Me.column1i_rp = New Global.System.Data.DataColumn("1i_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1i_rp)
            Me.column1m_qty = New Global.System.Data.DataColumn("1m_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1m_qty)
            Me.column1m_rp = New Global.System.Data.DataColumn("1m_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1m_rp)
            Me.column1so_qty = New Global.System.Data.DataColumn("1so_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1so_qty)
            Me.column1so_rp = New Global.System.Data.DataColumn("1so_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1so_rp)
            Me.column1sev_qty = New Global.System.Data.DataColumn("1sev_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1sev_qty)
            Me.column1sev_rp = New Global.System.Data.DataColumn("1sev_rp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1sev_rp)
            Me.columngroup = New Global.System.Data.DataColumn("group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngroup)
            For Each col As Global.System.Data.DataColumn In MyBase.Columns
                If col.DataType Is GetType(Decimal) Then col.DefaultValue = CType(0,Decimal)
            Next
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDtDepositSPRow() As DtDepositSPRow
            Return CType(Me.NewRow,DtDepositSPRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtDepositSPRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtDepositSPRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DtDepositSPRowChangedEvent) Is Nothing) Then
                RaiseEvent DtDepositSPRowChanged(Me, New DtDepositSPRowChangeEvent(CType(e.Row,DtDepositSPRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DtDepositSPRowChangingEvent) Is Nothing) Then
                RaiseEvent DtDepositSPRowChanging(Me, New DtDepositSPRowChangeEvent(CType(e.Row,DtDepositSPRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DtDepositSPRowDeletedEvent) Is Nothing) Then
                RaiseEvent DtDepositSPRowDeleted(Me, New DtDepositSPRowChangeEvent(CType(e.Row,DtDepositSPRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DtDepositSPRowDeletingEvent) Is Nothing) Then
                RaiseEvent DtDepositSPRowDeleting(Me, New DtDepositSPRowChangeEvent(CType(e.Row,DtDepositSPRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDtDepositSPRow(ByVal row As DtDepositSPRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtDepositSPRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1i_rpNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1i_rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1i_rpNull()
            Me(Me.tableDtDepositSP._1i_rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1m_qtyNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1m_qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1m_qtyNull()
            Me(Me.tableDtDepositSP._1m_qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1m_rpNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1m_rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1m_rpNull()
            Me(Me.tableDtDepositSP._1m_rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1so_qtyNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1so_qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1so_qtyNull()
            Me(Me.tableDtDepositSP._1so_qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1so_rpNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1so_rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1so_rpNull()
            Me(Me.tableDtDepositSP._1so_rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1sev_qtyNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1sev_qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1sev_qtyNull()
            Me(Me.tableDtDepositSP._1sev_qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_1sev_rpNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP._1sev_rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_1sev_rpNull()
            Me(Me.tableDtDepositSP._1sev_rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgroupNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositSP.groupColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgroupNull()
            Me(Me.tableDtDepositSP.groupColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtDepositSPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtDepositSPRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtDepositSPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtDepositSPRow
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

    Partial Public Class DtDepositVchRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtDepositVch = CType(Me.Table,DtDepositVchDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.companyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property period() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.periodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'period' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.periodColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cabang() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.cabangColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cabang' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.cabangColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property no_po() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.no_poColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'no_po' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.no_poColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tgl_po() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.tgl_poColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl_po' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.tgl_poColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dpst_po() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.Dpst_poColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dpst_po' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.Dpst_poColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property no_byr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.no_byrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'no_byr' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.no_byrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tgl_byr() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.tgl_byrColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl_byr' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.tgl_byrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dpst_byr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.dpst_byrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dpst_byr' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.dpst_byrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property terima_no() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.terima_noColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'terima_no' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.terima_noColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property terima_tgl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.terima_tglColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'terima_tgl' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.terima_tglColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property terima_rp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.terima_rpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'terima_rp' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.terima_rpColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hide_po() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDtDepositVch.hide_poColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hide_po' in table 'DtDepositVch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtDepositVch.hide_poColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscompanyNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.companyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcompanyNull()
            Me(Me.tableDtDepositVch.companyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsperiodNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.periodColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetperiodNull()
            Me(Me.tableDtDepositVch.periodColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscabangNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.cabangColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcabangNull()
            Me(Me.tableDtDepositVch.cabangColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isno_poNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.no_poColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setno_poNull()
            Me(Me.tableDtDepositVch.no_poColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istgl_poNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.tgl_poColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settgl_poNull()
            Me(Me.tableDtDepositVch.tgl_poColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDpst_poNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.Dpst_poColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDpst_poNull()
            Me(Me.tableDtDepositVch.Dpst_poColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isno_byrNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.no_byrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setno_byrNull()
            Me(Me.tableDtDepositVch.no_byrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istgl_byrNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.tgl_byrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settgl_byrNull()
            Me(Me.tableDtDepositVch.tgl_byrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdpst_byrNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.dpst_byrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdpst_byrNull()
            Me(Me.tableDtDepositVch.dpst_byrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isterima_noNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.terima_noColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setterima_noNull()
            Me(Me.tableDtDepositVch.terima_noColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isterima_tglNull() As Boolean
            Return Me.IsNull(Me.tableDtDepositVch.terima_tglColumn)
        End Function

    End Class

    Public Class DtDepositVchRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtDepositVchRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtDepositVchRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtDepositVchRow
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

    Partial Public Class DtOutSPODataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtOutSPO"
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
        Public ReadOnly Property com_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property com_addrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_addr
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property com_phColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_ph
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property com_faxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_fax
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property po1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpo1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property supplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsupplier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property returColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnretur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dtdelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtdel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtOutSPORow
            Get
                Return CType(Me.Rows(index),DtOutSPORow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDtOutSPORow(ByVal row As DtOutSPORow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDtOutSPORow(ByVal com_name As String, ByVal com_addr As String, ByVal com_ph As String, ByVal com_fax As String, ByVal po As String, ByVal po1 As Integer, ByVal trdate As Date, ByVal supplier As String, ByVal produk As String, ByVal nama As String, ByVal qty As Decimal, ByVal del As Decimal, ByVal retur As Decimal, ByVal dtdel As Date, ByVal price As Decimal) As DtOutSPORow
            Dim rowDtOutSPORow As DtOutSPORow = CType(Me.NewRow,DtOutSPORow)
            Dim columnValuesArray() As Object = New Object() {com_name, com_addr, com_ph, com_fax, po, po1, trdate, supplier, produk, nama, qty, del, retur, dtdel, price}
            rowDtOutSPORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtOutSPORow)
            Return rowDtOutSPORow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtOutSPODataTable = CType(MyBase.Clone,DtOutSPODataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtOutSPODataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncom_name = MyBase.Columns("com_name")
            Me.columncom_addr = MyBase.Columns("com_addr")
            Me.columncom_ph = MyBase.Columns("com_ph")
            Me.columncom_fax = MyBase.Columns("com_fax")
            Me.columnpo = MyBase.Columns("po")
            Me.columnpo1 = MyBase.Columns("po1")
            Me.columntrdate = MyBase.Columns("trdate")
            Me.columnsupplier = MyBase.Columns("supplier")
            Me.columnproduk = MyBase.Columns("produk")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnqty = MyBase.Columns("qty")
            Me.columndel = MyBase.Columns("del")
            Me.columnretur = MyBase.Columns("retur")
            Me.columndtdel = MyBase.Columns("dtdel")
            Me.columnprice = MyBase.Columns("price")
        End Sub

    End Class

    Partial Public Class DtOutSPORow
        Inherits Global.System.Data.DataRow

        Private tableDtOutSPO As DtOutSPODataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtOutSPO = CType(Me.Table,DtOutSPODataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.com_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'com_name' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.com_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_addr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.com_addrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'com_addr' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.com_addrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_ph() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.com_phColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'com_ph' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.com_phColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property com_fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.com_faxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'com_fax' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.com_faxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property po() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.poColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'po' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.poColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property po1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.po1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'po1' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.po1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.trdateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property supplier() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.supplierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'supplier' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.supplierColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property produk() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.produkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'produk' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.produkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.namaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.qtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.delColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.delColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property retur() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.returColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'retur' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.returColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtdel() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.dtdelColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtdel' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.dtdelColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtOutSPO.priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price' in table 'DtOutSPO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtOutSPO.priceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscom_nameNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.com_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcom_nameNull()
            Me(Me.tableDtOutSPO.com_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscom_addrNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.com_addrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcom_addrNull()
            Me(Me.tableDtOutSPO.com_addrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscom_phNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.com_phColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcom_phNull()
            Me(Me.tableDtOutSPO.com_phColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscom_faxNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.com_faxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcom_faxNull()
            Me(Me.tableDtOutSPO.com_faxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspoNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.poColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpoNull()
            Me(Me.tableDtOutSPO.poColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispo1Null() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.po1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpo1Null()
            Me(Me.tableDtOutSPO.po1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstrdateNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.trdateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettrdateNull()
            Me(Me.tableDtOutSPO.trdateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssupplierNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.supplierColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsupplierNull()
            Me(Me.tableDtOutSPO.supplierColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprodukNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprodukNull()
            Me(Me.tableDtOutSPO.produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnamaNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.namaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnamaNull()
            Me(Me.tableDtOutSPO.namaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqtyNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.qtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqtyNull()
            Me(Me.tableDtOutSPO.qtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.delColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tableDtOutSPO.delColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreturNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.returColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreturNull()
            Me(Me.tableDtOutSPO.returColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdtdelNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.dtdelColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdtdelNull()
            Me(Me.tableDtOutSPO.dtdelColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspriceNull() As Boolean
            Return Me.IsNull(Me.tableDtOutSPO.priceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpriceNull()
            Me(Me.tableDtOutSPO.priceColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtOutSPORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtOutSPORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtOutSPORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtOutSPORow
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

    Partial Public Class DtRekapBeliDataTable
        Private columncompany As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columncabang As Global.System.Data.DataColumn

        Private columngroup As Global.System.Data.DataColumn

        Private columnnopo As Global.System.Data.DataColumn

        Private columnnosj As Global.System.Data.DataColumn

        Private columnnosrn As Global.System.Data.DataColumn

        Private columntglpo As Global.System.Data.DataColumn

        Private columntglsj As Global.System.Data.DataColumn

        Private column1produk As Global.System.Data.DataColumn

        Private column1unit As Global.System.Data.DataColumn

        Private column1rp As Global.System.Data.DataColumn

        Private column2produk As Global.System.Data.DataColumn

        Private column2unit As Global.System.Data.DataColumn

        Private column2rp As Global.System.Data.DataColumn

        Private column3produk As Global.System.Data.DataColumn

        Private column3unit As Global.System.Data.DataColumn

        Private column3rp As Global.System.Data.DataColumn

        Private column4produk As Global.System.Data.DataColumn

        Private column4unit As Global.System.Data.DataColumn

        Private column4rp As Global.System.Data.DataColumn

        Private column5produk As Global.System.Data.DataColumn

        Private column5unit As Global.System.Data.DataColumn

        Private column5rp As Global.System.Data.DataColumn

        Private column6produk As Global.System.Data.DataColumn

        Private column6unit As Global.System.Data.DataColumn

        Private column6rp As Global.System.Data.DataColumn

        Private column7produk As Global.System.Data.DataColumn

        Private column7unit As Global.System.Data.DataColumn

        Private column7rp As Global.System.Data.DataColumn

        Private column8produk As Global.System.Data.DataColumn

        Private column8unit As Global.System.Data.DataColumn

        Private column8rp As Global.System.Data.DataColumn

        Private column9produk As Global.System.Data.DataColumn

        Private column9unit As Global.System.Data.DataColumn

        Private column9rp As Global.System.Data.DataColumn

        Private column10produk As Global.System.Data.DataColumn

        Private column10unit As Global.System.Data.DataColumn

        Private column10rp As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtRekapBeli"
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
        Public ReadOnly Property groupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngroup
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nopoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnopo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nosjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnosj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nosrnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnosrn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tglpoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglpo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tglsjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglsj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _1produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column1produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _1unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column1unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _1rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column1rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column4produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column4unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column4rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _6produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column6produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _6unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column6unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _6rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column6rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column7produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column7unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column7rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10produk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10unitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10unit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10rpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10rp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DtRekapBeliRow
            Get
                Return CType(Me.Rows(index),DtRekapBeliRow)
            End Get
        End Property

        Public Event DtRekapBeliRowChanging As DtRekapBeliRowChangeEventHandler

        Public Event DtRekapBeliRowChanged As DtRekapBeliRowChangeEventHandler

        Public Event DtRekapBeliRowDeleting As DtRekapBeliRowChangeEventHandler

        Public Event DtRekapBeliRowDeleted As DtRekapBeliRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDtRekapBeliRow(ByVal row As DtRekapBeliRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDtRekapBeliRow(ByVal company As String, ByVal periode As String, ByVal cabang As String, ByVal group As String, ByVal nopo As String, ByVal nosj As String, ByVal nosrn As String, ByVal tglpo As Date, ByVal tglsj As Date, ByVal _1produk As String, ByVal _1unit As Decimal, ByVal _1rp As Decimal, ByVal _2produk As String, ByVal _2unit As Decimal, ByVal _2rp As Decimal, ByVal _3produk As String, ByVal _3unit As Decimal, ByVal _3rp As Decimal, ByVal _4produk As String, ByVal _4unit As Decimal, ByVal _4rp As Decimal, ByVal _5produk As String, ByVal _5unit As Decimal, ByVal _5rp As Decimal, ByVal _6produk As String, ByVal _6unit As Decimal, ByVal _6rp As Decimal, ByVal _7produk As String, ByVal _7unit As Decimal, ByVal _7rp As Decimal, ByVal _8produk As String, ByVal _8unit As Decimal, ByVal _8rp As Decimal, ByVal _9produk As String, ByVal _9unit As Decimal, ByVal _9rp As Decimal, ByVal _10produk As String, ByVal _10unit As Decimal, ByVal _10rp As Decimal) As DtRekapBeliRow
            Dim rowDtRekapBeliRow As DtRekapBeliRow = CType(Me.NewRow,DtRekapBeliRow)
            Dim columnValuesArray() As Object = New Object() {company, periode, cabang, group, nopo, nosj, nosrn, tglpo, tglsj, _1produk, _1unit, _1rp, _2produk, _2unit, _2rp, _3produk, _3unit, _3rp, _4produk, _4unit, _4rp, _5produk, _5unit, _5rp, _6produk, _6unit, _6rp, _7produk, _7unit, _7rp, _8produk, _8unit, _8rp, _9produk, _9unit, _9rp, _10produk, _10unit, _10rp}
            rowDtRekapBeliRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDtRekapBeliRow)
            Return rowDtRekapBeliRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtRekapBeliDataTable = CType(MyBase.Clone,DtRekapBeliDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtRekapBeliDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columngroup = MyBase.Columns("group")
            Me.columnnopo = MyBase.Columns("nopo")
            Me.columnnosj = MyBase.Columns("nosj")
            Me.columnnosrn = MyBase.Columns("nosrn")
            Me.columntglpo = MyBase.Columns("tglpo")
            Me.columntglsj = MyBase.Columns("tglsj")
            Me.column1produk = MyBase.Columns("1produk")
            Me.column1unit = MyBase.Columns("1unit")
            Me.column1rp = MyBase.Columns("1rp")
            Me.column2produk = MyBase.Columns("2produk")
            Me.column2unit = MyBase.Columns("2unit")
            Me.column2rp = MyBase.Columns("2rp")
            Me.column3produk = MyBase.Columns("3produk")
            Me.column3unit = MyBase.Columns("3unit")
            Me.column3rp = MyBase.Columns("3rp")
            Me.column4produk = MyBase.Columns("4produk")
            Me.column4unit = MyBase.Columns("4unit")
            Me.column4rp = MyBase.Columns("4rp")
            Me.column5produk = MyBase.Columns("5produk")
            Me.column5unit = MyBase.Columns("5unit")
            Me.column5rp = MyBase.Columns("5rp")
            Me.column6produk = MyBase.Columns("6produk")
            Me.column6unit = MyBase.Columns("6unit")
            Me.column6rp = MyBase.Columns("6rp")
            Me.column7produk = MyBase.Columns("7produk")
            Me.column7unit = MyBase.Columns("7unit")
            Me.column7rp = MyBase.Columns("7rp")
            Me.column8produk = MyBase.Columns("8produk")
            Me.column8unit = MyBase.Columns("8unit")
            Me.column8rp = MyBase.Columns("8rp")
            Me.column9produk = MyBase.Columns("9produk")
            Me.column9unit = MyBase.Columns("9unit")
            Me.column9rp = MyBase.Columns("9rp")
            Me.column10produk = MyBase.Columns("10produk")
            Me.column10unit = MyBase.Columns("10unit")
            Me.column10rp = MyBase.Columns("10rp")
        End Sub

    End Class

    Partial Public Class DtRekapBeliRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_4rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._4rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_4rpNull()
            Me(Me.tableDtRekapBeli._4rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_5produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._5produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_5produkNull()
            Me(Me.tableDtRekapBeli._5produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_5unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._5unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_5unitNull()
            Me(Me.tableDtRekapBeli._5unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_5rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._5rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_5rpNull()
            Me(Me.tableDtRekapBeli._5rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_6produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._6produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_6produkNull()
            Me(Me.tableDtRekapBeli._6produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_6unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._6unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_6unitNull()
            Me(Me.tableDtRekapBeli._6unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_6rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._6rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_6rpNull()
            Me(Me.tableDtRekapBeli._6rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_7produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._7produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_7produkNull()
            Me(Me.tableDtRekapBeli._7produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_7unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._7unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_7unitNull()
            Me(Me.tableDtRekapBeli._7unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_7rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._7rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_7rpNull()
            Me(Me.tableDtRekapBeli._7rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_8produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._8produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_8produkNull()
            Me(Me.tableDtRekapBeli._8produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_8unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._8unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_8unitNull()
            Me(Me.tableDtRekapBeli._8unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_8rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._8rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_8rpNull()
            Me(Me.tableDtRekapBeli._8rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_9produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._9produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_9produkNull()
            Me(Me.tableDtRekapBeli._9produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_9unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._9unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_9unitNull()
            Me(Me.tableDtRekapBeli._9unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_9rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._9rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_9rpNull()
            Me(Me.tableDtRekapBeli._9rpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_10produkNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._10produkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_10produkNull()
            Me(Me.tableDtRekapBeli._10produkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_10unitNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._10unitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_10unitNull()
            Me(Me.tableDtRekapBeli._10unitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_10rpNull() As Boolean
            Return Me.IsNull(Me.tableDtRekapBeli._10rpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_10rpNull()
            Me(Me.tableDtRekapBeli._10rpColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Public Class DtRekapBeliRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRekapBeliRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRekapBeliRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtRekapBeliRow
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

    Partial Public Class PembelianDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Pembelian"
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
        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nmproductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmproduct
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property hrgmodalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhrgmodal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property no_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_po
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property discColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property toColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property to_MSISDNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_MSISDN
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noposupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoposup
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tujuanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntujuan
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PembelianRow
            Get
                Return CType(Me.Rows(index),PembelianRow)
            End Get
        End Property

        Public Event PembelianRowChanging As PembelianRowChangeEventHandler

        Public Event PembelianRowChanged As PembelianRowChangeEventHandler

        Public Event PembelianRowDeleting As PembelianRowChangeEventHandler

        Public Event PembelianRowDeleted As PembelianRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPembelianRow(ByVal row As PembelianRow)
            Me.Rows.Add(row)
        End Sub

    End Class

    Public Class PembelianRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PembelianRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PembelianRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PembelianRow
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

    Partial Public Class PembelianSEVDataTable
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PembelianSEVRowDeletedEvent) Is Nothing) Then
                RaiseEvent PembelianSEVRowDeleted(Me, New PembelianSEVRowChangeEvent(CType(e.Row,PembelianSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PembelianSEVRowDeletingEvent) Is Nothing) Then
                RaiseEvent PembelianSEVRowDeleting(Me, New PembelianSEVRowChangeEvent(CType(e.Row,PembelianSEVRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePembelianSEVRow(ByVal row As PembelianSEVRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class PembelianSEVRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PembelianSEVRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PembelianSEVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PembelianSEVRow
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
