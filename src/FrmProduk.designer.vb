Partial Class FrmProduk
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProduk))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HargaJual", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rbawah")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ratas")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Harga", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modal")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SetItem", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pilih")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("sa", -1)
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("colli")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("lokasi")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("saq")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sar")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("edit")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Msisdn")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HistHargaMod", -1)
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("user1")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("user2")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl1")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl2")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Produk", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kategori")
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("merk")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modal")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Saldo")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Act")
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxQtyPO = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBoxByrPO = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnPSimpan = New System.Windows.Forms.Button()
        Me.TBoxSaldo = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.BtnPNew = New System.Windows.Forms.Button()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.CBoxTipe = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBoxJenis = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBoxMerk = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBoxKat = New System.Windows.Forms.ComboBox()
        Me.LblUbra = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBoxkode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TreeKategori = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.BtnKNew = New System.Windows.Forms.Button()
        Me.TBoxKNama = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblKKode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TreeMerk = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.BtnMNew = New System.Windows.Forms.Button()
        Me.TBoxMNama = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblMKode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TreeJenis = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.BtnJNew = New System.Windows.Forms.Button()
        Me.TBoxJNama = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblJKode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TreeTipe = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.BtnTNew = New System.Windows.Forms.Button()
        Me.TBoxTNama = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblTKode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblProduk = New System.Windows.Forms.Label()
        Me.GridHJual = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSHarga = New System.Data.DataSet()
        Me.DTHarga = New System.Data.DataTable()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DTHargaJual = New System.Data.DataTable()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DtHistHargaMod = New System.Data.DataTable()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn35 = New System.Data.DataColumn()
        Me.DataColumn36 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn37 = New System.Data.DataColumn()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdHarga = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnSISave = New System.Windows.Forms.Button()
        Me.BtnSIProduk = New System.Windows.Forms.Button()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSProduk = New System.Data.DataSet()
        Me.DTProduk = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn39 = New System.Data.DataColumn()
        Me.DtSetItem = New System.Data.DataTable()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DTSA = New System.Data.DataTable()
        Me.DataColumn27 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.DataColumn31 = New System.Data.DataColumn()
        Me.DataColumn32 = New System.Data.DataColumn()
        Me.DataColumn33 = New System.Data.DataColumn()
        Me.DataColumn34 = New System.Data.DataColumn()
        Me.DataColumn38 = New System.Data.DataColumn()
        Me.TreeSIKelompok = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBoxSIKelompok = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdSa = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdHisHarga = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmProduk_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrdProduk = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._FrmProduk_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TBoxQtyPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxByrPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxModal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TreeKategori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.TreeMerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.TreeJenis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.TreeTipe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.GridHJual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTHargaJual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHistHargaMod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GrdHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSProduk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTProduk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeSIKelompok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.GrdSa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.GrdHisHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmProduk_Fill_Panel.SuspendLayout()
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(754, 195)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.TBoxQtyPO)
        Me.Gbox1.Controls.Add(Me.Label16)
        Me.Gbox1.Controls.Add(Me.TBoxByrPO)
        Me.Gbox1.Controls.Add(Me.Label15)
        Me.Gbox1.Controls.Add(Me.BtnPSimpan)
        Me.Gbox1.Controls.Add(Me.TBoxSaldo)
        Me.Gbox1.Controls.Add(Me.TBoxModal)
        Me.Gbox1.Controls.Add(Me.BtnPNew)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.CBoxTipe)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.CBoxJenis)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.CBoxMerk)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.CBoxKat)
        Me.Gbox1.Controls.Add(Me.LblUbra)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxkode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance2
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(745, 189)
        Me.Gbox1.TabIndex = 6
        '
        'TBoxQtyPO
        '
        Appearance3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxQtyPO.Appearance = Appearance3
        Me.TBoxQtyPO.Enabled = False
        Me.TBoxQtyPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxQtyPO.Location = New System.Drawing.Point(491, 121)
        Me.TBoxQtyPO.MaskInput = "{LOC} nnn,nnn,nnn"
        Me.TBoxQtyPO.Name = "TBoxQtyPO"
        Me.TBoxQtyPO.Size = New System.Drawing.Size(165, 20)
        Me.TBoxQtyPO.TabIndex = 80
        Me.TBoxQtyPO.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(393, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "Qty PO terakhir"
        Me.Label16.Visible = False
        '
        'TBoxByrPO
        '
        Appearance4.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxByrPO.Appearance = Appearance4
        Me.TBoxByrPO.Enabled = False
        Me.TBoxByrPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxByrPO.Location = New System.Drawing.Point(490, 100)
        Me.TBoxByrPO.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxByrPO.Name = "TBoxByrPO"
        Me.TBoxByrPO.Size = New System.Drawing.Size(165, 20)
        Me.TBoxByrPO.TabIndex = 78
        Me.TBoxByrPO.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(312, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(177, 13)
        Me.Label15.TabIndex = 79
        Me.Label15.Text = "Total Pembayaran PO terakhir"
        Me.Label15.Visible = False
        '
        'BtnPSimpan
        '
        Me.BtnPSimpan.Enabled = False
        Me.BtnPSimpan.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpan.Location = New System.Drawing.Point(657, 75)
        Me.BtnPSimpan.Name = "BtnPSimpan"
        Me.BtnPSimpan.Size = New System.Drawing.Size(82, 66)
        Me.BtnPSimpan.TabIndex = 77
        Me.BtnPSimpan.Text = "Simpan Modal"
        Me.BtnPSimpan.UseVisualStyleBackColor = True
        '
        'TBoxSaldo
        '
        Appearance5.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSaldo.Appearance = Appearance5
        Me.TBoxSaldo.Enabled = False
        Me.TBoxSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSaldo.Location = New System.Drawing.Point(562, 7)
        Me.TBoxSaldo.MaskInput = "{LOC} n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxSaldo.Name = "TBoxSaldo"
        Me.TBoxSaldo.Size = New System.Drawing.Size(165, 20)
        Me.TBoxSaldo.TabIndex = 43
        '
        'TBoxModal
        '
        Appearance6.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxModal.Appearance = Appearance6
        Me.TBoxModal.Enabled = False
        Me.TBoxModal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxModal.Location = New System.Drawing.Point(490, 79)
        Me.TBoxModal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxModal.Name = "TBoxModal"
        Me.TBoxModal.Size = New System.Drawing.Size(165, 20)
        Me.TBoxModal.TabIndex = 37
        '
        'BtnPNew
        '
        Me.BtnPNew.Enabled = False
        Me.BtnPNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPNew.Location = New System.Drawing.Point(167, 10)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnPNew.TabIndex = 76
        Me.BtnPNew.Text = "Tambah Produk Baru"
        Me.BtnPNew.UseVisualStyleBackColor = True
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(209, 158)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(60, 17)
        Me.RBtn2.TabIndex = 75
        Me.RBtn2.Text = "Punya"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(106, 158)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(96, 17)
        Me.RBtn1.TabIndex = 74
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Tidak Punya"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'CBoxTipe
        '
        Me.CBoxTipe.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxTipe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxTipe.FormattingEnabled = True
        Me.CBoxTipe.Location = New System.Drawing.Point(102, 132)
        Me.CBoxTipe.Name = "CBoxTipe"
        Me.CBoxTipe.Size = New System.Drawing.Size(207, 21)
        Me.CBoxTipe.TabIndex = 73
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(61, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Tipe"
        '
        'CBoxJenis
        '
        Me.CBoxJenis.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxJenis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxJenis.FormattingEnabled = True
        Me.CBoxJenis.Location = New System.Drawing.Point(102, 108)
        Me.CBoxJenis.Name = "CBoxJenis"
        Me.CBoxJenis.Size = New System.Drawing.Size(207, 21)
        Me.CBoxJenis.TabIndex = 71
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(56, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "Jenis"
        '
        'CBoxMerk
        '
        Me.CBoxMerk.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxMerk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxMerk.FormattingEnabled = True
        Me.CBoxMerk.Location = New System.Drawing.Point(102, 84)
        Me.CBoxMerk.Name = "CBoxMerk"
        Me.CBoxMerk.Size = New System.Drawing.Size(207, 21)
        Me.CBoxMerk.TabIndex = 69
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(57, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Merk"
        '
        'CBoxKat
        '
        Me.CBoxKat.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxKat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxKat.FormattingEnabled = True
        Me.CBoxKat.Location = New System.Drawing.Point(102, 59)
        Me.CBoxKat.Name = "CBoxKat"
        Me.CBoxKat.Size = New System.Drawing.Size(207, 21)
        Me.CBoxKat.TabIndex = 67
        '
        'LblUbra
        '
        Me.LblUbra.AutoSize = True
        Me.LblUbra.BackColor = System.Drawing.Color.Transparent
        Me.LblUbra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUbra.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblUbra.Location = New System.Drawing.Point(38, 64)
        Me.LblUbra.Name = "LblUbra"
        Me.LblUbra.Size = New System.Drawing.Size(54, 13)
        Me.LblUbra.TabIndex = 66
        Me.LblUbra.Text = "Kategori"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(486, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Total Saldo"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(406, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Harga Modal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(40, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "No Seri :"
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(102, 36)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxNama.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(11, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Produk"
        '
        'TBoxkode
        '
        Me.TBoxkode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxkode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxkode.Location = New System.Drawing.Point(102, 13)
        Me.TBoxkode.MaxLength = 5
        Me.TBoxkode.Name = "TBoxkode"
        Me.TBoxkode.Size = New System.Drawing.Size(59, 20)
        Me.TBoxkode.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Produk"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.Orange
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox1.Appearance = Appearance7
        Me.UltraGroupBox1.Controls.Add(Me.TreeKategori)
        Me.UltraGroupBox1.Controls.Add(Me.BtnKNew)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxKNama)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.LblKKode)
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance8
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox1.TabIndex = 7
        '
        'TreeKategori
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeKategori.Appearance = Appearance9
        Me.TreeKategori.Location = New System.Drawing.Point(6, 7)
        Me.TreeKategori.Name = "TreeKategori"
        Me.TreeKategori.Size = New System.Drawing.Size(278, 179)
        Me.TreeKategori.TabIndex = 77
        '
        'BtnKNew
        '
        Me.BtnKNew.Enabled = False
        Me.BtnKNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnKNew.Location = New System.Drawing.Point(383, 12)
        Me.BtnKNew.Name = "BtnKNew"
        Me.BtnKNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnKNew.TabIndex = 76
        Me.BtnKNew.Text = "Tambah Kategori Baru"
        Me.BtnKNew.UseVisualStyleBackColor = True
        '
        'TBoxKNama
        '
        Me.TBoxKNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKNama.Location = New System.Drawing.Point(382, 37)
        Me.TBoxKNama.Name = "TBoxKNama"
        Me.TBoxKNama.Size = New System.Drawing.Size(348, 20)
        Me.TBoxKNama.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(290, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Nama Kategori"
        '
        'LblKKode
        '
        Me.LblKKode.AutoSize = True
        Me.LblKKode.BackColor = System.Drawing.Color.Transparent
        Me.LblKKode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKKode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblKKode.Location = New System.Drawing.Point(290, 17)
        Me.LblKKode.Name = "LblKKode"
        Me.LblKKode.Size = New System.Drawing.Size(87, 13)
        Me.LblKKode.TabIndex = 1
        Me.LblKKode.Text = "Kode Kategori"
        Me.LblKKode.Visible = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.Orange
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox2.Appearance = Appearance10
        Me.UltraGroupBox2.Controls.Add(Me.TreeMerk)
        Me.UltraGroupBox2.Controls.Add(Me.BtnMNew)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxMNama)
        Me.UltraGroupBox2.Controls.Add(Me.Label3)
        Me.UltraGroupBox2.Controls.Add(Me.LblMKode)
        Appearance11.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance11
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox2.TabIndex = 8
        '
        'TreeMerk
        '
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeMerk.Appearance = Appearance12
        Me.TreeMerk.Location = New System.Drawing.Point(6, 7)
        Me.TreeMerk.Name = "TreeMerk"
        Me.TreeMerk.Size = New System.Drawing.Size(278, 179)
        Me.TreeMerk.TabIndex = 77
        '
        'BtnMNew
        '
        Me.BtnMNew.Enabled = False
        Me.BtnMNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnMNew.Location = New System.Drawing.Point(367, 12)
        Me.BtnMNew.Name = "BtnMNew"
        Me.BtnMNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnMNew.TabIndex = 76
        Me.BtnMNew.Text = "Tambah Merk Baru"
        Me.BtnMNew.UseVisualStyleBackColor = True
        '
        'TBoxMNama
        '
        Me.TBoxMNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxMNama.Location = New System.Drawing.Point(367, 37)
        Me.TBoxMNama.Name = "TBoxMNama"
        Me.TBoxMNama.Size = New System.Drawing.Size(348, 20)
        Me.TBoxMNama.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(290, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Nama Merk"
        '
        'LblMKode
        '
        Me.LblMKode.AutoSize = True
        Me.LblMKode.BackColor = System.Drawing.Color.Transparent
        Me.LblMKode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMKode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblMKode.Location = New System.Drawing.Point(290, 17)
        Me.LblMKode.Name = "LblMKode"
        Me.LblMKode.Size = New System.Drawing.Size(68, 13)
        Me.LblMKode.TabIndex = 1
        Me.LblMKode.Text = "Kode Merk"
        Me.LblMKode.Visible = False
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.Orange
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox3.Appearance = Appearance13
        Me.UltraGroupBox3.Controls.Add(Me.TreeJenis)
        Me.UltraGroupBox3.Controls.Add(Me.BtnJNew)
        Me.UltraGroupBox3.Controls.Add(Me.TBoxJNama)
        Me.UltraGroupBox3.Controls.Add(Me.Label8)
        Me.UltraGroupBox3.Controls.Add(Me.LblJKode)
        Appearance14.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance14
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox3.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox3.TabIndex = 8
        '
        'TreeJenis
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeJenis.Appearance = Appearance15
        Me.TreeJenis.Location = New System.Drawing.Point(6, 7)
        Me.TreeJenis.Name = "TreeJenis"
        Me.TreeJenis.Size = New System.Drawing.Size(278, 179)
        Me.TreeJenis.TabIndex = 77
        '
        'BtnJNew
        '
        Me.BtnJNew.Enabled = False
        Me.BtnJNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnJNew.Location = New System.Drawing.Point(365, 10)
        Me.BtnJNew.Name = "BtnJNew"
        Me.BtnJNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnJNew.TabIndex = 76
        Me.BtnJNew.Text = "Tambah Jenis Baru"
        Me.BtnJNew.UseVisualStyleBackColor = True
        '
        'TBoxJNama
        '
        Me.TBoxJNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxJNama.Location = New System.Drawing.Point(365, 37)
        Me.TBoxJNama.Name = "TBoxJNama"
        Me.TBoxJNama.Size = New System.Drawing.Size(348, 20)
        Me.TBoxJNama.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(290, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Nama Jenis"
        '
        'LblJKode
        '
        Me.LblJKode.AutoSize = True
        Me.LblJKode.BackColor = System.Drawing.Color.Transparent
        Me.LblJKode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJKode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblJKode.Location = New System.Drawing.Point(290, 17)
        Me.LblJKode.Name = "LblJKode"
        Me.LblJKode.Size = New System.Drawing.Size(69, 13)
        Me.LblJKode.TabIndex = 1
        Me.LblJKode.Text = "Kode Jenis"
        Me.LblJKode.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.Orange
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox4.Appearance = Appearance16
        Me.UltraGroupBox4.Controls.Add(Me.TreeTipe)
        Me.UltraGroupBox4.Controls.Add(Me.BtnTNew)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxTNama)
        Me.UltraGroupBox4.Controls.Add(Me.Label14)
        Me.UltraGroupBox4.Controls.Add(Me.LblTKode)
        Appearance17.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox4.HeaderAppearance = Appearance17
        Me.UltraGroupBox4.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox4.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox4.TabIndex = 8
        '
        'TreeTipe
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeTipe.Appearance = Appearance18
        Me.TreeTipe.Location = New System.Drawing.Point(6, 7)
        Me.TreeTipe.Name = "TreeTipe"
        Me.TreeTipe.Size = New System.Drawing.Size(278, 179)
        Me.TreeTipe.TabIndex = 77
        '
        'BtnTNew
        '
        Me.BtnTNew.Enabled = False
        Me.BtnTNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnTNew.Location = New System.Drawing.Point(382, 9)
        Me.BtnTNew.Name = "BtnTNew"
        Me.BtnTNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnTNew.TabIndex = 76
        Me.BtnTNew.Text = "Tambah Tipe Baru"
        Me.BtnTNew.UseVisualStyleBackColor = True
        '
        'TBoxTNama
        '
        Me.TBoxTNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTNama.Location = New System.Drawing.Point(382, 37)
        Me.TBoxTNama.Name = "TBoxTNama"
        Me.TBoxTNama.Size = New System.Drawing.Size(348, 20)
        Me.TBoxTNama.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(308, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Nama Tipe"
        '
        'LblTKode
        '
        Me.LblTKode.AutoSize = True
        Me.LblTKode.BackColor = System.Drawing.Color.Transparent
        Me.LblTKode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTKode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblTKode.Location = New System.Drawing.Point(306, 17)
        Me.LblTKode.Name = "LblTKode"
        Me.LblTKode.Size = New System.Drawing.Size(65, 13)
        Me.LblTKode.TabIndex = 1
        Me.LblTKode.Text = "Kode Tipe"
        Me.LblTKode.Visible = False
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.Orange
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox5.Appearance = Appearance19
        Me.UltraGroupBox5.Controls.Add(Me.Label7)
        Me.UltraGroupBox5.Controls.Add(Me.LblProduk)
        Me.UltraGroupBox5.Controls.Add(Me.GridHJual)
        Appearance20.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox5.HeaderAppearance = Appearance20
        Me.UltraGroupBox5.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox5.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox5.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(468, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(271, 173)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'LblProduk
        '
        Me.LblProduk.BackColor = System.Drawing.Color.Transparent
        Me.LblProduk.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProduk.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblProduk.Location = New System.Drawing.Point(10, 10)
        Me.LblProduk.Name = "LblProduk"
        Me.LblProduk.Size = New System.Drawing.Size(443, 23)
        Me.LblProduk.TabIndex = 18
        Me.LblProduk.Text = "Label7"
        '
        'GridHJual
        '
        Me.GridHJual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHJual.DataMember = "HargaJual"
        Me.GridHJual.DataSource = Me.DSHarga
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridHJual.DisplayLayout.Appearance = Appearance21
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance22
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 59
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance23
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn2.MaskInput = "{LOC} n,nnn,nnn,nnn"
        UltraGridColumn2.Width = 97
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance24
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn3.MaskInput = "{LOC} n,nnn,nnn,nnn"
        UltraGridColumn3.Width = 97
        Appearance25.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance25
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn4.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn4.Width = 168
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Me.GridHJual.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridHJual.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHJual.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHJual.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.GridHJual.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHJual.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.GridHJual.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHJual.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHJual.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance30.BorderColor = System.Drawing.Color.Blue
        Appearance30.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHJual.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.GridHJual.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHJual.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHJual.DisplayLayout.Override.CellAppearance = Appearance32
        Me.GridHJual.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GridHJual.DisplayLayout.Override.CellPadding = 0
        Appearance33.FontData.BoldAsString = "True"
        Me.GridHJual.DisplayLayout.Override.EditCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.BlueViolet
        Appearance35.TextHAlignAsString = "Left"
        Me.GridHJual.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.GridHJual.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHJual.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.GridHJual.DisplayLayout.Override.RowAppearance = Appearance36
        Me.GridHJual.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHJual.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.GridHJual.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridHJual.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridHJual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridHJual.Location = New System.Drawing.Point(6, 30)
        Me.GridHJual.Name = "GridHJual"
        Me.GridHJual.Size = New System.Drawing.Size(447, 153)
        Me.GridHJual.TabIndex = 17
        '
        'DSHarga
        '
        Me.DSHarga.DataSetName = "DSHarga"
        Me.DSHarga.Tables.AddRange(New System.Data.DataTable() {Me.DTHarga, Me.DTHargaJual, Me.DtHistHargaMod})
        '
        'DTHarga
        '
        Me.DTHarga.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn10, Me.DataColumn11, Me.DataColumn16, Me.DataColumn21})
        Me.DTHarga.TableName = "Harga"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "No"
        Me.DataColumn10.ColumnName = "no"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Tanggal"
        Me.DataColumn11.ColumnName = "tgl"
        Me.DataColumn11.DataType = GetType(Date)
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Harga Modal"
        Me.DataColumn16.ColumnName = "Modal"
        Me.DataColumn16.DataType = GetType(Decimal)
        Me.DataColumn16.DefaultValue = CType(0, Decimal)
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "upd"
        Me.DataColumn21.ColumnName = "upd"
        Me.DataColumn21.DataType = GetType(Short)
        Me.DataColumn21.DefaultValue = CType(0, Short)
        '
        'DTHargaJual
        '
        Me.DTHargaJual.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn15, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn22, Me.DataColumn23, Me.DataColumn8})
        Me.DTHargaJual.TableName = "HargaJual"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "No."
        Me.DataColumn15.ColumnName = "no"
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Batas Bawah"
        Me.DataColumn18.ColumnName = "rbawah"
        Me.DataColumn18.DataType = GetType(Long)
        Me.DataColumn18.DefaultValue = CType(0, Long)
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Batas Atas"
        Me.DataColumn19.ColumnName = "ratas"
        Me.DataColumn19.DataType = GetType(Long)
        Me.DataColumn19.DefaultValue = CType(0, Long)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Harga"
        Me.DataColumn20.DataType = GetType(Decimal)
        Me.DataColumn20.DefaultValue = CType(0, Decimal)
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "new"
        Me.DataColumn22.DataType = GetType(Short)
        Me.DataColumn22.DefaultValue = CType(0, Short)
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "upd"
        Me.DataColumn23.DataType = GetType(Short)
        Me.DataColumn23.DefaultValue = CType(0, Short)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "line"
        Me.DataColumn8.DataType = GetType(Integer)
        Me.DataColumn8.DefaultValue = 0
        '
        'DtHistHargaMod
        '
        Me.DtHistHargaMod.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn12, Me.DataColumn17, Me.DataColumn35, Me.DataColumn36, Me.DataColumn13, Me.DataColumn14, Me.DataColumn37})
        Me.DtHistHargaMod.TableName = "HistHargaMod"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "No."
        Me.DataColumn12.ColumnName = "No"
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Create"
        Me.DataColumn17.ColumnName = "user1"
        '
        'DataColumn35
        '
        Me.DataColumn35.Caption = "Edit"
        Me.DataColumn35.ColumnName = "user2"
        '
        'DataColumn36
        '
        Me.DataColumn36.Caption = "Tgl Update"
        Me.DataColumn36.ColumnName = "tgl1"
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Tanggal"
        Me.DataColumn13.ColumnName = "Tgl2"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Harga Modal"
        Me.DataColumn14.ColumnName = "Harga"
        Me.DataColumn14.DataType = GetType(Decimal)
        Me.DataColumn14.DefaultValue = CType(0, Decimal)
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Status"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GrdHarga)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(754, 195)
        '
        'GrdHarga
        '
        Me.GrdHarga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdHarga.DataSource = Me.DSHarga
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdHarga.DisplayLayout.Appearance = Appearance38
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance39.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance39
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.Width = 54
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance40.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance40
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Date]
        UltraGridColumn9.Width = 70
        Appearance41.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance41
        UltraGridColumn10.Format = ""
        Appearance42.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance42
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn10.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn10.Width = 152
        UltraGridColumn11.Header.VisiblePosition = 3
        UltraGridColumn11.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.GrdHarga.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdHarga.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdHarga.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHarga.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHarga.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.GrdHarga.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHarga.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.GrdHarga.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdHarga.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdHarga.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance47.BorderColor = System.Drawing.Color.Blue
        Appearance47.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdHarga.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.GrdHarga.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdHarga.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.GrdHarga.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdHarga.DisplayLayout.Override.CellAppearance = Appearance49
        Me.GrdHarga.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdHarga.DisplayLayout.Override.CellPadding = 0
        Appearance50.FontData.BoldAsString = "True"
        Me.GrdHarga.DisplayLayout.Override.EditCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHarga.DisplayLayout.Override.GroupByRowAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.BlueViolet
        Appearance52.TextHAlignAsString = "Left"
        Me.GrdHarga.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.GrdHarga.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdHarga.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.GrdHarga.DisplayLayout.Override.RowAppearance = Appearance53
        Me.GrdHarga.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdHarga.DisplayLayout.Override.TemplateAddRowAppearance = Appearance54
        Me.GrdHarga.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdHarga.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdHarga.Location = New System.Drawing.Point(3, 2)
        Me.GrdHarga.Name = "GrdHarga"
        Me.GrdHarga.Size = New System.Drawing.Size(749, 191)
        Me.GrdHarga.TabIndex = 16
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.BtnSISave)
        Me.UltraTabPageControl8.Controls.Add(Me.BtnSIProduk)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl8.Controls.Add(Me.TreeSIKelompok)
        Me.UltraTabPageControl8.Controls.Add(Me.Label11)
        Me.UltraTabPageControl8.Controls.Add(Me.Label13)
        Me.UltraTabPageControl8.Controls.Add(Me.TBoxSIKelompok)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(754, 195)
        '
        'BtnSISave
        '
        Me.BtnSISave.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSISave.Location = New System.Drawing.Point(609, 169)
        Me.BtnSISave.Name = "BtnSISave"
        Me.BtnSISave.Size = New System.Drawing.Size(129, 23)
        Me.BtnSISave.TabIndex = 93
        Me.BtnSISave.Text = "Simpan ke Database"
        Me.BtnSISave.UseVisualStyleBackColor = True
        '
        'BtnSIProduk
        '
        Me.BtnSIProduk.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSIProduk.Location = New System.Drawing.Point(371, 169)
        Me.BtnSIProduk.Name = "BtnSIProduk"
        Me.BtnSIProduk.Size = New System.Drawing.Size(129, 23)
        Me.BtnSIProduk.TabIndex = 92
        Me.BtnSIProduk.Text = "<= Tambah Produk"
        Me.BtnSIProduk.UseVisualStyleBackColor = True
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "SetItem"
        Me.UltraGrid1.DataSource = Me.DSProduk
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance55
        Appearance56.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance56
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn12.Width = 37
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 226
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridColumn14.Width = 119
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance58
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance59.BackColor2 = System.Drawing.SystemColors.Control
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance59
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.Color.White
        Appearance61.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance61.BorderColor = System.Drawing.Color.Blue
        Appearance61.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance61
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BackColor = System.Drawing.Color.White
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance63
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance64.FontData.BoldAsString = "True"
        Me.UltraGrid1.DisplayLayout.Override.EditCellAppearance = Appearance64
        Appearance65.BackColor = System.Drawing.SystemColors.Control
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.ForeColor = System.Drawing.Color.BlueViolet
        Appearance66.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance66
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance67
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(367, 4)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(384, 160)
        Me.UltraGrid1.TabIndex = 91
        '
        'DSProduk
        '
        Me.DSProduk.DataSetName = "DSProduk"
        Me.DSProduk.Tables.AddRange(New System.Data.DataTable() {Me.DTProduk, Me.DtSetItem, Me.DTSA})
        '
        'DTProduk
        '
        Me.DTProduk.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn9, Me.DataColumn39})
        Me.DTProduk.TableName = "Produk"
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
        Me.DataColumn3.Caption = "Nama Produk"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Kategori"
        Me.DataColumn4.ColumnName = "kategori"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Merk"
        Me.DataColumn5.ColumnName = "merk"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Jenis"
        Me.DataColumn6.ColumnName = "Jenis"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Harga Modal"
        Me.DataColumn7.ColumnName = "Modal"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = CType(0, Decimal)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Saldo"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = CType(0, Decimal)
        '
        'DataColumn39
        '
        Me.DataColumn39.Caption = "Aktif"
        Me.DataColumn39.ColumnName = "Act"
        Me.DataColumn39.DataType = GetType(Short)
        Me.DataColumn39.DefaultValue = CType(0, Short)
        '
        'DtSetItem
        '
        Me.DtSetItem.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn24, Me.DataColumn25, Me.DataColumn26})
        Me.DtSetItem.TableName = "SetItem"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Pilih"
        Me.DataColumn24.ColumnName = "pilih"
        Me.DataColumn24.DataType = GetType(Short)
        Me.DataColumn24.DefaultValue = CType(0, Short)
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Nama Produk"
        Me.DataColumn25.ColumnName = "produk"
        Me.DataColumn25.DefaultValue = ""
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Kode Produk"
        Me.DataColumn26.ColumnName = "produk1"
        '
        'DTSA
        '
        Me.DTSA.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn38})
        Me.DTSA.TableName = "sa"
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "No."
        Me.DataColumn27.ColumnName = "no"
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Produk"
        Me.DataColumn28.ColumnName = "produk"
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Nama Produk"
        Me.DataColumn29.ColumnName = "Nama"
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Colli"
        Me.DataColumn30.ColumnName = "colli"
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Lokasi"
        Me.DataColumn31.ColumnName = "lokasi"
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Saldo Awal (Qty)"
        Me.DataColumn32.ColumnName = "saq"
        Me.DataColumn32.DataType = GetType(Decimal)
        Me.DataColumn32.DefaultValue = CType(0, Decimal)
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Saldo Awal (Rp.)"
        Me.DataColumn33.ColumnName = "sar"
        Me.DataColumn33.DataType = GetType(Decimal)
        Me.DataColumn33.DefaultValue = CType(0, Decimal)
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "edit"
        Me.DataColumn34.DataType = GetType(Short)
        Me.DataColumn34.DefaultValue = CType(0, Short)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "Msisdn"
        Me.DataColumn38.DefaultValue = ""
        '
        'TreeSIKelompok
        '
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeSIKelompok.Appearance = Appearance69
        Me.TreeSIKelompok.Location = New System.Drawing.Point(13, 40)
        Me.TreeSIKelompok.Name = "TreeSIKelompok"
        Me.TreeSIKelompok.Size = New System.Drawing.Size(344, 152)
        Me.TreeSIKelompok.TabIndex = 90
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(11, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(329, 12)
        Me.Label11.TabIndex = 89
        Me.Label11.Text = "HAPUS BARIS = Pilih baris yang akan dihapus kemudian tekan tombol DELETE"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(11, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 13)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "Nama Kelompok"
        '
        'TBoxSIKelompok
        '
        Me.TBoxSIKelompok.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSIKelompok.Location = New System.Drawing.Point(116, 3)
        Me.TBoxSIKelompok.Name = "TBoxSIKelompok"
        Me.TBoxSIKelompok.Size = New System.Drawing.Size(236, 20)
        Me.TBoxSIKelompok.TabIndex = 87
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.GrdSa)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(754, 195)
        '
        'GrdSa
        '
        Me.GrdSa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdSa.DataMember = "sa"
        Me.GrdSa.DataSource = Me.DSProduk
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdSa.DisplayLayout.Appearance = Appearance70
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance71.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance71
        UltraGridColumn15.Header.VisiblePosition = 0
        UltraGridColumn15.Width = 44
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance72.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance72
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Width = 68
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn17.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance73.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance73
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridColumn17.Width = 149
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance74.TextHAlignAsString = "Center"
        UltraGridColumn18.Header.Appearance = Appearance74
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance75.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance75
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn19.Width = 55
        Appearance76.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance76
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridColumn20.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn20.MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn20.Width = 127
        Appearance77.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance77
        UltraGridColumn21.Header.VisiblePosition = 7
        UltraGridColumn21.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn21.MaskInput = "{LOC} Rp. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn21.Width = 167
        UltraGridColumn22.Header.VisiblePosition = 8
        UltraGridColumn22.Hidden = True
        Appearance78.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance78
        UltraGridColumn23.Header.VisiblePosition = 1
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        Me.GrdSa.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GrdSa.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdSa.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSa.DisplayLayout.GroupByBox.Appearance = Appearance79
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSa.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance80
        Me.GrdSa.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSa.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.GrdSa.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdSa.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdSa.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.White
        Appearance83.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance83.BorderColor = System.Drawing.Color.Blue
        Appearance83.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdSa.DisplayLayout.Override.ActiveRowAppearance = Appearance83
        Me.GrdSa.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdSa.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Me.GrdSa.DisplayLayout.Override.CardAreaAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.Color.White
        Appearance85.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Appearance85.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdSa.DisplayLayout.Override.CellAppearance = Appearance85
        Me.GrdSa.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdSa.DisplayLayout.Override.CellPadding = 0
        Appearance86.FontData.BoldAsString = "True"
        Me.GrdSa.DisplayLayout.Override.EditCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.SystemColors.Control
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSa.DisplayLayout.Override.GroupByRowAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance88.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance88.FontData.BoldAsString = "True"
        Appearance88.ForeColor = System.Drawing.Color.BlueViolet
        Appearance88.TextHAlignAsString = "Left"
        Me.GrdSa.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.GrdSa.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdSa.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.GrdSa.DisplayLayout.Override.RowAppearance = Appearance89
        Me.GrdSa.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdSa.DisplayLayout.Override.TemplateAddRowAppearance = Appearance90
        Me.GrdSa.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdSa.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdSa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSa.Location = New System.Drawing.Point(8, 10)
        Me.GrdSa.Name = "GrdSa"
        Me.GrdSa.Size = New System.Drawing.Size(740, 179)
        Me.GrdSa.TabIndex = 16
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.GrdHisHarga)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(754, 195)
        '
        'GrdHisHarga
        '
        Me.GrdHisHarga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdHisHarga.DataMember = "HistHargaMod"
        Me.GrdHisHarga.DataSource = Me.DSHarga
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdHisHarga.DisplayLayout.Appearance = Appearance91
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridColumn24.Width = 43
        Appearance92.TextHAlignAsString = "Center"
        UltraGridColumn25.Header.Appearance = Appearance92
        UltraGridColumn25.Header.VisiblePosition = 1
        UltraGridColumn25.Width = 90
        Appearance93.TextHAlignAsString = "Center"
        UltraGridColumn26.Header.Appearance = Appearance93
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Width = 78
        Appearance94.TextHAlignAsString = "Center"
        UltraGridColumn27.Header.Appearance = Appearance94
        UltraGridColumn27.Header.VisiblePosition = 3
        UltraGridColumn27.Width = 148
        Appearance95.TextHAlignAsString = "Center"
        UltraGridColumn28.Header.Appearance = Appearance95
        UltraGridColumn28.Header.VisiblePosition = 4
        UltraGridColumn28.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.[Date]
        UltraGridColumn28.Width = 91
        Appearance96.TextHAlignAsString = "Center"
        UltraGridColumn29.Header.Appearance = Appearance96
        UltraGridColumn29.Header.VisiblePosition = 5
        UltraGridColumn29.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn29.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn29.Width = 121
        UltraGridColumn30.Header.VisiblePosition = 6
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30})
        Me.GrdHisHarga.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GrdHisHarga.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdHisHarga.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHisHarga.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHisHarga.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.GrdHisHarga.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHisHarga.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.GrdHisHarga.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdHisHarga.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdHisHarga.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.White
        Appearance101.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance101.BorderColor = System.Drawing.Color.Blue
        Appearance101.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance101.FontData.BoldAsString = "True"
        Appearance101.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdHisHarga.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.GrdHisHarga.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHisHarga.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHisHarga.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdHisHarga.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.GrdHisHarga.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdHisHarga.DisplayLayout.Override.CellAppearance = Appearance103
        Me.GrdHisHarga.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdHisHarga.DisplayLayout.Override.CellPadding = 0
        Appearance104.FontData.BoldAsString = "True"
        Me.GrdHisHarga.DisplayLayout.Override.EditCellAppearance = Appearance104
        Appearance105.BackColor = System.Drawing.SystemColors.Control
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHisHarga.DisplayLayout.Override.GroupByRowAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance106.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance106.FontData.BoldAsString = "True"
        Appearance106.ForeColor = System.Drawing.Color.BlueViolet
        Appearance106.TextHAlignAsString = "Left"
        Me.GrdHisHarga.DisplayLayout.Override.HeaderAppearance = Appearance106
        Me.GrdHisHarga.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdHisHarga.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.GrdHisHarga.DisplayLayout.Override.RowAppearance = Appearance107
        Me.GrdHisHarga.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdHisHarga.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.GrdHisHarga.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdHisHarga.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdHisHarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdHisHarga.Location = New System.Drawing.Point(3, 2)
        Me.GrdHisHarga.Name = "GrdHisHarga"
        Me.GrdHisHarga.Size = New System.Drawing.Size(749, 191)
        Me.GrdHisHarga.TabIndex = 17
        '
        'TBarM
        '
        Appearance109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance109.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance109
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
        Appearance110.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance110
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance111.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance111
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance112.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance112
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance113.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance113
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance114.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance114
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmProduk_Fill_Panel
        '
        Me.FrmProduk_Fill_Panel.Controls.Add(Me.GrdProduk)
        Me.FrmProduk_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmProduk_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmProduk_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmProduk_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmProduk_Fill_Panel.Name = "FrmProduk_Fill_Panel"
        Me.FrmProduk_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmProduk_Fill_Panel.TabIndex = 0
        '
        'GrdProduk
        '
        Me.GrdProduk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdProduk.DataSource = Me.DSProduk
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdProduk.DisplayLayout.Appearance = Appearance115
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn31.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance116.TextHAlignAsString = "Center"
        UltraGridColumn31.Header.Appearance = Appearance116
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Width = 44
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn32.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance117.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance117
        UltraGridColumn32.Header.VisiblePosition = 2
        UltraGridColumn32.Width = 56
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn33.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance118.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance118
        UltraGridColumn33.Header.VisiblePosition = 3
        UltraGridColumn33.Width = 270
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn34.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance119.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance119
        UltraGridColumn34.Header.VisiblePosition = 6
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn35.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance120.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance120
        UltraGridColumn35.Header.VisiblePosition = 7
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn36.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance121.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance121
        UltraGridColumn36.Header.VisiblePosition = 8
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance122.TextHAlignAsString = "Right"
        UltraGridColumn37.CellAppearance = Appearance122
        UltraGridColumn37.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn37.Format = ""
        Appearance123.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance123
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn37.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn37.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn37.Width = 94
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance124.TextHAlignAsString = "Right"
        UltraGridColumn38.CellAppearance = Appearance124
        UltraGridColumn38.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        UltraGridColumn38.Format = ""
        Appearance125.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance125
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn38.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn38.MaskInput = "{LOC} n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn38.Width = 139
        UltraGridColumn39.Header.VisiblePosition = 1
        UltraGridColumn39.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn39.Width = 41
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39})
        Me.GrdProduk.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GrdProduk.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdProduk.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance126.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance126.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance126.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.GroupByBox.Appearance = Appearance126
        Appearance127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdProduk.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance127
        Me.GrdProduk.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance128.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance128.BackColor2 = System.Drawing.SystemColors.Control
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance128.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdProduk.DisplayLayout.GroupByBox.PromptAppearance = Appearance128
        Me.GrdProduk.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdProduk.DisplayLayout.MaxRowScrollRegions = 1
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Appearance129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdProduk.DisplayLayout.Override.ActiveCellAppearance = Appearance129
        Appearance130.BackColor = System.Drawing.Color.White
        Appearance130.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance130.BorderColor = System.Drawing.Color.Blue
        Appearance130.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance130.FontData.BoldAsString = "True"
        Appearance130.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdProduk.DisplayLayout.Override.ActiveRowAppearance = Appearance130
        Me.GrdProduk.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdProduk.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.CardAreaAppearance = Appearance131
        Appearance132.BackColor = System.Drawing.Color.White
        Appearance132.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance132.BorderColor = System.Drawing.Color.Silver
        Appearance132.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdProduk.DisplayLayout.Override.CellAppearance = Appearance132
        Me.GrdProduk.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdProduk.DisplayLayout.Override.CellPadding = 0
        Appearance133.FontData.BoldAsString = "True"
        Me.GrdProduk.DisplayLayout.Override.EditCellAppearance = Appearance133
        Appearance134.BackColor = System.Drawing.SystemColors.Control
        Appearance134.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance134.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance134.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.GroupByRowAppearance = Appearance134
        Appearance135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance135.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance135.FontData.BoldAsString = "True"
        Appearance135.ForeColor = System.Drawing.Color.BlueViolet
        Appearance135.TextHAlignAsString = "Left"
        Me.GrdProduk.DisplayLayout.Override.HeaderAppearance = Appearance135
        Me.GrdProduk.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdProduk.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Appearance136.BorderColor = System.Drawing.Color.Silver
        Me.GrdProduk.DisplayLayout.Override.RowAppearance = Appearance136
        Me.GrdProduk.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance137.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdProduk.DisplayLayout.Override.TemplateAddRowAppearance = Appearance137
        Me.GrdProduk.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdProduk.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdProduk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdProduk.Location = New System.Drawing.Point(4, 3)
        Me.GrdProduk.Name = "GrdProduk"
        Me.GrdProduk.Size = New System.Drawing.Size(760, 173)
        Me.GrdProduk.TabIndex = 15
        '
        'TabCtrl
        '
        Appearance138.FontData.BoldAsString = "True"
        Appearance138.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance138
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance139.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance139
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl8)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl9)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl10)
        Me.TabCtrl.Location = New System.Drawing.Point(3, 179)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(758, 221)
        Me.TabCtrl.TabIndex = 14
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Produk"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Kategori"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Merk"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Jenis"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Tipe"
        UltraTab6.Key = "6"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Harga Jual"
        UltraTab7.Key = "5"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Harga Modal"
        UltraTab8.Key = "7"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Group Produk"
        UltraTab9.Key = "8"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Koreksi Saldo Awal"
        UltraTab10.Key = "9"
        UltraTab10.TabPage = Me.UltraTabPageControl10
        UltraTab10.Text = "Histori Harga Modal"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(754, 195)
        '
        '_FrmProduk_Toolbars_Dock_Area_Left
        '
        Me._FrmProduk_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmProduk_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmProduk_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmProduk_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmProduk_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmProduk_Toolbars_Dock_Area_Left.Name = "_FrmProduk_Toolbars_Dock_Area_Left"
        Me._FrmProduk_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmProduk_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmProduk_Toolbars_Dock_Area_Right
        '
        Me._FrmProduk_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmProduk_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmProduk_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmProduk_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmProduk_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmProduk_Toolbars_Dock_Area_Right.Name = "_FrmProduk_Toolbars_Dock_Area_Right"
        Me._FrmProduk_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmProduk_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmProduk_Toolbars_Dock_Area_Top
        '
        Me._FrmProduk_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmProduk_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmProduk_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmProduk_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmProduk_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmProduk_Toolbars_Dock_Area_Top.Name = "_FrmProduk_Toolbars_Dock_Area_Top"
        Me._FrmProduk_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmProduk_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmProduk_Toolbars_Dock_Area_Bottom
        '
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.Name = "_FrmProduk_Toolbars_Dock_Area_Bottom"
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmProduk_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmProduk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmProduk_Fill_Panel)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Top)
        Me.Name = "FrmProduk"
        Me.Text = "Produk"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TBoxQtyPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxByrPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxModal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TreeKategori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.TreeMerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.TreeJenis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.TreeTipe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.GridHJual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTHargaJual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHistHargaMod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GrdHarga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSProduk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTProduk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeSIKelompok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.GrdSa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        CType(Me.GrdHisHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmProduk_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
