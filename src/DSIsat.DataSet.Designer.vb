Option Strict Off
Option Explicit On

' The parts of the typed dataset DSIsat that none of its other Designer files hold: the dataset's own constructor, tables, InitClass and InitVars,
' the row-change delegates and event classes, the row classes (or their constructors), and the
' table members (column fields and properties, constructors, InitVars, events) missing from the
' other parts, written in the TypedDataSetGenerator style of its neighbours.
Partial Public Class DSIsat
    Inherits Global.System.Data.DataSet

    Private tableDtSev As DtSevDataTable

    Private tableDtSDM As DtSDMDataTable

    Private tableDtDistribusi As DtDistribusiDataTable

    Private tableDtCanvasser As DtCanvasserDataTable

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
    Public ReadOnly Property DtSev() As DtSevDataTable
        Get
            Return Me.tableDtSev
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtSDM() As DtSDMDataTable
        Get
            Return Me.tableDtSDM
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DtDistribusi() As DtDistribusiDataTable
        Get
            Return Me.tableDtDistribusi
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSIsat = CType(MyBase.Clone,DSIsat)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDtSev = CType(MyBase.Tables("DtSev"),DtSevDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSev) Is Nothing) Then
                Me.tableDtSev.InitVars
            End If
        End If
        Me.tableDtSDM = CType(MyBase.Tables("DtSDM"),DtSDMDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSDM) Is Nothing) Then
                Me.tableDtSDM.InitVars
            End If
        End If
        Me.tableDtDistribusi = CType(MyBase.Tables("DtDistribusi"),DtDistribusiDataTable)
        Me.tableDtCanvasser = CType(MyBase.Tables("DtCanvasser"),DtCanvasserDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtDistribusi) Is Nothing) Then
                Me.tableDtDistribusi.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSIsat"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSIsat.xsd"
        Me.EnforceConstraints = True
        Me.tableDtSev = New DtSevDataTable()
        MyBase.Tables.Add(Me.tableDtSev)
        Me.tableDtSDM = New DtSDMDataTable()
        MyBase.Tables.Add(Me.tableDtSDM)
        Me.tableDtDistribusi = New DtDistribusiDataTable()
        MyBase.Tables.Add(Me.tableDtDistribusi)
        Me.tableDtCanvasser = New DtCanvasserDataTable()
        MyBase.Tables.Add(Me.tableDtCanvasser)
    End Sub

    ''' <summary>The canvassers of the Isat report (FrmCanvasser): columns 0-5 from the cluster and
    ''' sales masters, 6-18 from the staff record found by the nik in column 19.</summary>
    Public Class DtCanvasserDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("DtCanvasser")
            For Each strname As String In {"distributor", "region", "area", "salesarea", "cluster", "nama", "noktp", "npwp", "tglmasuk", "tglkeluar", "hp", "alamat", "ttl", "jk", "agama", "ket", "ibu", "pendidikan", "kaos", "nik"}
                Me.Columns.Add(strname, If(strname.StartsWith("tgl"), GetType(Date), GetType(String)))
            Next
        End Sub
    End Class

    Public Delegate Sub DtSevRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSevRowChangeEvent)

    Public Delegate Sub DtSDMRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSDMRowChangeEvent)

    Public Delegate Sub DtDistribusiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtDistribusiRowChangeEvent)

    Partial Public Class DtSDMRow
        Inherits Global.System.Data.DataRow

        Private tableDtSDM As DtSDMDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSDM = CType(Me.Table,DtSDMDataTable)
        End Sub
    End Class

    Partial Public Class DtDistribusiRow
        Inherits Global.System.Data.DataRow

        Private tableDtDistribusi As DtDistribusiDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtDistribusi = CType(Me.Table,DtDistribusiDataTable)
        End Sub
    End Class

    Public Class DtSevRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSevRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSevRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSevRow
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

    Public Class DtSDMRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSDMRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSDMRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSDMRow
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

    Public Class DtDistribusiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtDistribusiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtDistribusiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtDistribusiRow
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

    Partial Public Class DtSevDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSev"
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
        Public ReadOnly Property distributorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndistributor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property regionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnregion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property areaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarea
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesareaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalesarea
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property clusterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncluster
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property region1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnregion1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property area1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarea1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesarea1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalesarea1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property namarsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnamars
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pemilikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpemilik
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnioc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property alamatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalamat
            End Get
        End Property

        Public Event DtSevRowChanging As DtSevRowChangeEventHandler

        Public Event DtSevRowChanged As DtSevRowChangeEventHandler

        Public Event DtSevRowDeleting As DtSevRowChangeEventHandler

        Public Event DtSevRowDeleted As DtSevRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columndistributor = MyBase.Columns("distributor")
            Me.columnregion = MyBase.Columns("region")
            Me.columnarea = MyBase.Columns("area")
            Me.columnsalesarea = MyBase.Columns("salesarea")
            Me.columncluster = MyBase.Columns("cluster")
            Me.columnregion1 = MyBase.Columns("region1")
            Me.columnarea1 = MyBase.Columns("area1")
            Me.columnsalesarea1 = MyBase.Columns("salesarea1")
            Me.columncluster1 = MyBase.Columns("cluster1")
            Me.columnsubcluster1 = MyBase.Columns("subcluster1")
            Me.columnrs = MyBase.Columns("rs")
            Me.columnnamars = MyBase.Columns("namars")
            Me.columnpemilik = MyBase.Columns("pemilik")
            Me.columnioc = MyBase.Columns("ioc")
            Me.columnoutlet = MyBase.Columns("outlet")
            Me.columnalamat = MyBase.Columns("alamat")
            Me.columnserver = MyBase.Columns("server")
        End Sub

    End Class

End Class
