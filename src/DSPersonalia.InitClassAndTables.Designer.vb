Option Strict Off
Option Explicit On

' Parts of the typed dataset DSPersonalia that none of DSPersonalia*.Designer.vb holds, in the style the TypedDataSetGenerator writes.
Partial Public Class DSPersonalia
    Inherits Global.System.Data.DataSet

    Private Sub InitClass()
        Me.DataSetName = "DSPersonalia"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSPersonalia.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDtAbsensi = New DtAbsensiDataTable()
        MyBase.Tables.Add(Me.tableDtAbsensi)
        Me.tableDtSPD = New DtSPDDataTable()
        MyBase.Tables.Add(Me.tableDtSPD)
        Me.tableDtSPIK = New DtSPIKDataTable()
        MyBase.Tables.Add(Me.tableDtSPIK)
        Me.tableDtSPP = New DtSPPDataTable()
        MyBase.Tables.Add(Me.tableDtSPP)
        Me.tableDtSM = New DtSMDataTable()
        MyBase.Tables.Add(Me.tableDtSM)
        Me.tableDtEi = New DtEiDataTable()
        MyBase.Tables.Add(Me.tableDtEi)
        Me.tableDtEK = New DtEKDataTable()
        MyBase.Tables.Add(Me.tableDtEK)
        Me.tableDtSppk = New DtSppkDataTable()
        MyBase.Tables.Add(Me.tableDtSppk)
        Me.tableDtAkJIden = New DtAkJIdenDataTable()
        MyBase.Tables.Add(Me.tableDtAkJIden)
        Me.tableDtAkjPFormal = New DtAkjPFormalDataTable()
        MyBase.Tables.Add(Me.tableDtAkjPFormal)
        Me.tableDtAkjPInfor = New DtAkjPInforDataTable()
        MyBase.Tables.Add(Me.tableDtAkjPInfor)
        Me.tableDtAkjKer = New DtAkjKerDataTable()
        MyBase.Tables.Add(Me.tableDtAkjKer)
        Me.tableDtAkjKel = New DtAkjKelDataTable()
        MyBase.Tables.Add(Me.tableDtAkjKel)
        Me.tableDtAkjIsi = New DtAkjIsiDataTable()
        MyBase.Tables.Add(Me.tableDtAkjIsi)
        Me.tableDtAkjLain = New DtAkjLainDataTable()
        MyBase.Tables.Add(Me.tableDtAkjLain)
        Me.tableDtAkjAk = New DtAkjAkDataTable()
        MyBase.Tables.Add(Me.tableDtAkjAk)
        Me.tableDtSp = New DtSpDataTable()
        MyBase.Tables.Add(Me.tableDtSp)
        Me.tableDtMpp = New DtMppDataTable()
        MyBase.Tables.Add(Me.tableDtMpp)
        Me.tableDtRekapEIntv = New DtRekapEIntvDataTable()
        MyBase.Tables.Add(Me.tableDtRekapEIntv)
        Me.tableDtRekapAbsensi = New DtRekapAbsensiDataTable()
        MyBase.Tables.Add(Me.tableDtRekapAbsensi)
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub DtAbsensiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAbsensiRowChangeEvent)

    Public Delegate Sub DtSPDRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSPDRowChangeEvent)

    Public Delegate Sub DtSPIKRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSPIKRowChangeEvent)

    Public Delegate Sub DtSPPRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSPPRowChangeEvent)

    Public Delegate Sub DtSMRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSMRowChangeEvent)

    Public Delegate Sub DtEiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtEiRowChangeEvent)

    Public Delegate Sub DtEKRowChangeEventHandler(ByVal sender As Object, ByVal e As DtEKRowChangeEvent)

    Public Delegate Sub DtSppkRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSppkRowChangeEvent)

    Public Delegate Sub DtAkJIdenRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkJIdenRowChangeEvent)

    Public Delegate Sub DtAkjPFormalRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjPFormalRowChangeEvent)

    Public Delegate Sub DtAkjPInforRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjPInforRowChangeEvent)

    Public Delegate Sub DtAkjKerRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjKerRowChangeEvent)

    Public Delegate Sub DtAkjKelRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjKelRowChangeEvent)

    Public Delegate Sub DtAkjIsiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjIsiRowChangeEvent)

    Public Delegate Sub DtAkjLainRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjLainRowChangeEvent)

    Public Delegate Sub DtAkjAkRowChangeEventHandler(ByVal sender As Object, ByVal e As DtAkjAkRowChangeEvent)

    Public Delegate Sub DtSpRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSpRowChangeEvent)

    Public Delegate Sub DtMppRowChangeEventHandler(ByVal sender As Object, ByVal e As DtMppRowChangeEvent)

    Public Delegate Sub DtRekapEIntvRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapEIntvRowChangeEvent)

    Public Delegate Sub DtRekapAbsensiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtRekapAbsensiRowChangeEvent)

    Partial Public Class DtAbsensiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtAbsensiRow)

        Private columncompany As Global.System.Data.DataColumn

        Private columnbranch As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnin As Global.System.Data.DataColumn

        Private columnout As Global.System.Data.DataColumn

        Private columnstatus As Global.System.Data.DataColumn

        Private columnjhadir As Global.System.Data.DataColumn

        Private columnjsakit As Global.System.Data.DataColumn

        Private columnjijin As Global.System.Data.DataColumn

        Private columnjalpa As Global.System.Data.DataColumn

        Private columnjlambat As Global.System.Data.DataColumn

        Private columnjcuti As Global.System.Data.DataColumn

        Private columnjcutim As Global.System.Data.DataColumn

        Private columnjdinas As Global.System.Data.DataColumn

        Private columnlibur As Global.System.Data.DataColumn

        Private columnketerangan As Global.System.Data.DataColumn

        Public Event DtAbsensiRowChanging As DtAbsensiRowChangeEventHandler

        Public Event DtAbsensiRowChanged As DtAbsensiRowChangeEventHandler

        Public Event DtAbsensiRowDeleting As DtAbsensiRowChangeEventHandler

        Public Event DtAbsensiRowDeleted As DtAbsensiRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtAbsensi"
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

        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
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

        Public ReadOnly Property inColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnin
            End Get
        End Property

        Public ReadOnly Property outColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnout
            End Get
        End Property

        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property

        Public ReadOnly Property jhadirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjhadir
            End Get
        End Property

        Public ReadOnly Property jsakitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjsakit
            End Get
        End Property

        Public ReadOnly Property jijinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjijin
            End Get
        End Property

        Public ReadOnly Property jalpaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjalpa
            End Get
        End Property

        Public ReadOnly Property jlambatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlambat
            End Get
        End Property

        Public ReadOnly Property jcutiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjcuti
            End Get
        End Property

        Public ReadOnly Property jcutimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjcutim
            End Get
        End Property

        Public ReadOnly Property jdinasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjdinas
            End Get
        End Property

        Public ReadOnly Property liburColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlibur
            End Get
        End Property

        Public ReadOnly Property keteranganColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnketerangan
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAbsensiRow
            Get
                Return CType(Me.Rows(index),DtAbsensiRow)
            End Get
        End Property

        Public Overloads Sub AddDtAbsensiRow(ByVal row As DtAbsensiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtAbsensiDataTable = CType(MyBase.Clone,DtAbsensiDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtAbsensiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnbranch = MyBase.Columns("branch")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columndep = MyBase.Columns("dep")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnin = MyBase.Columns("in")
            Me.columnout = MyBase.Columns("out")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnjhadir = MyBase.Columns("jhadir")
            Me.columnjsakit = MyBase.Columns("jsakit")
            Me.columnjijin = MyBase.Columns("jijin")
            Me.columnjalpa = MyBase.Columns("jalpa")
            Me.columnjlambat = MyBase.Columns("jlambat")
            Me.columnjcuti = MyBase.Columns("jcuti")
            Me.columnjcutim = MyBase.Columns("jcutim")
            Me.columnjdinas = MyBase.Columns("jdinas")
            Me.columnlibur = MyBase.Columns("libur")
            Me.columnketerangan = MyBase.Columns("keterangan")
        End Sub

        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranch)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnin = New Global.System.Data.DataColumn("in", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnin)
            Me.columnout = New Global.System.Data.DataColumn("out", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnout)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnjhadir = New Global.System.Data.DataColumn("jhadir", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjhadir)
            Me.columnjsakit = New Global.System.Data.DataColumn("jsakit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjsakit)
            Me.columnjijin = New Global.System.Data.DataColumn("jijin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjijin)
            Me.columnjalpa = New Global.System.Data.DataColumn("jalpa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjalpa)
            Me.columnjlambat = New Global.System.Data.DataColumn("jlambat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlambat)
            Me.columnjcuti = New Global.System.Data.DataColumn("jcuti", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjcuti)
            Me.columnjcutim = New Global.System.Data.DataColumn("jcutim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjcutim)
            Me.columnjdinas = New Global.System.Data.DataColumn("jdinas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjdinas)
            Me.columnlibur = New Global.System.Data.DataColumn("libur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlibur)
            Me.columnketerangan = New Global.System.Data.DataColumn("keterangan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnketerangan)
        End Sub

        Public Function NewDtAbsensiRow() As DtAbsensiRow
            Return CType(Me.NewRow,DtAbsensiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtAbsensiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtAbsensiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtAbsensiRowChanged(Me, New DtAbsensiRowChangeEvent(CType(e.Row,DtAbsensiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtAbsensiRowChanging(Me, New DtAbsensiRowChangeEvent(CType(e.Row,DtAbsensiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtAbsensiRowDeleted(Me, New DtAbsensiRowChangeEvent(CType(e.Row,DtAbsensiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtAbsensiRowDeleting(Me, New DtAbsensiRowChangeEvent(CType(e.Row,DtAbsensiRow), e.Action))
        End Sub

        Public Sub RemoveDtAbsensiRow(ByVal row As DtAbsensiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtAbsensiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAbsensiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAbsensiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAbsensiRow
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

    Partial Public Class DtSPDDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSPDRow)

        Private columntrno As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnkantor As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnbag As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columnkantor1 As Global.System.Data.DataColumn

        Private columnkeperluan As Global.System.Data.DataColumn

        Private columndtmulai As Global.System.Data.DataColumn

        Private columndtsampai As Global.System.Data.DataColumn

        Private columntrno1 As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Public Event DtSPDRowChanging As DtSPDRowChangeEventHandler

        Public Event DtSPDRowChanged As DtSPDRowChangeEventHandler

        Public Event DtSPDRowDeleting As DtSPDRowChangeEventHandler

        Public Event DtSPDRowDeleted As DtSPDRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtSPD"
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

        Public ReadOnly Property kantorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property bagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbag
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property kantor1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor1
            End Get
        End Property

        Public ReadOnly Property keperluanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeperluan
            End Get
        End Property

        Public ReadOnly Property dtmulaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtmulai
            End Get
        End Property

        Public ReadOnly Property dtsampaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtsampai
            End Get
        End Property

        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property

        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSPDRow
            Get
                Return CType(Me.Rows(index),DtSPDRow)
            End Get
        End Property

        Public Overloads Sub AddDtSPDRow(ByVal row As DtSPDRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSPDDataTable = CType(MyBase.Clone,DtSPDDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSPDDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnkantor = MyBase.Columns("kantor")
            Me.columndep = MyBase.Columns("dep")
            Me.columnbag = MyBase.Columns("bag")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnkantor1 = MyBase.Columns("kantor1")
            Me.columnkeperluan = MyBase.Columns("keperluan")
            Me.columndtmulai = MyBase.Columns("dtmulai")
            Me.columndtsampai = MyBase.Columns("dtsampai")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columntgl = MyBase.Columns("tgl")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnkantor = New Global.System.Data.DataColumn("kantor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnbag = New Global.System.Data.DataColumn("bag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbag)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnkantor1 = New Global.System.Data.DataColumn("kantor1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor1)
            Me.columnkeperluan = New Global.System.Data.DataColumn("keperluan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeperluan)
            Me.columndtmulai = New Global.System.Data.DataColumn("dtmulai", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtmulai)
            Me.columndtsampai = New Global.System.Data.DataColumn("dtsampai", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtsampai)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
        End Sub

        Public Function NewDtSPDRow() As DtSPDRow
            Return CType(Me.NewRow,DtSPDRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSPDRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSPDRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSPDRowChanged(Me, New DtSPDRowChangeEvent(CType(e.Row,DtSPDRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSPDRowChanging(Me, New DtSPDRowChangeEvent(CType(e.Row,DtSPDRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSPDRowDeleted(Me, New DtSPDRowChangeEvent(CType(e.Row,DtSPDRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSPDRowDeleting(Me, New DtSPDRowChangeEvent(CType(e.Row,DtSPDRow), e.Action))
        End Sub

        Public Sub RemoveDtSPDRow(ByVal row As DtSPDRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtSPDRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSPDRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSPDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSPDRow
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

    Partial Public Class DtSPIKDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSPIKRow)

        Private columntrno As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnkantor As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnbag As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columnkeperluan As Global.System.Data.DataColumn

        Private columndtmulai As Global.System.Data.DataColumn

        Private columndtsampai As Global.System.Data.DataColumn

        Private columntrno1 As Global.System.Data.DataColumn

        Private columnket As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Public Event DtSPIKRowChanging As DtSPIKRowChangeEventHandler

        Public Event DtSPIKRowChanged As DtSPIKRowChangeEventHandler

        Public Event DtSPIKRowDeleting As DtSPIKRowChangeEventHandler

        Public Event DtSPIKRowDeleted As DtSPIKRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtSPIK"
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

        Public ReadOnly Property kantorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property bagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbag
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property keperluanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeperluan
            End Get
        End Property

        Public ReadOnly Property dtmulaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtmulai
            End Get
        End Property

        Public ReadOnly Property dtsampaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtsampai
            End Get
        End Property

        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property

        Public ReadOnly Property ketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnket
            End Get
        End Property

        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSPIKRow
            Get
                Return CType(Me.Rows(index),DtSPIKRow)
            End Get
        End Property

        Public Overloads Sub AddDtSPIKRow(ByVal row As DtSPIKRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSPIKDataTable = CType(MyBase.Clone,DtSPIKDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSPIKDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnkantor = MyBase.Columns("kantor")
            Me.columndep = MyBase.Columns("dep")
            Me.columnbag = MyBase.Columns("bag")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnkeperluan = MyBase.Columns("keperluan")
            Me.columndtmulai = MyBase.Columns("dtmulai")
            Me.columndtsampai = MyBase.Columns("dtsampai")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columnket = MyBase.Columns("ket")
            Me.columntgl = MyBase.Columns("tgl")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnkantor = New Global.System.Data.DataColumn("kantor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnbag = New Global.System.Data.DataColumn("bag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbag)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnkeperluan = New Global.System.Data.DataColumn("keperluan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeperluan)
            Me.columndtmulai = New Global.System.Data.DataColumn("dtmulai", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtmulai)
            Me.columndtsampai = New Global.System.Data.DataColumn("dtsampai", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtsampai)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columnket = New Global.System.Data.DataColumn("ket", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnket)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
        End Sub

        Public Function NewDtSPIKRow() As DtSPIKRow
            Return CType(Me.NewRow,DtSPIKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSPIKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSPIKRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSPIKRowChanged(Me, New DtSPIKRowChangeEvent(CType(e.Row,DtSPIKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSPIKRowChanging(Me, New DtSPIKRowChangeEvent(CType(e.Row,DtSPIKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSPIKRowDeleted(Me, New DtSPIKRowChangeEvent(CType(e.Row,DtSPIKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSPIKRowDeleting(Me, New DtSPIKRowChangeEvent(CType(e.Row,DtSPIKRow), e.Action))
        End Sub

        Public Sub RemoveDtSPIKRow(ByVal row As DtSPIKRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtSPIKRow
        Inherits Global.System.Data.DataRow

        Private tableDtSPIK As DtSPIKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSPIK = CType(Me.Table,DtSPIKDataTable)
        End Sub

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.trnoColumn) = value
            End Set
        End Property

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.nikColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.namaColumn) = value
            End Set
        End Property

        Public Property kantor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.kantorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kantor' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.kantorColumn) = value
            End Set
        End Property

        Public Property dep() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.depColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dep' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.depColumn) = value
            End Set
        End Property

        Public Property bag() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.bagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bag' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.bagColumn) = value
            End Set
        End Property

        Public Property jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jab' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.jabColumn) = value
            End Set
        End Property

        Public Property keperluan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.keperluanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'keperluan' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.keperluanColumn) = value
            End Set
        End Property

        Public Property dtmulai() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.dtmulaiColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtmulai' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.dtmulaiColumn) = value
            End Set
        End Property

        Public Property dtsampai() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.dtsampaiColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtsampai' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.dtsampaiColumn) = value
            End Set
        End Property

        Public Property trno1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.trno1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno1' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.trno1Column) = value
            End Set
        End Property

        Public Property ket() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.ketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.ketColumn) = value
            End Set
        End Property

        Public Property tgl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtSPIK.tglColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl' in table 'DtSPIK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPIK.tglColumn) = value
            End Set
        End Property

    End Class

    Public Class DtSPIKRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSPIKRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSPIKRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSPIKRow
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

    Partial Public Class DtSPPDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSPPRow)

        Private columntrno As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnkantor As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnbag As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columnpinjaman As Global.System.Data.DataColumn

        Private columnkeperluan As Global.System.Data.DataColumn

        Private columndt_bayar As Global.System.Data.DataColumn

        Private columndt_tunda As Global.System.Data.DataColumn

        Private columntrno1 As Global.System.Data.DataColumn

        Private columncara As Global.System.Data.DataColumn

        Private columnbayar As Global.System.Data.DataColumn

        Private columncicil As Global.System.Data.DataColumn

        Private columncicil_byr As Global.System.Data.DataColumn

        Private columnsisa_byr As Global.System.Data.DataColumn

        Private columnterbilang As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Public Event DtSPPRowChanging As DtSPPRowChangeEventHandler

        Public Event DtSPPRowChanged As DtSPPRowChangeEventHandler

        Public Event DtSPPRowDeleting As DtSPPRowChangeEventHandler

        Public Event DtSPPRowDeleted As DtSPPRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtSPP"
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

        Public ReadOnly Property kantorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property bagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbag
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property pinjamanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpinjaman
            End Get
        End Property

        Public ReadOnly Property keperluanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeperluan
            End Get
        End Property

        Public ReadOnly Property dt_bayarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_bayar
            End Get
        End Property

        Public ReadOnly Property dt_tundaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_tunda
            End Get
        End Property

        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property

        Public ReadOnly Property caraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncara
            End Get
        End Property

        Public ReadOnly Property bayarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbayar
            End Get
        End Property

        Public ReadOnly Property cicilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncicil
            End Get
        End Property

        Public ReadOnly Property cicil_byrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncicil_byr
            End Get
        End Property

        Public ReadOnly Property sisa_byrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsisa_byr
            End Get
        End Property

        Public ReadOnly Property terbilangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnterbilang
            End Get
        End Property

        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSPPRow
            Get
                Return CType(Me.Rows(index),DtSPPRow)
            End Get
        End Property

        Public Overloads Sub AddDtSPPRow(ByVal row As DtSPPRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSPPDataTable = CType(MyBase.Clone,DtSPPDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSPPDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnkantor = MyBase.Columns("kantor")
            Me.columndep = MyBase.Columns("dep")
            Me.columnbag = MyBase.Columns("bag")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnpinjaman = MyBase.Columns("pinjaman")
            Me.columnkeperluan = MyBase.Columns("keperluan")
            Me.columndt_bayar = MyBase.Columns("dt_bayar")
            Me.columndt_tunda = MyBase.Columns("dt_tunda")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columncara = MyBase.Columns("cara")
            Me.columnbayar = MyBase.Columns("bayar")
            Me.columncicil = MyBase.Columns("cicil")
            Me.columncicil_byr = MyBase.Columns("cicil_byr")
            Me.columnsisa_byr = MyBase.Columns("sisa_byr")
            Me.columnterbilang = MyBase.Columns("terbilang")
            Me.columntgl = MyBase.Columns("tgl")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnkantor = New Global.System.Data.DataColumn("kantor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnbag = New Global.System.Data.DataColumn("bag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbag)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnpinjaman = New Global.System.Data.DataColumn("pinjaman", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpinjaman)
            Me.columnkeperluan = New Global.System.Data.DataColumn("keperluan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeperluan)
            Me.columndt_bayar = New Global.System.Data.DataColumn("dt_bayar", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_bayar)
            Me.columndt_tunda = New Global.System.Data.DataColumn("dt_tunda", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_tunda)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columncara = New Global.System.Data.DataColumn("cara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncara)
            Me.columnbayar = New Global.System.Data.DataColumn("bayar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbayar)
            Me.columncicil = New Global.System.Data.DataColumn("cicil", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncicil)
            Me.columncicil_byr = New Global.System.Data.DataColumn("cicil_byr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncicil_byr)
            Me.columnsisa_byr = New Global.System.Data.DataColumn("sisa_byr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsisa_byr)
            Me.columnterbilang = New Global.System.Data.DataColumn("terbilang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnterbilang)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
        End Sub

        Public Function NewDtSPPRow() As DtSPPRow
            Return CType(Me.NewRow,DtSPPRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSPPRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSPPRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSPPRowChanged(Me, New DtSPPRowChangeEvent(CType(e.Row,DtSPPRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSPPRowChanging(Me, New DtSPPRowChangeEvent(CType(e.Row,DtSPPRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSPPRowDeleted(Me, New DtSPPRowChangeEvent(CType(e.Row,DtSPPRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSPPRowDeleting(Me, New DtSPPRowChangeEvent(CType(e.Row,DtSPPRow), e.Action))
        End Sub

        Public Sub RemoveDtSPPRow(ByVal row As DtSPPRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtSPPRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSPP = CType(Me.Table,DtSPPDataTable)
        End Sub

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPP.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtSPP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPP.trnoColumn) = value
            End Set
        End Property

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPP.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtSPP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPP.nikColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSPP.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtSPP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSPP.namaColumn) = value
            End Set
        End Property

    End Class

    Public Class DtSPPRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSPPRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSPPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSPPRow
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

    Partial Public Class DtSMDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSMRow)

        Private columntrno As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnkantor As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnbag As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columnstatus As Global.System.Data.DataColumn

        Private columnkantor1 As Global.System.Data.DataColumn

        Private columndep1 As Global.System.Data.DataColumn

        Private columnbag1 As Global.System.Data.DataColumn

        Private columnjab1 As Global.System.Data.DataColumn

        Private columntrno1 As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Private columnjenis As Global.System.Data.DataColumn

        Public Event DtSMRowChanging As DtSMRowChangeEventHandler

        Public Event DtSMRowChanged As DtSMRowChangeEventHandler

        Public Event DtSMRowDeleting As DtSMRowChangeEventHandler

        Public Event DtSMRowDeleted As DtSMRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtSM"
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

        Public ReadOnly Property kantorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property bagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbag
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property

        Public ReadOnly Property kantor1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkantor1
            End Get
        End Property

        Public ReadOnly Property dep1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndep1
            End Get
        End Property

        Public ReadOnly Property bag1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbag1
            End Get
        End Property

        Public ReadOnly Property jab1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab1
            End Get
        End Property

        Public ReadOnly Property trno1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno1
            End Get
        End Property

        Public ReadOnly Property tglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl
            End Get
        End Property

        Public ReadOnly Property jenisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjenis
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtSMRow
            Get
                Return CType(Me.Rows(index),DtSMRow)
            End Get
        End Property

        Public Overloads Sub AddDtSMRow(ByVal row As DtSMRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSMDataTable = CType(MyBase.Clone,DtSMDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSMDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnkantor = MyBase.Columns("kantor")
            Me.columndep = MyBase.Columns("dep")
            Me.columnbag = MyBase.Columns("bag")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnkantor1 = MyBase.Columns("kantor1")
            Me.columndep1 = MyBase.Columns("dep1")
            Me.columnbag1 = MyBase.Columns("bag1")
            Me.columnjab1 = MyBase.Columns("jab1")
            Me.columntrno1 = MyBase.Columns("trno1")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columnjenis = MyBase.Columns("jenis")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnkantor = New Global.System.Data.DataColumn("kantor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnbag = New Global.System.Data.DataColumn("bag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbag)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnkantor1 = New Global.System.Data.DataColumn("kantor1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkantor1)
            Me.columndep1 = New Global.System.Data.DataColumn("dep1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep1)
            Me.columnbag1 = New Global.System.Data.DataColumn("bag1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbag1)
            Me.columnjab1 = New Global.System.Data.DataColumn("jab1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab1)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columnjenis = New Global.System.Data.DataColumn("jenis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenis)
        End Sub

        Public Function NewDtSMRow() As DtSMRow
            Return CType(Me.NewRow,DtSMRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSMRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSMRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSMRowChanged(Me, New DtSMRowChangeEvent(CType(e.Row,DtSMRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSMRowChanging(Me, New DtSMRowChangeEvent(CType(e.Row,DtSMRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSMRowDeleted(Me, New DtSMRowChangeEvent(CType(e.Row,DtSMRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSMRowDeleting(Me, New DtSMRowChangeEvent(CType(e.Row,DtSMRow), e.Action))
        End Sub

        Public Sub RemoveDtSMRow(ByVal row As DtSMRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtSMRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSMRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSMRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSMRow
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

    Partial Public Class DtEiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtEiRow)

        Private columnnama As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columndt_masuk As Global.System.Data.DataColumn

        Private columntipe As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columndt_keluar As Global.System.Data.DataColumn

        Private columnalasan As Global.System.Data.DataColumn

        Private columntny1 As Global.System.Data.DataColumn

        Private columntny2 As Global.System.Data.DataColumn

        Private columntny3 As Global.System.Data.DataColumn

        Private columntny4 As Global.System.Data.DataColumn

        Private columntny5 As Global.System.Data.DataColumn

        Private columntny6 As Global.System.Data.DataColumn

        Private columntny7 As Global.System.Data.DataColumn

        Private columntny8 As Global.System.Data.DataColumn

        Private columntny9 As Global.System.Data.DataColumn

        Private columntny10 As Global.System.Data.DataColumn

        Private columntny11 As Global.System.Data.DataColumn

        Private columntny12 As Global.System.Data.DataColumn

        Private columnatasan As Global.System.Data.DataColumn

        Public Event DtEiRowChanging As DtEiRowChangeEventHandler

        Public Event DtEiRowChanged As DtEiRowChangeEventHandler

        Public Event DtEiRowDeleting As DtEiRowChangeEventHandler

        Public Event DtEiRowDeleted As DtEiRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtEi"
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

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property dt_masukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_masuk
            End Get
        End Property

        Public ReadOnly Property tipeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipe
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property dt_keluarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_keluar
            End Get
        End Property

        Public ReadOnly Property alasanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalasan
            End Get
        End Property

        Public ReadOnly Property tny1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny1
            End Get
        End Property

        Public ReadOnly Property tny2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny2
            End Get
        End Property

        Public ReadOnly Property tny3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny3
            End Get
        End Property

        Public ReadOnly Property tny4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny4
            End Get
        End Property

        Public ReadOnly Property tny5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny5
            End Get
        End Property

        Public ReadOnly Property tny6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny6
            End Get
        End Property

        Public ReadOnly Property tny7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny7
            End Get
        End Property

        Public ReadOnly Property tny8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny8
            End Get
        End Property

        Public ReadOnly Property tny9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny9
            End Get
        End Property

        Public ReadOnly Property tny10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny10
            End Get
        End Property

        Public ReadOnly Property tny11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny11
            End Get
        End Property

        Public ReadOnly Property tny12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntny12
            End Get
        End Property

        Public ReadOnly Property atasanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnatasan
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtEiRow
            Get
                Return CType(Me.Rows(index),DtEiRow)
            End Get
        End Property

        Public Overloads Sub AddDtEiRow(ByVal row As DtEiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtEiDataTable = CType(MyBase.Clone,DtEiDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtEiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnama = MyBase.Columns("nama")
            Me.columnnik = MyBase.Columns("nik")
            Me.columndep = MyBase.Columns("dep")
            Me.columndt_masuk = MyBase.Columns("dt_masuk")
            Me.columntipe = MyBase.Columns("tipe")
            Me.columnjab = MyBase.Columns("jab")
            Me.columndt_keluar = MyBase.Columns("dt_keluar")
            Me.columnalasan = MyBase.Columns("alasan")
            Me.columntny1 = MyBase.Columns("tny1")
            Me.columntny2 = MyBase.Columns("tny2")
            Me.columntny3 = MyBase.Columns("tny3")
            Me.columntny4 = MyBase.Columns("tny4")
            Me.columntny5 = MyBase.Columns("tny5")
            Me.columntny6 = MyBase.Columns("tny6")
            Me.columntny7 = MyBase.Columns("tny7")
            Me.columntny8 = MyBase.Columns("tny8")
            Me.columntny9 = MyBase.Columns("tny9")
            Me.columntny10 = MyBase.Columns("tny10")
            Me.columntny11 = MyBase.Columns("tny11")
            Me.columntny12 = MyBase.Columns("tny12")
            Me.columnatasan = MyBase.Columns("atasan")
        End Sub

        Private Sub InitClass()
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columndt_masuk = New Global.System.Data.DataColumn("dt_masuk", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_masuk)
            Me.columntipe = New Global.System.Data.DataColumn("tipe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipe)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columndt_keluar = New Global.System.Data.DataColumn("dt_keluar", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_keluar)
            Me.columnalasan = New Global.System.Data.DataColumn("alasan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalasan)
            Me.columntny1 = New Global.System.Data.DataColumn("tny1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny1)
            Me.columntny2 = New Global.System.Data.DataColumn("tny2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny2)
            Me.columntny3 = New Global.System.Data.DataColumn("tny3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny3)
            Me.columntny4 = New Global.System.Data.DataColumn("tny4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny4)
            Me.columntny5 = New Global.System.Data.DataColumn("tny5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny5)
            Me.columntny6 = New Global.System.Data.DataColumn("tny6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny6)
            Me.columntny7 = New Global.System.Data.DataColumn("tny7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny7)
            Me.columntny8 = New Global.System.Data.DataColumn("tny8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny8)
            Me.columntny9 = New Global.System.Data.DataColumn("tny9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny9)
            Me.columntny10 = New Global.System.Data.DataColumn("tny10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny10)
            Me.columntny11 = New Global.System.Data.DataColumn("tny11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny11)
            Me.columntny12 = New Global.System.Data.DataColumn("tny12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntny12)
            Me.columnatasan = New Global.System.Data.DataColumn("atasan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnatasan)
        End Sub

        Public Function NewDtEiRow() As DtEiRow
            Return CType(Me.NewRow,DtEiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtEiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtEiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtEiRowChanged(Me, New DtEiRowChangeEvent(CType(e.Row,DtEiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtEiRowChanging(Me, New DtEiRowChangeEvent(CType(e.Row,DtEiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtEiRowDeleted(Me, New DtEiRowChangeEvent(CType(e.Row,DtEiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtEiRowDeleting(Me, New DtEiRowChangeEvent(CType(e.Row,DtEiRow), e.Action))
        End Sub

        Public Sub RemoveDtEiRow(ByVal row As DtEiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtEiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtEiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtEiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtEiRow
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

    Partial Public Class DtEKDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtEK"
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

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property dt_mulaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_mulai
            End Get
        End Property

        Public ReadOnly Property jabatanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabatan
            End Get
        End Property

        Public ReadOnly Property dt_evaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_eva
            End Get
        End Property

        Public ReadOnly Property alasan_eva1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalasan_eva1
            End Get
        End Property

        Public ReadOnly Property alasan_eva2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalasan_eva2
            End Get
        End Property

        Public ReadOnly Property alasan_eva3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalasan_eva3
            End Get
        End Property

        Public ReadOnly Property dt_gj_akhirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_gj_akhir
            End Get
        End Property

        Public ReadOnly Property nlhariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnlhari
            End Get
        End Property

        Public ReadOnly Property khariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkhari
            End Get
        End Property

        Public ReadOnly Property nmingguColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnminggu
            End Get
        End Property

        Public ReadOnly Property kmingguColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkminggu
            End Get
        End Property

        Public ReadOnly Property nbulanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnbulan
            End Get
        End Property

        Public ReadOnly Property kbulanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkbulan
            End Get
        End Property

        Public ReadOnly Property tkinerjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntkinerja
            End Get
        End Property

        Public ReadOnly Property av_kinerjaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnav_kinerja
            End Get
        End Property

        Public ReadOnly Property nwwsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwws
            End Get
        End Property

        Public ReadOnly Property kwwsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkwws
            End Get
        End Property

        Public ReadOnly Property nkualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnkual
            End Get
        End Property

        Public ReadOnly Property kkualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkkual
            End Get
        End Property

        Public ReadOnly Property nprodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnprod
            End Get
        End Property

        Public ReadOnly Property kprodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkprod
            End Get
        End Property

        Public ReadOnly Property npahamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnpaham
            End Get
        End Property

        Public ReadOnly Property kpahamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkpaham
            End Get
        End Property

        Public ReadOnly Property norgaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorga
            End Get
        End Property

        Public ReadOnly Property knorgaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnknorga
            End Get
        End Property

        Public ReadOnly Property tteknisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntteknis
            End Get
        End Property

        Public ReadOnly Property av_teknisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnav_teknis
            End Get
        End Property

        Public ReadOnly Property nindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnninde
            End Get
        End Property

        Public ReadOnly Property kindeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkinde
            End Get
        End Property

        Public ReadOnly Property ntimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnntim
            End Get
        End Property

        Public ReadOnly Property ktimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnktim
            End Get
        End Property

        Public ReadOnly Property nhubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnhub
            End Get
        End Property

        Public ReadOnly Property khubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkhub
            End Get
        End Property

        Public ReadOnly Property nprilakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnprilaku
            End Get
        End Property

        Public ReadOnly Property kperilakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkperilaku
            End Get
        End Property

        Public ReadOnly Property tinterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntinter
            End Get
        End Property

        Public ReadOnly Property av_interColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnav_inter
            End Get
        End Property

        Public ReadOnly Property nhadirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnhadir
            End Get
        End Property

        Public ReadOnly Property khadirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkhadir
            End Get
        End Property

        Public ReadOnly Property nwaktuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnwaktu
            End Get
        End Property

        Public ReadOnly Property kwaktuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkwaktu
            End Get
        End Property

        Public ReadOnly Property tpribadiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntpribadi
            End Get
        End Property

        Public ReadOnly Property av_pribadiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnav_pribadi
            End Get
        End Property

        Public ReadOnly Property t_akhirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnt_akhir
            End Get
        End Property

        Public ReadOnly Property promosiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpromosi
            End Get
        End Property

        Public ReadOnly Property prindahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprindah
            End Get
        End Property

    End Class

    Public Class DtEKRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtEKRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtEKRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtEKRow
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

    Partial Public Class DtSppkDataTable
        Public Overloads Sub AddDtSppkRow(ByVal row As DtSppkRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSppkDataTable = CType(MyBase.Clone,DtSppkDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSppkDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columndep = MyBase.Columns("dep")
            Me.columnket = MyBase.Columns("ket")
            Me.columnjab = MyBase.Columns("jab")
            Me.columnlevel = MyBase.Columns("level")
            Me.columnpendidikan = MyBase.Columns("pendidikan")
            Me.columnjlh = MyBase.Columns("jlh")
            Me.columnket1 = MyBase.Columns("ket1")
            Me.columntrno1 = MyBase.Columns("trno1")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnket = New Global.System.Data.DataColumn("ket", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnket)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columnlevel = New Global.System.Data.DataColumn("level", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlevel)
            Me.columnpendidikan = New Global.System.Data.DataColumn("pendidikan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpendidikan)
            Me.columnjlh = New Global.System.Data.DataColumn("jlh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlh)
            Me.columnket1 = New Global.System.Data.DataColumn("ket1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnket1)
            Me.columntrno1 = New Global.System.Data.DataColumn("trno1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno1)
        End Sub

        Public Function NewDtSppkRow() As DtSppkRow
            Return CType(Me.NewRow,DtSppkRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSppkRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSppkRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSppkRowChanged(Me, New DtSppkRowChangeEvent(CType(e.Row,DtSppkRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSppkRowChanging(Me, New DtSppkRowChangeEvent(CType(e.Row,DtSppkRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSppkRowDeleted(Me, New DtSppkRowChangeEvent(CType(e.Row,DtSppkRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSppkRowDeleting(Me, New DtSppkRowChangeEvent(CType(e.Row,DtSppkRow), e.Action))
        End Sub

        Public Sub RemoveDtSppkRow(ByVal row As DtSppkRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtSppkRow
        Inherits Global.System.Data.DataRow

        Private tableDtSppk As DtSppkDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtSppk = CType(Me.Table,DtSppkDataTable)
        End Sub

        Public Property trno() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.trnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.trnoColumn) = value
            End Set
        End Property

        Public Property tgl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.tglColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.tglColumn) = value
            End Set
        End Property

        Public Property dep() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.depColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dep' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.depColumn) = value
            End Set
        End Property

        Public Property ket() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.ketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.ketColumn) = value
            End Set
        End Property

        Public Property jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jab' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.jabColumn) = value
            End Set
        End Property

        Public Property level() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.levelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'level' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.levelColumn) = value
            End Set
        End Property

        Public Property pendidikan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.pendidikanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendidikan' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.pendidikanColumn) = value
            End Set
        End Property

        Public Property jlh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.jlhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jlh' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.jlhColumn) = value
            End Set
        End Property

        Public Property ket1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.ket1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket1' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.ket1Column) = value
            End Set
        End Property

        Public Property trno1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSppk.trno1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno1' in table 'DtSppk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSppk.trno1Column) = value
            End Set
        End Property

    End Class

    Public Class DtSppkRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSppkRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSppkRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSppkRow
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

    Partial Public Class DtAkJIdenDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkJIden"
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

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property photoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnphoto
            End Get
        End Property

        Public ReadOnly Property namaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnama
            End Get
        End Property

        Public ReadOnly Property tmptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntmpt
            End Get
        End Property

        Public ReadOnly Property tgl_lahirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_lahir
            End Get
        End Property

        Public ReadOnly Property s_kawinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns_kawin
            End Get
        End Property

        Public ReadOnly Property nksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnks
            End Get
        End Property

        Public ReadOnly Property jkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjk
            End Get
        End Property

        Public ReadOnly Property wargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwarga
            End Get
        End Property

        Public ReadOnly Property sukuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsuku
            End Get
        End Property

        Public ReadOnly Property agamaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagama
            End Get
        End Property

        Public ReadOnly Property almtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmt
            End Get
        End Property

        Public ReadOnly Property telpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelp
            End Get
        End Property

        Public ReadOnly Property s_rumahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columns_rumah
            End Get
        End Property

        Public ReadOnly Property nm_darurat1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnm_darurat1
            End Get
        End Property

        Public ReadOnly Property nm_darurat2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnm_darurat2
            End Get
        End Property

        Public ReadOnly Property hub_darurat1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhub_darurat1
            End Get
        End Property

        Public ReadOnly Property hub_darurat2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhub_darurat2
            End Get
        End Property

        Public ReadOnly Property almt_darurat1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmt_darurat1
            End Get
        End Property

        Public ReadOnly Property almt_darurat2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmt_darurat2
            End Get
        End Property

        Public ReadOnly Property hobyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhoby
            End Get
        End Property

        Public ReadOnly Property penddknColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpenddkn
            End Get
        End Property

        Public ReadOnly Property srn_lamarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsrn_lamar
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkJIdenRow
            Get
                Return CType(Me.Rows(index),DtAkJIdenRow)
            End Get
        End Property

        Public Overloads Sub AddDtAkJIdenRow(ByVal row As DtAkJIdenRow)
            Me.Rows.Add(row)
        End Sub

    End Class

    Partial Public Class DtAkJIdenRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtAkJIden = CType(Me.Table,DtAkJIdenDataTable)
        End Sub

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.nikColumn) = value
            End Set
        End Property

        Public Property jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jab' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.jabColumn) = value
            End Set
        End Property

        Public Property photo() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.photoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'photo' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.photoColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.namaColumn) = value
            End Set
        End Property

        Public Property tmpt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.tmptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tmpt' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.tmptColumn) = value
            End Set
        End Property

        Public Property tgl_lahir() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.tgl_lahirColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tgl_lahir' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.tgl_lahirColumn) = value
            End Set
        End Property

        Public Property s_kawin() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.s_kawinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's_kawin' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.s_kawinColumn) = value
            End Set
        End Property

        Public Property nks() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.nksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nks' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.nksColumn) = value
            End Set
        End Property

        Public Property jk() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.jkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jk' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.jkColumn) = value
            End Set
        End Property

        Public Property warga() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.wargaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'warga' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.wargaColumn) = value
            End Set
        End Property

        Public Property suku() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.sukuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'suku' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.sukuColumn) = value
            End Set
        End Property

        Public Property agama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.agamaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agama' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.agamaColumn) = value
            End Set
        End Property

        Public Property almt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.almtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almt' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.almtColumn) = value
            End Set
        End Property

        Public Property telp() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.telpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telp' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.telpColumn) = value
            End Set
        End Property

        Public Property s_rumah() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.s_rumahColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 's_rumah' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.s_rumahColumn) = value
            End Set
        End Property

        Public Property nm_darurat1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.nm_darurat1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nm_darurat1' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.nm_darurat1Column) = value
            End Set
        End Property

        Public Property nm_darurat2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.nm_darurat2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nm_darurat2' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.nm_darurat2Column) = value
            End Set
        End Property

        Public Property hub_darurat1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.hub_darurat1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hub_darurat1' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.hub_darurat1Column) = value
            End Set
        End Property

        Public Property hub_darurat2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.hub_darurat2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hub_darurat2' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.hub_darurat2Column) = value
            End Set
        End Property

        Public Property almt_darurat1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.almt_darurat1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almt_darurat1' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.almt_darurat1Column) = value
            End Set
        End Property

        Public Property almt_darurat2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.almt_darurat2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almt_darurat2' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.almt_darurat2Column) = value
            End Set
        End Property

        Public Property hoby() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.hobyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hoby' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.hobyColumn) = value
            End Set
        End Property

        Public Property penddkn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.penddknColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'penddkn' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.penddknColumn) = value
            End Set
        End Property

        Public Property srn_lamar() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkJIden.srn_lamarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'srn_lamar' in table 'DtAkJIden' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkJIden.srn_lamarColumn) = value
            End Set
        End Property

    End Class

    Public Class DtAkJIdenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkJIdenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkJIdenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkJIdenRow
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

    Partial Public Class DtAkjPFormalRow
        Public Property lt15() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt15' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt15Column) = value
            End Set
        End Property

        Public Property lt16() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt16' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt16Column) = value
            End Set
        End Property

        Public Property lt17() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt17' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt17Column) = value
            End Set
        End Property

        Public Property lt18() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.lt18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lt18' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.lt18Column) = value
            End Set
        End Property

        Public Property jur1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur1Column) = value
            End Set
        End Property

        Public Property jur2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur2Column) = value
            End Set
        End Property

        Public Property jur3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur3Column) = value
            End Set
        End Property

        Public Property jur4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur4Column) = value
            End Set
        End Property

        Public Property jur5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur5Column) = value
            End Set
        End Property

        Public Property jur6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur6Column) = value
            End Set
        End Property

        Public Property jur7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur7Column) = value
            End Set
        End Property

        Public Property jur8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.jur8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jur8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.jur8Column) = value
            End Set
        End Property

        Public Property ipk1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk1' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk1Column) = value
            End Set
        End Property

        Public Property ipk2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk2' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk2Column) = value
            End Set
        End Property

        Public Property ipk3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk3' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk3Column) = value
            End Set
        End Property

        Public Property ipk4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk4' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk4Column) = value
            End Set
        End Property

        Public Property ipk5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk5' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk5Column) = value
            End Set
        End Property

        Public Property ipk6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk6' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk6Column) = value
            End Set
        End Property

        Public Property ipk7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk7' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk7Column) = value
            End Set
        End Property

        Public Property ipk8() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPFormal.ipk8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ipk8' in table 'DtAkjPFormal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPFormal.ipk8Column) = value
            End Set
        End Property

    End Class

    Public Class DtAkjPFormalRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjPFormalRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjPFormalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjPFormalRow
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

    Partial Public Class DtAkjPInforDataTable
        Private columnloka1 As Global.System.Data.DataColumn

        Private columnloka2 As Global.System.Data.DataColumn

        Private columnloka3 As Global.System.Data.DataColumn

        Private columnloka4 As Global.System.Data.DataColumn

        Private columnloka5 As Global.System.Data.DataColumn

        Private columnloka6 As Global.System.Data.DataColumn

        Private columnlokadr1 As Global.System.Data.DataColumn

        Private columnlokadr2 As Global.System.Data.DataColumn

        Private columnlokadr3 As Global.System.Data.DataColumn

        Private columnlokadr4 As Global.System.Data.DataColumn

        Private columnlokadr5 As Global.System.Data.DataColumn

        Private columnlokadr6 As Global.System.Data.DataColumn

        Private columnlokasmp1 As Global.System.Data.DataColumn

        Private columnlokasmp2 As Global.System.Data.DataColumn

        Private columnlokasmp3 As Global.System.Data.DataColumn

        Private columnlokasmp4 As Global.System.Data.DataColumn

        Private columnlokasmp5 As Global.System.Data.DataColumn

        Private columnlokasmp6 As Global.System.Data.DataColumn

        Private columnlokabdn1 As Global.System.Data.DataColumn

        Private columnlokabdn2 As Global.System.Data.DataColumn

        Private columnlokabdn3 As Global.System.Data.DataColumn

        Private columnlokabdn4 As Global.System.Data.DataColumn

        Private columnlokabdn5 As Global.System.Data.DataColumn

        Private columnlokabdn6 As Global.System.Data.DataColumn

        Private columnlokajur1 As Global.System.Data.DataColumn

        Private columnlokajur2 As Global.System.Data.DataColumn

        Private columnlokajur3 As Global.System.Data.DataColumn

        Private columnlokajur4 As Global.System.Data.DataColumn

        Private columnlokajur5 As Global.System.Data.DataColumn

        Private columnlokajur6 As Global.System.Data.DataColumn

        Private columnlokaket1 As Global.System.Data.DataColumn

        Private columnlokaket2 As Global.System.Data.DataColumn

        Private columnlokaket3 As Global.System.Data.DataColumn

        Private columnlokaket4 As Global.System.Data.DataColumn

        Private columnlokaket5 As Global.System.Data.DataColumn

        Private columnlokaket6 As Global.System.Data.DataColumn

        Private columnbhs1 As Global.System.Data.DataColumn

        Private columnbhs2 As Global.System.Data.DataColumn

        Private columnbhs3 As Global.System.Data.DataColumn

        Private columnbc1 As Global.System.Data.DataColumn

        Private columnbc2 As Global.System.Data.DataColumn

        Private columnbc3 As Global.System.Data.DataColumn

        Private columnbcr1 As Global.System.Data.DataColumn

        Private columnbcr2 As Global.System.Data.DataColumn

        Private columnbcr3 As Global.System.Data.DataColumn

        Private columntls1 As Global.System.Data.DataColumn

        Private columntls2 As Global.System.Data.DataColumn

        Private columntls3 As Global.System.Data.DataColumn

        Private columnnmskill1 As Global.System.Data.DataColumn

        Private columnnmskill2 As Global.System.Data.DataColumn

        Private columnnmskill3 As Global.System.Data.DataColumn

        Private columnketskill1 As Global.System.Data.DataColumn

        Private columnketskill2 As Global.System.Data.DataColumn

        Private columnketskill3 As Global.System.Data.DataColumn

        Public Event DtAkjPInforRowChanging As DtAkjPInforRowChangeEventHandler

        Public Event DtAkjPInforRowChanged As DtAkjPInforRowChangeEventHandler

        Public Event DtAkjPInforRowDeleting As DtAkjPInforRowChangeEventHandler

        Public Event DtAkjPInforRowDeleted As DtAkjPInforRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjPInfor"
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

        Public ReadOnly Property loka1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka1
            End Get
        End Property

        Public ReadOnly Property loka2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka2
            End Get
        End Property

        Public ReadOnly Property loka3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka3
            End Get
        End Property

        Public ReadOnly Property loka4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka4
            End Get
        End Property

        Public ReadOnly Property loka5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka5
            End Get
        End Property

        Public ReadOnly Property loka6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnloka6
            End Get
        End Property

        Public ReadOnly Property lokadr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr1
            End Get
        End Property

        Public ReadOnly Property lokadr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr2
            End Get
        End Property

        Public ReadOnly Property lokadr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr3
            End Get
        End Property

        Public ReadOnly Property lokadr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr4
            End Get
        End Property

        Public ReadOnly Property lokadr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr5
            End Get
        End Property

        Public ReadOnly Property lokadr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokadr6
            End Get
        End Property

        Public ReadOnly Property lokasmp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp1
            End Get
        End Property

        Public ReadOnly Property lokasmp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp2
            End Get
        End Property

        Public ReadOnly Property lokasmp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp3
            End Get
        End Property

        Public ReadOnly Property lokasmp4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp4
            End Get
        End Property

        Public ReadOnly Property lokasmp5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp5
            End Get
        End Property

        Public ReadOnly Property lokasmp6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokasmp6
            End Get
        End Property

        Public ReadOnly Property lokabdn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn1
            End Get
        End Property

        Public ReadOnly Property lokabdn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn2
            End Get
        End Property

        Public ReadOnly Property lokabdn3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn3
            End Get
        End Property

        Public ReadOnly Property lokabdn4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn4
            End Get
        End Property

        Public ReadOnly Property lokabdn5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn5
            End Get
        End Property

        Public ReadOnly Property lokabdn6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokabdn6
            End Get
        End Property

        Public ReadOnly Property lokajur1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur1
            End Get
        End Property

        Public ReadOnly Property lokajur2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur2
            End Get
        End Property

        Public ReadOnly Property lokajur3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur3
            End Get
        End Property

        Public ReadOnly Property lokajur4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur4
            End Get
        End Property

        Public ReadOnly Property lokajur5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur5
            End Get
        End Property

        Public ReadOnly Property lokajur6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokajur6
            End Get
        End Property

        Public ReadOnly Property lokaket1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket1
            End Get
        End Property

        Public ReadOnly Property lokaket2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket2
            End Get
        End Property

        Public ReadOnly Property lokaket3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket3
            End Get
        End Property

        Public ReadOnly Property lokaket4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket4
            End Get
        End Property

        Public ReadOnly Property lokaket5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket5
            End Get
        End Property

        Public ReadOnly Property lokaket6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlokaket6
            End Get
        End Property

        Public ReadOnly Property bhs1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbhs1
            End Get
        End Property

        Public ReadOnly Property bhs2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbhs2
            End Get
        End Property

        Public ReadOnly Property bhs3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbhs3
            End Get
        End Property

        Public ReadOnly Property bc1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbc1
            End Get
        End Property

        Public ReadOnly Property bc2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbc2
            End Get
        End Property

        Public ReadOnly Property bc3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbc3
            End Get
        End Property

        Public ReadOnly Property bcr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbcr1
            End Get
        End Property

        Public ReadOnly Property bcr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbcr2
            End Get
        End Property

        Public ReadOnly Property bcr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbcr3
            End Get
        End Property

        Public ReadOnly Property tls1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntls1
            End Get
        End Property

        Public ReadOnly Property tls2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntls2
            End Get
        End Property

        Public ReadOnly Property tls3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntls3
            End Get
        End Property

        Public ReadOnly Property nmskill1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmskill1
            End Get
        End Property

        Public ReadOnly Property nmskill2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmskill2
            End Get
        End Property

        Public ReadOnly Property nmskill3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmskill3
            End Get
        End Property

        Public ReadOnly Property ketskill1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnketskill1
            End Get
        End Property

        Public ReadOnly Property ketskill2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnketskill2
            End Get
        End Property

        Public ReadOnly Property ketskill3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnketskill3
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkjPInforRow
            Get
                Return CType(Me.Rows(index),DtAkjPInforRow)
            End Get
        End Property

        Public Overloads Sub AddDtAkjPInforRow(ByVal row As DtAkjPInforRow)
            Me.Rows.Add(row)
        End Sub

    End Class

    Partial Public Class DtAkjPInforRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtAkjPInfor = CType(Me.Table,DtAkjPInforDataTable)
        End Sub

        Public Property loka1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka1Column) = value
            End Set
        End Property

        Public Property loka2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka2Column) = value
            End Set
        End Property

        Public Property loka3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka3Column) = value
            End Set
        End Property

        Public Property loka4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka4' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka4Column) = value
            End Set
        End Property

        Public Property loka5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka5' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka5Column) = value
            End Set
        End Property

        Public Property loka6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.loka6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loka6' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.loka6Column) = value
            End Set
        End Property

        Public Property lokadr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr1Column) = value
            End Set
        End Property

        Public Property lokadr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr2Column) = value
            End Set
        End Property

        Public Property lokadr3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.lokadr3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lokadr3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.lokadr3Column) = value
            End Set
        End Property

        Public Property tls3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.tls3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tls3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.tls3Column) = value
            End Set
        End Property

        Public Property nmskill1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.nmskill1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmskill1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.nmskill1Column) = value
            End Set
        End Property

        Public Property nmskill2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.nmskill2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmskill2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.nmskill2Column) = value
            End Set
        End Property

        Public Property nmskill3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.nmskill3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmskill3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.nmskill3Column) = value
            End Set
        End Property

        Public Property ketskill1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.ketskill1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ketskill1' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.ketskill1Column) = value
            End Set
        End Property

        Public Property ketskill2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.ketskill2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ketskill2' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.ketskill2Column) = value
            End Set
        End Property

        Public Property ketskill3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjPInfor.ketskill3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ketskill3' in table 'DtAkjPInfor' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjPInfor.ketskill3Column) = value
            End Set
        End Property

    End Class

    Public Class DtAkjPInforRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjPInforRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjPInforRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjPInforRow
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

    Partial Public Class DtAkjKerDataTable
        Public ReadOnly Property wktdr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr4
            End Get
        End Property

        Public ReadOnly Property wktdr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr5
            End Get
        End Property

        Public ReadOnly Property wktdr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktdr6
            End Get
        End Property

        Public ReadOnly Property wktsmp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp1
            End Get
        End Property

        Public ReadOnly Property wktsmp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp2
            End Get
        End Property

        Public ReadOnly Property wktsmp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp3
            End Get
        End Property

        Public ReadOnly Property wktsmp4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp4
            End Get
        End Property

        Public ReadOnly Property wktsmp5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp5
            End Get
        End Property

        Public ReadOnly Property wktsmp6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwktsmp6
            End Get
        End Property

        Public ReadOnly Property prus1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus1
            End Get
        End Property

        Public ReadOnly Property prus2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus2
            End Get
        End Property

        Public ReadOnly Property prus3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus3
            End Get
        End Property

        Public ReadOnly Property prus4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus4
            End Get
        End Property

        Public ReadOnly Property prus5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus5
            End Get
        End Property

        Public ReadOnly Property prus6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprus6
            End Get
        End Property

        Public ReadOnly Property usha1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha1
            End Get
        End Property

        Public ReadOnly Property usha2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha2
            End Get
        End Property

        Public ReadOnly Property usha3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha3
            End Get
        End Property

        Public ReadOnly Property usha4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha4
            End Get
        End Property

        Public ReadOnly Property usha5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha5
            End Get
        End Property

        Public ReadOnly Property usha6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusha6
            End Get
        End Property

        Public ReadOnly Property jabmula1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula1
            End Get
        End Property

        Public ReadOnly Property jabmula2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula2
            End Get
        End Property

        Public ReadOnly Property jabmula3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula3
            End Get
        End Property

        Public ReadOnly Property jabmula4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula4
            End Get
        End Property

        Public ReadOnly Property jabmula5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula5
            End Get
        End Property

        Public ReadOnly Property jabmula6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabmula6
            End Get
        End Property

        Public ReadOnly Property jabakhir1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir1
            End Get
        End Property

        Public ReadOnly Property jabakhir2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir2
            End Get
        End Property

        Public ReadOnly Property jabakhir3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir3
            End Get
        End Property

        Public ReadOnly Property jabakhir4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir4
            End Get
        End Property

        Public ReadOnly Property jabakhir5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir5
            End Get
        End Property

        Public ReadOnly Property jabakhir6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabakhir6
            End Get
        End Property

        Public ReadOnly Property gjmula1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula1
            End Get
        End Property

        Public ReadOnly Property gjmula2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula2
            End Get
        End Property

        Public ReadOnly Property gjmula3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula3
            End Get
        End Property

        Public ReadOnly Property gjmula4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula4
            End Get
        End Property

        Public ReadOnly Property gjmula5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula5
            End Get
        End Property

        Public ReadOnly Property gjmula6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjmula6
            End Get
        End Property

        Public ReadOnly Property gjakhir1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir1
            End Get
        End Property

        Public ReadOnly Property gjakhir2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir2
            End Get
        End Property

        Public ReadOnly Property gjakhir3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir3
            End Get
        End Property

        Public ReadOnly Property gjakhir4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir4
            End Get
        End Property

        Public ReadOnly Property gjakhir5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir5
            End Get
        End Property

        Public ReadOnly Property gjakhir6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngjakhir6
            End Get
        End Property

        Public ReadOnly Property tgsakhir1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir1
            End Get
        End Property

        Public ReadOnly Property tgsakhir2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir2
            End Get
        End Property

        Public ReadOnly Property tgsakhir3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir3
            End Get
        End Property

        Public ReadOnly Property tgsakhir4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir4
            End Get
        End Property

        Public ReadOnly Property tgsakhir5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir5
            End Get
        End Property

        Public ReadOnly Property tgsakhir6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntgsakhir6
            End Get
        End Property

        Public ReadOnly Property alskluar1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar1
            End Get
        End Property

        Public ReadOnly Property alskluar2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar2
            End Get
        End Property

        Public ReadOnly Property alskluar3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar3
            End Get
        End Property

        Public ReadOnly Property alskluar4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar4
            End Get
        End Property

        Public ReadOnly Property alskluar5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar5
            End Get
        End Property

        Public ReadOnly Property alskluar6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalskluar6
            End Get
        End Property

        Public ReadOnly Property nmref1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmref1
            End Get
        End Property

        Public ReadOnly Property nmref2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmref2
            End Get
        End Property

        Public ReadOnly Property nmref3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmref3
            End Get
        End Property

        Public ReadOnly Property almtref1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtref1
            End Get
        End Property

        Public ReadOnly Property almtref2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtref2
            End Get
        End Property

        Public ReadOnly Property almtref3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtref3
            End Get
        End Property

        Public ReadOnly Property jabref1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabref1
            End Get
        End Property

        Public ReadOnly Property jabref2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabref2
            End Get
        End Property

        Public ReadOnly Property jabref3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabref3
            End Get
        End Property

        Public ReadOnly Property lingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnling
            End Get
        End Property

        Public ReadOnly Property jnskerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjnsker
            End Get
        End Property

        Public ReadOnly Property jnskeralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjnskeral
            End Get
        End Property

        Public ReadOnly Property konshiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonshift
            End Get
        End Property

        Public ReadOnly Property alsshiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalsshift
            End Get
        End Property

        Public ReadOnly Property konrotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonrot
            End Get
        End Property

        Public ReadOnly Property alsrotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalsrot
            End Get
        End Property

        Public ReadOnly Property konlemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonlem
            End Get
        End Property

        Public ReadOnly Property alslemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalslem
            End Get
        End Property

        Public ReadOnly Property konmlmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonmlm
            End Get
        End Property

        Public ReadOnly Property alsmlmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalsmlm
            End Get
        End Property

        Public ReadOnly Property konjlnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonjln
            End Get
        End Property

        Public ReadOnly Property alsjlnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalsjln
            End Get
        End Property

        Public ReadOnly Property kontmptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkontmpt
            End Get
        End Property

        Public ReadOnly Property alstmptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalstmpt
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtAkjKerRow
            Get
                Return CType(Me.Rows(index),DtAkjKerRow)
            End Get
        End Property

        Public Overloads Sub AddDtAkjKerRow(ByVal row As DtAkjKerRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtAkjKerRowDeleted(Me, New DtAkjKerRowChangeEvent(CType(e.Row,DtAkjKerRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtAkjKerRowDeleting(Me, New DtAkjKerRowChangeEvent(CType(e.Row,DtAkjKerRow), e.Action))
        End Sub

        Public Sub RemoveDtAkjKerRow(ByVal row As DtAkjKerRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class DtAkjKerRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjKerRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjKerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjKerRow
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

    Partial Public Class DtAkjKelDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtAkjKel"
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

        Public ReadOnly Property nmayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmayah
            End Get
        End Property

        Public ReadOnly Property tmpayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntmpayah
            End Get
        End Property

        Public ReadOnly Property tlahirayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahirayah
            End Get
        End Property

        Public ReadOnly Property sukuayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsukuayah
            End Get
        End Property

        Public ReadOnly Property pendayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendayah
            End Get
        End Property

        Public ReadOnly Property kerayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkerayah
            End Get
        End Property

        Public ReadOnly Property almtayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtayah
            End Get
        End Property

        Public ReadOnly Property nmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnm
            End Get
        End Property

        Public ReadOnly Property tmptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntmpt
            End Get
        End Property

        Public ReadOnly Property tlahirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahir
            End Get
        End Property

        Public ReadOnly Property sukuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsuku
            End Get
        End Property

        Public ReadOnly Property pendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpend
            End Get
        End Property

        Public ReadOnly Property kerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnker
            End Get
        End Property

        Public ReadOnly Property almtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmt
            End Get
        End Property

        Public ReadOnly Property nmibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmibu
            End Get
        End Property

        Public ReadOnly Property tmptibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntmptibu
            End Get
        End Property

        Public ReadOnly Property tlahiribuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahiribu
            End Get
        End Property

        Public ReadOnly Property sukuibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsukuibu
            End Get
        End Property

        Public ReadOnly Property pendibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendibu
            End Get
        End Property

        Public ReadOnly Property keribuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeribu
            End Get
        End Property

        Public ReadOnly Property almtibuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtibu
            End Get
        End Property

        Public ReadOnly Property nman1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnman1
            End Get
        End Property

        Public ReadOnly Property nman2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnman2
            End Get
        End Property

        Public ReadOnly Property nman3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnman3
            End Get
        End Property

        Public ReadOnly Property tmptan1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntmptan1
            End Get
        End Property

        Public ReadOnly Property tmptan2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntmptan2
            End Get
        End Property

        Public ReadOnly Property tmptan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntmptan3
            End Get
        End Property

        Public ReadOnly Property tlahiran1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahiran1
            End Get
        End Property

        Public ReadOnly Property tlahiran2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahiran2
            End Get
        End Property

        Public ReadOnly Property tlahiran3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntlahiran3
            End Get
        End Property

        Public ReadOnly Property sukun1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsukun1
            End Get
        End Property

        Public ReadOnly Property sukun2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsukun2
            End Get
        End Property

        Public ReadOnly Property sukun3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsukun3
            End Get
        End Property

        Public ReadOnly Property pendan1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendan1
            End Get
        End Property

        Public ReadOnly Property pendan2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendan2
            End Get
        End Property

        Public ReadOnly Property pendan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendan3
            End Get
        End Property

        Public ReadOnly Property keran1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeran1
            End Get
        End Property

        Public ReadOnly Property keran2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeran2
            End Get
        End Property

        Public ReadOnly Property keran3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeran3
            End Get
        End Property

        Public ReadOnly Property almtan1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtan1
            End Get
        End Property

        Public ReadOnly Property almtan2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtan2
            End Get
        End Property

        Public ReadOnly Property almtan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmtan3
            End Get
        End Property

        Public ReadOnly Property jmlkklkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjmlkklk
            End Get
        End Property

        Public ReadOnly Property jmladlkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjmladlk
            End Get
        End Property

        Public ReadOnly Property jmlkkprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjmlkkpr
            End Get
        End Property

        Public ReadOnly Property jmladprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjmladpr
            End Get
        End Property

        Public ReadOnly Property nmsau1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmsau1
            End Get
        End Property

        Public ReadOnly Property nmsau2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmsau2
            End Get
        End Property

        Public ReadOnly Property nmsau3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmsau3
            End Get
        End Property

        Public ReadOnly Property nmsau4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmsau4
            End Get
        End Property

        Public ReadOnly Property jksau1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjksau1
            End Get
        End Property

        Public ReadOnly Property jksau2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjksau2
            End Get
        End Property

        Public ReadOnly Property jksau3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjksau3
            End Get
        End Property

        Public ReadOnly Property jksau4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjksau4
            End Get
        End Property

        Public ReadOnly Property usiajk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusiajk1
            End Get
        End Property

        Public ReadOnly Property usiajk2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusiajk2
            End Get
        End Property

        Public ReadOnly Property usiajk3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusiajk3
            End Get
        End Property

        Public ReadOnly Property usiajk4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnusiajk4
            End Get
        End Property

        Public ReadOnly Property pendsau1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendsau1
            End Get
        End Property

        Public ReadOnly Property pendsau2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendsau2
            End Get
        End Property

        Public ReadOnly Property pendsau3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendsau3
            End Get
        End Property

        Public ReadOnly Property pendsau4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpendsau4
            End Get
        End Property

        Public ReadOnly Property jabsau1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabsau1
            End Get
        End Property

        Public ReadOnly Property jabsau2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabsau2
            End Get
        End Property

        Public ReadOnly Property jabsau3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabsau3
            End Get
        End Property

        Public ReadOnly Property jabsau4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnjabsau4
            End Get
        End Property

        Public ReadOnly Property nmken1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmken1
            End Get
        End Property

        Public ReadOnly Property nmken2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmken2
            End Get
        End Property

        Public ReadOnly Property nmken3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnmken3
            End Get
        End Property

    End Class

    Partial Public Class DtAkjKelRow
        Public Property pendsau4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.pendsau4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pendsau4' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.pendsau4Column) = value
            End Set
        End Property

        Public Property jabsau1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabsau1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabsau1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabsau1Column) = value
            End Set
        End Property

        Public Property jabsau2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabsau2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabsau2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabsau2Column) = value
            End Set
        End Property

        Public Property jabsau3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabsau3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabsau3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabsau3Column) = value
            End Set
        End Property

        Public Property jabsau4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabsau4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabsau4' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabsau4Column) = value
            End Set
        End Property

        Public Property nmken1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmken1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmken1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmken1Column) = value
            End Set
        End Property

        Public Property nmken2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmken2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmken2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmken2Column) = value
            End Set
        End Property

        Public Property nmken3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.nmken3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nmken3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.nmken3Column) = value
            End Set
        End Property

        Public Property jabken1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabken1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabken1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabken1Column) = value
            End Set
        End Property

        Public Property jabken2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabken2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabken2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabken2Column) = value
            End Set
        End Property

        Public Property jabken3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.jabken3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jabken3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.jabken3Column) = value
            End Set
        End Property

        Public Property hubjab1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.hubjab1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hubjab1' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.hubjab1Column) = value
            End Set
        End Property

        Public Property hubjab2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.hubjab2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hubjab2' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.hubjab2Column) = value
            End Set
        End Property

        Public Property hubjab3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtAkjKel.hubjab3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hubjab3' in table 'DtAkjKel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtAkjKel.hubjab3Column) = value
            End Set
        End Property

    End Class

    Public Class DtAkjKelRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjKelRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjKelRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjKelRow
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

    Public Class DtAkjIsiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjIsiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjIsiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjIsiRow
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

    Public Class DtAkjLainRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjLainRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjLainRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjLainRow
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

    Public Class DtAkjAkRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtAkjAkRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtAkjAkRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtAkjAkRow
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

    Partial Public Class DtSpRow
        Public Property kjdan2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.kjdan2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kjdan2' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.kjdan2Column) = value
            End Set
        End Property

        Public Property kjdan3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.kjdan3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kjdan3' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.kjdan3Column) = value
            End Set
        End Property

        Public Property drtglsp2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.drtglsp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'drtglsp2' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.drtglsp2Column) = value
            End Set
        End Property

        Public Property smptglsp2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.smptglsp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smptglsp2' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.smptglsp2Column) = value
            End Set
        End Property

        Public Property drtglsp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.drtglsp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'drtglsp1' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.drtglsp1Column) = value
            End Set
        End Property

        Public Property smptglsp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.smptglsp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smptglsp1' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.smptglsp1Column) = value
            End Set
        End Property

        Public Property drtglsp3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.drtglsp3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'drtglsp3' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.drtglsp3Column) = value
            End Set
        End Property

        Public Property smptglsp3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.smptglsp3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smptglsp3' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.smptglsp3Column) = value
            End Set
        End Property

        Public Property trno1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.trno1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trno1' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.trno1Column) = value
            End Set
        End Property

        Public Property trbln() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.trblnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trbln' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.trblnColumn) = value
            End Set
        End Property

        Public Property trthn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.trthnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trthn' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.trthnColumn) = value
            End Set
        End Property

        Public Property tglsp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.tglsp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tglsp1' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.tglsp1Column) = value
            End Set
        End Property

        Public Property tglspsblm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.tglspsblmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tglspsblm' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.tglspsblmColumn) = value
            End Set
        End Property

        Public Property tglkslhn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtSp.tglkslhnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tglkslhn' in table 'DtSp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtSp.tglkslhnColumn) = value
            End Set
        End Property

    End Class

    Public Class DtSpRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSpRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSpRow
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

    Partial Public Class DtMppDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtMpp"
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

        Public ReadOnly Property perusahaanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperusahaan
            End Get
        End Property

        Public ReadOnly Property depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndep
            End Get
        End Property

        Public ReadOnly Property dtmulaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtmulai
            End Get
        End Property

        Public ReadOnly Property dtakhirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndtakhir
            End Get
        End Property

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property dllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndll
            End Get
        End Property

        Public ReadOnly Property abshari1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabshari1
            End Get
        End Property

        Public ReadOnly Property absmenit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabsmenit1
            End Get
        End Property

        Public ReadOnly Property abshari2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabshari2
            End Get
        End Property

        Public ReadOnly Property absmenit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabsmenit2
            End Get
        End Property

        Public ReadOnly Property abshari3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabshari3
            End Get
        End Property

        Public ReadOnly Property absmenit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnabsmenit3
            End Get
        End Property

        Public ReadOnly Property tabshariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntabshari
            End Get
        End Property

        Public ReadOnly Property tabsmenitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntabsmenit
            End Get
        End Property

        Public ReadOnly Property skthari1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnskthari1
            End Get
        End Property

        Public ReadOnly Property sktmenit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsktmenit1
            End Get
        End Property

        Public ReadOnly Property skthari2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnskthari2
            End Get
        End Property

        Public ReadOnly Property sktmenit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsktmenit2
            End Get
        End Property

        Public ReadOnly Property skthari3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnskthari3
            End Get
        End Property

        Public ReadOnly Property sktmenit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsktmenit3
            End Get
        End Property

        Public ReadOnly Property tskthariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntskthari
            End Get
        End Property

        Public ReadOnly Property tsktmenitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntsktmenit
            End Get
        End Property

        Public ReadOnly Property izhari1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizhari1
            End Get
        End Property

        Public ReadOnly Property izmenit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizmenit1
            End Get
        End Property

        Public ReadOnly Property izhari2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizhari2
            End Get
        End Property

        Public ReadOnly Property izmenit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizmenit2
            End Get
        End Property

        Public ReadOnly Property izhari3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizhari3
            End Get
        End Property

        Public ReadOnly Property izmenit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnizmenit3
            End Get
        End Property

        Public ReadOnly Property tizhariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntizhari
            End Get
        End Property

        Public ReadOnly Property tizmenitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntizmenit
            End Get
        End Property

        Public ReadOnly Property lbthari1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbthari1
            End Get
        End Property

        Public ReadOnly Property lbtmenit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbtmenit1
            End Get
        End Property

        Public ReadOnly Property lbthari2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbthari2
            End Get
        End Property

        Public ReadOnly Property lbtmenit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbtmenit2
            End Get
        End Property

        Public ReadOnly Property lbthari3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbthari3
            End Get
        End Property

        Public ReadOnly Property lbtmenit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlbtmenit3
            End Get
        End Property

        Public ReadOnly Property tlbthariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntlbthari
            End Get
        End Property

        Public ReadOnly Property tlbtmenitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntlbtmenit
            End Get
        End Property

        Public ReadOnly Property kualbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkualbln1
            End Get
        End Property

        Public ReadOnly Property kualbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkualbln2
            End Get
        End Property

        Public ReadOnly Property kualbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkualbln3
            End Get
        End Property

        Public ReadOnly Property kualjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkualjls
            End Get
        End Property

        Public ReadOnly Property hslbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhslbln1
            End Get
        End Property

        Public ReadOnly Property hslbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhslbln2
            End Get
        End Property

        Public ReadOnly Property hslbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnhslbln3
            End Get
        End Property

        Public ReadOnly Property hsljlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhsljls
            End Get
        End Property

        Public ReadOnly Property cybln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncybln1
            End Get
        End Property

        Public ReadOnly Property cybln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncybln2
            End Get
        End Property

        Public ReadOnly Property cybln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncybln3
            End Get
        End Property

        Public ReadOnly Property cyjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncyjls
            End Get
        End Property

        Public ReadOnly Property kombln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkombln1
            End Get
        End Property

        Public ReadOnly Property kombln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkombln2
            End Get
        End Property

        Public ReadOnly Property kombln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkombln3
            End Get
        End Property

        Public ReadOnly Property komjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkomjls
            End Get
        End Property

        Public ReadOnly Property krebln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkrebln1
            End Get
        End Property

        Public ReadOnly Property krebln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkrebln2
            End Get
        End Property

        Public ReadOnly Property krebln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkrebln3
            End Get
        End Property

        Public ReadOnly Property krejlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkrejls
            End Get
        End Property

        Public ReadOnly Property kerbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkerbln1
            End Get
        End Property

        Public ReadOnly Property kerbln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkerbln2
            End Get
        End Property

        Public ReadOnly Property kerbln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkerbln3
            End Get
        End Property

        Public ReadOnly Property kerjlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkerjls
            End Get
        End Property

        Public ReadOnly Property delebln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndelebln1
            End Get
        End Property

        Public ReadOnly Property delebln2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndelebln2
            End Get
        End Property

        Public ReadOnly Property delebln3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndelebln3
            End Get
        End Property

        Public ReadOnly Property delejlsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelejls
            End Get
        End Property

        Public ReadOnly Property lainbln1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlainbln1
            End Get
        End Property

    End Class

    Partial Public Class DtMppRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtMpp = CType(Me.Table,DtMppDataTable)
        End Sub

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.nikColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.namaColumn) = value
            End Set
        End Property

        Public Property perusahaan() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.perusahaanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'perusahaan' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.perusahaanColumn) = value
            End Set
        End Property

        Public Property dep() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.depColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dep' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.depColumn) = value
            End Set
        End Property

        Public Property dtmulai() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.dtmulaiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtmulai' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.dtmulaiColumn) = value
            End Set
        End Property

        Public Property dtakhir() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtMpp.dtakhirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dtakhir' in table 'DtMpp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtMpp.dtakhirColumn) = value
            End Set
        End Property

    End Class

    Public Class DtMppRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtMppRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtMppRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtMppRow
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

    Partial Public Class DtRekapEIntvDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtRekapEIntvRow)

        Private columncompany As Global.System.Data.DataColumn

        Private columnket As Global.System.Data.DataColumn

        Private columndep As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnjab As Global.System.Data.DataColumn

        Private columndt_masuk As Global.System.Data.DataColumn

        Private columndt_keluar As Global.System.Data.DataColumn

        Private columnperiode As Global.System.Data.DataColumn

        Private columnbranch As Global.System.Data.DataColumn

        Private columnalmt As Global.System.Data.DataColumn

        Public Event DtRekapEIntvRowChanging As DtRekapEIntvRowChangeEventHandler

        Public Event DtRekapEIntvRowChanged As DtRekapEIntvRowChangeEventHandler

        Public Event DtRekapEIntvRowDeleting As DtRekapEIntvRowChangeEventHandler

        Public Event DtRekapEIntvRowDeleted As DtRekapEIntvRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "DtRekapEIntv"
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

        Public ReadOnly Property ketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnket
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

        Public ReadOnly Property jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjab
            End Get
        End Property

        Public ReadOnly Property dt_masukColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_masuk
            End Get
        End Property

        Public ReadOnly Property dt_keluarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndt_keluar
            End Get
        End Property

        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        Public ReadOnly Property branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbranch
            End Get
        End Property

        Public ReadOnly Property almtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnalmt
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DtRekapEIntvRow
            Get
                Return CType(Me.Rows(index),DtRekapEIntvRow)
            End Get
        End Property

        Public Overloads Sub AddDtRekapEIntvRow(ByVal row As DtRekapEIntvRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtRekapEIntvDataTable = CType(MyBase.Clone,DtRekapEIntvDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtRekapEIntvDataTable()
        End Function

        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columnket = MyBase.Columns("ket")
            Me.columndep = MyBase.Columns("dep")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnjab = MyBase.Columns("jab")
            Me.columndt_masuk = MyBase.Columns("dt_masuk")
            Me.columndt_keluar = MyBase.Columns("dt_keluar")
            Me.columnperiode = MyBase.Columns("periode")
            Me.columnbranch = MyBase.Columns("branch")
            Me.columnalmt = MyBase.Columns("almt")
        End Sub

        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnket = New Global.System.Data.DataColumn("ket", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnket)
            Me.columndep = New Global.System.Data.DataColumn("dep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndep)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnjab = New Global.System.Data.DataColumn("jab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjab)
            Me.columndt_masuk = New Global.System.Data.DataColumn("dt_masuk", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_masuk)
            Me.columndt_keluar = New Global.System.Data.DataColumn("dt_keluar", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_keluar)
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columnbranch = New Global.System.Data.DataColumn("branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranch)
            Me.columnalmt = New Global.System.Data.DataColumn("almt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalmt)
        End Sub

        Public Function NewDtRekapEIntvRow() As DtRekapEIntvRow
            Return CType(Me.NewRow,DtRekapEIntvRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtRekapEIntvRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtRekapEIntvRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtRekapEIntvRowChanged(Me, New DtRekapEIntvRowChangeEvent(CType(e.Row,DtRekapEIntvRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtRekapEIntvRowChanging(Me, New DtRekapEIntvRowChangeEvent(CType(e.Row,DtRekapEIntvRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtRekapEIntvRowDeleted(Me, New DtRekapEIntvRowChangeEvent(CType(e.Row,DtRekapEIntvRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtRekapEIntvRowDeleting(Me, New DtRekapEIntvRowChangeEvent(CType(e.Row,DtRekapEIntvRow), e.Action))
        End Sub

        Public Sub RemoveDtRekapEIntvRow(ByVal row As DtRekapEIntvRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DtRekapEIntvRow
        Inherits Global.System.Data.DataRow

        Private tableDtRekapEIntv As DtRekapEIntvDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRekapEIntv = CType(Me.Table,DtRekapEIntvDataTable)
        End Sub

        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.companyColumn) = value
            End Set
        End Property

        Public Property ket() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.ketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ket' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.ketColumn) = value
            End Set
        End Property

        Public Property dep() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.depColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dep' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.depColumn) = value
            End Set
        End Property

        Public Property nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.nikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nik' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.nikColumn) = value
            End Set
        End Property

        Public Property nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.namaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nama' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.namaColumn) = value
            End Set
        End Property

        Public Property jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jab' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.jabColumn) = value
            End Set
        End Property

        Public Property dt_masuk() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.dt_masukColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_masuk' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.dt_masukColumn) = value
            End Set
        End Property

        Public Property dt_keluar() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.dt_keluarColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dt_keluar' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.dt_keluarColumn) = value
            End Set
        End Property

        Public Property periode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.periodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periode' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.periodeColumn) = value
            End Set
        End Property

        Public Property branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.branchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'branch' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.branchColumn) = value
            End Set
        End Property

        Public Property almt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapEIntv.almtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'almt' in table 'DtRekapEIntv' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapEIntv.almtColumn) = value
            End Set
        End Property

    End Class

    Public Class DtRekapEIntvRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRekapEIntvRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtRekapEIntvRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtRekapEIntvRow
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

    Partial Public Class DtRekapAbsensiDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "DtRekapAbsensi"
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

        Public ReadOnly Property NamaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNama
            End Get
        End Property

        Public ReadOnly Property NikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNik
            End Get
        End Property

        Public ReadOnly Property TmptglColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTmptgl
            End Get
        End Property

        Public ReadOnly Property JnsKlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJnsKl
            End Get
        End Property

        Public ReadOnly Property AlmTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlmTel
            End Get
        End Property

        Public ReadOnly Property cd_depColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd_dep
            End Get
        End Property

        Public ReadOnly Property cd_bagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd_bag
            End Get
        End Property

        Public ReadOnly Property cd_jabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncd_jab
            End Get
        End Property

    End Class

    Partial Public Class DtRekapAbsensiRow
        Inherits Global.System.Data.DataRow

        Private tableDtRekapAbsensi As DtRekapAbsensiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtRekapAbsensi = CType(Me.Table,DtRekapAbsensiDataTable)
        End Sub

        Public Property Nama() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.NamaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nama' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.NamaColumn) = value
            End Set
        End Property

        Public Property Nik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.NikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nik' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.NikColumn) = value
            End Set
        End Property

        Public Property Tmptgl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.TmptglColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tmptgl' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.TmptglColumn) = value
            End Set
        End Property

        Public Property JnsKl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.JnsKlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JnsKl' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.JnsKlColumn) = value
            End Set
        End Property

        Public Property AlmTel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.AlmTelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlmTel' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.AlmTelColumn) = value
            End Set
        End Property

        Public Property cd_dep() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.cd_depColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_dep' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.cd_depColumn) = value
            End Set
        End Property

        Public Property cd_bag() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.cd_bagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_bag' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.cd_bagColumn) = value
            End Set
        End Property

        Public Property cd_jab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.cd_jabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_jab' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.cd_jabColumn) = value
            End Set
        End Property

        Public Property cd_level() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.cd_levelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cd_level' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.cd_levelColumn) = value
            End Set
        End Property

        Public Property Stskawin() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.StskawinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stskawin' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.StskawinColumn) = value
            End Set
        End Property

        Public Property JmlAnk() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.JmlAnkColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JmlAnk' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.JmlAnkColumn) = value
            End Set
        End Property

        Public Property NmSmIs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.NmSmIsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NmSmIs' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.NmSmIsColumn) = value
            End Set
        End Property

        Public Property Tanggungan() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.TanggunganColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tanggungan' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.TanggunganColumn) = value
            End Set
        End Property

        Public Property TglMsk() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.TglMskColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TglMsk' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.TglMskColumn) = value
            End Set
        End Property

        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.CompanyColumn) = value
            End Set
        End Property

        Public Property Branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.BranchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Branch' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.BranchColumn) = value
            End Set
        End Property

        Public Property cab() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.cabColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cab' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.cabColumn) = value
            End Set
        End Property

        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.statusColumn) = value
            End Set
        End Property

        Public Property pph() As String
            Get
                Try 
                    Return CType(Me(Me.tableDtRekapAbsensi.pphColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pph' in table 'DtRekapAbsensi' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDtRekapAbsensi.pphColumn) = value
            End Set
        End Property

    End Class

    Public Class DtRekapAbsensiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtRekapAbsensiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtRekapAbsensiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtRekapAbsensiRow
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
