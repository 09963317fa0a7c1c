Partial Class FrmCus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Sev", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn1")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn2")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldmsisdn1")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldmsisdn2")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Histori", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DtCusx", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No.")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pemilik")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HP")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wilayah")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SD")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RS")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kode")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("UnitI", -1)
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kode")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RS")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nom")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jumlah")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Unit", -1)
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jumlah")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Cus", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("person")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tlp")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("fax")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Active")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sales")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Price")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("target")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TBoxNorekGL = New System.Windows.Forms.TextBox
        Me.CboHarga = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TBoxkecamatan = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TBoxKelurahan = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TBoxRTRW = New System.Windows.Forms.TextBox
        Me.ChkServer = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TBoxIDOpr = New System.Windows.Forms.TextBox
        Me.CBoxWil = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TBoxAlamat = New System.Windows.Forms.TextBox
        Me.TBoxNPWP = New System.Windows.Forms.TextBox
        Me.DTPGabung = New System.Windows.Forms.DateTimePicker
        Me.Label27 = New System.Windows.Forms.Label
        Me.CBoxSales = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBoxHP = New System.Windows.Forms.TextBox
        Me.CBoxKat = New System.Windows.Forms.ComboBox
        Me.LblUbra = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBoxPerson = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TBoxWeb = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TBoxFax = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TBoxTlp = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TBoxPos = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBoxKota = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnUNew = New System.Windows.Forms.Button
        Me.TBoxNama = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TBoxKode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TBoxPAlamat = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TBoxPIbu = New System.Windows.Forms.TextBox
        Me.CBoxPAgama = New System.Windows.Forms.ComboBox
        Me.CBoxPJk = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DTPPTLhr = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.TBoxPSIM = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TBoxPHP = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TBoxPPemilik = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TBoxPTmp = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TBoxPFax = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TBoxPTlp = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TBoxPPos = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TBoxPKota = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GrdCusS = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChekDataRSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DSCus = New System.Data.DataSet
        Me.DTCus = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DtSev = New System.Data.DataTable
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DtHistori = New System.Data.DataTable
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DtCusx = New System.Data.DataTable
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DtUnit = New System.Data.DataTable
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DtUnitI = New System.Data.DataTable
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.BtnTSProses = New System.Windows.Forms.Button
        Me.BtnGSProses = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.CBoGSSlsBaru = New System.Windows.Forms.ComboBox
        Me.CBoGSSlsLama = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GrdHistoryHp = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BtnInv = New System.Windows.Forms.Button
        Me.GridCusCrt = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label39 = New System.Windows.Forms.Label
        Me.BtnExell = New System.Windows.Forms.Button
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.GrdUnitI = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label45 = New System.Windows.Forms.Label
        Me.BtnExell1 = New System.Windows.Forms.Button
        Me.GrdUnit = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._FrmCust_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmCust_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCust_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCust_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.FrmCus_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.GrdCus = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RbtnT5 = New System.Windows.Forms.RadioButton
        Me.CBoxTampil = New System.Windows.Forms.ComboBox
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.DtpMG2 = New System.Windows.Forms.DateTimePicker
        Me.DtpMG1 = New System.Windows.Forms.DateTimePicker
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.RbtnT1 = New System.Windows.Forms.RadioButton
        Me.RbtnT2 = New System.Windows.Forms.RadioButton
        Me.RbtnT3 = New System.Windows.Forms.RadioButton
        Me.RbtnT4 = New System.Windows.Forms.RadioButton
        Me.RbtnC2 = New System.Windows.Forms.RadioButton
        Me.RbtnC1 = New System.Windows.Forms.RadioButton
        Me.TBoxCari = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ChkBoxActive = New System.Windows.Forms.CheckBox
        Me.RbtnC3 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBoxEmail = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CboHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GrdCusS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenu.SuspendLayout()
        CType(Me.DSCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTCus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHistori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtCusx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtUnitI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GrdHistoryHp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GridCusCrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.GrdUnitI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCus_Fill_Panel.ClientArea.SuspendLayout()
        Me.FrmCus_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.GrdCus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(880, 170)
        '
        'Gbox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBottom50
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.TBoxEmail)
        Me.Gbox1.Controls.Add(Me.Label44)
        Me.Gbox1.Controls.Add(Me.TBoxNorekGL)
        Me.Gbox1.Controls.Add(Me.CboHarga)
        Me.Gbox1.Controls.Add(Me.Label43)
        Me.Gbox1.Controls.Add(Me.Label42)
        Me.Gbox1.Controls.Add(Me.TBoxkecamatan)
        Me.Gbox1.Controls.Add(Me.Label41)
        Me.Gbox1.Controls.Add(Me.TBoxKelurahan)
        Me.Gbox1.Controls.Add(Me.Label40)
        Me.Gbox1.Controls.Add(Me.TBoxRTRW)
        Me.Gbox1.Controls.Add(Me.ChkServer)
        Me.Gbox1.Controls.Add(Me.Label38)
        Me.Gbox1.Controls.Add(Me.Label36)
        Me.Gbox1.Controls.Add(Me.TBoxIDOpr)
        Me.Gbox1.Controls.Add(Me.CBoxWil)
        Me.Gbox1.Controls.Add(Me.Label29)
        Me.Gbox1.Controls.Add(Me.TBoxAlamat)
        Me.Gbox1.Controls.Add(Me.TBoxNPWP)
        Me.Gbox1.Controls.Add(Me.DTPGabung)
        Me.Gbox1.Controls.Add(Me.Label27)
        Me.Gbox1.Controls.Add(Me.CBoxSales)
        Me.Gbox1.Controls.Add(Me.Label15)
        Me.Gbox1.Controls.Add(Me.Label14)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.TBoxHP)
        Me.Gbox1.Controls.Add(Me.CBoxKat)
        Me.Gbox1.Controls.Add(Me.LblUbra)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxPerson)
        Me.Gbox1.Controls.Add(Me.Label13)
        Me.Gbox1.Controls.Add(Me.TBoxWeb)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.TBoxFax)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.TBoxTlp)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.TBoxPos)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxKota)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.BtnUNew)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance2
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(0, 0)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(880, 170)
        Me.Gbox1.TabIndex = 12
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label44.Location = New System.Drawing.Point(483, 147)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(145, 13)
        Me.Label44.TabIndex = 96
        Me.Label44.Text = "No Rek Piutang Dagang"
        '
        'TBoxNorekGL
        '
        Me.TBoxNorekGL.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNorekGL.Location = New System.Drawing.Point(634, 142)
        Me.TBoxNorekGL.MaxLength = 20
        Me.TBoxNorekGL.Name = "TBoxNorekGL"
        Me.TBoxNorekGL.Size = New System.Drawing.Size(204, 20)
        Me.TBoxNorekGL.TabIndex = 95
        '
        'CboHarga
        '
        Me.CboHarga.AlwaysInEditMode = True
        Appearance3.BackColor = System.Drawing.Color.Honeydew
        Me.CboHarga.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboHarga.DisplayLayout.Appearance = Appearance4
        Me.CboHarga.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboHarga.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.CboHarga.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboHarga.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.CboHarga.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboHarga.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.CboHarga.DisplayLayout.MaxColScrollRegions = 1
        Me.CboHarga.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboHarga.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboHarga.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.CboHarga.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboHarga.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.CboHarga.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboHarga.DisplayLayout.Override.CellAppearance = Appearance11
        Me.CboHarga.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboHarga.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.CboHarga.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.CboHarga.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.CboHarga.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboHarga.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CboHarga.DisplayLayout.Override.RowAppearance = Appearance14
        Me.CboHarga.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboHarga.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.CboHarga.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboHarga.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboHarga.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboHarga.Location = New System.Drawing.Point(673, 119)
        Me.CboHarga.Name = "CboHarga"
        Me.CboHarga.Size = New System.Drawing.Size(166, 22)
        Me.CboHarga.TabIndex = 93
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label43.Location = New System.Drawing.Point(599, 124)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 13)
        Me.Label43.TabIndex = 94
        Me.Label43.Text = "Harga Jual"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label42.Location = New System.Drawing.Point(517, 102)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(70, 13)
        Me.Label42.TabIndex = 92
        Me.Label42.Text = "Kecamatan"
        '
        'TBoxkecamatan
        '
        Me.TBoxkecamatan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxkecamatan.Location = New System.Drawing.Point(589, 98)
        Me.TBoxkecamatan.Name = "TBoxkecamatan"
        Me.TBoxkecamatan.Size = New System.Drawing.Size(122, 20)
        Me.TBoxkecamatan.TabIndex = 91
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label41.Location = New System.Drawing.Point(341, 104)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(64, 13)
        Me.Label41.TabIndex = 90
        Me.Label41.Text = "Kelurahan"
        '
        'TBoxKelurahan
        '
        Me.TBoxKelurahan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKelurahan.Location = New System.Drawing.Point(411, 99)
        Me.TBoxKelurahan.Name = "TBoxKelurahan"
        Me.TBoxKelurahan.Size = New System.Drawing.Size(100, 20)
        Me.TBoxKelurahan.TabIndex = 89
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label40.Location = New System.Drawing.Point(718, 81)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(51, 13)
        Me.Label40.TabIndex = 88
        Me.Label40.Text = "RT/RW"
        '
        'TBoxRTRW
        '
        Me.TBoxRTRW.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRTRW.Location = New System.Drawing.Point(773, 77)
        Me.TBoxRTRW.Name = "TBoxRTRW"
        Me.TBoxRTRW.Size = New System.Drawing.Size(66, 20)
        Me.TBoxRTRW.TabIndex = 87
        '
        'ChkServer
        '
        Me.ChkServer.AutoSize = True
        Me.ChkServer.BackColor = System.Drawing.Color.Transparent
        Me.ChkServer.ForeColor = System.Drawing.Color.Olive
        Me.ChkServer.Location = New System.Drawing.Point(573, 34)
        Me.ChkServer.Name = "ChkServer"
        Me.ChkServer.Size = New System.Drawing.Size(289, 17)
        Me.ChkServer.TabIndex = 86
        Me.ChkServer.Text = "SERVER ( Centangin jika server Untuk Lapor Ke ISAT )"
        Me.ChkServer.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(745, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(121, 13)
        Me.Label38.TabIndex = 84
        Me.Label38.Text = "(No. IOC / ID Plate / dll)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label36.Location = New System.Drawing.Point(458, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 13)
        Me.Label36.TabIndex = 83
        Me.Label36.Text = "No. ID Operator"
        '
        'TBoxIDOpr
        '
        Me.TBoxIDOpr.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxIDOpr.Location = New System.Drawing.Point(557, 10)
        Me.TBoxIDOpr.MaxLength = 20
        Me.TBoxIDOpr.Name = "TBoxIDOpr"
        Me.TBoxIDOpr.Size = New System.Drawing.Size(189, 20)
        Me.TBoxIDOpr.TabIndex = 82
        '
        'CBoxWil
        '
        Me.CBoxWil.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxWil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxWil.FormattingEnabled = True
        Me.CBoxWil.Location = New System.Drawing.Point(260, 54)
        Me.CBoxWil.Name = "CBoxWil"
        Me.CBoxWil.Size = New System.Drawing.Size(198, 21)
        Me.CBoxWil.TabIndex = 81
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label29.Location = New System.Drawing.Point(204, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 13)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Wilayah"
        '
        'TBoxAlamat
        '
        Me.TBoxAlamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAlamat.Location = New System.Drawing.Point(107, 77)
        Me.TBoxAlamat.Name = "TBoxAlamat"
        Me.TBoxAlamat.Size = New System.Drawing.Size(605, 20)
        Me.TBoxAlamat.TabIndex = 79
        '
        'TBoxNPWP
        '
        Me.TBoxNPWP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNPWP.Location = New System.Drawing.Point(707, 54)
        Me.TBoxNPWP.Name = "TBoxNPWP"
        Me.TBoxNPWP.Size = New System.Drawing.Size(132, 20)
        Me.TBoxNPWP.TabIndex = 78
        '
        'DTPGabung
        '
        Me.DTPGabung.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPGabung.Location = New System.Drawing.Point(362, 10)
        Me.DTPGabung.Name = "DTPGabung"
        Me.DTPGabung.Size = New System.Drawing.Size(95, 20)
        Me.DTPGabung.TabIndex = 77
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label27.Location = New System.Drawing.Point(271, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 13)
        Me.Label27.TabIndex = 76
        Me.Label27.Text = "Tgl Bergabung"
        '
        'CBoxSales
        '
        Me.CBoxSales.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSales.FormattingEnabled = True
        Me.CBoxSales.Location = New System.Drawing.Point(513, 54)
        Me.CBoxSales.Name = "CBoxSales"
        Me.CBoxSales.Size = New System.Drawing.Size(142, 21)
        Me.CBoxSales.TabIndex = 75
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(469, 57)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Sales"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(659, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "NPWP"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(445, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "HP"
        '
        'TBoxHP
        '
        Me.TBoxHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxHP.Location = New System.Drawing.Point(473, 121)
        Me.TBoxHP.Name = "TBoxHP"
        Me.TBoxHP.Size = New System.Drawing.Size(119, 20)
        Me.TBoxHP.TabIndex = 70
        '
        'CBoxKat
        '
        Me.CBoxKat.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxKat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxKat.FormattingEnabled = True
        Me.CBoxKat.Location = New System.Drawing.Point(107, 54)
        Me.CBoxKat.Name = "CBoxKat"
        Me.CBoxKat.Size = New System.Drawing.Size(94, 21)
        Me.CBoxKat.TabIndex = 65
        '
        'LblUbra
        '
        Me.LblUbra.AutoSize = True
        Me.LblUbra.BackColor = System.Drawing.Color.Transparent
        Me.LblUbra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUbra.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblUbra.Location = New System.Drawing.Point(48, 57)
        Me.LblUbra.Name = "LblUbra"
        Me.LblUbra.Size = New System.Drawing.Size(54, 13)
        Me.LblUbra.TabIndex = 64
        Me.LblUbra.Text = "Kategori"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(225, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Contact Person"
        '
        'TBoxPerson
        '
        Me.TBoxPerson.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPerson.Location = New System.Drawing.Point(323, 121)
        Me.TBoxPerson.Name = "TBoxPerson"
        Me.TBoxPerson.Size = New System.Drawing.Size(119, 20)
        Me.TBoxPerson.TabIndex = 62
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(51, 147)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Website"
        '
        'TBoxWeb
        '
        Me.TBoxWeb.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxWeb.Location = New System.Drawing.Point(108, 142)
        Me.TBoxWeb.Name = "TBoxWeb"
        Me.TBoxWeb.Size = New System.Drawing.Size(114, 20)
        Me.TBoxWeb.TabIndex = 58
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(75, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Fax"
        '
        'TBoxFax
        '
        Me.TBoxFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxFax.Location = New System.Drawing.Point(107, 120)
        Me.TBoxFax.Name = "TBoxFax"
        Me.TBoxFax.Size = New System.Drawing.Size(115, 20)
        Me.TBoxFax.TabIndex = 56
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(717, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Tlp"
        '
        'TBoxTlp
        '
        Me.TBoxTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTlp.Location = New System.Drawing.Point(748, 98)
        Me.TBoxTlp.Name = "TBoxTlp"
        Me.TBoxTlp.Size = New System.Drawing.Size(90, 20)
        Me.TBoxTlp.TabIndex = 54
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(225, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "Kode Pos"
        '
        'TBoxPos
        '
        Me.TBoxPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPos.Location = New System.Drawing.Point(288, 98)
        Me.TBoxPos.Name = "TBoxPos"
        Me.TBoxPos.Size = New System.Drawing.Size(47, 20)
        Me.TBoxPos.TabIndex = 52
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(69, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Kota"
        '
        'TBoxKota
        '
        Me.TBoxKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKota.Location = New System.Drawing.Point(108, 98)
        Me.TBoxKota.Name = "TBoxKota"
        Me.TBoxKota.Size = New System.Drawing.Size(114, 20)
        Me.TBoxKota.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(57, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Alamat"
        '
        'BtnUNew
        '
        Me.BtnUNew.Enabled = False
        Me.BtnUNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew.Location = New System.Drawing.Point(161, 8)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(109, 23)
        Me.BtnUNew.TabIndex = 47
        Me.BtnUNew.Text = "Tambah Pelanggan Baru"
        Me.BtnUNew.UseVisualStyleBackColor = True
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(107, 32)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(456, 20)
        Me.TBoxNama.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(2, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Pelanggan"
        '
        'TBoxKode
        '
        Me.TBoxKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxKode.Location = New System.Drawing.Point(107, 9)
        Me.TBoxKode.MaxLength = 5
        Me.TBoxKode.Name = "TBoxKode"
        Me.TBoxKode.Size = New System.Drawing.Size(53, 20)
        Me.TBoxKode.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(5, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Pelanggan"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(880, 170)
        '
        'UltraGroupBox1
        '
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.Orange
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBottom50
        Me.UltraGroupBox1.Appearance = Appearance16
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPAlamat)
        Me.UltraGroupBox1.Controls.Add(Me.Label26)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPIbu)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxPAgama)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxPJk)
        Me.UltraGroupBox1.Controls.Add(Me.Label17)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.DTPPTLhr)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPSIM)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPHP)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPPemilik)
        Me.UltraGroupBox1.Controls.Add(Me.Label19)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPTmp)
        Me.UltraGroupBox1.Controls.Add(Me.Label21)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPFax)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPTlp)
        Me.UltraGroupBox1.Controls.Add(Me.Label23)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPPos)
        Me.UltraGroupBox1.Controls.Add(Me.Label24)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxPKota)
        Me.UltraGroupBox1.Controls.Add(Me.Label25)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance17.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance17
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(880, 170)
        Me.UltraGroupBox1.TabIndex = 13
        '
        'TBoxPAlamat
        '
        Me.TBoxPAlamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPAlamat.Location = New System.Drawing.Point(100, 29)
        Me.TBoxPAlamat.Name = "TBoxPAlamat"
        Me.TBoxPAlamat.Size = New System.Drawing.Size(717, 20)
        Me.TBoxPAlamat.TabIndex = 81
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label26.Location = New System.Drawing.Point(4, 118)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 13)
        Me.Label26.TabIndex = 80
        Me.Label26.Text = "Nama Ibu Kandung"
        '
        'TBoxPIbu
        '
        Me.TBoxPIbu.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPIbu.Location = New System.Drawing.Point(125, 115)
        Me.TBoxPIbu.Name = "TBoxPIbu"
        Me.TBoxPIbu.Size = New System.Drawing.Size(351, 20)
        Me.TBoxPIbu.TabIndex = 79
        '
        'CBoxPAgama
        '
        Me.CBoxPAgama.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxPAgama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxPAgama.FormattingEnabled = True
        Me.CBoxPAgama.Items.AddRange(New Object() {"Budha", "Hindu", "Islam", "Katolik", "Kong Fu Chu", "Kristen"})
        Me.CBoxPAgama.Location = New System.Drawing.Point(691, 95)
        Me.CBoxPAgama.Name = "CBoxPAgama"
        Me.CBoxPAgama.Size = New System.Drawing.Size(126, 21)
        Me.CBoxPAgama.TabIndex = 78
        '
        'CBoxPJk
        '
        Me.CBoxPJk.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxPJk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxPJk.FormattingEnabled = True
        Me.CBoxPJk.Items.AddRange(New Object() {"Laki-Laki", "Perempuan"})
        Me.CBoxPJk.Location = New System.Drawing.Point(534, 95)
        Me.CBoxPJk.Name = "CBoxPJk"
        Me.CBoxPJk.Size = New System.Drawing.Size(103, 21)
        Me.CBoxPJk.TabIndex = 77
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(449, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 76
        Me.Label17.Text = "Jenis Kelamin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(332, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "/"
        '
        'DTPPTLhr
        '
        Me.DTPPTLhr.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPPTLhr.Location = New System.Drawing.Point(349, 92)
        Me.DTPPTLhr.Name = "DTPPTLhr"
        Me.DTPPTLhr.Size = New System.Drawing.Size(95, 20)
        Me.DTPPTLhr.TabIndex = 74
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(340, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "No. KTP / SIM / Pasport"
        '
        'TBoxPSIM
        '
        Me.TBoxPSIM.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPSIM.Location = New System.Drawing.Point(493, 73)
        Me.TBoxPSIM.Name = "TBoxPSIM"
        Me.TBoxPSIM.Size = New System.Drawing.Size(324, 20)
        Me.TBoxPSIM.TabIndex = 72
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(66, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 71
        Me.Label16.Text = "HP"
        '
        'TBoxPHP
        '
        Me.TBoxPHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPHP.Location = New System.Drawing.Point(99, 71)
        Me.TBoxPHP.Name = "TBoxPHP"
        Me.TBoxPHP.Size = New System.Drawing.Size(208, 20)
        Me.TBoxPHP.TabIndex = 70
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(9, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 13)
        Me.Label18.TabIndex = 63
        Me.Label18.Text = "Nama Pemilik"
        '
        'TBoxPPemilik
        '
        Me.TBoxPPemilik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPPemilik.Location = New System.Drawing.Point(101, 7)
        Me.TBoxPPemilik.Name = "TBoxPPemilik"
        Me.TBoxPPemilik.Size = New System.Drawing.Size(351, 20)
        Me.TBoxPPemilik.TabIndex = 62
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label19.Location = New System.Drawing.Point(639, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "Agama"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label20.Location = New System.Drawing.Point(9, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 13)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "Tmp/Tgl Lahir"
        '
        'TBoxPTmp
        '
        Me.TBoxPTmp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPTmp.Location = New System.Drawing.Point(99, 92)
        Me.TBoxPTmp.Name = "TBoxPTmp"
        Me.TBoxPTmp.Size = New System.Drawing.Size(231, 20)
        Me.TBoxPTmp.TabIndex = 58
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label21.Location = New System.Drawing.Point(642, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 57
        Me.Label21.Text = "Fax"
        '
        'TBoxPFax
        '
        Me.TBoxPFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPFax.Location = New System.Drawing.Point(673, 51)
        Me.TBoxPFax.Name = "TBoxPFax"
        Me.TBoxPFax.Size = New System.Drawing.Size(144, 20)
        Me.TBoxPFax.TabIndex = 56
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(431, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "Telepon"
        '
        'TBoxPTlp
        '
        Me.TBoxPTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPTlp.Location = New System.Drawing.Point(493, 51)
        Me.TBoxPTlp.Name = "TBoxPTlp"
        Me.TBoxPTlp.Size = New System.Drawing.Size(144, 20)
        Me.TBoxPTlp.TabIndex = 54
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label23.Location = New System.Drawing.Point(246, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 13)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "Kode Pos"
        '
        'TBoxPPos
        '
        Me.TBoxPPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPPos.Location = New System.Drawing.Point(308, 50)
        Me.TBoxPPos.Name = "TBoxPPos"
        Me.TBoxPPos.Size = New System.Drawing.Size(120, 20)
        Me.TBoxPPos.TabIndex = 52
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label24.Location = New System.Drawing.Point(58, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Kota"
        '
        'TBoxPKota
        '
        Me.TBoxPKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPKota.Location = New System.Drawing.Point(100, 50)
        Me.TBoxPKota.Name = "TBoxPKota"
        Me.TBoxPKota.Size = New System.Drawing.Size(144, 20)
        Me.TBoxPKota.TabIndex = 49
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label25.Location = New System.Drawing.Point(49, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Alamat"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(880, 170)
        '
        'UltraGroupBox2
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.Orange
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBottom50
        Me.UltraGroupBox2.Appearance = Appearance18
        Me.UltraGroupBox2.Controls.Add(Me.GrdCusS)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance19.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance19
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(880, 170)
        Me.UltraGroupBox2.TabIndex = 14
        '
        'GrdCusS
        '
        Me.GrdCusS.ContextMenuStrip = Me.CMenu
        Me.GrdCusS.DataMember = "SEV"
        Me.GrdCusS.DataSource = Me.DSCus
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdCusS.DisplayLayout.Appearance = Appearance20
        Appearance21.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance21
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 59
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance22
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 74
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance23
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 170
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance24
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 182
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.GrdCusS.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdCusS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdCusS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdCusS.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdCusS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.GrdCusS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdCusS.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.GrdCusS.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdCusS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdCusS.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdCusS.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.GrdCusS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdCusS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.GrdCusS.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdCusS.DisplayLayout.Override.CellAppearance = Appearance31
        Me.GrdCusS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdCusS.DisplayLayout.Override.CellPadding = 0
        Appearance32.FontData.BoldAsString = "True"
        Me.GrdCusS.DisplayLayout.Override.EditCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdCusS.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.BlueViolet
        Appearance34.TextHAlignAsString = "Left"
        Me.GrdCusS.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.GrdCusS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdCusS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.GrdCusS.DisplayLayout.Override.RowAppearance = Appearance35
        Me.GrdCusS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdCusS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.GrdCusS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdCusS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdCusS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCusS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCusS.Location = New System.Drawing.Point(3, 5)
        Me.GrdCusS.Name = "GrdCusS"
        Me.GrdCusS.Size = New System.Drawing.Size(874, 162)
        Me.GrdCusS.TabIndex = 24
        Me.GrdCusS.Text = "UltraGrid2"
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChekDataRSToolStripMenuItem})
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(145, 26)
        '
        'ChekDataRSToolStripMenuItem
        '
        Me.ChekDataRSToolStripMenuItem.Name = "ChekDataRSToolStripMenuItem"
        Me.ChekDataRSToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ChekDataRSToolStripMenuItem.Text = "Chek Data RS"
        '
        'DSCus
        '
        Me.DSCus.DataSetName = "DSCus"
        Me.DSCus.Tables.AddRange(New System.Data.DataTable() {Me.DTCus, Me.DtSev, Me.DtHistori, Me.DtCusx, Me.DtUnit, Me.DtUnitI})
        '
        'DTCus
        '
        Me.DTCus.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn15, Me.DataColumn17, Me.DataColumn16, Me.DataColumn30, Me.DataColumn41})
        Me.DTCus.TableName = "Cus"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Kode"
        Me.DataColumn2.ColumnName = "kode"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nama Pelanggan"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Contact Person"
        Me.DataColumn4.ColumnName = "person"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "HP"
        Me.DataColumn5.ColumnName = "tlp"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Fax"
        Me.DataColumn6.ColumnName = "fax"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Active"
        Me.DataColumn15.DataType = GetType(Short)
        Me.DataColumn15.DefaultValue = CType(0, Short)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Kode sales"
        Me.DataColumn17.ColumnName = "sales"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Harga Jual"
        Me.DataColumn16.ColumnName = "Price"
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "No Rek Piutang Dagang"
        Me.DataColumn30.ColumnName = "norek"
        '
        'DataColumn41
        '
        Me.DataColumn41.Caption = "Target"
        Me.DataColumn41.ColumnName = "target"
        Me.DataColumn41.DataType = GetType(Decimal)
        Me.DataColumn41.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DtSev
        '
        Me.DtSev.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.DtSev.TableName = "Sev"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "No."
        Me.DataColumn7.ColumnName = "No"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Jenis"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "TLD / SDe"
        Me.DataColumn9.ColumnName = "msisdn1"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "SDc / RSc"
        Me.DataColumn10.ColumnName = "msisdn2"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "new"
        Me.DataColumn11.DataType = GetType(Short)
        Me.DataColumn11.DefaultValue = CType(0, Short)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "upd"
        Me.DataColumn12.DataType = GetType(Short)
        Me.DataColumn12.DefaultValue = CType(0, Short)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "oldmsisdn1"
        Me.DataColumn13.DefaultValue = ""
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "oldmsisdn2"
        Me.DataColumn14.DefaultValue = ""
        '
        'DtHistori
        '
        Me.DtHistori.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn18, Me.DataColumn19, Me.DataColumn20})
        Me.DtHistori.TableName = "Histori"
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "No."
        Me.DataColumn18.ColumnName = "No"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "Tgl"
        Me.DataColumn19.DataType = GetType(Date)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Sales"
        '
        'DtCusx
        '
        Me.DtCusx.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29})
        Me.DtCusx.TableName = "DtCusx"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "No."
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Nama"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Pemilik"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "HP Pemilik"
        Me.DataColumn24.ColumnName = "HP"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Sales"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Wilayah"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "SD"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "RS"
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "Kode"
        '
        'DtUnit
        '
        Me.DtUnit.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35})
        Me.DtUnit.TableName = "Unit"
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "No"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "Produk"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "Jumlah"
        Me.DataColumn33.DataType = GetType(Integer)
        Me.DataColumn33.DefaultValue = 0
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "new"
        Me.DataColumn34.DataType = GetType(Short)
        Me.DataColumn34.DefaultValue = CType(0, Short)
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "upd"
        Me.DataColumn35.DataType = GetType(Short)
        Me.DataColumn35.DefaultValue = CType(0, Short)
        '
        'DtUnitI
        '
        Me.DtUnitI.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40})
        Me.DtUnitI.TableName = "UnitI"
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "No"
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Kode"
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "RS"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "Nom"
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "Jumlah"
        Me.DataColumn40.DataType = GetType(Decimal)
        Me.DataColumn40.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(880, 170)
        '
        'UltraGroupBox3
        '
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.Orange
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBottom50
        Me.UltraGroupBox3.Appearance = Appearance37
        Me.UltraGroupBox3.Controls.Add(Me.Label35)
        Me.UltraGroupBox3.Controls.Add(Me.BtnTSProses)
        Me.UltraGroupBox3.Controls.Add(Me.BtnGSProses)
        Me.UltraGroupBox3.Controls.Add(Me.Label31)
        Me.UltraGroupBox3.Controls.Add(Me.CBoGSSlsBaru)
        Me.UltraGroupBox3.Controls.Add(Me.CBoGSSlsLama)
        Me.UltraGroupBox3.Controls.Add(Me.Label32)
        Me.UltraGroupBox3.Controls.Add(Me.Label37)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance38.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance38
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(880, 170)
        Me.UltraGroupBox3.TabIndex = 14
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(515, 100)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(329, 26)
        Me.Label35.TabIndex = 82
        Me.Label35.Text = "Data Sales Pelanggan akan saling ditukar antara sales 1 dan 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Pelanggan sales 1 akan menjadi pelanggan s" & _
            "ales 2 dan sebaliknya)"
        '
        'BtnTSProses
        '
        Me.BtnTSProses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTSProses.ForeColor = System.Drawing.Color.Red
        Me.BtnTSProses.Location = New System.Drawing.Point(393, 87)
        Me.BtnTSProses.Name = "BtnTSProses"
        Me.BtnTSProses.Size = New System.Drawing.Size(109, 56)
        Me.BtnTSProses.TabIndex = 81
        Me.BtnTSProses.Text = "Proses Tukar Customer"
        Me.BtnTSProses.UseVisualStyleBackColor = True
        '
        'BtnGSProses
        '
        Me.BtnGSProses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSProses.ForeColor = System.Drawing.Color.Red
        Me.BtnGSProses.Location = New System.Drawing.Point(393, 25)
        Me.BtnGSProses.Name = "BtnGSProses"
        Me.BtnGSProses.Size = New System.Drawing.Size(109, 56)
        Me.BtnGSProses.TabIndex = 80
        Me.BtnGSProses.Text = "Proses Ganti Sales 1 ke 2"
        Me.BtnGSProses.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(515, 42)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(295, 13)
        Me.Label31.TabIndex = 79
        Me.Label31.Text = "Data Sales Pelanggan lama akan di ganti dengan Sales Baru"
        '
        'CBoGSSlsBaru
        '
        Me.CBoGSSlsBaru.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGSSlsBaru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoGSSlsBaru.FormattingEnabled = True
        Me.CBoGSSlsBaru.Location = New System.Drawing.Point(121, 60)
        Me.CBoGSSlsBaru.Name = "CBoGSSlsBaru"
        Me.CBoGSSlsBaru.Size = New System.Drawing.Size(250, 21)
        Me.CBoGSSlsBaru.TabIndex = 78
        '
        'CBoGSSlsLama
        '
        Me.CBoGSSlsLama.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGSSlsLama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoGSSlsLama.FormattingEnabled = True
        Me.CBoGSSlsLama.Location = New System.Drawing.Point(121, 34)
        Me.CBoGSSlsLama.Name = "CBoGSSlsLama"
        Me.CBoGSSlsLama.Size = New System.Drawing.Size(250, 21)
        Me.CBoGSSlsLama.TabIndex = 77
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label32.Location = New System.Drawing.Point(67, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 13)
        Me.Label32.TabIndex = 76
        Me.Label32.Text = "Sales 1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label37.Location = New System.Drawing.Point(67, 64)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(49, 13)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "Sales 2"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GrdHistoryHp)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(880, 170)
        '
        'GrdHistoryHp
        '
        Me.GrdHistoryHp.DataMember = "Histori"
        Me.GrdHistoryHp.DataSource = Me.DSCus
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdHistoryHp.DisplayLayout.Appearance = Appearance39
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.GrdHistoryHp.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdHistoryHp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdHistoryHp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.GrdHistoryHp.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdHistoryHp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdHistoryHp.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.Color.Blue
        Appearance44.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdHistoryHp.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.GrdHistoryHp.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GrdHistoryHp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHistoryHp.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHistoryHp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdHistoryHp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdHistoryHp.DisplayLayout.Override.CellAppearance = Appearance46
        Me.GrdHistoryHp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdHistoryHp.DisplayLayout.Override.CellPadding = 0
        Appearance47.FontData.BoldAsString = "True"
        Me.GrdHistoryHp.DisplayLayout.Override.EditCellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.BlueViolet
        Appearance49.TextHAlignAsString = "Left"
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.GrdHistoryHp.DisplayLayout.Override.RowAppearance = Appearance50
        Me.GrdHistoryHp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdHistoryHp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.GrdHistoryHp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdHistoryHp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdHistoryHp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdHistoryHp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdHistoryHp.Location = New System.Drawing.Point(0, 0)
        Me.GrdHistoryHp.Name = "GrdHistoryHp"
        Me.GrdHistoryHp.Size = New System.Drawing.Size(880, 170)
        Me.GrdHistoryHp.TabIndex = 18
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.BtnInv)
        Me.UltraTabPageControl6.Controls.Add(Me.GridCusCrt)
        Me.UltraTabPageControl6.Controls.Add(Me.Label39)
        Me.UltraTabPageControl6.Controls.Add(Me.BtnExell)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(880, 170)
        '
        'BtnInv
        '
        Me.BtnInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInv.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnInv.Location = New System.Drawing.Point(490, 6)
        Me.BtnInv.Name = "BtnInv"
        Me.BtnInv.Size = New System.Drawing.Size(129, 28)
        Me.BtnInv.TabIndex = 31
        Me.BtnInv.Text = "Generate Customer"
        Me.BtnInv.UseVisualStyleBackColor = True
        '
        'GridCusCrt
        '
        Me.GridCusCrt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridCusCrt.DataMember = "DtCusx"
        Me.GridCusCrt.DataSource = Me.DSCus
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridCusCrt.DisplayLayout.Appearance = Appearance52
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.Width = 50
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn16.Header.VisiblePosition = 4
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn18.Header.VisiblePosition = 6
        UltraGridColumn19.Header.VisiblePosition = 7
        UltraGridColumn20.Header.VisiblePosition = 8
        UltraGridColumn20.Width = 62
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20})
        Me.GridCusCrt.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridCusCrt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridCusCrt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.GridCusCrt.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridCusCrt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.GridCusCrt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridCusCrt.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.GridCusCrt.DisplayLayout.MaxColScrollRegions = 1
        Me.GridCusCrt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridCusCrt.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.Color.White
        Appearance57.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridCusCrt.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.GridCusCrt.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridCusCrt.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridCusCrt.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridCusCrt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridCusCrt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.GridCusCrt.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance59.BackColor = System.Drawing.Color.White
        Appearance59.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridCusCrt.DisplayLayout.Override.CellAppearance = Appearance59
        Me.GridCusCrt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridCusCrt.DisplayLayout.Override.CellPadding = 0
        Appearance60.FontData.BoldAsString = "True"
        Me.GridCusCrt.DisplayLayout.Override.EditCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.GridCusCrt.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.BlueViolet
        Appearance62.TextHAlignAsString = "Left"
        Me.GridCusCrt.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.GridCusCrt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridCusCrt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.GridCusCrt.DisplayLayout.Override.RowAppearance = Appearance63
        Me.GridCusCrt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridCusCrt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance64
        Me.GridCusCrt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridCusCrt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridCusCrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridCusCrt.Location = New System.Drawing.Point(3, 44)
        Me.GridCusCrt.Name = "GridCusCrt"
        Me.GridCusCrt.Size = New System.Drawing.Size(866, 121)
        Me.GridCusCrt.TabIndex = 30
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(118, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(309, 39)
        Me.Label39.TabIndex = 29
        Me.Label39.Text = "1. File harus Excel 2003" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Data harus di SHEET1 (tidak boleh ganti nama sheet)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Kolom Excel (Nama,Pemilik,Hp_Pe" & _
            "milik,Sales,wilayah,SD,RS)"
        '
        'BtnExell
        '
        Me.BtnExell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExell.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnExell.Location = New System.Drawing.Point(17, 3)
        Me.BtnExell.Name = "BtnExell"
        Me.BtnExell.Size = New System.Drawing.Size(81, 35)
        Me.BtnExell.TabIndex = 28
        Me.BtnExell.Text = "Load From Excell"
        Me.BtnExell.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(880, 170)
        '
        'UltraGroupBox4
        '
        Appearance65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance65.BackColor2 = System.Drawing.Color.Orange
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassBottom50
        Me.UltraGroupBox4.Appearance = Appearance65
        Me.UltraGroupBox4.Controls.Add(Me.BtnSave)
        Me.UltraGroupBox4.Controls.Add(Me.GrdUnitI)
        Me.UltraGroupBox4.Controls.Add(Me.Label45)
        Me.UltraGroupBox4.Controls.Add(Me.BtnExell1)
        Me.UltraGroupBox4.Controls.Add(Me.GrdUnit)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance66.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox4.HeaderAppearance = Appearance66
        Me.UltraGroupBox4.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(880, 170)
        Me.UltraGroupBox4.TabIndex = 9
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnSave.Location = New System.Drawing.Point(798, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(76, 44)
        Me.BtnSave.TabIndex = 82
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnSave.Visible = False
        '
        'GrdUnitI
        '
        Me.GrdUnitI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdUnitI.DataMember = "UnitI"
        Me.GrdUnitI.DataSource = Me.DSCus
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdUnitI.DisplayLayout.Appearance = Appearance67
        UltraGridColumn21.Header.VisiblePosition = 0
        UltraGridColumn21.Width = 55
        UltraGridColumn22.Header.VisiblePosition = 1
        UltraGridColumn22.Width = 70
        UltraGridColumn23.Header.VisiblePosition = 2
        UltraGridColumn24.Header.VisiblePosition = 3
        UltraGridColumn24.Width = 50
        UltraGridColumn25.Header.VisiblePosition = 4
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25})
        Appearance68.TextHAlignAsString = "Center"
        UltraGridBand4.Header.Appearance = Appearance68
        Me.GrdUnitI.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GrdUnitI.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdUnitI.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnitI.DisplayLayout.GroupByBox.Appearance = Appearance69
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnitI.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance70
        Me.GrdUnitI.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance71.BackColor2 = System.Drawing.SystemColors.Control
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance71.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnitI.DisplayLayout.GroupByBox.PromptAppearance = Appearance71
        Me.GrdUnitI.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdUnitI.DisplayLayout.MaxRowScrollRegions = 1
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdUnitI.DisplayLayout.Override.ActiveCellAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdUnitI.DisplayLayout.Override.ActiveRowAppearance = Appearance73
        Me.GrdUnitI.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GrdUnitI.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdUnitI.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdUnitI.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdUnitI.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Me.GrdUnitI.DisplayLayout.Override.CardAreaAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdUnitI.DisplayLayout.Override.CellAppearance = Appearance75
        Me.GrdUnitI.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdUnitI.DisplayLayout.Override.CellPadding = 0
        Appearance76.FontData.BoldAsString = "True"
        Me.GrdUnitI.DisplayLayout.Override.EditCellAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.SystemColors.Control
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnitI.DisplayLayout.Override.GroupByRowAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance78.FontData.BoldAsString = "True"
        Appearance78.ForeColor = System.Drawing.Color.BlueViolet
        Appearance78.TextHAlignAsString = "Center"
        Me.GrdUnitI.DisplayLayout.Override.HeaderAppearance = Appearance78
        Me.GrdUnitI.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdUnitI.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Me.GrdUnitI.DisplayLayout.Override.RowAppearance = Appearance79
        Me.GrdUnitI.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdUnitI.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.GrdUnitI.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdUnitI.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdUnitI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdUnitI.Location = New System.Drawing.Point(426, 52)
        Me.GrdUnitI.Name = "GrdUnitI"
        Me.GrdUnitI.Size = New System.Drawing.Size(451, 121)
        Me.GrdUnitI.TabIndex = 81
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(431, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(272, 39)
        Me.Label45.TabIndex = 80
        Me.Label45.Text = "1. File harus Excel 2003" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Data harus di SHEET1 (tidak boleh ganti nama sheet)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Kolom Excel (RS,Nom5,Nom10,Saldo)"
        '
        'BtnExell1
        '
        Me.BtnExell1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExell1.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnExell1.Location = New System.Drawing.Point(713, 3)
        Me.BtnExell1.Name = "BtnExell1"
        Me.BtnExell1.Size = New System.Drawing.Size(85, 44)
        Me.BtnExell1.TabIndex = 79
        Me.BtnExell1.Text = "Load From Excell"
        Me.BtnExell1.UseVisualStyleBackColor = True
        '
        'GrdUnit
        '
        Me.GrdUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdUnit.DataMember = "Unit"
        Me.GrdUnit.DataSource = Me.DSCus
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdUnit.DisplayLayout.Appearance = Appearance81
        UltraGridColumn26.Header.VisiblePosition = 0
        UltraGridColumn26.Width = 47
        UltraGridColumn27.Header.VisiblePosition = 1
        UltraGridColumn28.Header.VisiblePosition = 2
        UltraGridColumn28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn28.MaskInput = "{LOC}n,nnn,nnn,nnn"
        UltraGridColumn28.Width = 103
        UltraGridColumn29.Header.VisiblePosition = 3
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 4
        UltraGridColumn30.Hidden = True
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30})
        Me.GrdUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GrdUnit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdUnit.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance82.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance82.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.GroupByBox.Appearance = Appearance82
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnit.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance83
        Me.GrdUnit.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance84.BackColor2 = System.Drawing.SystemColors.Control
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnit.DisplayLayout.GroupByBox.PromptAppearance = Appearance84
        Me.GrdUnit.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdUnit.DisplayLayout.MaxRowScrollRegions = 1
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdUnit.DisplayLayout.Override.ActiveCellAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.Color.White
        Appearance86.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.BorderColor = System.Drawing.Color.Blue
        Appearance86.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdUnit.DisplayLayout.Override.ActiveRowAppearance = Appearance86
        Me.GrdUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.Override.CardAreaAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.Color.White
        Appearance88.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Appearance88.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdUnit.DisplayLayout.Override.CellAppearance = Appearance88
        Me.GrdUnit.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdUnit.DisplayLayout.Override.CellPadding = 0
        Appearance89.FontData.BoldAsString = "True"
        Me.GrdUnit.DisplayLayout.Override.EditCellAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.ForeColor = System.Drawing.Color.BlueViolet
        Appearance91.TextHAlignAsString = "Center"
        Me.GrdUnit.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.GrdUnit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdUnit.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.GrdUnit.DisplayLayout.Override.RowAppearance = Appearance92
        Me.GrdUnit.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance93.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdUnit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance93
        Me.GrdUnit.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdUnit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdUnit.Location = New System.Drawing.Point(5, 8)
        Me.GrdUnit.Name = "GrdUnit"
        Me.GrdUnit.Size = New System.Drawing.Size(415, 165)
        Me.GrdUnit.TabIndex = 78
        '
        '_FrmCust_Toolbars_Dock_Area_Top
        '
        Me._FrmCust_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCust_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCust_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCust_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCust_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCust_Toolbars_Dock_Area_Top.Name = "_FrmCust_Toolbars_Dock_Area_Top"
        Me._FrmCust_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(884, 61)
        Me._FrmCust_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.TBarM.Appearance = Appearance94
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance95.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance95
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance96.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance96
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance97.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance97
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance98.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance98
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance99.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance99
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmCust_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCust_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCust_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCust_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCust_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCust_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCust_Toolbars_Dock_Area_Bottom.Name = "_FrmCust_Toolbars_Dock_Area_Bottom"
        Me._FrmCust_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(884, 0)
        Me._FrmCust_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        '_FrmCust_Toolbars_Dock_Area_Left
        '
        Me._FrmCust_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCust_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCust_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCust_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCust_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmCust_Toolbars_Dock_Area_Left.Name = "_FrmCust_Toolbars_Dock_Area_Left"
        Me._FrmCust_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmCust_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCust_Toolbars_Dock_Area_Right
        '
        Me._FrmCust_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCust_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCust_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCust_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCust_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(884, 61)
        Me._FrmCust_Toolbars_Dock_Area_Right.Name = "_FrmCust_Toolbars_Dock_Area_Right"
        Me._FrmCust_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmCust_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TTips
        '
        Me.TTips.AutoPopDelay = 5000
        Me.TTips.BackColor = System.Drawing.Color.PapayaWhip
        Me.TTips.ForeColor = System.Drawing.Color.DarkOrchid
        Me.TTips.InitialDelay = 500
        Me.TTips.IsBalloon = True
        Me.TTips.ReshowDelay = 50
        Me.TTips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTips.ToolTipTitle = "Informasi"
        '
        'FrmCus_Fill_Panel
        '
        '
        'FrmCus_Fill_Panel.ClientArea
        '
        Me.FrmCus_Fill_Panel.ClientArea.Controls.Add(Me.TabCtrl)
        Me.FrmCus_Fill_Panel.ClientArea.Controls.Add(Me.GrdCus)
        Me.FrmCus_Fill_Panel.ClientArea.Controls.Add(Me.GroupBox1)
        Me.FrmCus_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCus_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCus_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmCus_Fill_Panel.Name = "FrmCus_Fill_Panel"
        Me.FrmCus_Fill_Panel.Size = New System.Drawing.Size(884, 399)
        Me.FrmCus_Fill_Panel.TabIndex = 8
        '
        'TabCtrl
        '
        Appearance100.FontData.BoldAsString = "True"
        Appearance100.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance100
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance101.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance101
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Location = New System.Drawing.Point(0, 203)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(884, 196)
        Me.TabCtrl.TabIndex = 84
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopRight
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Pelanggan"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Pemilik"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "SEV"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Ganti Sales"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Histori Ganti Sales"
        UltraTab6.Key = "5"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Import dari Excell"
        UltraTab7.Key = "6"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Max isi Elektrik per hari"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(880, 170)
        '
        'GrdCus
        '
        Me.GrdCus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCus.DataSource = Me.DSCus
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdCus.DisplayLayout.Appearance = Appearance102
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn31.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance103.TextHAlignAsString = "Center"
        UltraGridColumn31.Header.Appearance = Appearance103
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Width = 38
        UltraGridColumn32.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance104.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance104
        UltraGridColumn32.Header.VisiblePosition = 2
        UltraGridColumn32.Width = 56
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn33.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance105.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance105
        UltraGridColumn33.Header.VisiblePosition = 3
        UltraGridColumn33.Width = 270
        UltraGridColumn34.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance106.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance106
        UltraGridColumn34.Header.VisiblePosition = 5
        UltraGridColumn34.Width = 111
        UltraGridColumn35.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance107.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance107
        UltraGridColumn35.Header.VisiblePosition = 6
        UltraGridColumn35.Width = 100
        UltraGridColumn36.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance108.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance108
        UltraGridColumn36.Header.VisiblePosition = 7
        UltraGridColumn36.Width = 99
        UltraGridColumn37.Header.VisiblePosition = 1
        UltraGridColumn37.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn37.Width = 42
        Appearance109.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance109
        UltraGridColumn38.Header.VisiblePosition = 9
        UltraGridColumn38.Width = 85
        UltraGridColumn39.Header.VisiblePosition = 4
        UltraGridColumn40.Header.VisiblePosition = 8
        UltraGridColumn40.Width = 127
        UltraGridColumn41.Header.VisiblePosition = 10
        UltraGridColumn41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn41.MaskInput = "{LOC} RP. -nnn,nnn,nnn,nnn"
        UltraGridColumn41.Width = 161
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41})
        Me.GrdCus.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GrdCus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdCus.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance110.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance110.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance110.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdCus.DisplayLayout.GroupByBox.Appearance = Appearance110
        Appearance111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdCus.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance111
        Me.GrdCus.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance112.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance112.BackColor2 = System.Drawing.SystemColors.Control
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdCus.DisplayLayout.GroupByBox.PromptAppearance = Appearance112
        Me.GrdCus.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdCus.DisplayLayout.MaxRowScrollRegions = 1
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdCus.DisplayLayout.Override.ActiveCellAppearance = Appearance113
        Appearance114.BackColor = System.Drawing.Color.White
        Appearance114.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.BorderColor = System.Drawing.Color.Blue
        Appearance114.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance114.FontData.BoldAsString = "True"
        Appearance114.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdCus.DisplayLayout.Override.ActiveRowAppearance = Appearance114
        Me.GrdCus.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdCus.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Me.GrdCus.DisplayLayout.Override.CardAreaAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.Color.White
        Appearance116.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Appearance116.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdCus.DisplayLayout.Override.CellAppearance = Appearance116
        Me.GrdCus.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdCus.DisplayLayout.Override.CellPadding = 0
        Appearance117.FontData.BoldAsString = "True"
        Me.GrdCus.DisplayLayout.Override.EditCellAppearance = Appearance117
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdCus.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance119.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.FontData.BoldAsString = "True"
        Appearance119.ForeColor = System.Drawing.Color.BlueViolet
        Appearance119.TextHAlignAsString = "Center"
        Me.GrdCus.DisplayLayout.Override.HeaderAppearance = Appearance119
        Me.GrdCus.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdCus.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.Color.Silver
        Me.GrdCus.DisplayLayout.Override.RowAppearance = Appearance120
        Me.GrdCus.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdCus.DisplayLayout.Override.TemplateAddRowAppearance = Appearance121
        Me.GrdCus.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdCus.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdCus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCus.Location = New System.Drawing.Point(0, 33)
        Me.GrdCus.Name = "GrdCus"
        Me.GrdCus.Size = New System.Drawing.Size(884, 166)
        Me.GrdCus.TabIndex = 83
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LavenderBlush
        Me.GroupBox1.Controls.Add(Me.RbtnT5)
        Me.GroupBox1.Controls.Add(Me.CBoxTampil)
        Me.GroupBox1.Controls.Add(Me.BtnRefresh)
        Me.GroupBox1.Controls.Add(Me.DtpMG2)
        Me.GroupBox1.Controls.Add(Me.DtpMG1)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.RbtnT1)
        Me.GroupBox1.Controls.Add(Me.RbtnT2)
        Me.GroupBox1.Controls.Add(Me.RbtnT3)
        Me.GroupBox1.Controls.Add(Me.RbtnT4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(881, 31)
        Me.GroupBox1.TabIndex = 82
        Me.GroupBox1.TabStop = False
        '
        'RbtnT5
        '
        Me.RbtnT5.AutoSize = True
        Me.RbtnT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT5.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT5.Location = New System.Drawing.Point(368, 9)
        Me.RbtnT5.Name = "RbtnT5"
        Me.RbtnT5.Size = New System.Drawing.Size(62, 17)
        Me.RbtnT5.TabIndex = 85
        Me.RbtnT5.Text = "Server"
        Me.RbtnT5.UseVisualStyleBackColor = True
        '
        'CBoxTampil
        '
        Me.CBoxTampil.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxTampil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxTampil.FormattingEnabled = True
        Me.CBoxTampil.Location = New System.Drawing.Point(595, 6)
        Me.CBoxTampil.Name = "CBoxTampil"
        Me.CBoxTampil.Size = New System.Drawing.Size(214, 21)
        Me.CBoxTampil.TabIndex = 81
        Me.CBoxTampil.Visible = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnRefresh.Location = New System.Drawing.Point(821, 3)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(54, 28)
        Me.BtnRefresh.TabIndex = 82
        Me.BtnRefresh.Text = "Refresh"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'DtpMG2
        '
        Me.DtpMG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpMG2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpMG2.Location = New System.Drawing.Point(716, 6)
        Me.DtpMG2.Name = "DtpMG2"
        Me.DtpMG2.Size = New System.Drawing.Size(95, 20)
        Me.DtpMG2.TabIndex = 84
        Me.DtpMG2.Visible = False
        '
        'DtpMG1
        '
        Me.DtpMG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpMG1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpMG1.Location = New System.Drawing.Point(595, 8)
        Me.DtpMG1.Name = "DtpMG1"
        Me.DtpMG1.Size = New System.Drawing.Size(95, 20)
        Me.DtpMG1.TabIndex = 82
        Me.DtpMG1.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label33.Location = New System.Drawing.Point(494, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(91, 13)
        Me.Label33.TabIndex = 81
        Me.Label33.Text = "Tgl Mulai Gabung"
        Me.Label33.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label34.Location = New System.Drawing.Point(692, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 13)
        Me.Label34.TabIndex = 83
        Me.Label34.Text = "s/d"
        Me.Label34.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label30.Location = New System.Drawing.Point(5, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Tampilkan Data :"
        '
        'RbtnT1
        '
        Me.RbtnT1.AutoSize = True
        Me.RbtnT1.Checked = True
        Me.RbtnT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT1.Location = New System.Drawing.Point(112, 9)
        Me.RbtnT1.Name = "RbtnT1"
        Me.RbtnT1.Size = New System.Drawing.Size(39, 17)
        Me.RbtnT1.TabIndex = 35
        Me.RbtnT1.TabStop = True
        Me.RbtnT1.Text = "All"
        Me.RbtnT1.UseVisualStyleBackColor = True
        '
        'RbtnT2
        '
        Me.RbtnT2.AutoSize = True
        Me.RbtnT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT2.Location = New System.Drawing.Point(156, 9)
        Me.RbtnT2.Name = "RbtnT2"
        Me.RbtnT2.Size = New System.Drawing.Size(91, 17)
        Me.RbtnT2.TabIndex = 36
        Me.RbtnT2.Text = "Tgl Gabung"
        Me.RbtnT2.UseVisualStyleBackColor = True
        '
        'RbtnT3
        '
        Me.RbtnT3.AutoSize = True
        Me.RbtnT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT3.Location = New System.Drawing.Point(249, 9)
        Me.RbtnT3.Name = "RbtnT3"
        Me.RbtnT3.Size = New System.Drawing.Size(49, 17)
        Me.RbtnT3.TabIndex = 37
        Me.RbtnT3.Text = "SDe"
        Me.RbtnT3.UseVisualStyleBackColor = True
        '
        'RbtnT4
        '
        Me.RbtnT4.AutoSize = True
        Me.RbtnT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnT4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnT4.Location = New System.Drawing.Point(303, 9)
        Me.RbtnT4.Name = "RbtnT4"
        Me.RbtnT4.Size = New System.Drawing.Size(56, 17)
        Me.RbtnT4.TabIndex = 38
        Me.RbtnT4.Text = "Sales"
        Me.RbtnT4.UseVisualStyleBackColor = True
        '
        'RbtnC2
        '
        Me.RbtnC2.AutoSize = True
        Me.RbtnC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnC2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnC2.Location = New System.Drawing.Point(613, 19)
        Me.RbtnC2.Name = "RbtnC2"
        Me.RbtnC2.Size = New System.Drawing.Size(103, 17)
        Me.RbtnC2.TabIndex = 34
        Me.RbtnC2.Text = "No. SDc\RSc"
        Me.RbtnC2.UseVisualStyleBackColor = True
        '
        'RbtnC1
        '
        Me.RbtnC1.AutoSize = True
        Me.RbtnC1.Checked = True
        Me.RbtnC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnC1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnC1.Location = New System.Drawing.Point(548, 19)
        Me.RbtnC1.Name = "RbtnC1"
        Me.RbtnC1.Size = New System.Drawing.Size(57, 17)
        Me.RbtnC1.TabIndex = 33
        Me.RbtnC1.TabStop = True
        Me.RbtnC1.Text = "Nama"
        Me.RbtnC1.UseVisualStyleBackColor = True
        '
        'TBoxCari
        '
        Me.TBoxCari.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCari.Location = New System.Drawing.Point(542, 37)
        Me.TBoxCari.Name = "TBoxCari"
        Me.TBoxCari.Size = New System.Drawing.Size(318, 20)
        Me.TBoxCari.TabIndex = 32
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label28.Location = New System.Drawing.Point(440, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(101, 13)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "Cari Pelanggan :"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Exel files (*.xls)|*.xls"
        '
        'ChkBoxActive
        '
        Me.ChkBoxActive.AutoSize = True
        Me.ChkBoxActive.ForeColor = System.Drawing.Color.Yellow
        Me.ChkBoxActive.Location = New System.Drawing.Point(351, 2)
        Me.ChkBoxActive.Name = "ChkBoxActive"
        Me.ChkBoxActive.Size = New System.Drawing.Size(220, 17)
        Me.ChkBoxActive.TabIndex = 39
        Me.ChkBoxActive.Text = "Tampilkan hanya Pelanggan yang Active"
        Me.ChkBoxActive.UseVisualStyleBackColor = True
        '
        'RbtnC3
        '
        Me.RbtnC3.AutoSize = True
        Me.RbtnC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnC3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnC3.Location = New System.Drawing.Point(725, 19)
        Me.RbtnC3.Name = "RbtnC3"
        Me.RbtnC3.Size = New System.Drawing.Size(42, 17)
        Me.RbtnC3.TabIndex = 44
        Me.RbtnC3.Text = "HP"
        Me.RbtnC3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(245, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 98
        Me.Label9.Text = "Email"
        '
        'TBoxEmail
        '
        Me.TBoxEmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxEmail.Location = New System.Drawing.Point(302, 142)
        Me.TBoxEmail.Name = "TBoxEmail"
        Me.TBoxEmail.Size = New System.Drawing.Size(140, 20)
        Me.TBoxEmail.TabIndex = 97
        '
        'FrmCus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(884, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.RbtnC3)
        Me.Controls.Add(Me.ChkBoxActive)
        Me.Controls.Add(Me.RbtnC2)
        Me.Controls.Add(Me.RbtnC1)
        Me.Controls.Add(Me.TBoxCari)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.FrmCus_Fill_Panel)
        Me.Controls.Add(Me._FrmCust_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCust_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCust_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmCust_Toolbars_Dock_Area_Top)
        Me.Name = "FrmCus"
        Me.ShowIcon = False
        Me.Text = "Pelanggan"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CboHarga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GrdCusS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenu.ResumeLayout(False)
        CType(Me.DSCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTCus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHistori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtCusx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtUnitI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GrdHistoryHp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.GridCusCrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.GrdUnitI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCus_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.FrmCus_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.GrdCus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
