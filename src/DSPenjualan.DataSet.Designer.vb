Option Strict Off
Option Explicit On

' Parts of the typed dataset DSPenjualan that none of DSPenjualan.*Designer.vb holds: the dataset's
' own members, each table's constructors, column accessors and events, the row change event
' classes and the DtKomisi table, in the style the TypedDataSetGenerator writes.
Partial Public Class DSPenjualan
    Inherits Global.System.Data.DataSet

    Private tableDTInv As DTInvDataTable

    Private tableDTInvFisik As DTInvFisikDataTable

    Private tableDtSevUnit As DtSevUnitDataTable

    Private tableDtFakturPajak As DtFakturPajakDataTable

    Private tableDtKomisi As DtKomisiDataTable

    Private tableDTJualHarian As DTJualHarianDataTable

    Private tableDTSev As DTSevDataTable

    Private tableDtSIS As DtSISDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Public ReadOnly Property DTInv() As DTInvDataTable
        Get
            Return Me.tableDTInv
        End Get
    End Property

    Public ReadOnly Property DTInvFisik() As DTInvFisikDataTable
        Get
            Return Me.tableDTInvFisik
        End Get
    End Property

    Public ReadOnly Property DtSevUnit() As DtSevUnitDataTable
        Get
            Return Me.tableDtSevUnit
        End Get
    End Property

    Public ReadOnly Property DtFakturPajak() As DtFakturPajakDataTable
        Get
            Return Me.tableDtFakturPajak
        End Get
    End Property

    Public ReadOnly Property DtKomisi() As DtKomisiDataTable
        Get
            Return Me.tableDtKomisi
        End Get
    End Property

    Public ReadOnly Property DTJualHarian() As DTJualHarianDataTable
        Get
            Return Me.tableDTJualHarian
        End Get
    End Property

    Public ReadOnly Property DTSev() As DTSevDataTable
        Get
            Return Me.tableDTSev
        End Get
    End Property

    Public ReadOnly Property DtSIS() As DtSISDataTable
        Get
            Return Me.tableDtSIS
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSPenjualan = CType(MyBase.Clone,DSPenjualan)
        cln.InitVars
        Return cln
    End Function

    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    Friend Overloads Sub InitVars()

        Me.tableDTInv = CType(MyBase.Tables("DTInv"),DTInvDataTable)
        If (Not (Me.tableDTInv) Is Nothing) Then
            Me.tableDTInv.InitVars
        End If
        Me.tableDTInvFisik = CType(MyBase.Tables("DTInvFisik"),DTInvFisikDataTable)
        If (Not (Me.tableDTInvFisik) Is Nothing) Then
            Me.tableDTInvFisik.InitVars
        End If
        Me.tableDtSevUnit = CType(MyBase.Tables("DtSevUnit"),DtSevUnitDataTable)
        If (Not (Me.tableDtSevUnit) Is Nothing) Then
            Me.tableDtSevUnit.InitVars
        End If
        Me.tableDtFakturPajak = CType(MyBase.Tables("DtFakturPajak"),DtFakturPajakDataTable)
        If (Not (Me.tableDtFakturPajak) Is Nothing) Then
            Me.tableDtFakturPajak.InitVars
        End If
        Me.tableDtKomisi = CType(MyBase.Tables("DtKomisi"),DtKomisiDataTable)
        If (Not (Me.tableDtKomisi) Is Nothing) Then
            Me.tableDtKomisi.InitVars
        End If
        Me.tableDTJualHarian = CType(MyBase.Tables("DTJualHarian"),DTJualHarianDataTable)
        If (Not (Me.tableDTJualHarian) Is Nothing) Then
            Me.tableDTJualHarian.InitVars
        End If
        Me.tableDTSev = CType(MyBase.Tables("DTSev"),DTSevDataTable)
        If (Not (Me.tableDTSev) Is Nothing) Then
            Me.tableDTSev.InitVars
        End If
        Me.tableDtSIS = CType(MyBase.Tables("DtSIS"),DtSISDataTable)
        If (Not (Me.tableDtSIS) Is Nothing) Then
            Me.tableDtSIS.InitVars
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "DSPenjualan"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSPenjualan.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDTInv = New DTInvDataTable()
        MyBase.Tables.Add(Me.tableDTInv)
        Me.tableDTInvFisik = New DTInvFisikDataTable()
        MyBase.Tables.Add(Me.tableDTInvFisik)
        Me.tableDtSevUnit = New DtSevUnitDataTable()
        MyBase.Tables.Add(Me.tableDtSevUnit)
        Me.tableDtFakturPajak = New DtFakturPajakDataTable()
        MyBase.Tables.Add(Me.tableDtFakturPajak)
        Me.tableDtKomisi = New DtKomisiDataTable()
        MyBase.Tables.Add(Me.tableDtKomisi)
        Me.tableDTJualHarian = New DTJualHarianDataTable()
        MyBase.Tables.Add(Me.tableDTJualHarian)
        Me.tableDTSev = New DTSevDataTable()
        MyBase.Tables.Add(Me.tableDTSev)
        Me.tableDtSIS = New DtSISDataTable()
        MyBase.Tables.Add(Me.tableDtSIS)
    End Sub

    Public Delegate Sub DTInvRowChangeEventHandler(ByVal sender As Object, ByVal e As DTInvRowChangeEvent)

    Public Delegate Sub DTInvFisikRowChangeEventHandler(ByVal sender As Object, ByVal e As DTInvFisikRowChangeEvent)

    Public Delegate Sub DtSevUnitRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSevUnitRowChangeEvent)

    Public Delegate Sub DtFakturPajakRowChangeEventHandler(ByVal sender As Object, ByVal e As DtFakturPajakRowChangeEvent)

    Public Delegate Sub DtKomisiRowChangeEventHandler(ByVal sender As Object, ByVal e As DtKomisiRowChangeEvent)

    Public Delegate Sub DTJualHarianRowChangeEventHandler(ByVal sender As Object, ByVal e As DTJualHarianRowChangeEvent)

    Public Delegate Sub DTSevRowChangeEventHandler(ByVal sender As Object, ByVal e As DTSevRowChangeEvent)

    Public Delegate Sub DtSISRowChangeEventHandler(ByVal sender As Object, ByVal e As DtSISRowChangeEvent)

    Partial Public Class DTInvDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTInvRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "DTInv"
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

        Public ReadOnly Property com_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_name
            End Get
        End Property

        Public ReadOnly Property com_addrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncom_addr
            End Get
        End Property

        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        Public ReadOnly Property cust_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_name
            End Get
        End Property

        Public ReadOnly Property cust_addrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_addr
            End Get
        End Property

        Public ReadOnly Property cust_ph_faxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_ph_fax
            End Get
        End Property

        Public ReadOnly Property cust_personColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_person
            End Get
        End Property

        Public ReadOnly Property tipeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipe
            End Get
        End Property

        Public ReadOnly Property norefhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnorefh
            End Get
        End Property

        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        Public ReadOnly Property wilayahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwilayah
            End Get
        End Property

        Public ReadOnly Property due_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndue_date
            End Get
        End Property

        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        Public ReadOnly Property discColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisc
            End Get
        End Property

        Public ReadOnly Property discaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisca
            End Get
        End Property

        Public ReadOnly Property tot_cashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_cash
            End Get
        End Property

        Public ReadOnly Property tot_cekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_cek
            End Get
        End Property

        Public ReadOnly Property tot_EbankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_Ebank
            End Get
        End Property

        Public ReadOnly Property tot_creditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntot_credit
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property print_fisikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_fisik
            End Get
        End Property

        Public ReadOnly Property print_sevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_sev
            End Get
        End Property

        Public ReadOnly Property printedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprinted
            End Get
        End Property

        Public ReadOnly Property no_fakturColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnno_faktur
            End Get
        End Property

        Public ReadOnly Property print_sevunitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprint_sevunit
            End Get
        End Property

        Public Event DTInvRowChanging As DTInvRowChangeEventHandler

        Public Event DTInvRowChanged As DTInvRowChangeEventHandler

        Public Event DTInvRowDeleting As DTInvRowChangeEventHandler

        Public Event DTInvRowDeleted As DTInvRowChangeEventHandler

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTInvDataTable = CType(MyBase.Clone,DTInvDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTInvDataTable()
        End Function
    End Class

    Partial Public Class DTInvRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTInv = CType(Me.Table,DTInvDataTable)
        End Sub
    End Class

    Public Class DTInvRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTInvRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DTInvRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DTInvRow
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

    Public Class DTInvFisikRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTInvFisikRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DTInvFisikRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DTInvFisikRow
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

    Public Class DtSevUnitRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSevUnitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSevUnitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSevUnitRow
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

    Partial Public Class DtFakturPajakDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtFakturPajakRow)

        Public ReadOnly Property cus_alamatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncus_alamat
            End Get
        End Property

        Public ReadOnly Property cus_npwpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncus_npwp
            End Get
        End Property

        Public ReadOnly Property SPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSP
            End Get
        End Property

        Public ReadOnly Property vchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch
            End Get
        End Property

        Public ReadOnly Property sevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property tgl_cetakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntgl_cetak
            End Get
        End Property

        Public ReadOnly Property ttdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnttd
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtFakturPajakDataTable = CType(MyBase.Clone,DtFakturPajakDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtFakturPajakDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnoseri = MyBase.Columns("noseri")
            Me.columnpkp_nama = MyBase.Columns("pkp_nama")
            Me.columnpkp_alamat = MyBase.Columns("pkp_alamat")
            Me.columnpkp_npwp = MyBase.Columns("pkp_npwp")
            Me.columncus_nama = MyBase.Columns("cus_nama")
            Me.columncus_alamat = MyBase.Columns("cus_alamat")
            Me.columncus_npwp = MyBase.Columns("cus_npwp")
            Me.columnSP = MyBase.Columns("SP")
            Me.columnvch = MyBase.Columns("vch")
            Me.columnsev = MyBase.Columns("sev")
            Me.columntotal = MyBase.Columns("total")
            Me.columntgl_cetak = MyBase.Columns("tgl_cetak")
            Me.columnttd = MyBase.Columns("ttd")
        End Sub

        Private Sub InitClass()
            Me.columnnoseri = New Global.System.Data.DataColumn("noseri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoseri)
            Me.columnpkp_nama = New Global.System.Data.DataColumn("pkp_nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpkp_nama)
            Me.columnpkp_alamat = New Global.System.Data.DataColumn("pkp_alamat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpkp_alamat)
            Me.columnpkp_npwp = New Global.System.Data.DataColumn("pkp_npwp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpkp_npwp)
            Me.columncus_nama = New Global.System.Data.DataColumn("cus_nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncus_nama)
            Me.columncus_alamat = New Global.System.Data.DataColumn("cus_alamat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncus_alamat)
            Me.columncus_npwp = New Global.System.Data.DataColumn("cus_npwp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncus_npwp)
            Me.columnSP = New Global.System.Data.DataColumn("SP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSP)
            Me.columnvch = New Global.System.Data.DataColumn("vch", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch)
            Me.columnsev = New Global.System.Data.DataColumn("sev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsev)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columntgl_cetak = New Global.System.Data.DataColumn("tgl_cetak", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_cetak)
            Me.columnttd = New Global.System.Data.DataColumn("ttd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnttd)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtFakturPajakRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtFakturPajakRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtFakturPajakRowChanged(Me, New DtFakturPajakRowChangeEvent(CType(e.Row,DtFakturPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtFakturPajakRowChanging(Me, New DtFakturPajakRowChangeEvent(CType(e.Row,DtFakturPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtFakturPajakRowDeleted(Me, New DtFakturPajakRowChangeEvent(CType(e.Row,DtFakturPajakRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtFakturPajakRowDeleting(Me, New DtFakturPajakRowChangeEvent(CType(e.Row,DtFakturPajakRow), e.Action))
        End Sub
    End Class

    Public Class DtFakturPajakRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtFakturPajakRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtFakturPajakRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtFakturPajakRow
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

    Partial Public Class DtKomisiDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtKomisiRow)

        Private columnperiode As Global.System.Data.DataColumn

        Private columnname As Global.System.Data.DataColumn

        Private columnhari As Global.System.Data.DataColumn

        Private columntotal_sev As Global.System.Data.DataColumn

        Private columnsis As Global.System.Data.DataColumn

        Private columnkomisi As Global.System.Data.DataColumn

        Private columntotal As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnbantuan_persen As Global.System.Data.DataColumn

        Private columninsentif_persen As Global.System.Data.DataColumn

        Private columntransport As Global.System.Data.DataColumn

        Private columnbensin As Global.System.Data.DataColumn

        Private columnpulsa As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DtKomisi"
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

        Public ReadOnly Property periodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiode
            End Get
        End Property

        Public ReadOnly Property nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname
            End Get
        End Property

        Public ReadOnly Property hariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhari
            End Get
        End Property

        Public ReadOnly Property total_sevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_sev
            End Get
        End Property

        Public ReadOnly Property sisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsis
            End Get
        End Property

        Public ReadOnly Property komisiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkomisi
            End Get
        End Property

        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property

        Public ReadOnly Property nikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnik
            End Get
        End Property

        Public ReadOnly Property bantuan_persenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbantuan_persen
            End Get
        End Property

        Public ReadOnly Property insentif_persenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninsentif_persen
            End Get
        End Property

        Public ReadOnly Property transportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntransport
            End Get
        End Property

        Public ReadOnly Property bensinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbensin
            End Get
        End Property

        Public ReadOnly Property pulsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpulsa
            End Get
        End Property

        Public Event DtKomisiRowChanging As DtKomisiRowChangeEventHandler

        Public Event DtKomisiRowChanged As DtKomisiRowChangeEventHandler

        Public Event DtKomisiRowDeleting As DtKomisiRowChangeEventHandler

        Public Event DtKomisiRowDeleted As DtKomisiRowChangeEventHandler

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtKomisiDataTable = CType(MyBase.Clone,DtKomisiDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtKomisiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnperiode = MyBase.Columns("periode")
            Me.columnname = MyBase.Columns("name")
            Me.columnhari = MyBase.Columns("hari")
            Me.columntotal_sev = MyBase.Columns("total_sev")
            Me.columnsis = MyBase.Columns("sis")
            Me.columnkomisi = MyBase.Columns("komisi")
            Me.columntotal = MyBase.Columns("total")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnbantuan_persen = MyBase.Columns("bantuan_persen")
            Me.columninsentif_persen = MyBase.Columns("insentif_persen")
            Me.columntransport = MyBase.Columns("transport")
            Me.columnbensin = MyBase.Columns("bensin")
            Me.columnpulsa = MyBase.Columns("pulsa")
        End Sub

        Private Sub InitClass()
            Me.columnperiode = New Global.System.Data.DataColumn("periode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiode)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
            Me.columnhari = New Global.System.Data.DataColumn("hari", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhari)
            Me.columntotal_sev = New Global.System.Data.DataColumn("total_sev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_sev)
            Me.columnsis = New Global.System.Data.DataColumn("sis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsis)
            Me.columnkomisi = New Global.System.Data.DataColumn("komisi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkomisi)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnbantuan_persen = New Global.System.Data.DataColumn("bantuan_persen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbantuan_persen)
            Me.columninsentif_persen = New Global.System.Data.DataColumn("insentif_persen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninsentif_persen)
            Me.columntransport = New Global.System.Data.DataColumn("transport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntransport)
            Me.columnbensin = New Global.System.Data.DataColumn("bensin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbensin)
            Me.columnpulsa = New Global.System.Data.DataColumn("pulsa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpulsa)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtKomisiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtKomisiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtKomisiRowChanged(Me, New DtKomisiRowChangeEvent(CType(e.Row,DtKomisiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtKomisiRowChanging(Me, New DtKomisiRowChangeEvent(CType(e.Row,DtKomisiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtKomisiRowDeleted(Me, New DtKomisiRowChangeEvent(CType(e.Row,DtKomisiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtKomisiRowDeleting(Me, New DtKomisiRowChangeEvent(CType(e.Row,DtKomisiRow), e.Action))
        End Sub
    End Class

    Partial Public Class DtKomisiRow
        Inherits Global.System.Data.DataRow

        Private tableDtKomisi As DtKomisiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDtKomisi = CType(Me.Table,DtKomisiDataTable)
        End Sub
    End Class

    Public Class DtKomisiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtKomisiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtKomisiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtKomisiRow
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

    Partial Public Class DTJualHarianDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTJualHarianRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "DTJualHarian"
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

        Public ReadOnly Property trnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrno
            End Get
        End Property

        Public ReadOnly Property trnoxxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrnoxx
            End Get
        End Property

        Public ReadOnly Property trdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrdate
            End Get
        End Property

        Public ReadOnly Property salesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsales
            End Get
        End Property

        Public ReadOnly Property remarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarks
            End Get
        End Property

        Public ReadOnly Property cabangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncabang
            End Get
        End Property

        Public ReadOnly Property judulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjudul
            End Get
        End Property

        Public ReadOnly Property produkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduk
            End Get
        End Property

        Public ReadOnly Property saColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsa
            End Get
        End Property

        Public ReadOnly Property tarikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntarik
            End Get
        End Property

        Public ReadOnly Property minta1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnminta1
            End Get
        End Property

        Public ReadOnly Property minta2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnminta2
            End Get
        End Property

        Public ReadOnly Property jualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjual
            End Get
        End Property

        Public ReadOnly Property sevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsev
            End Get
        End Property

        Public ReadOnly Property produk1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduk1
            End Get
        End Property

        Public ReadOnly Property total_fisikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_fisik
            End Get
        End Property

        Public ReadOnly Property ttl_stokColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnttl_stok
            End Get
        End Property
    End Class

    Public Class DTJualHarianRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTJualHarianRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DTJualHarianRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DTJualHarianRow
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

    Partial Public Class DTSevDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTSevRow)

        Public Event DTSevRowDeleting As DTSevRowChangeEventHandler

        Public Event DTSevRowDeleted As DTSevRowChangeEventHandler

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTSevDataTable = CType(MyBase.Clone,DTSevDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTSevDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntrno = MyBase.Columns("trno")
            Me.columnmsisdn1 = MyBase.Columns("msisdn1")
            Me.columnmsisdn2 = MyBase.Columns("msisdn2")
            Me.columnnorefd2 = MyBase.Columns("norefd2")
            Me.columndt_topup = MyBase.Columns("dt_topup")
            Me.columnhr_topup = MyBase.Columns("hr_topup")
            Me.columnqty_topup = MyBase.Columns("qty_topup")
            Me.columnbayar = MyBase.Columns("bayar")
            Me.columndisc = MyBase.Columns("disc")
            Me.columndisca = MyBase.Columns("disca")
            Me.columnnorefd3 = MyBase.Columns("norefd3")
        End Sub

        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columnmsisdn1 = New Global.System.Data.DataColumn("msisdn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn1)
            Me.columnmsisdn2 = New Global.System.Data.DataColumn("msisdn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsisdn2)
            Me.columnnorefd2 = New Global.System.Data.DataColumn("norefd2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorefd2)
            Me.columndt_topup = New Global.System.Data.DataColumn("dt_topup", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_topup)
            Me.columnhr_topup = New Global.System.Data.DataColumn("hr_topup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhr_topup)
            Me.columnqty_topup = New Global.System.Data.DataColumn("qty_topup", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty_topup)
            Me.columnbayar = New Global.System.Data.DataColumn("bayar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbayar)
            Me.columndisc = New Global.System.Data.DataColumn("disc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndisc)
            Me.columndisca = New Global.System.Data.DataColumn("disca", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndisca)
            Me.columnnorefd3 = New Global.System.Data.DataColumn("norefd3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorefd3)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTSevRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTSevRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DTSevRowChanged(Me, New DTSevRowChangeEvent(CType(e.Row,DTSevRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DTSevRowChanging(Me, New DTSevRowChangeEvent(CType(e.Row,DTSevRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DTSevRowDeleted(Me, New DTSevRowChangeEvent(CType(e.Row,DTSevRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DTSevRowDeleting(Me, New DTSevRowChangeEvent(CType(e.Row,DTSevRow), e.Action))
        End Sub
    End Class

    Partial Public Class DTSevRow
        Inherits Global.System.Data.DataRow

        Private tableDTSev As DTSevDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTSev = CType(Me.Table,DTSevDataTable)
        End Sub
    End Class

    Public Class DTSevRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DTSevRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DTSevRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DTSevRow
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

    Partial Public Class DtSISDataTable
        Inherits Global.System.Data.TypedTableBase(Of DtSISRow)

        Private columncompany As Global.System.Data.DataColumn

        Private columntgl As Global.System.Data.DataColumn

        Private columnnik As Global.System.Data.DataColumn

        Private columnnama As Global.System.Data.DataColumn

        Private columnvisit As Global.System.Data.DataColumn

        Private columncrc As Global.System.Data.DataColumn

        Private columnsurvey As Global.System.Data.DataColumn

        Private columnsell As Global.System.Data.DataColumn

        Private columnjlh As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DtSIS"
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

        Public ReadOnly Property visitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvisit
            End Get
        End Property

        Public ReadOnly Property crcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncrc
            End Get
        End Property

        Public ReadOnly Property surveyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsurvey
            End Get
        End Property

        Public ReadOnly Property sellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsell
            End Get
        End Property

        Public ReadOnly Property jlhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjlh
            End Get
        End Property

        Public Event DtSISRowChanging As DtSISRowChangeEventHandler

        Public Event DtSISRowChanged As DtSISRowChangeEventHandler

        Public Event DtSISRowDeleting As DtSISRowChangeEventHandler

        Public Event DtSISRowDeleted As DtSISRowChangeEventHandler

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DtSISDataTable = CType(MyBase.Clone,DtSISDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DtSISDataTable()
        End Function

        Friend Sub InitVars()
            Me.columncompany = MyBase.Columns("company")
            Me.columntgl = MyBase.Columns("tgl")
            Me.columnnik = MyBase.Columns("nik")
            Me.columnnama = MyBase.Columns("nama")
            Me.columnvisit = MyBase.Columns("visit")
            Me.columncrc = MyBase.Columns("crc")
            Me.columnsurvey = MyBase.Columns("survey")
            Me.columnsell = MyBase.Columns("sell")
            Me.columnjlh = MyBase.Columns("jlh")
        End Sub

        Private Sub InitClass()
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columntgl = New Global.System.Data.DataColumn("tgl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl)
            Me.columnnik = New Global.System.Data.DataColumn("nik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnik)
            Me.columnnama = New Global.System.Data.DataColumn("nama", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnama)
            Me.columnvisit = New Global.System.Data.DataColumn("visit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvisit)
            Me.columncrc = New Global.System.Data.DataColumn("crc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncrc)
            Me.columnsurvey = New Global.System.Data.DataColumn("survey", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsurvey)
            Me.columnsell = New Global.System.Data.DataColumn("sell", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsell)
            Me.columnjlh = New Global.System.Data.DataColumn("jlh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjlh)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DtSISRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DtSISRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DtSISRowChanged(Me, New DtSISRowChangeEvent(CType(e.Row,DtSISRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DtSISRowChanging(Me, New DtSISRowChangeEvent(CType(e.Row,DtSISRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DtSISRowDeleted(Me, New DtSISRowChangeEvent(CType(e.Row,DtSISRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DtSISRowDeleting(Me, New DtSISRowChangeEvent(CType(e.Row,DtSISRow), e.Action))
        End Sub
    End Class

    Public Class DtSISRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DtSISRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DtSISRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DtSISRow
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
