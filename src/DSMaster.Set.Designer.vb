Option Strict Off
Option Explicit On

'The DataSet level of DSMaster (its tables, delegates and row-change events), which no part held.
Partial Public Class DSMaster
    Inherits Global.System.Data.DataSet
    
    Private tableDtWilayah As DtWilayahDataTable
    
    Private tableDtPelanggan As DtPelangganDataTable
    
    Private tableDtPelanggan1 As DtPelanggan1DataTable
    
    Private tableDtInsentif As DtInsentifDataTable
    
    Private tableDtInsentif1 As DtInsentif1DataTable
    
    Private tableDtJP As DtJPDataTable
    
    Private tableDtJPSA As DtJPSADataTable
    
    Private tableDtRek As DtRekDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property DtWilayah() As DtWilayahDataTable
        Get
            Return Me.tableDtWilayah
        End Get
    End Property
    
    Public ReadOnly Property DtPelanggan() As DtPelangganDataTable
        Get
            Return Me.tableDtPelanggan
        End Get
    End Property
    
    Public ReadOnly Property DtPelanggan1() As DtPelanggan1DataTable
        Get
            Return Me.tableDtPelanggan1
        End Get
    End Property
    
    Public ReadOnly Property DtInsentif() As DtInsentifDataTable
        Get
            Return Me.tableDtInsentif
        End Get
    End Property
    
    Public ReadOnly Property DtInsentif1() As DtInsentif1DataTable
        Get
            Return Me.tableDtInsentif1
        End Get
    End Property
    
    Public ReadOnly Property DtJP() As DtJPDataTable
        Get
            Return Me.tableDtJP
        End Get
    End Property
    
    Public ReadOnly Property DtJPSA() As DtJPSADataTable
        Get
            Return Me.tableDtJPSA
        End Get
    End Property
    
    Public ReadOnly Property DtRek() As DtRekDataTable
        Get
            Return Me.tableDtRek
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSMaster"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSMaster.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDtWilayah = New DtWilayahDataTable()
        MyBase.Tables.Add(Me.tableDtWilayah)
        Me.tableDtPelanggan = New DtPelangganDataTable()
        MyBase.Tables.Add(Me.tableDtPelanggan)
        Me.tableDtPelanggan1 = New DtPelanggan1DataTable()
        MyBase.Tables.Add(Me.tableDtPelanggan1)
        Me.tableDtInsentif = New DtInsentifDataTable()
        MyBase.Tables.Add(Me.tableDtInsentif)
        Me.tableDtInsentif1 = New DtInsentif1DataTable()
        MyBase.Tables.Add(Me.tableDtInsentif1)
        Me.tableDtJP = New DtJPDataTable()
        MyBase.Tables.Add(Me.tableDtJP)
        Me.tableDtJPSA = New DtJPSADataTable()
        MyBase.Tables.Add(Me.tableDtJPSA)
        Me.tableDtRek = New DtRekDataTable()
        MyBase.Tables.Add(Me.tableDtRek)
    End Sub
    
    Public Delegate Sub DtWilayahRowChangeEventHandler(ByVal sender As Object, ByVal e As DtWilayahRowChangeEvent)
    
    Public Delegate Sub DtPelangganRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPelangganRowChangeEvent)
    
    Public Delegate Sub DtPelanggan1RowChangeEventHandler(ByVal sender As Object, ByVal e As DtPelanggan1RowChangeEvent)
    
    Public Delegate Sub DtInsentifRowChangeEventHandler(ByVal sender As Object, ByVal e As DtInsentifRowChangeEvent)
    
    Public Delegate Sub DtInsentif1RowChangeEventHandler(ByVal sender As Object, ByVal e As DtInsentif1RowChangeEvent)
    
    Public Delegate Sub DtJPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtJPRowChangeEvent)
    
    Public Delegate Sub DtJPSARowChangeEventHandler(ByVal sender As Object, ByVal e As DtJPSARowChangeEvent)
    
    Public Delegate Sub DtRekRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekRowChangeEvent)
    
    Partial Public Class DtWilayahDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtWilayah"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event DtWilayahRowChanging As DtWilayahRowChangeEventHandler
        
        Public Event DtWilayahRowChanged As DtWilayahRowChangeEventHandler
        
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property
        
        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property
        
        Public ReadOnly Property kodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkode
            End Get
        End Property
        
        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property
        
        Public ReadOnly Property ketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnket
            End Get
        End Property
        
        Public ReadOnly Property kodeindosatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkodeindosat
            End Get
        End Property
        
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property
        
        Public ReadOnly Property repsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreps
            End Get
        End Property
        
        Public ReadOnly Property clusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncluster
            End Get
        End Property
        
        Public ReadOnly Property cmoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncmo
            End Get
        End Property
        
        Public ReadOnly Property subclusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubcluster
            End Get
        End Property
        
        Public ReadOnly Property jenisclusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjeniscluster
            End Get
        End Property
        
        Public ReadOnly Property salesareaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalesarea
            End Get
        End Property
    End Class
    
    Partial Public Class DtPelanggan1Row
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtPelanggan1 = CType(Me.Table,DtPelanggan1DataTable)
        End Sub
    End Class
    
    Partial Public Class DtInsentif1Row
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtInsentif1 = CType(Me.Table,DtInsentif1DataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DtRekRow
        Inherits Global.System.Data.DataRow
        
        Private tableDtRek As DtRekDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRek = CType(Me.Table,DtRekDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DtWilayahRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtWilayahRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtWilayahRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtWilayahRow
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
    Public Class DtPelangganRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtPelangganRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPelangganRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtPelangganRow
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
    Public Class DtPelanggan1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtPelanggan1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPelanggan1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtPelanggan1Row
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
    Public Class DtInsentifRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtInsentifRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtInsentifRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtInsentifRow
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
    Public Class DtInsentif1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtInsentif1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtInsentif1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtInsentif1Row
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
    Public Class DtJPRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtJPRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtJPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtJPRow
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
    Public Class DtJPSARowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtJPSARow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtJPSARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtJPSARow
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
    Public Class DtRekRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DtRekRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRekRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DtRekRow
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
