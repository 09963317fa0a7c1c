Option Strict Off
Option Explicit On

' The typed dataset that FrmCheckHargaJual (DtHargaJual), FrmCheckPenjAntarCab (DtCinv) and FrmCheckSEV (DtSev) fill for their reports, in the style the TypedDataSetGenerator writes.
Partial Public Class DSMaintenance
    Inherits Global.System.Data.DataSet

    Private tableDtHargaJual As DtHargaJualDataTable

    Private tableDtCinv As DtCinvDataTable

    Private tableDtSev As DtSevDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    Public ReadOnly Property DtHargaJual() As DtHargaJualDataTable
        Get
            Return Me.tableDtHargaJual
        End Get
    End Property

    Public ReadOnly Property DtCinv() As DtCinvDataTable
        Get
            Return Me.tableDtCinv
        End Get
    End Property

    Public ReadOnly Property DtSev() As DtSevDataTable
        Get
            Return Me.tableDtSev
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DSMaintenance"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSMaintenance.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDtHargaJual = New DtHargaJualDataTable()
        MyBase.Tables.Add(Me.tableDtHargaJual)
        Me.tableDtCinv = New DtCinvDataTable()
        MyBase.Tables.Add(Me.tableDtCinv)
        Me.tableDtSev = New DtSevDataTable()
        MyBase.Tables.Add(Me.tableDtSev)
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
        Me.tableDtHargaJual = CType(MyBase.Tables("DtHargaJual"),DtHargaJualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtHargaJual) Is Nothing) Then
                Me.tableDtHargaJual.InitVars
            End If
        End If
        Me.tableDtCinv = CType(MyBase.Tables("DtCinv"),DtCinvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtCinv) Is Nothing) Then
                Me.tableDtCinv.InitVars
            End If
        End If
        Me.tableDtSev = CType(MyBase.Tables("DtSev"),DtSevDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDtSev) Is Nothing) Then
                Me.tableDtSev.InitVars
            End If
        End If
    End Sub

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSMaintenance = CType(MyBase.Clone,DSMaintenance)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Partial Public Class DtHargaJualDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtHargaJualRow)

        Private columntrno As Global.System.Data.DataColumn

        Private columnnama_cust As Global.System.Data.DataColumn

        Private columnproduct As Global.System.Data.DataColumn

        Private columnqty As Global.System.Data.DataColumn

        Private columnprice As Global.System.Data.DataColumn

        Private columnket As Global.System.Data.DataColumn

        Private columnsales As Global.System.Data.DataColumn





        Public Sub New()
            MyBase.New
            Me.TableName = "DtHargaJual"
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

        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        Public ReadOnly Property nama_custColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama_cust
            End Get
        End Property

        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        Public ReadOnly Property priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice
            End Get
        End Property

        Public ReadOnly Property ketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnket
            End Get
        End Property

        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtHargaJualRow
            Get
                Return CType(Me.Rows(index),DtHargaJualRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtHargaJualDataTable = CType(MyBase.Clone,DtHargaJualDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtHargaJualDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnama_cust = MyBase.Columns("nama_cust")
            Me.columnproduct = MyBase.Columns("product")
            Me.columnqty = MyBase.Columns("qty")
            Me.columnprice = MyBase.Columns("price")
            Me.columnket = MyBase.Columns("ket")
            Me.columnsales = MyBase.Columns("sales")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnama_cust = New Global.System.Data.DataColumn("nama_cust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama_cust)
            Me.columnproduct = New Global.System.Data.DataColumn("product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct)
            Me.columnqty = New Global.System.Data.DataColumn("qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty)
            Me.columnprice = New Global.System.Data.DataColumn("price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice)
            Me.columnket = New Global.System.Data.DataColumn("ket", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnket)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
        End Sub

        Public Function NewDtHargaJualRow() As DtHargaJualRow
            Return CType(Me.NewRow,DtHargaJualRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtHargaJualRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtHargaJualRow)
        End Function

    End Class

    Partial Public Class DtHargaJualRow
        Inherits Global.System.Data.DataRow

        Private tableDtHargaJual As DtHargaJualDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtHargaJual = CType(Me.Table,DtHargaJualDataTable)
        End Sub

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.trnoColumn) = value
            End Set
        End Property

        Public Property nama_cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.nama_custColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama_cust' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.nama_custColumn) = value
            End Set
        End Property

        Public Property product() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.productColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.productColumn) = value
            End Set
        End Property

        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.qtyColumn) = value
            End Set
        End Property

        Public Property price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.priceColumn) = value
            End Set
        End Property

        Public Property ket() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.ketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.ketColumn) = value
            End Set
        End Property

        Public Property sales() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtHargaJual.salesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sales' in table 'DtHargaJual' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtHargaJual.salesColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DtCinvDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtCinvRow)

        Private columnbranch As Global.System.Data.DataColumn

        Private columntrdate As Global.System.Data.DataColumn

        Private columntrno As Global.System.Data.DataColumn

        Private columnnopo As Global.System.Data.DataColumn

        Private columncd_cust As Global.System.Data.DataColumn

        Private columnto_branch As Global.System.Data.DataColumn

        Private columnproduct As Global.System.Data.DataColumn

        Private columnprice As Global.System.Data.DataColumn

        Private columnqty As Global.System.Data.DataColumn

        Private columnref_no As Global.System.Data.DataColumn

        Private columnprice_po As Global.System.Data.DataColumn

        Private columnqty_po As Global.System.Data.DataColumn





        Public Sub New()
            MyBase.New
            Me.TableName = "DtCinv"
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

        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        Public ReadOnly Property nopoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnopo
            End Get
        End Property

        Public ReadOnly Property cd_custColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd_cust
            End Get
        End Property

        Public ReadOnly Property to_branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnto_branch
            End Get
        End Property

        Public ReadOnly Property productColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduct
            End Get
        End Property

        Public ReadOnly Property priceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice
            End Get
        End Property

        Public ReadOnly Property qtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty
            End Get
        End Property

        Public ReadOnly Property ref_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnref_no
            End Get
        End Property

        Public ReadOnly Property price_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprice_po
            End Get
        End Property

        Public ReadOnly Property qty_poColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqty_po
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtCinvRow
            Get
                Return CType(Me.Rows(index),DtCinvRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtCinvDataTable = CType(MyBase.Clone,DtCinvDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtCinvDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnbranch = MyBase.Columns("branch")
            Me.columntrdate = MyBase.Columns("trdate")
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnopo = MyBase.Columns("nopo")
            Me.columncd_cust = MyBase.Columns("cd_cust")
            Me.columnto_branch = MyBase.Columns("to_branch")
            Me.columnproduct = MyBase.Columns("product")
            Me.columnprice = MyBase.Columns("price")
            Me.columnqty = MyBase.Columns("qty")
            Me.columnref_no = MyBase.Columns("ref_no")
            Me.columnprice_po = MyBase.Columns("price_po")
            Me.columnqty_po = MyBase.Columns("qty_po")
        End Sub

        Private Sub InitClass()
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranch)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnopo = New Global.System.Data.DataColumn("nopo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnopo)
            Me.columncd_cust = New Global.System.Data.DataColumn("cd_cust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncd_cust)
            Me.columnto_branch = New Global.System.Data.DataColumn("to_branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnto_branch)
            Me.columnproduct = New Global.System.Data.DataColumn("product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct)
            Me.columnprice = New Global.System.Data.DataColumn("price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice)
            Me.columnqty = New Global.System.Data.DataColumn("qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty)
            Me.columnref_no = New Global.System.Data.DataColumn("ref_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnref_no)
            Me.columnprice_po = New Global.System.Data.DataColumn("price_po", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice_po)
            Me.columnqty_po = New Global.System.Data.DataColumn("qty_po", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty_po)
        End Sub

        Public Function NewDtCinvRow() As DtCinvRow
            Return CType(Me.NewRow,DtCinvRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtCinvRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtCinvRow)
        End Function

    End Class

    Partial Public Class DtCinvRow
        Inherits Global.System.Data.DataRow

        Private tableDtCinv As DtCinvDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtCinv = CType(Me.Table,DtCinvDataTable)
        End Sub

        Public Property branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.branchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'branch' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.branchColumn) = value
            End Set
        End Property

        Public Property trdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.trdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trdate' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.trdateColumn) = value
            End Set
        End Property

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.trnoColumn) = value
            End Set
        End Property

        Public Property nopo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.nopoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nopo' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.nopoColumn) = value
            End Set
        End Property

        Public Property cd_cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.cd_custColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_cust' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.cd_custColumn) = value
            End Set
        End Property

        Public Property to_branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.to_branchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'to_branch' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.to_branchColumn) = value
            End Set
        End Property

        Public Property product() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.productColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'product' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.productColumn) = value
            End Set
        End Property

        Public Property price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.priceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.priceColumn) = value
            End Set
        End Property

        Public Property qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.qtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.qtyColumn) = value
            End Set
        End Property

        Public Property ref_no() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.ref_noColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ref_no' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.ref_noColumn) = value
            End Set
        End Property

        Public Property price_po() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.price_poColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'price_po' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.price_poColumn) = value
            End Set
        End Property

        Public Property qty_po() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtCinv.qty_poColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qty_po' in table 'DtCinv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtCinv.qty_poColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DtSevDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSevRow)

        Private columnjenis As Global.System.Data.DataColumn

        Private columnnoref As Global.System.Data.DataColumn

        Private columntrno As Global.System.Data.DataColumn

        Private columnjam As Global.System.Data.DataColumn

        Private columnmsisdn1 As Global.System.Data.DataColumn

        Private columnmsisdn2 As Global.System.Data.DataColumn

        Private columndenom As Global.System.Data.DataColumn

        Private columnjenistrx As Global.System.Data.DataColumn

        Private columnjumlah As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn





        Public Sub New()
            MyBase.New
            Me.TableName = "DtSev"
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

        Public ReadOnly Property jenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis
            End Get
        End Property

        Public ReadOnly Property norefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoref
            End Get
        End Property

        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        Public ReadOnly Property jamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjam
            End Get
        End Property

        Public ReadOnly Property msisdn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn1
            End Get
        End Property

        Public ReadOnly Property msisdn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsisdn2
            End Get
        End Property

        Public ReadOnly Property denomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenom
            End Get
        End Property

        Public ReadOnly Property jenistrxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenistrx
            End Get
        End Property

        Public ReadOnly Property jumlahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjumlah
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSevRow
            Get
                Return CType(Me.Rows(index),DtSevRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSevDataTable = CType(MyBase.Clone,DtSevDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSevDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnjenis = MyBase.Columns("jenis")
            Me.columnnoref = MyBase.Columns("noref")
            Me.columntrno = MyBase.Columns("trno")
            Me.columnjam = MyBase.Columns("jam")
            Me.columnmsisdn1 = MyBase.Columns("msisdn1")
            Me.columnmsisdn2 = MyBase.Columns("msisdn2")
            Me.columndenom = MyBase.Columns("denom")
            Me.columnjenistrx = MyBase.Columns("jenistrx")
            Me.columnjumlah = MyBase.Columns("jumlah")
            Me.columnnama = MyBase.Columns("nama")
        End Sub

        Private Sub InitClass()
            Me.columnjenis = New Global.System.Data.DataColumn("jenis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenis)
            Me.columnnoref = New Global.System.Data.DataColumn("noref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoref)
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnjam = New Global.System.Data.DataColumn("jam", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjam)
            Me.columnmsisdn1 = New Global.System.Data.DataColumn("msisdn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn1)
            Me.columnmsisdn2 = New Global.System.Data.DataColumn("msisdn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn2)
            Me.columndenom = New Global.System.Data.DataColumn("denom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenom)
            Me.columnjenistrx = New Global.System.Data.DataColumn("jenistrx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenistrx)
            Me.columnjumlah = New Global.System.Data.DataColumn("jumlah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjumlah)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
        End Sub

        Public Function NewDtSevRow() As DtSevRow
            Return CType(Me.NewRow,DtSevRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSevRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSevRow)
        End Function

    End Class

    Partial Public Class DtSevRow
        Inherits Global.System.Data.DataRow

        Private tableDtSev As DtSevDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSev = CType(Me.Table,DtSevDataTable)
        End Sub

        Public Property jenis() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.jenisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenis' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.jenisColumn) = value
            End Set
        End Property

        Public Property noref() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.norefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noref' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.norefColumn) = value
            End Set
        End Property

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.trnoColumn) = value
            End Set
        End Property

        Public Property jam() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.jamColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jam' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.jamColumn) = value
            End Set
        End Property

        Public Property msisdn1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.msisdn1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msisdn1' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.msisdn1Column) = value
            End Set
        End Property

        Public Property msisdn2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.msisdn2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msisdn2' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.msisdn2Column) = value
            End Set
        End Property

        Public Property denom() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.denomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'denom' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.denomColumn) = value
            End Set
        End Property

        Public Property jenistrx() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.jenistrxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jenistrx' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.jenistrxColumn) = value
            End Set
        End Property

        Public Property jumlah() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.jumlahColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jumlah' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.jumlahColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSev.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtSev' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSev.namaColumn) = value
            End Set
        End Property

    End Class
End Class
