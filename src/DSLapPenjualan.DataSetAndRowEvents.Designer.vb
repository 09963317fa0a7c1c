Option Strict Off
Option Explicit On

' The parts of the typed dataset DSLapPenjualan that none of its other Designer files hold: the dataset's InitClass, InitVars and SchemaChanged,
' the row-change delegates and event classes, the row classes (or their constructors), and the
' table members (column fields and properties, constructors, InitVars, events) missing from the
' other parts, written in the TypedDataSetGenerator style of its neighbours.
Partial Public Class DSLapPenjualan
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDTSEV = CType(MyBase.Tables("DTSEV"),DTSEVDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDTSEV) Is Nothing) Then
                Me.tableDTSEV.InitVars
            End If
        End If
        Me.tableDTPenjualan = CType(MyBase.Tables("DTPenjualan"),DTPenjualanDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDTPenjualan) Is Nothing) Then
                Me.tableDTPenjualan.InitVars
            End If
        End If
        Me.tableSponsor = CType(MyBase.Tables("Sponsor"),SponsorDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSponsor) Is Nothing) Then
                Me.tableSponsor.InitVars
            End If
        End If
        Me.tableDtKmSev = CType(MyBase.Tables("DtKmSev"),DtKmSevDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtKmSev) Is Nothing) Then
                Me.tableDtKmSev.InitVars
            End If
        End If
        Me.tableDtGP = CType(MyBase.Tables("DtGP"),DtGPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtGP) Is Nothing) Then
                Me.tableDtGP.InitVars
            End If
        End If
        Me.tableDtRekapJual = CType(MyBase.Tables("DtRekapJual"),DtRekapJualDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtRekapJual) Is Nothing) Then
                Me.tableDtRekapJual.InitVars
            End If
        End If
        Me.tableDtPenjualanWil = CType(MyBase.Tables("DtPenjualanWil"),DtPenjualanWilDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtPenjualanWil) Is Nothing) Then
                Me.tableDtPenjualanWil.InitVars
            End If
        End If
        Me.tableDtJualFaktur = CType(MyBase.Tables("DtJualFaktur"),DtJualFakturDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtJualFaktur) Is Nothing) Then
                Me.tableDtJualFaktur.InitVars
            End If
        End If
        Me.tableDtSumJual = CType(MyBase.Tables("DtSumJual"),DtSumJualDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSumJual) Is Nothing) Then
                Me.tableDtSumJual.InitVars
            End If
        End If
        Me.tableDtRekapTerimaUang = CType(MyBase.Tables("DtRekapTerimaUang"),DtRekapTerimaUangDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtRekapTerimaUang) Is Nothing) Then
                Me.tableDtRekapTerimaUang.InitVars
            End If
        End If
        Me.tableDtEvaluasi = CType(MyBase.Tables("DtEvaluasi"),DtEvaluasiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtEvaluasi) Is Nothing) Then
                Me.tableDtEvaluasi.InitVars
            End If
        End If
        Me.tableDtSumJualNew = CType(MyBase.Tables("DtSumJualNew"),DtSumJualNewDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSumJualNew) Is Nothing) Then
                Me.tableDtSumJualNew.InitVars
            End If
        End If
        Me.tableDtSumJualN = CType(MyBase.Tables("DtSumJualN"),DtSumJualNDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSumJualN) Is Nothing) Then
                Me.tableDtSumJualN.InitVars
            End If
        End If
        Me.tableDtRSAktif = CType(MyBase.Tables("DtRSAktif"),DtRSAktifDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtRSAktif) Is Nothing) Then
                Me.tableDtRSAktif.InitVars
            End If
        End If
        Me.tableDTRekapSales = CType(MyBase.Tables("DTRekapSales"),DTRekapSalesDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDTRekapSales) Is Nothing) Then
                Me.tableDTRekapSales.InitVars
            End If
        End If
        Me.tableDTPenj = CType(MyBase.Tables("DTPenj"),DTPenjDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDTPenj) Is Nothing) Then
                Me.tableDTPenj.InitVars
            End If
        End If
        Me.tableDtSGP = CType(MyBase.Tables("DtSGP"),DtSGPDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSGP) Is Nothing) Then
                Me.tableDtSGP.InitVars
            End If
        End If
        Me.tableDtSevUnit = CType(MyBase.Tables("DtSevUnit"),DtSevUnitDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSevUnit) Is Nothing) Then
                Me.tableDtSevUnit.InitVars
            End If
        End If
        Me.tableDtSevCluster = CType(MyBase.Tables("DtSevCluster"),DtSevClusterDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtSevCluster) Is Nothing) Then
                Me.tableDtSevCluster.InitVars
            End If
        End If
        Me.tableDtRSNonAktif = CType(MyBase.Tables("DtRSNonAktif"),DtRSNonAktifDataTable)
        If (initTable = True) Then
            If (Not (Me.tableDtRSNonAktif) Is Nothing) Then
                Me.tableDtRSNonAktif.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSLapPenjualan"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSLapPenjualan.xsd"
        Me.EnforceConstraints = True
        Me.tableDTSEV = New DTSEVDataTable()
        MyBase.Tables.Add(Me.tableDTSEV)
        Me.tableDTPenjualan = New DTPenjualanDataTable()
        MyBase.Tables.Add(Me.tableDTPenjualan)
        Me.tableSponsor = New SponsorDataTable()
        MyBase.Tables.Add(Me.tableSponsor)
        Me.tableDtKmSev = New DtKmSevDataTable()
        MyBase.Tables.Add(Me.tableDtKmSev)
        Me.tableDtGP = New DtGPDataTable()
        MyBase.Tables.Add(Me.tableDtGP)
        Me.tableDtRekapJual = New DtRekapJualDataTable()
        MyBase.Tables.Add(Me.tableDtRekapJual)
        Me.tableDtPenjualanWil = New DtPenjualanWilDataTable()
        MyBase.Tables.Add(Me.tableDtPenjualanWil)
        Me.tableDtJualFaktur = New DtJualFakturDataTable()
        MyBase.Tables.Add(Me.tableDtJualFaktur)
        Me.tableDtSumJual = New DtSumJualDataTable()
        MyBase.Tables.Add(Me.tableDtSumJual)
        Me.tableDtRekapTerimaUang = New DtRekapTerimaUangDataTable()
        MyBase.Tables.Add(Me.tableDtRekapTerimaUang)
        Me.tableDtEvaluasi = New DtEvaluasiDataTable()
        MyBase.Tables.Add(Me.tableDtEvaluasi)
        Me.tableDtSumJualNew = New DtSumJualNewDataTable()
        MyBase.Tables.Add(Me.tableDtSumJualNew)
        Me.tableDtSumJualN = New DtSumJualNDataTable()
        MyBase.Tables.Add(Me.tableDtSumJualN)
        Me.tableDtRSAktif = New DtRSAktifDataTable()
        MyBase.Tables.Add(Me.tableDtRSAktif)
        Me.tableDTRekapSales = New DTRekapSalesDataTable()
        MyBase.Tables.Add(Me.tableDTRekapSales)
        Me.tableDTPenj = New DTPenjDataTable()
        MyBase.Tables.Add(Me.tableDTPenj)
        Me.tableDtSGP = New DtSGPDataTable()
        MyBase.Tables.Add(Me.tableDtSGP)
        Me.tableDtSevUnit = New DtSevUnitDataTable()
        MyBase.Tables.Add(Me.tableDtSevUnit)
        Me.tableDtSevCluster = New DtSevClusterDataTable()
        MyBase.Tables.Add(Me.tableDtSevCluster)
        Me.tableDtRSNonAktif = New DtRSNonAktifDataTable()
        MyBase.Tables.Add(Me.tableDtRSNonAktif)
    End Sub

    Public Delegate Sub DTSEVRowChangeEventHandler(ByVal sender As Object, ByVal e As DTSEVRowChangeEvent)

    Public Delegate Sub DTPenjualanRowChangeEventHandler(ByVal sender As Object, ByVal e As DTPenjualanRowChangeEvent)

    Public Delegate Sub SponsorRowChangeEventHandler(ByVal sender As Object, ByVal e As SponsorRowChangeEvent)

    Public Delegate Sub DtKmSevRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKmSevRowChangeEvent)

    Public Delegate Sub DtGPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtGPRowChangeEvent)

    Public Delegate Sub DtRekapJualRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapJualRowChangeEvent)

    Public Delegate Sub DtPenjualanWilRowChangeEventHandler(ByVal sender As Object, ByVal e As DtPenjualanWilRowChangeEvent)

    Public Delegate Sub DtJualFakturRowChangeEventHandler(ByVal sender As Object, ByVal e As DtJualFakturRowChangeEvent)

    Public Delegate Sub DtSumJualRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSumJualRowChangeEvent)

    Public Delegate Sub DtRekapTerimaUangRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapTerimaUangRowChangeEvent)

    Public Delegate Sub DtEvaluasiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtEvaluasiRowChangeEvent)

    Public Delegate Sub DtSumJualNewRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSumJualNewRowChangeEvent)

    Public Delegate Sub DtSumJualNRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSumJualNRowChangeEvent)

    Public Delegate Sub DtRSAktifRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRSAktifRowChangeEvent)

    Public Delegate Sub DTRekapSalesRowChangeEventHandler(ByVal sender As Object, ByVal e As DTRekapSalesRowChangeEvent)

    Public Delegate Sub DTPenjRowChangeEventHandler(ByVal sender As Object, ByVal e As DTPenjRowChangeEvent)

    Public Delegate Sub DtSGPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSGPRowChangeEvent)

    Public Delegate Sub DtSevUnitRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSevUnitRowChangeEvent)

    Public Delegate Sub DtSevClusterRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSevClusterRowChangeEvent)

    Public Delegate Sub DtRSNonAktifRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRSNonAktifRowChangeEvent)

    Partial Public Class SponsorRow
        Inherits Global.System.Data.DataRow

        Private tableSponsor As SponsorDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSponsor = CType(Me.Table,SponsorDataTable)
        End Sub
    End Class

    Partial Public Class DtKmSevRow
        Inherits Global.System.Data.DataRow

        Private tableDtKmSev As DtKmSevDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtKmSev = CType(Me.Table,DtKmSevDataTable)
        End Sub
    End Class

    Partial Public Class DtPenjualanWilRow
        Inherits Global.System.Data.DataRow

        Private tableDtPenjualanWil As DtPenjualanWilDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtPenjualanWil = CType(Me.Table,DtPenjualanWilDataTable)
        End Sub
    End Class

    Partial Public Class DtJualFakturRow
        Inherits Global.System.Data.DataRow

        Private tableDtJualFaktur As DtJualFakturDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtJualFaktur = CType(Me.Table,DtJualFakturDataTable)
        End Sub
    End Class

    Partial Public Class DtSumJualNRow
        Inherits Global.System.Data.DataRow

        Private tableDtSumJualN As DtSumJualNDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSumJualN = CType(Me.Table,DtSumJualNDataTable)
        End Sub
    End Class

    Partial Public Class DtRSNonAktifRow
        Inherits Global.System.Data.DataRow

        Private tableDtRSNonAktif As DtRSNonAktifDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRSNonAktif = CType(Me.Table,DtRSNonAktifDataTable)
        End Sub
    End Class

    Partial Public Class DtGPRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtGP = CType(Me.Table,DtGPDataTable)
        End Sub
    End Class

    Partial Public Class DtSumJualRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSumJual = CType(Me.Table,DtSumJualDataTable)
        End Sub
    End Class

    Partial Public Class DtEvaluasiRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtEvaluasi = CType(Me.Table,DtEvaluasiDataTable)
        End Sub
    End Class

    Partial Public Class DtRSAktifRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRSAktif = CType(Me.Table,DtRSAktifDataTable)
        End Sub
    End Class

    Partial Public Class DTPenjRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTPenj = CType(Me.Table,DTPenjDataTable)
        End Sub
    End Class

    Partial Public Class DtSevUnitRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSevUnit = CType(Me.Table,DtSevUnitDataTable)
        End Sub
    End Class

    Public Class DTSEVRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTSEVRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTSEVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTSEVRow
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

    Public Class DTPenjualanRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTPenjualanRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTPenjualanRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTPenjualanRow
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

    Public Class SponsorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As SponsorRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SponsorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SponsorRow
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

    Public Class DtKmSevRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKmSevRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtKmSevRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtKmSevRow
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

    Public Class DtGPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtGPRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtGPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtGPRow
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

    Public Class DtRekapJualRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRekapJualRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRekapJualRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtRekapJualRow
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

    Public Class DtPenjualanWilRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtPenjualanWilRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtPenjualanWilRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtPenjualanWilRow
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

    Public Class DtJualFakturRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtJualFakturRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtJualFakturRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtJualFakturRow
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

    Public Class DtSumJualRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSumJualRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSumJualRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSumJualRow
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

    Public Class DtRekapTerimaUangRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRekapTerimaUangRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRekapTerimaUangRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtRekapTerimaUangRow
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

    Public Class DtEvaluasiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtEvaluasiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtEvaluasiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtEvaluasiRow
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

    Public Class DtSumJualNewRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSumJualNewRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSumJualNewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSumJualNewRow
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

    Public Class DtSumJualNRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSumJualNRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSumJualNRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSumJualNRow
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

    Public Class DtRSAktifRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRSAktifRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRSAktifRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtRSAktifRow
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

    Public Class DTRekapSalesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTRekapSalesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTRekapSalesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTRekapSalesRow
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

    Public Class DTPenjRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTPenjRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DTPenjRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DTPenjRow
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

    Public Class DtSGPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSGPRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSGPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSGPRow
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

    Public Class DtSevUnitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSevUnitRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSevUnitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSevUnitRow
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

    Public Class DtSevClusterRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSevClusterRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtSevClusterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtSevClusterRow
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

    Public Class DtRSNonAktifRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRSNonAktifRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DtRSNonAktifRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DtRSNonAktifRow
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

    Partial Public Class DTRekapSalesDataTable

        Private columncompany As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columncabang As Global.System.Data.DataColumn

        Private columnsales As Global.System.Data.DataColumn

        Private columnteam As Global.System.Data.DataColumn

        Private columntot_faktur As Global.System.Data.DataColumn

        Private columnsv5 As Global.System.Data.DataColumn

        Private columnsv10 As Global.System.Data.DataColumn

        Private columnsv25 As Global.System.Data.DataColumn

        Private columnsv50 As Global.System.Data.DataColumn

        Private columnsv100 As Global.System.Data.DataColumn

        Private columnm10 As Global.System.Data.DataColumn

        Private columnm25 As Global.System.Data.DataColumn

        Private columnm50 As Global.System.Data.DataColumn

        Private columnm100 As Global.System.Data.DataColumn

        Private columni5 As Global.System.Data.DataColumn

        Private columni10 As Global.System.Data.DataColumn

        Private columni15 As Global.System.Data.DataColumn

        Private columni25 As Global.System.Data.DataColumn

        Private columni50 As Global.System.Data.DataColumn

        Private columni100 As Global.System.Data.DataColumn

        Private columnilt As Global.System.Data.DataColumn

        Private columnso10 As Global.System.Data.DataColumn

        Private columnso20 As Global.System.Data.DataColumn

        Private columnso50 As Global.System.Data.DataColumn

        Private columnso100 As Global.System.Data.DataColumn

        Private columnspm As Global.System.Data.DataColumn

        Private columnspi As Global.System.Data.DataColumn

        Private columnspso As Global.System.Data.DataColumn

        Private columnsevm As Global.System.Data.DataColumn

        Private columnsevi As Global.System.Data.DataColumn

        Private columnsev_deposit As Global.System.Data.DataColumn

        Private columnjdl_team As Global.System.Data.DataColumn

        Private columnspi3 As Global.System.Data.DataColumn

        Private columnspm3 As Global.System.Data.DataColumn

        Private columntot_faktur_sp As Global.System.Data.DataColumn

        Private columntot_faktur_vch As Global.System.Data.DataColumn

        Private columnspds5 As Global.System.Data.DataColumn

        Private columnim50 As Global.System.Data.DataColumn

        Private columnim100 As Global.System.Data.DataColumn

        Private columnim150 As Global.System.Data.DataColumn

        Private columnspb As Global.System.Data.DataColumn

        Private columntot_faktur1 As Global.System.Data.DataColumn

        Private columnsev_deposit1 As Global.System.Data.DataColumn

        Private columntotalsprp As Global.System.Data.DataColumn

        Private columntotalvchrp As Global.System.Data.DataColumn

        Private columntotalspsevrp As Global.System.Data.DataColumn

        Private columniin As Global.System.Data.DataColumn

        Private columnspa24 As Global.System.Data.DataColumn

        Private columnspbb5 As Global.System.Data.DataColumn

        Private columnspib As Global.System.Data.DataColumn

        Private columnspmb As Global.System.Data.DataColumn

        Private columnspig As Global.System.Data.DataColumn

        Private columnspmg As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTRekapSales"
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
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property teamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnteam
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_fakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_faktur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnilt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevi
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sev_depositColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev_deposit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jdl_teamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjdl_team
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_faktur_spColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_faktur_sp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_faktur_vchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_faktur_vch
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim150
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_faktur1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_faktur1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sev_deposit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev_deposit1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalsprpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalsprp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalvchrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalvchrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalspsevrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotalspsevrp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniin
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spa24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa24
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spbb5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspbb5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spibColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspib
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmb
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspig
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmg
            End Get
        End Property

        Public Event DTRekapSalesRowChanging As DTRekapSalesRowChangeEventHandler

    End Class

    Partial Public Class DTSEVDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTSEV"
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
        Public ReadOnly Property NoInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoInv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TanggalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTanggal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJenis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DrMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDrMS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KeMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeMS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TglTopUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTglTopUp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JenisDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJenisDisc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TopUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTopUp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiskonItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiskonItem
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NettoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiskonHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiskonH
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Grand_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrand_Total
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NmCabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNmCabang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pelangganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpelanggan
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjam
            End Get
        End Property

        Public Event DTSEVRowChanging As DTSEVRowChangeEventHandler

        Public Event DTSEVRowChanged As DTSEVRowChangeEventHandler

        Public Event DTSEVRowDeleting As DTSEVRowChangeEventHandler

        Public Event DTSEVRowDeleted As DTSEVRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNoInv = MyBase.Columns("NoInv")
            Me.columnTanggal = MyBase.Columns("Tanggal")
            Me.columnJenis = MyBase.Columns("Jenis")
            Me.columnDrMS = MyBase.Columns("DrMS")
            Me.columnKeMS = MyBase.Columns("KeMS")
            Me.columnTglTopUp = MyBase.Columns("TglTopUp")
            Me.columnJenisDisc = MyBase.Columns("JenisDisc")
            Me.columnTopUp = MyBase.Columns("TopUp")
            Me.columnDiskonItem = MyBase.Columns("DiskonItem")
            Me.columnNetto = MyBase.Columns("Netto")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnDiskonH = MyBase.Columns("DiskonH")
            Me.columnGrand_Total = MyBase.Columns("Grand_Total")
            Me.columnNmCabang = MyBase.Columns("NmCabang")
            Me.columnsales = MyBase.Columns("sales")
            Me.columnpelanggan = MyBase.Columns("pelanggan")
            Me.columnjam = MyBase.Columns("jam")
        End Sub

    End Class

    Partial Public Class DtEvaluasiDataTable

        Private columnteam As Global.System.Data.DataColumn

        Private columnsales As Global.System.Data.DataColumn

        Private columntgl_masuk As Global.System.Data.DataColumn

        Private columnjabatan As Global.System.Data.DataColumn

        Private columnwil As Global.System.Data.DataColumn

        Private columntot_poin As Global.System.Data.DataColumn

        Private columnDep_sev_max_bobot As Global.System.Data.DataColumn

        Private columnDep_sev_target As Global.System.Data.DataColumn

        Private columnDep_sev_real As Global.System.Data.DataColumn

        Private columnDep_sev_point_bobot As Global.System.Data.DataColumn

        Private columnDep_sev_tot_point As Global.System.Data.DataColumn

        Private columnDep_sevN_max_bobot As Global.System.Data.DataColumn

        Private columnDep_sevN_target As Global.System.Data.DataColumn

        Private columnDep_sevN_real As Global.System.Data.DataColumn

        Private columnDep_sevN_point_bobot As Global.System.Data.DataColumn

        Private columnDep_sevN_tot_point As Global.System.Data.DataColumn

        Private columnDep_Mul_max_bobot As Global.System.Data.DataColumn

        Private columnDep_Mul_target As Global.System.Data.DataColumn

        Private columnDep_Mul_real As Global.System.Data.DataColumn

        Private columnDep_Mul_point_bobot As Global.System.Data.DataColumn

        Private columnDep_Mul_tot_point As Global.System.Data.DataColumn

        Private columnDep_MulN_max_bobot As Global.System.Data.DataColumn

        Private columnDep_MulN_target As Global.System.Data.DataColumn

        Private columnDep_MulN_real As Global.System.Data.DataColumn

        Private columnDep_MulN_point_bobot As Global.System.Data.DataColumn

        Private columnDep_MulN_tot_point As Global.System.Data.DataColumn

        Private columnDep_vch_max_bobot As Global.System.Data.DataColumn

        Private columnDep_vch_target As Global.System.Data.DataColumn

        Private columnDep_vch_real As Global.System.Data.DataColumn

        Private columnDep_vch_point_bobot As Global.System.Data.DataColumn

        Private columnDep_vch_tot_point As Global.System.Data.DataColumn

        Private columnDep_vchN_max_bobot As Global.System.Data.DataColumn

        Private columnDep_vchN_target As Global.System.Data.DataColumn

        Private columnDep_vchN_real As Global.System.Data.DataColumn

        Private columnDep_vchN_point_bobot As Global.System.Data.DataColumn

        Private columnDep_vchN_tot_point As Global.System.Data.DataColumn

        Private columnDep_sp_max_bobot As Global.System.Data.DataColumn

        Private columnDep_sp_target As Global.System.Data.DataColumn

        Private columnDep_sp_real As Global.System.Data.DataColumn

        Private columnDep_sp_point_bobot As Global.System.Data.DataColumn

        Private columnDep_sp_tot_point As Global.System.Data.DataColumn

        Private columnDep_spN_max_bobot As Global.System.Data.DataColumn

        Private columnDep_spN_target As Global.System.Data.DataColumn

        Private columnDep_spN_real As Global.System.Data.DataColumn

        Private columnDep_spN_point_bobot As Global.System.Data.DataColumn

        Private columnDep_spN_tot_point As Global.System.Data.DataColumn

        Private columnDep_hdr_max_bobot As Global.System.Data.DataColumn

        Private columnDep_hdr_target As Global.System.Data.DataColumn

        Private columnDep_hdr_real As Global.System.Data.DataColumn

        Private columnDep_hdr_point_bobot As Global.System.Data.DataColumn

        Private columnDep_hdr_tot_point As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtEvaluasi"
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
        Public ReadOnly Property teamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnteam
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tgl_masukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_masuk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jabatanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabatan
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property wilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwil
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sevN_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sevN_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sevN_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sevN_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_Mul_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_Mul_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_Mul_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_Mul_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_Mul_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_Mul_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_Mul_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_Mul_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_Mul_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_Mul_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_MulN_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_MulN_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_MulN_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_MulN_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_MulN_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_MulN_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_MulN_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_MulN_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_MulN_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_MulN_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vch_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vch_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vch_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vch_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vch_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vch_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vch_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vch_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vch_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vch_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vchN_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vchN_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vchN_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vchN_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vchN_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vchN_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vchN_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vchN_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_vchN_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_vchN_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sp_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sp_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sp_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sp_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sp_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sp_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sp_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sp_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_sp_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_sp_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_spN_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_spN_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_spN_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_spN_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_spN_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_spN_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_spN_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_spN_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_spN_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_spN_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_hdr_max_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_hdr_max_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_hdr_targetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_hdr_target
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_hdr_realColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_hdr_real
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_hdr_point_bobotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_hdr_point_bobot
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dep_hdr_tot_pointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDep_hdr_tot_point
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public Event DtEvaluasiRowChanging As DtEvaluasiRowChangeEventHandler

        Public Event DtEvaluasiRowChanged As DtEvaluasiRowChangeEventHandler

        Public Event DtEvaluasiRowDeleting As DtEvaluasiRowChangeEventHandler

        Public Event DtEvaluasiRowDeleted As DtEvaluasiRowChangeEventHandler

    End Class

    Partial Public Class DtGPDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriod
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranch
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProdukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Produk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduk1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual7
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp7
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual8
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp8
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual9
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GP9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP9
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual11
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp11
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual12
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp12
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual13
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp13
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual14
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp14
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual16
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp16
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual17
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp17
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual18
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp18
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual19
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp19
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual21
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp21
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual22
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp22
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual23
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp23
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual24
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp24
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual26
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp26
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual27
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp27
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual28
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp28
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual29
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp29
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual30
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp30
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Jual31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJual31
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Gp31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGp31
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property groupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngroup
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property itemgroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemgroup
            End Get
        End Property

        Public Event DtGPRowChanging As DtGPRowChangeEventHandler

        Public Event DtGPRowChanged As DtGPRowChangeEventHandler

        Public Event DtGPRowDeleting As DtGPRowChangeEventHandler

        Public Event DtGPRowDeleted As DtGPRowChangeEventHandler

    End Class

    Partial Public Class DtRSAktifDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtRSAktifRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtRSAktifRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncdcust = New Global.System.Data.DataColumn("cdcust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncdcust)
            Me.columncustomer = New Global.System.Data.DataColumn("customer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustomer)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columnmsisdn = New Global.System.Data.DataColumn("msisdn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn)
            Me.columntotdep = New Global.System.Data.DataColumn("totdep", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotdep)
            Me.columnnota = New Global.System.Data.DataColumn("nota", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnota)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columndeposit = New Global.System.Data.DataColumn("deposit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndeposit)
            Me.columntarget = New Global.System.Data.DataColumn("target", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntarget)
        End Sub

    End Class

    Partial Public Class DtRekapJualDataTable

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
        Public ReadOnly Property noinvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoinv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tglinvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntglinv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property kodefakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkodefaktur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nofakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnofaktur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property customerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncustomer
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
        Public ReadOnly Property _1RpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column1Rp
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
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columngroup = MyBase.Columns("group")
            Me.columnnoinv = MyBase.Columns("noinv")
            Me.columntglinv = MyBase.Columns("tglinv")
            Me.columnkodefaktur = MyBase.Columns("kodefaktur")
            Me.columnnofaktur = MyBase.Columns("nofaktur")
            Me.columnsales = MyBase.Columns("sales")
            Me.columncustomer = MyBase.Columns("customer")
            Me.column1produk = MyBase.Columns("1produk")
            Me.column1unit = MyBase.Columns("1unit")
            Me.column1Rp = MyBase.Columns("1Rp")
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
            Me.columnjam_topup = MyBase.Columns("jam_topup")
        End Sub

    End Class

    Partial Public Class DtRekapTerimaUangDataTable

        Private columnspds2 As Global.System.Data.DataColumn

        Private columniin25 As Global.System.Data.DataColumn

        Private columnspa24 As Global.System.Data.DataColumn

        Private columnspbb5 As Global.System.Data.DataColumn

        Private columnspm As Global.System.Data.DataColumn

        Private columnspm5 As Global.System.Data.DataColumn

        Private columnspm50 As Global.System.Data.DataColumn

        Private columnspms As Global.System.Data.DataColumn

        Private columnCompany As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Private columncabang As Global.System.Data.DataColumn

        Private columnsales As Global.System.Data.DataColumn

        Private columntl As Global.System.Data.DataColumn

        Private columncd_cust As Global.System.Data.DataColumn

        Private columncust As Global.System.Data.DataColumn

        Private columnno_inv As Global.System.Data.DataColumn

        Private columnno_faktur As Global.System.Data.DataColumn

        Private columntgl_faktur As Global.System.Data.DataColumn

        Private columntot_jual As Global.System.Data.DataColumn

        Private columnByr_tunai As Global.System.Data.DataColumn

        Private columnByr_ebank As Global.System.Data.DataColumn

        Private columnByr_ar As Global.System.Data.DataColumn

        Private columnLunas1_ar_tunai As Global.System.Data.DataColumn

        Private columnLunas1_ar_ebank As Global.System.Data.DataColumn

        Private columnLunas2_ar_tunai As Global.System.Data.DataColumn

        Private columnLunas2_ar_ebank As Global.System.Data.DataColumn

        Private columnsv5 As Global.System.Data.DataColumn

        Private columnsv10 As Global.System.Data.DataColumn

        Private columnsv25 As Global.System.Data.DataColumn

        Private columnsv50 As Global.System.Data.DataColumn

        Private columnsv100 As Global.System.Data.DataColumn

        Private columnm10 As Global.System.Data.DataColumn

        Private columnm25 As Global.System.Data.DataColumn

        Private columnm50 As Global.System.Data.DataColumn

        Private columnm100 As Global.System.Data.DataColumn

        Private columni5 As Global.System.Data.DataColumn

        Private columni10 As Global.System.Data.DataColumn

        Private columni25 As Global.System.Data.DataColumn

        Private columni50 As Global.System.Data.DataColumn

        Private columni100 As Global.System.Data.DataColumn

        Private columnilt As Global.System.Data.DataColumn

        Private columnspi As Global.System.Data.DataColumn

        Private columnspi5 As Global.System.Data.DataColumn

        Private columnso10 As Global.System.Data.DataColumn

        Private columnso20 As Global.System.Data.DataColumn

        Private columnso50 As Global.System.Data.DataColumn

        Private columnso100 As Global.System.Data.DataColumn

        Private columnspso As Global.System.Data.DataColumn

        Private columnsevm As Global.System.Data.DataColumn

        Private columnsevm3 As Global.System.Data.DataColumn

        Private columnsevdeposit As Global.System.Data.DataColumn

        Private columnsevi As Global.System.Data.DataColumn

        Private columnsevi3 As Global.System.Data.DataColumn

        Private columnspso5 As Global.System.Data.DataColumn

        Private columnspi3 As Global.System.Data.DataColumn

        Private columnspm3 As Global.System.Data.DataColumn

        Private columni15 As Global.System.Data.DataColumn

        Private columnspds5 As Global.System.Data.DataColumn

        Private columnim50 As Global.System.Data.DataColumn

        Private columnim100 As Global.System.Data.DataColumn

        Private columnim150 As Global.System.Data.DataColumn

        Private columnspb15 As Global.System.Data.DataColumn

        Private columnspb20 As Global.System.Data.DataColumn

        Private columnspb5 As Global.System.Data.DataColumn

        Private columnspi2 As Global.System.Data.DataColumn

        Private columnspa15 As Global.System.Data.DataColumn

        Private columnspb10 As Global.System.Data.DataColumn

        Private columnspds3 As Global.System.Data.DataColumn

        Private columnspm2 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtRekapTerimaUang"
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
        Public ReadOnly Property spmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cd_custColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd_cust
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property custColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property no_invColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_inv
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property no_fakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_faktur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tgl_fakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_faktur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tot_jualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_jual
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Byr_tunaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnByr_tunai
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Byr_ebankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnByr_ebank
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Byr_arColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnByr_ar
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lunas1_ar_tunaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunas1_ar_tunai
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lunas1_ar_ebankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunas1_ar_ebank
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lunas2_ar_tunaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunas2_ar_tunai
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lunas2_ar_ebankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunas2_ar_ebank
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni25
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnilt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnso100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevm3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevm3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevdepositColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevdeposit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevi
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevi3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spso5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columni15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim50
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim100
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnim150
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb20
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spa15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm2
            End Get
        End Property

    End Class

    Partial Public Class DtSGPDataTable

        Private column_4grp As Global.System.Data.DataColumn

        Private column_6pcs As Global.System.Data.DataColumn

        Private column_2grp As Global.System.Data.DataColumn

        Private column_6trp As Global.System.Data.DataColumn

        Private column_1grp As Global.System.Data.DataColumn

        Private column_2trp As Global.System.Data.DataColumn

        Private column_5pcs As Global.System.Data.DataColumn

        Private column_1pcs As Global.System.Data.DataColumn

        Private column_4pcs As Global.System.Data.DataColumn

        Private column_1trp As Global.System.Data.DataColumn

        Private column_4trp As Global.System.Data.DataColumn

        Private column_5grp As Global.System.Data.DataColumn

        Private column_2pcs As Global.System.Data.DataColumn

        Private column_3pcs As Global.System.Data.DataColumn

        Private column_7trp As Global.System.Data.DataColumn

        Private column_3trp As Global.System.Data.DataColumn

        Private column_6grp As Global.System.Data.DataColumn

        Private column_5trp As Global.System.Data.DataColumn

        Private column_3grp As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column7pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column7grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column8grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column9grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _11trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column11trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _11pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column11pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _11grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column11grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _12trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column12trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _12pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column12pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _12grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column12grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _13trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column13trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _13pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column13pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _13grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column13grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _14trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column14trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _14pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column14pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _14grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column14grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _15trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column15trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _15pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column15pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _15grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column15grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _16trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column16trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _16pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column16pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _16grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column16grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _17trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column17trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _17pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column17pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _17grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column17grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _18trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column18trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _18pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column18pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _18grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column18grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _19trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column19trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _19pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column19pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _19grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column19grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _21trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column21trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _21pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column21pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _21grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column21grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _22trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column22trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _22pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column22pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _22grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column22grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _23trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column23trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _23pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column23pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _23grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column23grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _24trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column24trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _24pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column24pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _24grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column24grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _26trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column26trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _26pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column26pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _26grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column26grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _27trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column27trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _27pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column27pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _27grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column27grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _28trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column28trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _28pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column28pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _28grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column28grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _29trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column29trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _29pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column29pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _29grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column29grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _30trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column30trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _30pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column30pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _30grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column30grp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _31trpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column31trp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _31pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column31pcs
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _31grpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column31grp
            End Get
        End Property

        Public Event DtSGPRowChanging As DtSGPRowChangeEventHandler

        Public Event DtSGPRowChanged As DtSGPRowChangeEventHandler

        Public Event DtSGPRowDeleting As DtSGPRowChangeEventHandler

        Public Event DtSGPRowDeleted As DtSGPRowChangeEventHandler

    End Class

    Partial Public Class DtSumJualDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSumJual"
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
        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv10u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv10j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv10h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv25uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv25u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv25jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv25j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv25hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv25h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sv100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsv100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni10u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni10j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni10h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i15uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni15u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i15jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni15j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i15hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni15h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i25uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni25u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i25jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni25j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i25hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni25h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property i100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columni100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iltuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniltu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property iltjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniltj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ilthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnilth
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm10u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm10j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm10h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m25uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm25u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m25jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm25j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m25hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm25h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso10u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso10j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso10h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so20uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso20u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so20jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso20j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so20hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso20h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property so100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnso100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspiu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spijColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspij
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spihColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspih
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spmhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspmh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsouColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsou
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsoj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsohColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsoh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevmuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevmu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevmjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevmj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevmhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevmh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevm3uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevm3u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevm3jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevm3j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevm3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevm3h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevj
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sevhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsevh
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spseviuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspseviu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevijColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevij
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevihColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevih
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevi3uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevi3u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevi3jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevi3j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spsevi3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspsevi3h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spso5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spso5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spso5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspso5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm3uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm3u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm3jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm3j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spm3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspm3h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi3uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi3u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi3jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi3j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi3h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column10h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column20h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _25hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column25h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _75uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column75u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _75jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column75j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _75hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column75h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _150uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column150u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _150jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column150j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _150hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column150h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s8uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns8u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s8jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns8j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s8hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns8h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s30uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns30u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s30jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns30j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property s30hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns30h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property g5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columng5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property g5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columng5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property g5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columng5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb15uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb15u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb15jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb15j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb15hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb15h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb20uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb20u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb20jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb20j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb20hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb20h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im50uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim50u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im50jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim50j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im50hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim50h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im100uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim100u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im100jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim100j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im100hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim100h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im150uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim150u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im150jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim150j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property im150hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnim150h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spds5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspds5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb5uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb5u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb5jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb5j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spb5hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspb5h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi2uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi2u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi2jColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi2j
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spi2hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspi2h
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spa15uColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspa15u
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSumJualRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSumJualRow)
        End Function

    End Class

    Partial Public Class DtSumJualNewDataTable

        Private columncompany As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columncabang As Global.System.Data.DataColumn

        Private columnkategori As Global.System.Data.DataColumn

        Private columnproduk As Global.System.Data.DataColumn

        Private columnjenis As Global.System.Data.DataColumn

        Private column1 As Global.System.Data.DataColumn

        Private column2 As Global.System.Data.DataColumn

        Private column3 As Global.System.Data.DataColumn

        Private column4 As Global.System.Data.DataColumn

        Private column5 As Global.System.Data.DataColumn

        Private column6 As Global.System.Data.DataColumn

        Private column7 As Global.System.Data.DataColumn

        Private column8 As Global.System.Data.DataColumn

        Private column9 As Global.System.Data.DataColumn

        Private column10 As Global.System.Data.DataColumn

        Private column11 As Global.System.Data.DataColumn

        Private column12 As Global.System.Data.DataColumn

        Private column13 As Global.System.Data.DataColumn

        Private column14 As Global.System.Data.DataColumn

        Private column15 As Global.System.Data.DataColumn

        Private column16 As Global.System.Data.DataColumn

        Private column17 As Global.System.Data.DataColumn

        Private column18 As Global.System.Data.DataColumn

        Private column19 As Global.System.Data.DataColumn

        Private column20 As Global.System.Data.DataColumn

        Private column21 As Global.System.Data.DataColumn

        Private column22 As Global.System.Data.DataColumn

        Private column23 As Global.System.Data.DataColumn

        Private column24 As Global.System.Data.DataColumn

        Private column25 As Global.System.Data.DataColumn

        Private column26 As Global.System.Data.DataColumn

        Private column27 As Global.System.Data.DataColumn

        Private column28 As Global.System.Data.DataColumn

        Private column29 As Global.System.Data.DataColumn

        Private column30 As Global.System.Data.DataColumn

        Private column31 As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSumJualNew"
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
        Public ReadOnly Property kategoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkategori
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduk
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property jenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _7Column() As Global.System.Data.DataColumn
            Get
                Return Me.column7
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _8Column() As Global.System.Data.DataColumn
            Get
                Return Me.column8
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _9Column() As Global.System.Data.DataColumn
            Get
                Return Me.column9
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column11
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column12
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column13
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column14
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column15
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _16Column() As Global.System.Data.DataColumn
            Get
                Return Me.column16
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _17Column() As Global.System.Data.DataColumn
            Get
                Return Me.column17
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _18Column() As Global.System.Data.DataColumn
            Get
                Return Me.column18
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _19Column() As Global.System.Data.DataColumn
            Get
                Return Me.column19
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _20Column() As Global.System.Data.DataColumn
            Get
                Return Me.column20
            End Get
        End Property

        Public Event DtSumJualNewRowChanging As DtSumJualNewRowChangeEventHandler

        Public Event DtSumJualNewRowChanged As DtSumJualNewRowChangeEventHandler

        Public Event DtSumJualNewRowDeleting As DtSumJualNewRowChangeEventHandler

        Public Event DtSumJualNewRowDeleted As DtSumJualNewRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columncabang = MyBase.Columns("cabang")
            Me.columnkategori = MyBase.Columns("kategori")
            Me.columnproduk = MyBase.Columns("produk")
            Me.columnjenis = MyBase.Columns("jenis")
            Me.column1 = MyBase.Columns("1")
            Me.column2 = MyBase.Columns("2")
            Me.column3 = MyBase.Columns("3")
            Me.column4 = MyBase.Columns("4")
            Me.column5 = MyBase.Columns("5")
            Me.column6 = MyBase.Columns("6")
            Me.column7 = MyBase.Columns("7")
            Me.column8 = MyBase.Columns("8")
            Me.column9 = MyBase.Columns("9")
            Me.column10 = MyBase.Columns("10")
            Me.column11 = MyBase.Columns("11")
            Me.column12 = MyBase.Columns("12")
            Me.column13 = MyBase.Columns("13")
            Me.column14 = MyBase.Columns("14")
            Me.column15 = MyBase.Columns("15")
            Me.column16 = MyBase.Columns("16")
            Me.column17 = MyBase.Columns("17")
            Me.column18 = MyBase.Columns("18")
            Me.column19 = MyBase.Columns("19")
            Me.column20 = MyBase.Columns("20")
            Me.column21 = MyBase.Columns("21")
            Me.column22 = MyBase.Columns("22")
            Me.column23 = MyBase.Columns("23")
            Me.column24 = MyBase.Columns("24")
            Me.column25 = MyBase.Columns("25")
            Me.column26 = MyBase.Columns("26")
            Me.column27 = MyBase.Columns("27")
            Me.column28 = MyBase.Columns("28")
            Me.column29 = MyBase.Columns("29")
            Me.column30 = MyBase.Columns("30")
            Me.column31 = MyBase.Columns("31")
        End Sub

    End Class

End Class
