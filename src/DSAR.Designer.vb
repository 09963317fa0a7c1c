'''<summary>
'''Represents a strongly typed in-memory cache of data: the tables that the receivable and bank print
'''screens (FrmSaArPrint, FrmPenerimaanPrint, FrmSetoranBankPrint, FrmBukuBankPrint) fill for their reports.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSAR"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSAR
    Inherits Global.System.Data.DataSet
    
    Private tableDtSAAR As DtSAARDataTable
    
    Private tableDTPenerimaan As DTPenerimaanDataTable
    
    Private tableDTSetorBank As DTSetorBankDataTable
    
    Private tableDtBukuBank As DtBukuBankDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property DtSAAR() As DtSAARDataTable
        Get
            Return Me.tableDtSAAR
        End Get
    End Property
    
    Public ReadOnly Property DTPenerimaan() As DTPenerimaanDataTable
        Get
            Return Me.tableDTPenerimaan
        End Get
    End Property
    
    Public ReadOnly Property DTSetorBank() As DTSetorBankDataTable
        Get
            Return Me.tableDTSetorBank
        End Get
    End Property
    
    Public ReadOnly Property DtBukuBank() As DtBukuBankDataTable
        Get
            Return Me.tableDtBukuBank
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DSAR"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSAR.xsd"
        Me.EnforceConstraints = true
        Me.tableDtSAAR = New DtSAARDataTable()
        MyBase.Tables.Add(Me.tableDtSAAR)
        Me.tableDTPenerimaan = New DTPenerimaanDataTable()
        MyBase.Tables.Add(Me.tableDTPenerimaan)
        Me.tableDTSetorBank = New DTSetorBankDataTable()
        MyBase.Tables.Add(Me.tableDTSetorBank)
        Me.tableDtBukuBank = New DtBukuBankDataTable()
        MyBase.Tables.Add(Me.tableDtBukuBank)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DtSAARDataTable
        Inherits Global.System.Data.DataTable
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columntagihan As Global.System.Data.DataColumn
        
        Private columnjenis As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DtSAAR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columntagihan = New Global.System.Data.DataColumn("tagihan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntagihan)
            Me.columnjenis = New Global.System.Data.DataColumn("jenis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenis)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DTPenerimaanDataTable
        Inherits Global.System.Data.DataTable
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columnpelanggan As Global.System.Data.DataColumn
        
        Private columnnofaktur As Global.System.Data.DataColumn
        
        Private columnnorefitem As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columndt_due As Global.System.Data.DataColumn
        
        Private columnpenerimaan As Global.System.Data.DataColumn
        
        Private columnnoref As Global.System.Data.DataColumn
        
        Private columnpembayaran As Global.System.Data.DataColumn
        
        Private columnjenis As Global.System.Data.DataColumn
        
        Private columnsales As Global.System.Data.DataColumn
        
        Private columncash As Global.System.Data.DataColumn
        
        Private columnebank As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DTPenerimaan"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnpelanggan = New Global.System.Data.DataColumn("pelanggan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpelanggan)
            Me.columnnofaktur = New Global.System.Data.DataColumn("nofaktur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnofaktur)
            Me.columnnorefitem = New Global.System.Data.DataColumn("norefitem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnorefitem)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columndt_due = New Global.System.Data.DataColumn("dt_due", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndt_due)
            Me.columnpenerimaan = New Global.System.Data.DataColumn("penerimaan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpenerimaan)
            Me.columnnoref = New Global.System.Data.DataColumn("noref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoref)
            Me.columnpembayaran = New Global.System.Data.DataColumn("pembayaran", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpembayaran)
            Me.columnjenis = New Global.System.Data.DataColumn("jenis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjenis)
            Me.columnsales = New Global.System.Data.DataColumn("sales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales)
            Me.columncash = New Global.System.Data.DataColumn("cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncash)
            Me.columnebank = New Global.System.Data.DataColumn("ebank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnebank)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DTSetorBankDataTable
        Inherits Global.System.Data.DataTable
        
        Private columntrno As Global.System.Data.DataColumn
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columnpenyetor As Global.System.Data.DataColumn
        
        Private columntgl_setor As Global.System.Data.DataColumn
        
        Private columnno_rek As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columntrdated As Global.System.Data.DataColumn
        
        Private columnsetoran As Global.System.Data.DataColumn
        
        Private columnno_terima As Global.System.Data.DataColumn
        
        Private columnnofaktur As Global.System.Data.DataColumn
        
        Private columnnoref As Global.System.Data.DataColumn
        
        Private columnpelanggan As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DTSetorBank"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columntrno = New Global.System.Data.DataColumn("trno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrno)
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnpenyetor = New Global.System.Data.DataColumn("penyetor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpenyetor)
            Me.columntgl_setor = New Global.System.Data.DataColumn("tgl_setor", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_setor)
            Me.columnno_rek = New Global.System.Data.DataColumn("no_rek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno_rek)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columntrdated = New Global.System.Data.DataColumn("trdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdated)
            Me.columnsetoran = New Global.System.Data.DataColumn("setoran", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsetoran)
            Me.columnno_terima = New Global.System.Data.DataColumn("no_terima", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnno_terima)
            Me.columnnofaktur = New Global.System.Data.DataColumn("nofaktur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnofaktur)
            Me.columnnoref = New Global.System.Data.DataColumn("noref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoref)
            Me.columnpelanggan = New Global.System.Data.DataColumn("pelanggan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpelanggan)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DtBukuBankDataTable
        Inherits Global.System.Data.DataTable
        
        Private columntrdate As Global.System.Data.DataColumn
        
        Private columnnourut As Global.System.Data.DataColumn
        
        Private columnremarks As Global.System.Data.DataColumn
        
        Private columntgl_pos As Global.System.Data.DataColumn
        
        Private columnnoref As Global.System.Data.DataColumn
        
        Private columndebet As Global.System.Data.DataColumn
        
        Private columncredit As Global.System.Data.DataColumn
        
        Private columnnote As Global.System.Data.DataColumn
        
        Private columnsaldo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DtBukuBank"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private Sub InitClass()
            Me.columntrdate = New Global.System.Data.DataColumn("trdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntrdate)
            Me.columnnourut = New Global.System.Data.DataColumn("nourut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnourut)
            Me.columnremarks = New Global.System.Data.DataColumn("remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarks)
            Me.columntgl_pos = New Global.System.Data.DataColumn("tgl_pos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntgl_pos)
            Me.columnnoref = New Global.System.Data.DataColumn("noref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoref)
            Me.columndebet = New Global.System.Data.DataColumn("debet", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndebet)
            Me.columncredit = New Global.System.Data.DataColumn("credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncredit)
            Me.columnnote = New Global.System.Data.DataColumn("note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote)
            Me.columnsaldo = New Global.System.Data.DataColumn("saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldo)
        End Sub
    End Class
    
End Class
