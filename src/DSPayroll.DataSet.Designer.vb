Option Strict Off
Option Explicit On

' The typed dataset DSPayroll's own members and the parts of its tables that none of DSPayroll*.Designer.vb holds, in the style the TypedDataSetGenerator writes.
Partial Public Class DSPayroll
    Inherits Global.System.Data.DataSet

    Private tableDtSlip As DtSlipDataTable

    Private tableDtGaji As DtGajiDataTable

    Private tableDtGajiPajak As DtGajiPajakDataTable

    Private tableDtpph21 As Dtpph21DataTable

    Private tableDtpphI As DtpphIDataTable

    Private tableDtJht As DtJhtDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    Public ReadOnly Property DtSlip() As DtSlipDataTable
        Get
            Return Me.tableDtSlip
        End Get
    End Property

    Public ReadOnly Property DtGaji() As DtGajiDataTable
        Get
            Return Me.tableDtGaji
        End Get
    End Property

    Public ReadOnly Property DtGajiPajak() As DtGajiPajakDataTable
        Get
            Return Me.tableDtGajiPajak
        End Get
    End Property

    Public ReadOnly Property Dtpph21() As Dtpph21DataTable
        Get
            Return Me.tableDtpph21
        End Get
    End Property

    Public ReadOnly Property DtpphI() As DtpphIDataTable
        Get
            Return Me.tableDtpphI
        End Get
    End Property

    Public ReadOnly Property DtJht() As DtJhtDataTable
        Get
            Return Me.tableDtJht
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DSPayroll"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSPayroll.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDtSlip = New DtSlipDataTable()
        MyBase.Tables.Add(Me.tableDtSlip)
        Me.tableDtGaji = New DtGajiDataTable()
        MyBase.Tables.Add(Me.tableDtGaji)
        Me.tableDtGajiPajak = New DtGajiPajakDataTable()
        MyBase.Tables.Add(Me.tableDtGajiPajak)
        Me.tableDtpph21 = New Dtpph21DataTable()
        MyBase.Tables.Add(Me.tableDtpph21)
        Me.tableDtpphI = New DtpphIDataTable()
        MyBase.Tables.Add(Me.tableDtpphI)
        Me.tableDtJht = New DtJhtDataTable()
        MyBase.Tables.Add(Me.tableDtJht)
    End Sub

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property

    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtSlip = CType(MyBase.Tables("DtSlip"),DtSlipDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSlip) Is Nothing) Then
                Me.tableDtSlip.InitVars
            End If
        End If
        Me.tableDtGaji = CType(MyBase.Tables("DtGaji"),DtGajiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtGaji) Is Nothing) Then
                Me.tableDtGaji.InitVars
            End If
        End If
        Me.tableDtGajiPajak = CType(MyBase.Tables("DtGajiPajak"),DtGajiPajakDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtGajiPajak) Is Nothing) Then
                Me.tableDtGajiPajak.InitVars
            End If
        End If
        Me.tableDtpph21 = CType(MyBase.Tables("Dtpph21"),Dtpph21DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtpph21) Is Nothing) Then
                Me.tableDtpph21.InitVars
            End If
        End If
        Me.tableDtpphI = CType(MyBase.Tables("DtpphI"),DtpphIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtpphI) Is Nothing) Then
                Me.tableDtpphI.InitVars
            End If
        End If
        Me.tableDtJht = CType(MyBase.Tables("DtJht"),DtJhtDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtJht) Is Nothing) Then
                Me.tableDtJht.InitVars
            End If
        End If
    End Sub

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSPayroll = CType(MyBase.Clone,DSPayroll)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub DtSlipRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSlipRowChangeEvent)

    Public Delegate Sub DtGajiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtGajiRowChangeEvent)

    Public Delegate Sub DtGajiPajakRowChangeEventHandler(ByVal sender As Object, ByVal e As DtGajiPajakRowChangeEvent)

    Public Delegate Sub Dtpph21RowChangeEventHandler(ByVal sender As Object, ByVal e As Dtpph21RowChangeEvent)

    Public Delegate Sub DtpphIRowChangeEventHandler(ByVal sender As Object, ByVal e As DtpphIRowChangeEvent)

    Public Delegate Sub DtJhtRowChangeEventHandler(ByVal sender As Object, ByVal e As DtJhtRowChangeEvent)

    Partial Public Class DtSlipDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSlip"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany
            End Get
        End Property

        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property cabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncab
            End Get
        End Property

        Public ReadOnly Property jenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis
            End Get
        End Property

    End Class

    Partial Public Class DtSlipRow
        Inherits Global.System.Data.DataRow

        Private tableDtSlip As DtSlipDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSlip = CType(Me.Table,DtSlipDataTable)
        End Sub

        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.companyColumn) = value
            End Set
        End Property

        Public Property periode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.periodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periode' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.periodeColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.namaColumn) = value
            End Set
        End Property

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.nikColumn) = value
            End Set
        End Property

        Public Property cab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.cabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cab' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.cabColumn) = value
            End Set
        End Property

        Public Property jenis() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.jenisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.jenisColumn) = value
            End Set
        End Property

        Public Property ket() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.ketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.ketColumn) = value
            End Set
        End Property

        Public Property total() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.totalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.totalColumn) = value
            End Set
        End Property

        Public Property cdkom() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSlip.cdkomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cdkom' in table 'DtSlip' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSlip.cdkomColumn) = value
            End Set
        End Property

    End Class

    Public Class DtSlipRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSlipRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSlipRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSlipRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtGajiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtGajiRow)

        Private columnbranch As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columntotl_gaji As Global.System.Data.DataColumn

        Private columnkd_komp As Global.System.Data.DataColumn

        Private columnnilai_komp As Global.System.Data.DataColumn

        Private columnfaktor As Global.System.Data.DataColumn

        Public Event DtGajiRowChanging As DtGajiRowChangeEventHandler

        Public Event DtGajiRowChanged As DtGajiRowChangeEventHandler

        Public Event DtGajiRowDeleting As DtGajiRowChangeEventHandler

        Public Event DtGajiRowDeleted As DtGajiRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtGaji"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbranch
            End Get
        End Property

        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property totl_gajiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotl_gaji
            End Get
        End Property

        Public ReadOnly Property kd_kompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkd_komp
            End Get
        End Property

        Public ReadOnly Property nilai_kompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnilai_komp
            End Get
        End Property

        Public ReadOnly Property faktorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfaktor
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtGajiRow
            Get
                Return CType(Me.Rows(index),DtGajiRow)
            End Get
        End Property

        Public Overloads Sub AddDtGajiRow(ByVal row As DtGajiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtGajiDataTable = CType(MyBase.Clone,DtGajiDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtGajiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnbranch = MyBase.Columns("branch")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columndep = MyBase.Columns("dep")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columntotl_gaji = MyBase.Columns("totl_gaji")
            Me.columnkd_komp = MyBase.Columns("kd_komp")
            Me.columnnilai_komp = MyBase.Columns("nilai_komp")
            Me.columnfaktor = MyBase.Columns("faktor")
        End Sub

        Private Sub InitClass()
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranch)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columntotl_gaji = New Global.System.Data.DataColumn("totl_gaji", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotl_gaji)
            Me.columnkd_komp = New Global.System.Data.DataColumn("kd_komp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkd_komp)
            Me.columnnilai_komp = New Global.System.Data.DataColumn("nilai_komp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnilai_komp)
            Me.columnfaktor = New Global.System.Data.DataColumn("faktor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfaktor)
        End Sub

        Public Function NewDtGajiRow() As DtGajiRow
            Return CType(Me.NewRow,DtGajiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtGajiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtGajiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtGajiRowChanged(Me, New DtGajiRowChangeEvent(CType(e.Row,DtGajiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtGajiRowChanging(Me, New DtGajiRowChangeEvent(CType(e.Row,DtGajiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtGajiRowDeleted(Me, New DtGajiRowChangeEvent(CType(e.Row,DtGajiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtGajiRowDeleting(Me, New DtGajiRowChangeEvent(CType(e.Row,DtGajiRow), e.Action))
        End Sub

        Public Sub RemoveDtGajiRow(ByVal row As DtGajiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtGajiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtGajiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtGajiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtGajiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtGajiPajakDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtGajiPajakRow)

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columntgl_masuk As Global.System.Data.DataColumn

        Private columntgl_keluar As Global.System.Data.DataColumn

        Private columnGaji As Global.System.Data.DataColumn

        Private columnTunjangan As Global.System.Data.DataColumn

        Private columnmasa_kerja As Global.System.Data.DataColumn

        Public Event DtGajiPajakRowChanging As DtGajiPajakRowChangeEventHandler

        Public Event DtGajiPajakRowChanged As DtGajiPajakRowChangeEventHandler

        Public Event DtGajiPajakRowDeleting As DtGajiPajakRowChangeEventHandler

        Public Event DtGajiPajakRowDeleted As DtGajiPajakRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtGajiPajak"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property tgl_masukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_masuk
            End Get
        End Property

        Public ReadOnly Property tgl_keluarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_keluar
            End Get
        End Property

        Public ReadOnly Property GajiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaji
            End Get
        End Property

        Public ReadOnly Property TunjanganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTunjangan
            End Get
        End Property

        Public ReadOnly Property masa_kerjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasa_kerja
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtGajiPajakRow
            Get
                Return CType(Me.Rows(index),DtGajiPajakRow)
            End Get
        End Property

        Public Overloads Sub AddDtGajiPajakRow(ByVal row As DtGajiPajakRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtGajiPajakDataTable = CType(MyBase.Clone,DtGajiPajakDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtGajiPajakDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columntgl_masuk = MyBase.Columns("tgl_masuk")
            Me.columntgl_keluar = MyBase.Columns("tgl_keluar")
            Me.columnGaji = MyBase.Columns("Gaji")
            Me.columnTunjangan = MyBase.Columns("Tunjangan")
            Me.columnmasa_kerja = MyBase.Columns("masa_kerja")
        End Sub

        Private Sub InitClass()
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columntgl_masuk = New Global.System.Data.DataColumn("tgl_masuk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_masuk)
            Me.columntgl_keluar = New Global.System.Data.DataColumn("tgl_keluar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_keluar)
            Me.columnGaji = New Global.System.Data.DataColumn("Gaji", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGaji)
            Me.columnTunjangan = New Global.System.Data.DataColumn("Tunjangan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTunjangan)
            Me.columnmasa_kerja = New Global.System.Data.DataColumn("masa_kerja", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasa_kerja)
        End Sub

        Public Function NewDtGajiPajakRow() As DtGajiPajakRow
            Return CType(Me.NewRow,DtGajiPajakRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtGajiPajakRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtGajiPajakRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtGajiPajakRowChanged(Me, New DtGajiPajakRowChangeEvent(CType(e.Row,DtGajiPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtGajiPajakRowChanging(Me, New DtGajiPajakRowChangeEvent(CType(e.Row,DtGajiPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtGajiPajakRowDeleted(Me, New DtGajiPajakRowChangeEvent(CType(e.Row,DtGajiPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtGajiPajakRowDeleting(Me, New DtGajiPajakRowChangeEvent(CType(e.Row,DtGajiPajakRow), e.Action))
        End Sub

        Public Sub RemoveDtGajiPajakRow(ByVal row As DtGajiPajakRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtGajiPajakRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtGajiPajakRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtGajiPajakRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtGajiPajakRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class Dtpph21DataTable
        Inherits Global.System.Data.TypedTableBase(Of Dtpph21Row)

        Private columnbranch As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columnstatus As Global.System.Data.DataColumn

        Private columnnpwp As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columngp As Global.System.Data.DataColumn

        Private columntjg As Global.System.Data.DataColumn

        Private columnpremi As Global.System.Data.DataColumn

        Private columnthr As Global.System.Data.DataColumn

        Private columntpph As Global.System.Data.DataColumn

        Private columntotgj As Global.System.Data.DataColumn

        Private columnpphgj As Global.System.Data.DataColumn

        Private columnpphthr As Global.System.Data.DataColumn

        Private columnpphtot As Global.System.Data.DataColumn

        Private columnnourut As Global.System.Data.DataColumn

        Private columnjabatan As Global.System.Data.DataColumn

        Private columnjk As Global.System.Data.DataColumn

        Private columnmarital As Global.System.Data.DataColumn

        Private columnmasa As Global.System.Data.DataColumn

        Private columntjb1 As Global.System.Data.DataColumn

        Private columntjb2 As Global.System.Data.DataColumn

        Private columnptkp As Global.System.Data.DataColumn

        Private columnpptotthn As Global.System.Data.DataColumn

        Private columnalamat As Global.System.Data.DataColumn

        Private columnnpwp_comp As Global.System.Data.DataColumn

        Private columnalm_comp As Global.System.Data.DataColumn

        Private columnpphbyr As Global.System.Data.DataColumn

        Public Event Dtpph21RowChanging As Dtpph21RowChangeEventHandler

        Public Event Dtpph21RowChanged As Dtpph21RowChangeEventHandler

        Public Event Dtpph21RowDeleting As Dtpph21RowChangeEventHandler

        Public Event Dtpph21RowDeleted As Dtpph21RowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "Dtpph21"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbranch
            End Get
        End Property

        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property

        Public ReadOnly Property npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnpwp
            End Get
        End Property

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property gpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngp
            End Get
        End Property

        Public ReadOnly Property tjgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntjg
            End Get
        End Property

        Public ReadOnly Property premiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpremi
            End Get
        End Property

        Public ReadOnly Property thrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnthr
            End Get
        End Property

        Public ReadOnly Property tpphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntpph
            End Get
        End Property

        Public ReadOnly Property totgjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotgj
            End Get
        End Property

        Public ReadOnly Property pphgjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpphgj
            End Get
        End Property

        Public ReadOnly Property pphthrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpphthr
            End Get
        End Property

        Public ReadOnly Property pphtotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpphtot
            End Get
        End Property

        Public ReadOnly Property nourutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnourut
            End Get
        End Property

        Public ReadOnly Property jabatanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabatan
            End Get
        End Property

        Public ReadOnly Property jkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjk
            End Get
        End Property

        Public ReadOnly Property maritalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmarital
            End Get
        End Property

        Public ReadOnly Property masaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmasa
            End Get
        End Property

        Public ReadOnly Property tjb1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntjb1
            End Get
        End Property

        Public ReadOnly Property tjb2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntjb2
            End Get
        End Property

        Public ReadOnly Property ptkpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnptkp
            End Get
        End Property

        Public ReadOnly Property pptotthnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpptotthn
            End Get
        End Property

        Public ReadOnly Property alamatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalamat
            End Get
        End Property

        Public ReadOnly Property npwp_compColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnpwp_comp
            End Get
        End Property

        Public ReadOnly Property alm_compColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalm_comp
            End Get
        End Property

        Public ReadOnly Property pphbyrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpphbyr
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Dtpph21Row
            Get
                Return CType(Me.Rows(index),Dtpph21Row)
            End Get
        End Property

        Public Overloads Sub AddDtpph21Row(ByVal row As Dtpph21Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Dtpph21DataTable = CType(MyBase.Clone,Dtpph21DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Dtpph21DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnbranch = MyBase.Columns("branch")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnnpwp = MyBase.Columns("npwp")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columngp = MyBase.Columns("gp")
            Me.columntjg = MyBase.Columns("tjg")
            Me.columnpremi = MyBase.Columns("premi")
            Me.columnthr = MyBase.Columns("thr")
            Me.columntpph = MyBase.Columns("tpph")
            Me.columntotgj = MyBase.Columns("totgj")
            Me.columnpphgj = MyBase.Columns("pphgj")
            Me.columnpphthr = MyBase.Columns("pphthr")
            Me.columnpphtot = MyBase.Columns("pphtot")
            Me.columnnourut = MyBase.Columns("nourut")
            Me.columnjabatan = MyBase.Columns("jabatan")
            Me.columnjk = MyBase.Columns("jk")
            Me.columnmarital = MyBase.Columns("marital")
            Me.columnmasa = MyBase.Columns("masa")
            Me.columntjb1 = MyBase.Columns("tjb1")
            Me.columntjb2 = MyBase.Columns("tjb2")
            Me.columnptkp = MyBase.Columns("ptkp")
            Me.columnpptotthn = MyBase.Columns("pptotthn")
            Me.columnalamat = MyBase.Columns("alamat")
            Me.columnnpwp_comp = MyBase.Columns("npwp_comp")
            Me.columnalm_comp = MyBase.Columns("alm_comp")
            Me.columnpphbyr = MyBase.Columns("pphbyr")
        End Sub

        Private Sub InitClass()
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranch)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnnpwp = New Global.System.Data.DataColumn("npwp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnpwp)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columngp = New Global.System.Data.DataColumn("gp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp)
            Me.columntjg = New Global.System.Data.DataColumn("tjg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjg)
            Me.columnpremi = New Global.System.Data.DataColumn("premi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpremi)
            Me.columnthr = New Global.System.Data.DataColumn("thr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnthr)
            Me.columntpph = New Global.System.Data.DataColumn("tpph", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntpph)
            Me.columntotgj = New Global.System.Data.DataColumn("totgj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotgj)
            Me.columnpphgj = New Global.System.Data.DataColumn("pphgj", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpphgj)
            Me.columnpphthr = New Global.System.Data.DataColumn("pphthr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpphthr)
            Me.columnpphtot = New Global.System.Data.DataColumn("pphtot", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpphtot)
            Me.columnnourut = New Global.System.Data.DataColumn("nourut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnourut)
            Me.columnjabatan = New Global.System.Data.DataColumn("jabatan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjabatan)
            Me.columnjk = New Global.System.Data.DataColumn("jk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjk)
            Me.columnmarital = New Global.System.Data.DataColumn("marital", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmarital)
            Me.columnmasa = New Global.System.Data.DataColumn("masa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmasa)
            Me.columntjb1 = New Global.System.Data.DataColumn("tjb1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjb1)
            Me.columntjb2 = New Global.System.Data.DataColumn("tjb2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntjb2)
            Me.columnptkp = New Global.System.Data.DataColumn("ptkp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnptkp)
            Me.columnpptotthn = New Global.System.Data.DataColumn("pptotthn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpptotthn)
            Me.columnalamat = New Global.System.Data.DataColumn("alamat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalamat)
            Me.columnnpwp_comp = New Global.System.Data.DataColumn("npwp_comp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnpwp_comp)
            Me.columnalm_comp = New Global.System.Data.DataColumn("alm_comp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalm_comp)
            Me.columnpphbyr = New Global.System.Data.DataColumn("pphbyr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpphbyr)
        End Sub

        Public Function NewDtpph21Row() As Dtpph21Row
            Return CType(Me.NewRow,Dtpph21Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Dtpph21Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Dtpph21Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Dtpph21RowChanged(Me, New Dtpph21RowChangeEvent(CType(e.Row,Dtpph21Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Dtpph21RowChanging(Me, New Dtpph21RowChangeEvent(CType(e.Row,Dtpph21Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Dtpph21RowDeleted(Me, New Dtpph21RowChangeEvent(CType(e.Row,Dtpph21Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Dtpph21RowDeleting(Me, New Dtpph21RowChangeEvent(CType(e.Row,Dtpph21Row), e.Action))
        End Sub

        Public Sub RemoveDtpph21Row(ByVal row As Dtpph21Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class Dtpph21RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Dtpph21Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Dtpph21Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Dtpph21Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtpphIDataTable
        Private column_1npwp As Global.System.Data.DataColumn

        Private column_1nama As Global.System.Data.DataColumn

        Private column_1bruto As Global.System.Data.DataColumn

        Private column_1pph As Global.System.Data.DataColumn

        Private column_2npwp As Global.System.Data.DataColumn

        Private column_2nama As Global.System.Data.DataColumn

        Private column_2bruto As Global.System.Data.DataColumn

        Private column_2pph As Global.System.Data.DataColumn

        Private column_3npwp As Global.System.Data.DataColumn

        Private column_3nama As Global.System.Data.DataColumn

        Private column_3bruto As Global.System.Data.DataColumn

        Private column_3pph As Global.System.Data.DataColumn

        Private column_4npwp As Global.System.Data.DataColumn

        Private column_4nama As Global.System.Data.DataColumn

        Private column_4bruto As Global.System.Data.DataColumn

        Private column_4pph As Global.System.Data.DataColumn

        Private column_5npwp As Global.System.Data.DataColumn

        Private column_5nama As Global.System.Data.DataColumn

        Private column_5bruto As Global.System.Data.DataColumn

        Private column_5pph As Global.System.Data.DataColumn

        Private column_6npwp As Global.System.Data.DataColumn

        Private column_6nama As Global.System.Data.DataColumn

        Private column_6bruto As Global.System.Data.DataColumn

        Private column_6pph As Global.System.Data.DataColumn

        Private column_7npwp As Global.System.Data.DataColumn

        Private column_7nama As Global.System.Data.DataColumn

        Private column_7bruto As Global.System.Data.DataColumn

        Private column_7pph As Global.System.Data.DataColumn

        Private column_8npwp As Global.System.Data.DataColumn

        Private column_8nama As Global.System.Data.DataColumn

        Private column_8bruto As Global.System.Data.DataColumn

        Private column_8pph As Global.System.Data.DataColumn

        Private column_9npwp As Global.System.Data.DataColumn

        Private column_9nama As Global.System.Data.DataColumn

        Private column_9bruto As Global.System.Data.DataColumn

        Private column_9pph As Global.System.Data.DataColumn

        Private column_10npwp As Global.System.Data.DataColumn

        Private column_10nama As Global.System.Data.DataColumn

        Private column_10bruto As Global.System.Data.DataColumn

        Private column_10pph As Global.System.Data.DataColumn

        Private column_11npwp As Global.System.Data.DataColumn

        Private column_11nama As Global.System.Data.DataColumn

        Private column_11bruto As Global.System.Data.DataColumn

        Private column_11pph As Global.System.Data.DataColumn

        Private column_12npwp As Global.System.Data.DataColumn

        Private column_12nama As Global.System.Data.DataColumn

        Private column_12bruto As Global.System.Data.DataColumn

        Private column_12pph As Global.System.Data.DataColumn

        Private column_13npwp As Global.System.Data.DataColumn

        Private column_13nama As Global.System.Data.DataColumn

        Private column_13bruto As Global.System.Data.DataColumn

        Private column_13pph As Global.System.Data.DataColumn

        Private column_14npwp As Global.System.Data.DataColumn

        Private column_14nama As Global.System.Data.DataColumn

        Private column_14bruto As Global.System.Data.DataColumn

        Private column_14pph As Global.System.Data.DataColumn

        Private column_15npwp As Global.System.Data.DataColumn

        Private column_15nama As Global.System.Data.DataColumn

        Private column_15bruto As Global.System.Data.DataColumn

        Private column_15pph As Global.System.Data.DataColumn

        Private column_16npwp As Global.System.Data.DataColumn

        Private column_16nama As Global.System.Data.DataColumn

        Private column_16bruto As Global.System.Data.DataColumn

        Private column_16pph As Global.System.Data.DataColumn

        Private column_17npwp As Global.System.Data.DataColumn

        Private column_17nama As Global.System.Data.DataColumn

        Private column_17bruto As Global.System.Data.DataColumn

        Private column_17pph As Global.System.Data.DataColumn

        Private column_18npwp As Global.System.Data.DataColumn

        Private column_18nama As Global.System.Data.DataColumn

        Private column_18bruto As Global.System.Data.DataColumn

        Private column_18pph As Global.System.Data.DataColumn

        Private column_19npwp As Global.System.Data.DataColumn

        Private column_19nama As Global.System.Data.DataColumn

        Private column_19bruto As Global.System.Data.DataColumn

        Private column_19pph As Global.System.Data.DataColumn

        Private column_20npwp As Global.System.Data.DataColumn

        Private column_20nama As Global.System.Data.DataColumn

        Private column_20bruto As Global.System.Data.DataColumn

        Private column_20pph As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DtpphI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property tahunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntahun
            End Get
        End Property

        Public ReadOnly Property _1npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_1npwp
            End Get
        End Property

        Public ReadOnly Property _1namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_1nama
            End Get
        End Property

        Public ReadOnly Property _1brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_1bruto
            End Get
        End Property

        Public ReadOnly Property _1pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_1pph
            End Get
        End Property

        Public ReadOnly Property _2npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_2npwp
            End Get
        End Property

        Public ReadOnly Property _2namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_2nama
            End Get
        End Property

        Public ReadOnly Property _2brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_2bruto
            End Get
        End Property

        Public ReadOnly Property _2pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_2pph
            End Get
        End Property

        Public ReadOnly Property _3npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_3npwp
            End Get
        End Property

        Public ReadOnly Property _3namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_3nama
            End Get
        End Property

        Public ReadOnly Property _3brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_3bruto
            End Get
        End Property

        Public ReadOnly Property _3pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_3pph
            End Get
        End Property

        Public ReadOnly Property _4npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_4npwp
            End Get
        End Property

        Public ReadOnly Property _4namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_4nama
            End Get
        End Property

        Public ReadOnly Property _4brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_4bruto
            End Get
        End Property

        Public ReadOnly Property _4pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_4pph
            End Get
        End Property

        Public ReadOnly Property _5npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_5npwp
            End Get
        End Property

        Public ReadOnly Property _5namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_5nama
            End Get
        End Property

        Public ReadOnly Property _5brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_5bruto
            End Get
        End Property

        Public ReadOnly Property _5pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_5pph
            End Get
        End Property

        Public ReadOnly Property _6npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_6npwp
            End Get
        End Property

        Public ReadOnly Property _6namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_6nama
            End Get
        End Property

        Public ReadOnly Property _6brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_6bruto
            End Get
        End Property

        Public ReadOnly Property _6pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_6pph
            End Get
        End Property

        Public ReadOnly Property _7npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_7npwp
            End Get
        End Property

        Public ReadOnly Property _7namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_7nama
            End Get
        End Property

        Public ReadOnly Property _7brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_7bruto
            End Get
        End Property

        Public ReadOnly Property _7pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_7pph
            End Get
        End Property

        Public ReadOnly Property _8npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_8npwp
            End Get
        End Property

        Public ReadOnly Property _8namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_8nama
            End Get
        End Property

        Public ReadOnly Property _8brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_8bruto
            End Get
        End Property

        Public ReadOnly Property _8pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_8pph
            End Get
        End Property

        Public ReadOnly Property _9npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_9npwp
            End Get
        End Property

        Public ReadOnly Property _9namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_9nama
            End Get
        End Property

        Public ReadOnly Property _9brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_9bruto
            End Get
        End Property

        Public ReadOnly Property _9pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_9pph
            End Get
        End Property

        Public ReadOnly Property _10npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_10npwp
            End Get
        End Property

        Public ReadOnly Property _10namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_10nama
            End Get
        End Property

        Public ReadOnly Property _10brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_10bruto
            End Get
        End Property

        Public ReadOnly Property _10pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_10pph
            End Get
        End Property

        Public ReadOnly Property _11npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_11npwp
            End Get
        End Property

        Public ReadOnly Property _11namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_11nama
            End Get
        End Property

        Public ReadOnly Property _11brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_11bruto
            End Get
        End Property

        Public ReadOnly Property _11pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_11pph
            End Get
        End Property

        Public ReadOnly Property _12npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_12npwp
            End Get
        End Property

        Public ReadOnly Property _12namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_12nama
            End Get
        End Property

        Public ReadOnly Property _12brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_12bruto
            End Get
        End Property

        Public ReadOnly Property _12pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_12pph
            End Get
        End Property

        Public ReadOnly Property _13npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_13npwp
            End Get
        End Property

        Public ReadOnly Property _13namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_13nama
            End Get
        End Property

        Public ReadOnly Property _13brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_13bruto
            End Get
        End Property

        Public ReadOnly Property _13pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_13pph
            End Get
        End Property

        Public ReadOnly Property _14npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_14npwp
            End Get
        End Property

        Public ReadOnly Property _14namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_14nama
            End Get
        End Property

        Public ReadOnly Property _14brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_14bruto
            End Get
        End Property

        Public ReadOnly Property _14pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_14pph
            End Get
        End Property

        Public ReadOnly Property _15npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_15npwp
            End Get
        End Property

        Public ReadOnly Property _15namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_15nama
            End Get
        End Property

        Public ReadOnly Property _15brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_15bruto
            End Get
        End Property

        Public ReadOnly Property _15pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_15pph
            End Get
        End Property

        Public ReadOnly Property _16npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_16npwp
            End Get
        End Property

        Public ReadOnly Property _16namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_16nama
            End Get
        End Property

        Public ReadOnly Property _16brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_16bruto
            End Get
        End Property

        Public ReadOnly Property _16pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_16pph
            End Get
        End Property

        Public ReadOnly Property _17npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_17npwp
            End Get
        End Property

        Public ReadOnly Property _17namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_17nama
            End Get
        End Property

        Public ReadOnly Property _17brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_17bruto
            End Get
        End Property

        Public ReadOnly Property _17pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_17pph
            End Get
        End Property

        Public ReadOnly Property _18npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_18npwp
            End Get
        End Property

        Public ReadOnly Property _18namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_18nama
            End Get
        End Property

        Public ReadOnly Property _18brutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_18bruto
            End Get
        End Property

        Public ReadOnly Property _18pphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_18pph
            End Get
        End Property

        Public ReadOnly Property _19npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_19npwp
            End Get
        End Property

        Public ReadOnly Property _19namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_19nama
            End Get
        End Property

        Public Function NewDtpphIRow() As DtpphIRow
            Return CType(Me.NewRow,DtpphIRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtpphIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtpphIRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtpphIRowChanged(Me, New DtpphIRowChangeEvent(CType(e.Row,DtpphIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtpphIRowChanging(Me, New DtpphIRowChangeEvent(CType(e.Row,DtpphIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtpphIRowDeleted(Me, New DtpphIRowChangeEvent(CType(e.Row,DtpphIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtpphIRowDeleting(Me, New DtpphIRowChangeEvent(CType(e.Row,DtpphIRow), e.Action))
        End Sub

        Public Sub RemoveDtpphIRow(ByVal row As DtpphIRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtpphIRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtpphI = CType(Me.Table,DtpphIDataTable)
        End Sub

        Public Property tahun() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI.tahunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tahun' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI.tahunColumn) = value
            End Set
        End Property

        Public Property _1npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._1npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '1npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._1npwpColumn) = value
            End Set
        End Property

        Public Property _1nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._1namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '1nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._1namaColumn) = value
            End Set
        End Property

        Public Property _1bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._1brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '1bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._1brutoColumn) = value
            End Set
        End Property

        Public Property _1pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._1pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '1pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._1pphColumn) = value
            End Set
        End Property

        Public Property _2npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._2npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._2npwpColumn) = value
            End Set
        End Property

        Public Property _2nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._2namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._2namaColumn) = value
            End Set
        End Property

        Public Property _2bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._2brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._2brutoColumn) = value
            End Set
        End Property

        Public Property _2pph() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._2pphColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '2pph' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._2pphColumn) = value
            End Set
        End Property

        Public Property _3npwp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._3npwpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '3npwp' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._3npwpColumn) = value
            End Set
        End Property

        Public Property _3nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._3namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '3nama' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._3namaColumn) = value
            End Set
        End Property

        Public Property _3bruto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDtpphI._3brutoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '3bruto' in table 'DtpphI' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtpphI._3brutoColumn) = value
            End Set
        End Property

    End Class

    Public Class DtpphIRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtpphIRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtpphIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtpphIRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class DtJhtDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtJhtRow)

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columntotal As Global.System.Data.DataColumn

        Private columnjht As Global.System.Data.DataColumn

        Private columnjkk As Global.System.Data.DataColumn

        Private columnjkm As Global.System.Data.DataColumn

        Private columntotal_gaji As Global.System.Data.DataColumn

        Public Event DtJhtRowChanging As DtJhtRowChangeEventHandler

        Public Event DtJhtRowChanged As DtJhtRowChangeEventHandler

        Public Event DtJhtRowDeleting As DtJhtRowChangeEventHandler

        Public Event DtJhtRowDeleted As DtJhtRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtJht"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property jhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjht
            End Get
        End Property

        Public ReadOnly Property jkkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjkk
            End Get
        End Property

        Public ReadOnly Property jkmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjkm
            End Get
        End Property

        Public ReadOnly Property total_gajiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_gaji
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtJhtRow
            Get
                Return CType(Me.Rows(index),DtJhtRow)
            End Get
        End Property

        Public Overloads Sub AddDtJhtRow(ByVal row As DtJhtRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtJhtDataTable = CType(MyBase.Clone,DtJhtDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtJhtDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columntotal = MyBase.Columns("total")
            Me.columnjht = MyBase.Columns("jht")
            Me.columnjkk = MyBase.Columns("jkk")
            Me.columnjkm = MyBase.Columns("jkm")
            Me.columntotal_gaji = MyBase.Columns("total_gaji")
        End Sub

        Private Sub InitClass()
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnjht = New Global.System.Data.DataColumn("jht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjht)
            Me.columnjkk = New Global.System.Data.DataColumn("jkk", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjkk)
            Me.columnjkm = New Global.System.Data.DataColumn("jkm", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjkm)
            Me.columntotal_gaji = New Global.System.Data.DataColumn("total_gaji", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_gaji)
        End Sub

        Public Function NewDtJhtRow() As DtJhtRow
            Return CType(Me.NewRow,DtJhtRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtJhtRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtJhtRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtJhtRowChanged(Me, New DtJhtRowChangeEvent(CType(e.Row,DtJhtRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtJhtRowChanging(Me, New DtJhtRowChangeEvent(CType(e.Row,DtJhtRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtJhtRowDeleted(Me, New DtJhtRowChangeEvent(CType(e.Row,DtJhtRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtJhtRowDeleting(Me, New DtJhtRowChangeEvent(CType(e.Row,DtJhtRow), e.Action))
        End Sub

        Public Sub RemoveDtJhtRow(ByVal row As DtJhtRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtJhtRow
        Inherits Global.System.Data.DataRow

        Private tableDtJht As DtJhtDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtJht = CType(Me.Table,DtJhtDataTable)
        End Sub

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.nikColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.namaColumn) = value
            End Set
        End Property

        Public Property total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.totalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.totalColumn) = value
            End Set
        End Property

        Public Property jht() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.jhtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jht' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.jhtColumn) = value
            End Set
        End Property

        Public Property jkk() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.jkkColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jkk' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.jkkColumn) = value
            End Set
        End Property

        Public Property jkm() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.jkmColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jkm' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.jkmColumn) = value
            End Set
        End Property

        Public Property total_gaji() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtJht.total_gajiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total_gaji' in table 'DtJht' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtJht.total_gajiColumn) = value
            End Set
        End Property

    End Class

    Public Class DtJhtRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtJhtRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtJhtRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtJhtRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
