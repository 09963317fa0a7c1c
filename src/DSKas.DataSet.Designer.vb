' The parts of the DSKas typed dataset that no other DSKas part holds: the dataset's own constructor,
' its tables, the row-change delegates and events, and the rows of DtRekapTerimaUangHarian and DtAging.
Partial Public Class DSKas
    Inherits Global.System.Data.DataSet
    
    Private tableDTUangTerima As DTUangTerimaDataTable
    
    Private tableDtHpLrk As DtHpLrkDataTable
    
    Private tableDtSaldoAwalAr As DtSaldoAwalArDataTable
    
    Private tableDtSBank As DtSBankDataTable
    
    Private tableDtAR As DtARDataTable
    
    Private tableDtRekapTerimaUangHarian As DtRekapTerimaUangHarianDataTable
    
    Private tableDtAging As DtAgingDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "DSKas"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSKas.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTUangTerima = New DTUangTerimaDataTable()
        MyBase.Tables.Add(Me.tableDTUangTerima)
        Me.tableDtHpLrk = New DtHpLrkDataTable()
        MyBase.Tables.Add(Me.tableDtHpLrk)
        Me.tableDtSaldoAwalAr = New DtSaldoAwalArDataTable()
        MyBase.Tables.Add(Me.tableDtSaldoAwalAr)
        Me.tableDtSBank = New DtSBankDataTable()
        MyBase.Tables.Add(Me.tableDtSBank)
        Me.tableDtAR = New DtARDataTable()
        MyBase.Tables.Add(Me.tableDtAR)
        Me.tableDtRekapTerimaUangHarian = New DtRekapTerimaUangHarianDataTable()
        MyBase.Tables.Add(Me.tableDtRekapTerimaUangHarian)
        Me.tableDtAging = New DtAgingDataTable()
        MyBase.Tables.Add(Me.tableDtAging)
    End Sub
    
    Public Delegate Sub DTUangTerimaRowChangeEventHandler(ByVal sender As Object, ByVal e As DTUangTerimaRowChangeEvent)
    
    Public Delegate Sub DtHpLrkRowChangeEventHandler(ByVal sender As Object, ByVal e As DtHpLrkRowChangeEvent)
    
    Public Delegate Sub DtSaldoAwalArRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSaldoAwalArRowChangeEvent)
    
    Public Delegate Sub DtSBankRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSBankRowChangeEvent)
    
    Public Delegate Sub DtARRowChangeEventHandler(ByVal sender As Object, ByVal e As DtARRowChangeEvent)
    
    Public Delegate Sub DtRekapTerimaUangHarianRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapTerimaUangHarianRowChangeEvent)
    
    Public Delegate Sub DtAgingRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAgingRowChangeEvent)
    
    Partial Public Class DTUangTerimaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTUangTerimaRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DTUangTerima"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property NoTerimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoTerima
            End Get
        End Property
        
        Public ReadOnly Property TanggalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTanggal
            End Get
        End Property
        
        Public ReadOnly Property NoInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoInv
            End Get
        End Property
        
        Public ReadOnly Property NoRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoRef
            End Get
        End Property
        
        Public ReadOnly Property PelangganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPelanggan
            End Get
        End Property
        
        Public ReadOnly Property TagihanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTagihan
            End Get
        End Property
        
        Public ReadOnly Property PenerimaanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPenerimaan
            End Get
        End Property
        
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        Public ReadOnly Property NmSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNmSales
            End Get
        End Property
        
        Public ReadOnly Property NmTeamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNmTeam
            End Get
        End Property
        
        Public ReadOnly Property norefitemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorefitem
            End Get
        End Property
        
        Public ReadOnly Property pembayaranColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpembayaran
            End Get
        End Property
        
        Public ReadOnly Property jenisstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenisst
            End Get
        End Property
        
        Public ReadOnly Property cashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncash
            End Get
        End Property
        
        Public ReadOnly Property ebankingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnebanking
            End Get
        End Property
        
        Public Event DTUangTerimaRowChanging As DTUangTerimaRowChangeEventHandler
        
        Public Event DTUangTerimaRowChanged As DTUangTerimaRowChangeEventHandler
    End Class
    
    Partial Public Class DtSaldoAwalArRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSaldoAwalAr = CType(Me.Table,DtSaldoAwalArDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtRekapTerimaUangHarianRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtRekapTerimaUangHarian As DtRekapTerimaUangHarianDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRekapTerimaUangHarian = CType(Me.Table,DtRekapTerimaUangHarianDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtAgingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtAging As DtAgingDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtAging = CType(Me.Table,DtAgingDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DTUangTerimaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DTUangTerimaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DTUangTerimaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DTUangTerimaRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtHpLrkRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtHpLrkRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtHpLrkRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtHpLrkRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtSaldoAwalArRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtSaldoAwalArRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtSaldoAwalArRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtSaldoAwalArRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtSBankRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtSBankRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtSBankRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtSBankRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtARRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtARRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtARRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtARRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtRekapTerimaUangHarianRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtRekapTerimaUangHarianRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtRekapTerimaUangHarianRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtRekapTerimaUangHarianRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtAgingRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtAgingRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DtAgingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtAgingRow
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
