Partial Class FrmInv
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("INV", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Colli")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lokasi")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quantity")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscT")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("harga_asli")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("discp_asli")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri1")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("qtyref")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldproduk")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldcolli")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldlokasi")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldharga")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldqty")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldqtyref")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("lineref")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("user")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("isiseri")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SEV", -1)
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jenis")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN1")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN2")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jam")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TopUp")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Disct")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Discp_asli")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JenisDisc")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldjenis")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldmsisdn1")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldmsisdn2")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("olddiscp")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldtopup")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref1")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("status_topup")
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
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("INV1", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn1")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn2")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quantity")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscT")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("harga_asli")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("discp_asli")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldproduk")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldharga")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldqty")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jam")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldtgl")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldjam")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("user")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("status_topup")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Transfer")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Transfer")
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridInv = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.CMnProduk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DSINV = New System.Data.DataSet()
        Me.DTINV = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn32 = New System.Data.DataColumn()
        Me.DataColumn33 = New System.Data.DataColumn()
        Me.DataColumn34 = New System.Data.DataColumn()
        Me.DataColumn35 = New System.Data.DataColumn()
        Me.DataColumn36 = New System.Data.DataColumn()
        Me.DataColumn37 = New System.Data.DataColumn()
        Me.DataColumn38 = New System.Data.DataColumn()
        Me.DataColumn39 = New System.Data.DataColumn()
        Me.DataColumn40 = New System.Data.DataColumn()
        Me.DataColumn41 = New System.Data.DataColumn()
        Me.DataColumn42 = New System.Data.DataColumn()
        Me.DataColumn44 = New System.Data.DataColumn()
        Me.DataColumn45 = New System.Data.DataColumn()
        Me.DataColumn43 = New System.Data.DataColumn()
        Me.DataColumn46 = New System.Data.DataColumn()
        Me.DataColumn47 = New System.Data.DataColumn()
        Me.DataColumn73 = New System.Data.DataColumn()
        Me.DataColumn94 = New System.Data.DataColumn()
        Me.DataColumn124 = New System.Data.DataColumn()
        Me.DTSEV = New System.Data.DataTable()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn74 = New System.Data.DataColumn()
        Me.DataColumn75 = New System.Data.DataColumn()
        Me.DataColumn76 = New System.Data.DataColumn()
        Me.DataColumn77 = New System.Data.DataColumn()
        Me.DataColumn78 = New System.Data.DataColumn()
        Me.DataColumn79 = New System.Data.DataColumn()
        Me.DataColumn80 = New System.Data.DataColumn()
        Me.DataColumn81 = New System.Data.DataColumn()
        Me.DataColumn82 = New System.Data.DataColumn()
        Me.DataColumn83 = New System.Data.DataColumn()
        Me.DataColumn84 = New System.Data.DataColumn()
        Me.DataColumn85 = New System.Data.DataColumn()
        Me.DataColumn86 = New System.Data.DataColumn()
        Me.DataColumn87 = New System.Data.DataColumn()
        Me.DataColumn88 = New System.Data.DataColumn()
        Me.DataColumn89 = New System.Data.DataColumn()
        Me.DataColumn90 = New System.Data.DataColumn()
        Me.DataColumn91 = New System.Data.DataColumn()
        Me.DataColumn92 = New System.Data.DataColumn()
        Me.DataColumn93 = New System.Data.DataColumn()
        Me.DataColumn95 = New System.Data.DataColumn()
        Me.DataColumn123 = New System.Data.DataColumn()
        Me.DTINV1 = New System.Data.DataTable()
        Me.DataColumn96 = New System.Data.DataColumn()
        Me.DataColumn97 = New System.Data.DataColumn()
        Me.DataColumn98 = New System.Data.DataColumn()
        Me.DataColumn99 = New System.Data.DataColumn()
        Me.DataColumn100 = New System.Data.DataColumn()
        Me.DataColumn101 = New System.Data.DataColumn()
        Me.DataColumn102 = New System.Data.DataColumn()
        Me.DataColumn103 = New System.Data.DataColumn()
        Me.DataColumn104 = New System.Data.DataColumn()
        Me.DataColumn105 = New System.Data.DataColumn()
        Me.DataColumn106 = New System.Data.DataColumn()
        Me.DataColumn107 = New System.Data.DataColumn()
        Me.DataColumn108 = New System.Data.DataColumn()
        Me.DataColumn109 = New System.Data.DataColumn()
        Me.DataColumn110 = New System.Data.DataColumn()
        Me.DataColumn111 = New System.Data.DataColumn()
        Me.DataColumn112 = New System.Data.DataColumn()
        Me.DataColumn113 = New System.Data.DataColumn()
        Me.DataColumn114 = New System.Data.DataColumn()
        Me.DataColumn115 = New System.Data.DataColumn()
        Me.DataColumn116 = New System.Data.DataColumn()
        Me.DataColumn117 = New System.Data.DataColumn()
        Me.DataColumn118 = New System.Data.DataColumn()
        Me.DataColumn119 = New System.Data.DataColumn()
        Me.DataColumn120 = New System.Data.DataColumn()
        Me.DataColumn121 = New System.Data.DataColumn()
        Me.DataColumn122 = New System.Data.DataColumn()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridInvS = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridInvSU = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DataColumn53 = New System.Data.DataColumn()
        Me.DataColumn54 = New System.Data.DataColumn()
        Me.DataColumn55 = New System.Data.DataColumn()
        Me.DataColumn56 = New System.Data.DataColumn()
        Me.DataColumn57 = New System.Data.DataColumn()
        Me.DataColumn58 = New System.Data.DataColumn()
        Me.DataColumn59 = New System.Data.DataColumn()
        Me.DataColumn60 = New System.Data.DataColumn()
        Me.DataColumn61 = New System.Data.DataColumn()
        Me.DataColumn62 = New System.Data.DataColumn()
        Me.DataColumn63 = New System.Data.DataColumn()
        Me.DataColumn64 = New System.Data.DataColumn()
        Me.DataColumn65 = New System.Data.DataColumn()
        Me.DataColumn66 = New System.Data.DataColumn()
        Me.DataColumn67 = New System.Data.DataColumn()
        Me.DataColumn68 = New System.Data.DataColumn()
        Me.DataColumn69 = New System.Data.DataColumn()
        Me.DataColumn70 = New System.Data.DataColumn()
        Me.DataColumn71 = New System.Data.DataColumn()
        Me.DataColumn72 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataColumn27 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.DataColumn31 = New System.Data.DataColumn()
        Me.DataColumn48 = New System.Data.DataColumn()
        Me.DataColumn49 = New System.Data.DataColumn()
        Me.DataColumn50 = New System.Data.DataColumn()
        Me.DataColumn51 = New System.Data.DataColumn()
        Me.DataColumn52 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.FrmInv_Fill_Panel = New System.Windows.Forms.Panel()
        Me.CEdtCek = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtCredit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtEBank = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtCash = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtGTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CEdtTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtDisc = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtDiscA = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabCtl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TBoxKet2 = New System.Windows.Forms.TextBox()
        Me.TBoxKet1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBoxNoFaktur1 = New System.Windows.Forms.MaskedTextBox()
        Me.CBoxLunas = New System.Windows.Forms.CheckBox()
        Me.TBoxNoFaktur = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnSearchW = New System.Windows.Forms.Button()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.CBoWilayah = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CboTipe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CboPelanggan = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TboxRef = New System.Windows.Forms.MaskedTextBox()
        Me.CboCons = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.TboxCons = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUDLama = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ChkLBoxJenis = New System.Windows.Forms.CheckedListBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTpTgl = New System.Windows.Forms.DateTimePicker()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me._FrmInv_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmInv_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmInv_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmInv_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Btnedit = New System.Windows.Forms.Button()
        Me.BtnGT = New System.Windows.Forms.Button()
        Me.BtnFaktur = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnExcel1 = New System.Windows.Forms.Button()
        Me.BtnBulk = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTINV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridInvS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridInvSU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmInv_Fill_Panel.SuspendLayout()
        CType(Me.CEdtCek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtEBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtl.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CBoWilayah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPelanggan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDLama, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridInv)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(24, 2)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(926, 188)
        '
        'GridInv
        '
        Me.GridInv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInv.ContextMenuStrip = Me.CMnProduk
        Me.GridInv.DataMember = "INV"
        Me.GridInv.DataSource = Me.DSINV
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInv.DisplayLayout.Appearance = Appearance1
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 41
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance3
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 143
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance4
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 109
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance5
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 50
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance6
        UltraGridColumn5.Header.VisiblePosition = 7
        UltraGridColumn5.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn5.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn.nn"
        UltraGridColumn5.Width = 126
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance7
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn6.MaskInput = "{LOC} -n,nnn,nnn,nnn.nn"
        UltraGridColumn6.Width = 97
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn7.CellAppearance = Appearance8
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance9
        UltraGridColumn7.Header.VisiblePosition = 8
        UltraGridColumn7.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn7.Width = 178
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance10
        UltraGridColumn8.Header.VisiblePosition = 9
        UltraGridColumn8.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn8.MaskInput = "{LOC} nn.nn"
        UltraGridColumn8.Width = 55
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance11
        UltraGridColumn9.Header.VisiblePosition = 10
        UltraGridColumn9.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn9.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn9.Width = 166
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn10.CellAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance13
        UltraGridColumn10.Header.VisiblePosition = 11
        UltraGridColumn10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn10.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn10.Width = 170
        UltraGridColumn11.Header.VisiblePosition = 12
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 13
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 14
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 15
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 16
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 17
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance14
        UltraGridColumn17.Header.VisiblePosition = 18
        UltraGridColumn17.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn17.Width = 40
        UltraGridColumn18.Header.VisiblePosition = 19
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn19.CellAppearance = Appearance15
        UltraGridColumn19.Format = ""
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance16
        UltraGridColumn19.Header.VisiblePosition = 4
        UltraGridColumn19.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn19.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn19.Width = 107
        UltraGridColumn20.Header.VisiblePosition = 20
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.Header.VisiblePosition = 21
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.VisiblePosition = 22
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.Header.VisiblePosition = 23
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.VisiblePosition = 24
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 25
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 26
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 27
        UltraGridColumn27.Hidden = True
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn28.Header.Appearance = Appearance17
        UltraGridColumn28.Header.VisiblePosition = 5
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 28
        UltraGridColumn29.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29})
        Me.GridInv.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridInv.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInv.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInv.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.GridInv.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInv.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.GridInv.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInv.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInv.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInv.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.GridInv.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInv.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInv.DisplayLayout.Override.CellAppearance = Appearance24
        Me.GridInv.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInv.DisplayLayout.Override.CellPadding = 0
        Appearance25.FontData.BoldAsString = "True"
        Me.GridInv.DisplayLayout.Override.EditCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.BlueViolet
        Appearance27.TextHAlignAsString = "Left"
        Me.GridInv.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.GridInv.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInv.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.GridInv.DisplayLayout.Override.RowAppearance = Appearance28
        Me.GridInv.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInv.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.GridInv.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInv.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInv.Location = New System.Drawing.Point(3, 1)
        Me.GridInv.Name = "GridInv"
        Me.GridInv.Size = New System.Drawing.Size(920, 184)
        Me.GridInv.TabIndex = 22
        Me.GridInv.Text = "UltraGrid1"
        '
        'CMnProduk
        '
        Me.CMnProduk.Name = "CMnProduk"
        Me.CMnProduk.Size = New System.Drawing.Size(61, 4)
        '
        'DSINV
        '
        Me.DSINV.DataSetName = "DSINV"
        Me.DSINV.Tables.AddRange(New System.Data.DataTable() {Me.DTINV, Me.DTSEV, Me.DTINV1})
        '
        'DTINV
        '
        Me.DTINV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn44, Me.DataColumn45, Me.DataColumn43, Me.DataColumn46, Me.DataColumn47, Me.DataColumn73, Me.DataColumn94, Me.DataColumn124})
        Me.DTINV.TableName = "INV"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.MaxLength = 3
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Produk"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Batch / Colli"
        Me.DataColumn3.ColumnName = "Colli"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Lokasi"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Harga"
        Me.DataColumn5.ColumnName = "Harga"
        Me.DataColumn5.DataType = GetType(Decimal)
        Me.DataColumn5.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Jumlah"
        Me.DataColumn6.ColumnName = "Quantity"
        Me.DataColumn6.DataType = GetType(Decimal)
        Me.DataColumn6.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Total"
        Me.DataColumn7.ColumnName = "Total"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Disc (%)"
        Me.DataColumn8.ColumnName = "DiscP"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Disc Total"
        Me.DataColumn9.ColumnName = "DiscT"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Netto"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "produk1"
        Me.DataColumn32.DefaultValue = ""
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "harga_asli"
        Me.DataColumn33.DataType = GetType(Decimal)
        Me.DataColumn33.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "discp_asli"
        Me.DataColumn34.DataType = GetType(Decimal)
        Me.DataColumn34.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "new"
        Me.DataColumn35.DataType = GetType(Short)
        Me.DataColumn35.DefaultValue = CType(0, Short)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "upd"
        Me.DataColumn36.DataType = GetType(Short)
        Me.DataColumn36.DefaultValue = CType(0, Short)
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "seri"
        Me.DataColumn37.DefaultValue = "0"
        '
        'DataColumn38
        '
        Me.DataColumn38.Caption = "S/N"
        Me.DataColumn38.ColumnName = "seri1"
        Me.DataColumn38.DefaultValue = "Push"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "line"
        Me.DataColumn39.DataType = GetType(Short)
        Me.DataColumn39.DefaultValue = CType(0, Short)
        '
        'DataColumn40
        '
        Me.DataColumn40.Caption = "Jumlah Referensi"
        Me.DataColumn40.ColumnName = "qtyref"
        Me.DataColumn40.DataType = GetType(Decimal)
        Me.DataColumn40.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "oldproduk"
        Me.DataColumn41.DefaultValue = ""
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "oldcolli"
        Me.DataColumn42.DefaultValue = ""
        '
        'DataColumn44
        '
        Me.DataColumn44.ColumnName = "oldlokasi"
        Me.DataColumn44.DefaultValue = ""
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "oldharga"
        Me.DataColumn45.DataType = GetType(Decimal)
        Me.DataColumn45.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "oldqty"
        Me.DataColumn43.DataType = GetType(Decimal)
        Me.DataColumn43.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn46
        '
        Me.DataColumn46.ColumnName = "oldqtyref"
        Me.DataColumn46.DataType = GetType(Decimal)
        Me.DataColumn46.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "lineref"
        Me.DataColumn47.DataType = GetType(Short)
        Me.DataColumn47.DefaultValue = CType(0, Short)
        '
        'DataColumn73
        '
        Me.DataColumn73.ColumnName = "user"
        Me.DataColumn73.DefaultValue = ""
        '
        'DataColumn94
        '
        Me.DataColumn94.Caption = "No. Faktur"
        Me.DataColumn94.ColumnName = "noref"
        '
        'DataColumn124
        '
        Me.DataColumn124.ColumnName = "isiseri"
        Me.DataColumn124.DataType = GetType(Integer)
        Me.DataColumn124.DefaultValue = 0
        '
        'DTSEV
        '
        Me.DTSEV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn74, Me.DataColumn75, Me.DataColumn76, Me.DataColumn77, Me.DataColumn78, Me.DataColumn79, Me.DataColumn80, Me.DataColumn81, Me.DataColumn82, Me.DataColumn83, Me.DataColumn84, Me.DataColumn85, Me.DataColumn86, Me.DataColumn87, Me.DataColumn88, Me.DataColumn89, Me.DataColumn90, Me.DataColumn91, Me.DataColumn92, Me.DataColumn93, Me.DataColumn95, Me.DataColumn123})
        Me.DTSEV.TableName = "SEV"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "No"
        '
        'DataColumn74
        '
        Me.DataColumn74.Caption = "Jenis"
        Me.DataColumn74.ColumnName = "jenis"
        Me.DataColumn74.DefaultValue = ""
        '
        'DataColumn75
        '
        Me.DataColumn75.Caption = "Dari MSISDN"
        Me.DataColumn75.ColumnName = "MSISDN1"
        Me.DataColumn75.DefaultValue = ""
        '
        'DataColumn76
        '
        Me.DataColumn76.Caption = "Ke MSISDN"
        Me.DataColumn76.ColumnName = "MSISDN2"
        Me.DataColumn76.DefaultValue = ""
        '
        'DataColumn77
        '
        Me.DataColumn77.Caption = "No. Ref TopUp"
        Me.DataColumn77.ColumnName = "noref"
        Me.DataColumn77.DefaultValue = ""
        '
        'DataColumn78
        '
        Me.DataColumn78.Caption = "Tgl TopUp"
        Me.DataColumn78.ColumnName = "tgl"
        Me.DataColumn78.DataType = GetType(Date)
        '
        'DataColumn79
        '
        Me.DataColumn79.Caption = "Jam TopUp"
        Me.DataColumn79.ColumnName = "jam"
        Me.DataColumn79.DefaultValue = ""
        '
        'DataColumn80
        '
        Me.DataColumn80.ColumnName = "TopUp"
        Me.DataColumn80.DataType = GetType(Decimal)
        Me.DataColumn80.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn81
        '
        Me.DataColumn81.Caption = "Disc %"
        Me.DataColumn81.ColumnName = "DiscP"
        Me.DataColumn81.DataType = GetType(Decimal)
        Me.DataColumn81.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn82
        '
        Me.DataColumn82.Caption = "Disc Total"
        Me.DataColumn82.ColumnName = "Disct"
        Me.DataColumn82.DataType = GetType(Decimal)
        Me.DataColumn82.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn83
        '
        Me.DataColumn83.Caption = "Pembayaran"
        Me.DataColumn83.ColumnName = "Total"
        Me.DataColumn83.DataType = GetType(Decimal)
        Me.DataColumn83.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn84
        '
        Me.DataColumn84.ColumnName = "Discp_asli"
        Me.DataColumn84.DataType = GetType(Decimal)
        Me.DataColumn84.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn85
        '
        Me.DataColumn85.Caption = "Jenis Disc"
        Me.DataColumn85.ColumnName = "JenisDisc"
        Me.DataColumn85.DefaultValue = ""
        '
        'DataColumn86
        '
        Me.DataColumn86.ColumnName = "new"
        Me.DataColumn86.DataType = GetType(Short)
        Me.DataColumn86.DefaultValue = CType(0, Short)
        '
        'DataColumn87
        '
        Me.DataColumn87.ColumnName = "upd"
        Me.DataColumn87.DataType = GetType(Short)
        Me.DataColumn87.DefaultValue = CType(0, Short)
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "line"
        Me.DataColumn88.DataType = GetType(Short)
        Me.DataColumn88.DefaultValue = CType(0, Short)
        '
        'DataColumn89
        '
        Me.DataColumn89.ColumnName = "oldjenis"
        Me.DataColumn89.DefaultValue = ""
        '
        'DataColumn90
        '
        Me.DataColumn90.ColumnName = "oldmsisdn1"
        Me.DataColumn90.DefaultValue = ""
        '
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "oldmsisdn2"
        Me.DataColumn91.DefaultValue = ""
        '
        'DataColumn92
        '
        Me.DataColumn92.ColumnName = "olddiscp"
        Me.DataColumn92.DataType = GetType(Decimal)
        Me.DataColumn92.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn93
        '
        Me.DataColumn93.ColumnName = "oldtopup"
        Me.DataColumn93.DataType = GetType(Decimal)
        Me.DataColumn93.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn95
        '
        Me.DataColumn95.Caption = "No. Faktur"
        Me.DataColumn95.ColumnName = "noref1"
        Me.DataColumn95.DefaultValue = ""
        '
        'DataColumn123
        '
        Me.DataColumn123.Caption = "Status Topup"
        Me.DataColumn123.ColumnName = "status_topup"
        Me.DataColumn123.DefaultValue = ""
        '
        'DTINV1
        '
        Me.DTINV1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn96, Me.DataColumn97, Me.DataColumn98, Me.DataColumn99, Me.DataColumn100, Me.DataColumn101, Me.DataColumn102, Me.DataColumn103, Me.DataColumn104, Me.DataColumn105, Me.DataColumn106, Me.DataColumn107, Me.DataColumn108, Me.DataColumn109, Me.DataColumn110, Me.DataColumn111, Me.DataColumn112, Me.DataColumn113, Me.DataColumn114, Me.DataColumn115, Me.DataColumn116, Me.DataColumn117, Me.DataColumn118, Me.DataColumn119, Me.DataColumn120, Me.DataColumn121, Me.DataColumn122})
        Me.DTINV1.TableName = "INV1"
        '
        'DataColumn96
        '
        Me.DataColumn96.Caption = "No."
        Me.DataColumn96.ColumnName = "No"
        '
        'DataColumn97
        '
        Me.DataColumn97.ColumnName = "Jenis"
        Me.DataColumn97.DefaultValue = ""
        '
        'DataColumn98
        '
        Me.DataColumn98.Caption = "Dari MSISDN"
        Me.DataColumn98.ColumnName = "msisdn1"
        Me.DataColumn98.DefaultValue = ""
        '
        'DataColumn99
        '
        Me.DataColumn99.Caption = "Ke MSISDN"
        Me.DataColumn99.ColumnName = "msisdn2"
        Me.DataColumn99.DefaultValue = ""
        '
        'DataColumn100
        '
        Me.DataColumn100.Caption = "Produk"
        Me.DataColumn100.ColumnName = "produk"
        Me.DataColumn100.DefaultValue = ""
        '
        'DataColumn101
        '
        Me.DataColumn101.Caption = "Harga"
        Me.DataColumn101.ColumnName = "Harga"
        Me.DataColumn101.DataType = GetType(Decimal)
        Me.DataColumn101.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn102
        '
        Me.DataColumn102.Caption = "Jumlah"
        Me.DataColumn102.ColumnName = "Quantity"
        Me.DataColumn102.DataType = GetType(Integer)
        Me.DataColumn102.DefaultValue = 0
        '
        'DataColumn103
        '
        Me.DataColumn103.ColumnName = "Total"
        Me.DataColumn103.DataType = GetType(Decimal)
        Me.DataColumn103.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn104
        '
        Me.DataColumn104.Caption = "Disc (%)"
        Me.DataColumn104.ColumnName = "DiscP"
        Me.DataColumn104.DataType = GetType(Decimal)
        Me.DataColumn104.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn105
        '
        Me.DataColumn105.Caption = "Disc Amount"
        Me.DataColumn105.ColumnName = "DiscT"
        Me.DataColumn105.DataType = GetType(Decimal)
        Me.DataColumn105.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn106
        '
        Me.DataColumn106.ColumnName = "Netto"
        Me.DataColumn106.DataType = GetType(Decimal)
        Me.DataColumn106.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn107
        '
        Me.DataColumn107.ColumnName = "produk1"
        Me.DataColumn107.DefaultValue = ""
        '
        'DataColumn108
        '
        Me.DataColumn108.ColumnName = "harga_asli"
        Me.DataColumn108.DataType = GetType(Integer)
        Me.DataColumn108.DefaultValue = 0
        '
        'DataColumn109
        '
        Me.DataColumn109.ColumnName = "discp_asli"
        Me.DataColumn109.DataType = GetType(Decimal)
        Me.DataColumn109.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "new"
        Me.DataColumn110.DataType = GetType(Short)
        Me.DataColumn110.DefaultValue = CType(0, Short)
        '
        'DataColumn111
        '
        Me.DataColumn111.ColumnName = "upd"
        Me.DataColumn111.DataType = GetType(Short)
        Me.DataColumn111.DefaultValue = CType(0, Short)
        '
        'DataColumn112
        '
        Me.DataColumn112.ColumnName = "line"
        Me.DataColumn112.DataType = GetType(Short)
        Me.DataColumn112.DefaultValue = CType(0, Short)
        '
        'DataColumn113
        '
        Me.DataColumn113.ColumnName = "oldproduk"
        Me.DataColumn113.DefaultValue = ""
        '
        'DataColumn114
        '
        Me.DataColumn114.ColumnName = "oldharga"
        Me.DataColumn114.DataType = GetType(Integer)
        Me.DataColumn114.DefaultValue = 0
        '
        'DataColumn115
        '
        Me.DataColumn115.ColumnName = "oldqty"
        Me.DataColumn115.DataType = GetType(Integer)
        Me.DataColumn115.DefaultValue = 0
        '
        'DataColumn116
        '
        Me.DataColumn116.ColumnName = "noref"
        Me.DataColumn116.DefaultValue = ""
        '
        'DataColumn117
        '
        Me.DataColumn117.ColumnName = "tgl"
        Me.DataColumn117.DataType = GetType(Date)
        '
        'DataColumn118
        '
        Me.DataColumn118.ColumnName = "jam"
        Me.DataColumn118.DefaultValue = ""
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "oldtgl"
        Me.DataColumn119.DataType = GetType(Date)
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "oldjam"
        Me.DataColumn120.DefaultValue = ""
        '
        'DataColumn121
        '
        Me.DataColumn121.ColumnName = "user"
        Me.DataColumn121.DefaultValue = ""
        '
        'DataColumn122
        '
        Me.DataColumn122.Caption = "Status Topup"
        Me.DataColumn122.ColumnName = "status_topup"
        Me.DataColumn122.DefaultValue = ""
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridInvS)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(926, 188)
        '
        'GridInvS
        '
        Me.GridInvS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInvS.DataMember = "SEV"
        Me.GridInvS.DataSource = Me.DSINV
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInvS.DisplayLayout.Appearance = Appearance30
        Appearance31.TextHAlignAsString = "Center"
        UltraGridColumn30.Header.Appearance = Appearance31
        UltraGridColumn30.Header.VisiblePosition = 0
        UltraGridColumn30.Width = 39
        Appearance32.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance32
        UltraGridColumn36.Header.VisiblePosition = 1
        Appearance33.TextHAlignAsString = "Center"
        UltraGridColumn48.Header.Appearance = Appearance33
        UltraGridColumn48.Header.VisiblePosition = 2
        UltraGridColumn48.Width = 105
        Appearance34.TextHAlignAsString = "Center"
        UltraGridColumn49.Header.Appearance = Appearance34
        UltraGridColumn49.Header.VisiblePosition = 3
        UltraGridColumn49.Width = 102
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn50.Header.Appearance = Appearance35
        UltraGridColumn50.Header.VisiblePosition = 5
        UltraGridColumn50.Width = 116
        UltraGridColumn37.Format = ""
        Appearance36.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance36
        UltraGridColumn37.Header.VisiblePosition = 7
        UltraGridColumn37.MaskInput = ""
        UltraGridColumn37.Width = 86
        Appearance37.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance37
        UltraGridColumn38.Header.VisiblePosition = 8
        UltraGridColumn38.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn38.MaskInput = "{LOC}nn:nn"
        UltraGridColumn38.Width = 71
        Appearance38.TextHAlignAsString = "Center"
        UltraGridColumn39.Header.Appearance = Appearance38
        UltraGridColumn39.Header.VisiblePosition = 9
        UltraGridColumn39.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn39.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn39.Width = 144
        Appearance39.TextHAlignAsString = "Center"
        UltraGridColumn40.Header.Appearance = Appearance39
        UltraGridColumn40.Header.VisiblePosition = 10
        UltraGridColumn40.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn40.MaskInput = "{LOC} -nn.nn"
        UltraGridColumn40.Width = 47
        Appearance40.TextHAlignAsString = "Center"
        UltraGridColumn41.Header.Appearance = Appearance40
        UltraGridColumn41.Header.VisiblePosition = 11
        UltraGridColumn41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn41.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn.nn"
        UltraGridColumn41.Width = 130
        UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn42.CellAppearance = Appearance41
        Appearance42.TextHAlignAsString = "Center"
        UltraGridColumn42.Header.Appearance = Appearance42
        UltraGridColumn42.Header.VisiblePosition = 12
        UltraGridColumn42.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn42.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn42.Width = 141
        UltraGridColumn43.Header.VisiblePosition = 13
        UltraGridColumn43.Hidden = True
        Appearance43.TextHAlignAsString = "Center"
        UltraGridColumn44.Header.Appearance = Appearance43
        UltraGridColumn44.Header.VisiblePosition = 6
        UltraGridColumn45.Header.VisiblePosition = 14
        UltraGridColumn45.Hidden = True
        UltraGridColumn46.Header.VisiblePosition = 15
        UltraGridColumn46.Hidden = True
        UltraGridColumn47.Header.VisiblePosition = 16
        UltraGridColumn47.Hidden = True
        UltraGridColumn51.Header.VisiblePosition = 17
        UltraGridColumn51.Hidden = True
        UltraGridColumn52.Header.VisiblePosition = 18
        UltraGridColumn52.Hidden = True
        UltraGridColumn53.Header.VisiblePosition = 19
        UltraGridColumn53.Hidden = True
        UltraGridColumn54.Header.VisiblePosition = 20
        UltraGridColumn54.Hidden = True
        UltraGridColumn55.Header.VisiblePosition = 21
        UltraGridColumn55.Hidden = True
        Appearance44.TextHAlignAsString = "Center"
        UltraGridColumn56.Header.Appearance = Appearance44
        UltraGridColumn56.Header.VisiblePosition = 4
        UltraGridColumn56.Hidden = True
        UltraGridColumn56.Width = 118
        UltraGridColumn57.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn57.CellAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn57.Header.Appearance = Appearance46
        UltraGridColumn57.Header.VisiblePosition = 22
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn30, UltraGridColumn36, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57})
        Me.GridInvS.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridInvS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInvS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.GridInvS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvS.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.GridInvS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInvS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInvS.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInvS.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.GridInvS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInvS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.Color.White
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInvS.DisplayLayout.Override.CellAppearance = Appearance53
        Me.GridInvS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInvS.DisplayLayout.Override.CellPadding = 0
        Appearance54.FontData.BoldAsString = "True"
        Me.GridInvS.DisplayLayout.Override.EditCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Control
        Appearance55.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance55.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.Override.GroupByRowAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.BlueViolet
        Appearance56.TextHAlignAsString = "Left"
        Me.GridInvS.DisplayLayout.Override.HeaderAppearance = Appearance56
        Me.GridInvS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInvS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.GridInvS.DisplayLayout.Override.RowAppearance = Appearance57
        Me.GridInvS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInvS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance58
        Me.GridInvS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInvS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInvS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInvS.Location = New System.Drawing.Point(4, 3)
        Me.GridInvS.Name = "GridInvS"
        Me.GridInvS.Size = New System.Drawing.Size(920, 183)
        Me.GridInvS.TabIndex = 23
        Me.GridInvS.Text = "UltraGrid2"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridInvSU)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(926, 188)
        '
        'GridInvSU
        '
        Me.GridInvSU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInvSU.ContextMenuStrip = Me.CMnProduk
        Me.GridInvSU.DataMember = "INV1"
        Me.GridInvSU.DataSource = Me.DSINV
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInvSU.DisplayLayout.Appearance = Appearance59
        Appearance60.TextHAlignAsString = "Center"
        UltraGridColumn31.Header.Appearance = Appearance60
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Width = 41
        Appearance61.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance61
        UltraGridColumn32.Header.VisiblePosition = 1
        Appearance62.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance62
        UltraGridColumn33.Header.VisiblePosition = 2
        Appearance63.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance63
        UltraGridColumn34.Header.VisiblePosition = 3
        Appearance64.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance64
        UltraGridColumn35.Header.VisiblePosition = 4
        Appearance65.TextHAlignAsString = "Center"
        UltraGridColumn58.Header.Appearance = Appearance65
        UltraGridColumn58.Header.VisiblePosition = 6
        UltraGridColumn58.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn58.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn.nn"
        UltraGridColumn58.Width = 126
        Appearance66.TextHAlignAsString = "Center"
        UltraGridColumn59.Header.Appearance = Appearance66
        UltraGridColumn59.Header.VisiblePosition = 5
        UltraGridColumn59.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn59.MaskInput = "{LOC} -n,nnn,nnn,nnn"
        UltraGridColumn59.Width = 97
        UltraGridColumn60.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn60.CellAppearance = Appearance67
        Appearance68.TextHAlignAsString = "Center"
        UltraGridColumn60.Header.Appearance = Appearance68
        UltraGridColumn60.Header.VisiblePosition = 7
        UltraGridColumn60.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn60.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn60.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn60.Width = 178
        Appearance69.TextHAlignAsString = "Center"
        UltraGridColumn61.Header.Appearance = Appearance69
        UltraGridColumn61.Header.VisiblePosition = 8
        UltraGridColumn61.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn61.MaskInput = "{LOC} nn.nn"
        UltraGridColumn61.Width = 55
        Appearance70.TextHAlignAsString = "Center"
        UltraGridColumn62.Header.Appearance = Appearance70
        UltraGridColumn62.Header.VisiblePosition = 9
        UltraGridColumn62.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn62.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn62.Width = 166
        UltraGridColumn63.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance71.BackColor = System.Drawing.Color.White
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn63.CellAppearance = Appearance71
        Appearance72.TextHAlignAsString = "Center"
        UltraGridColumn63.Header.Appearance = Appearance72
        UltraGridColumn63.Header.VisiblePosition = 10
        UltraGridColumn63.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn63.MaskInput = "{LOC} RP. -n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn63.Width = 170
        UltraGridColumn64.Header.VisiblePosition = 12
        UltraGridColumn64.Hidden = True
        UltraGridColumn65.Header.VisiblePosition = 13
        UltraGridColumn65.Hidden = True
        UltraGridColumn66.Header.VisiblePosition = 14
        UltraGridColumn66.Hidden = True
        UltraGridColumn67.Header.VisiblePosition = 15
        UltraGridColumn67.Hidden = True
        UltraGridColumn68.Header.VisiblePosition = 16
        UltraGridColumn68.Hidden = True
        UltraGridColumn69.Header.VisiblePosition = 17
        UltraGridColumn69.Hidden = True
        UltraGridColumn70.Header.VisiblePosition = 18
        UltraGridColumn70.Hidden = True
        UltraGridColumn71.Header.VisiblePosition = 21
        UltraGridColumn71.Hidden = True
        UltraGridColumn72.Header.VisiblePosition = 23
        UltraGridColumn72.Hidden = True
        Appearance73.TextHAlignAsString = "Center"
        UltraGridColumn73.Header.Appearance = Appearance73
        UltraGridColumn73.Header.Caption = "No. Ref. Topup"
        UltraGridColumn73.Header.VisiblePosition = 11
        Appearance74.TextHAlignAsString = "Center"
        UltraGridColumn74.Header.Appearance = Appearance74
        UltraGridColumn74.Header.Caption = "Tgl Topup"
        UltraGridColumn74.Header.VisiblePosition = 19
        UltraGridColumn74.Width = 78
        Appearance75.TextHAlignAsString = "Center"
        UltraGridColumn75.Header.Appearance = Appearance75
        UltraGridColumn75.Header.Caption = "Jam Topup"
        UltraGridColumn75.Header.VisiblePosition = 20
        UltraGridColumn75.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn75.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn75.MaskInput = "{LOC}nn:nn"
        UltraGridColumn75.Width = 73
        UltraGridColumn76.Header.VisiblePosition = 22
        UltraGridColumn76.Hidden = True
        UltraGridColumn77.Header.VisiblePosition = 24
        UltraGridColumn77.Hidden = True
        UltraGridColumn78.Header.VisiblePosition = 25
        UltraGridColumn78.Hidden = True
        UltraGridColumn79.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance76.BackColor = System.Drawing.Color.White
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraGridColumn79.CellAppearance = Appearance76
        UltraGridColumn79.Header.VisiblePosition = 26
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79})
        Me.GridInvSU.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridInvSU.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInvSU.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvSU.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance78
        Me.GridInvSU.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance79.BackColor2 = System.Drawing.SystemColors.Control
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvSU.DisplayLayout.GroupByBox.PromptAppearance = Appearance79
        Me.GridInvSU.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInvSU.DisplayLayout.MaxRowScrollRegions = 1
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInvSU.DisplayLayout.Override.ActiveCellAppearance = Appearance80
        Appearance81.BackColor = System.Drawing.Color.White
        Appearance81.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInvSU.DisplayLayout.Override.ActiveRowAppearance = Appearance81
        Me.GridInvSU.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInvSU.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.Override.CardAreaAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.White
        Appearance83.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInvSU.DisplayLayout.Override.CellAppearance = Appearance83
        Me.GridInvSU.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInvSU.DisplayLayout.Override.CellPadding = 0
        Appearance84.FontData.BoldAsString = "True"
        Me.GridInvSU.DisplayLayout.Override.EditCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.Override.GroupByRowAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance86.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.BlueViolet
        Appearance86.TextHAlignAsString = "Left"
        Me.GridInvSU.DisplayLayout.Override.HeaderAppearance = Appearance86
        Me.GridInvSU.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInvSU.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.GridInvSU.DisplayLayout.Override.RowAppearance = Appearance87
        Me.GridInvSU.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInvSU.DisplayLayout.Override.TemplateAddRowAppearance = Appearance88
        Me.GridInvSU.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInvSU.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInvSU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInvSU.Location = New System.Drawing.Point(3, 2)
        Me.GridInvSU.Name = "GridInvSU"
        Me.GridInvSU.Size = New System.Drawing.Size(920, 184)
        Me.GridInvSU.TabIndex = 23
        Me.GridInvSU.Text = "UltraGrid1"
        '
        'DataColumn53
        '
        Me.DataColumn53.Caption = "Jenis Top Up"
        Me.DataColumn53.ColumnName = "jenis"
        Me.DataColumn53.DefaultValue = ""
        '
        'DataColumn54
        '
        Me.DataColumn54.Caption = "Dari MSISDN"
        Me.DataColumn54.ColumnName = "msisdn1"
        Me.DataColumn54.DefaultValue = ""
        '
        'DataColumn55
        '
        Me.DataColumn55.Caption = "Ke MSISDN"
        Me.DataColumn55.ColumnName = "msisdn2"
        Me.DataColumn55.DefaultValue = ""
        '
        'DataColumn56
        '
        Me.DataColumn56.Caption = "No. Referensi"
        Me.DataColumn56.ColumnName = "noref"
        Me.DataColumn56.DefaultValue = " "
        '
        'DataColumn57
        '
        Me.DataColumn57.Caption = "Tgl Top Up"
        Me.DataColumn57.ColumnName = "tgl"
        Me.DataColumn57.DataType = GetType(Date)
        '
        'DataColumn58
        '
        Me.DataColumn58.Caption = "Jam Top Up"
        Me.DataColumn58.ColumnName = "jam"
        Me.DataColumn58.DefaultValue = " "
        '
        'DataColumn59
        '
        Me.DataColumn59.Caption = "Top Up (Rp)"
        Me.DataColumn59.ColumnName = "Topup"
        Me.DataColumn59.DataType = GetType(Decimal)
        Me.DataColumn59.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn60
        '
        Me.DataColumn60.Caption = "Disc (%)"
        Me.DataColumn60.ColumnName = "Discp"
        Me.DataColumn60.DataType = GetType(Decimal)
        Me.DataColumn60.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn61
        '
        Me.DataColumn61.Caption = "Disc Total"
        Me.DataColumn61.ColumnName = "DiscT"
        Me.DataColumn61.DataType = GetType(Decimal)
        Me.DataColumn61.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn62
        '
        Me.DataColumn62.Caption = "Pembayaran (Rp)"
        Me.DataColumn62.ColumnName = "Total"
        Me.DataColumn62.DataType = GetType(Decimal)
        Me.DataColumn62.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "Discp_asli"
        Me.DataColumn63.DataType = GetType(Decimal)
        Me.DataColumn63.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn64
        '
        Me.DataColumn64.Caption = "Jenis Disc"
        Me.DataColumn64.ColumnName = "JenisDisc"
        Me.DataColumn64.DefaultValue = ""
        '
        'DataColumn65
        '
        Me.DataColumn65.ColumnName = "new"
        Me.DataColumn65.DataType = GetType(Short)
        Me.DataColumn65.DefaultValue = CType(0, Short)
        '
        'DataColumn66
        '
        Me.DataColumn66.ColumnName = "upd"
        Me.DataColumn66.DataType = GetType(Short)
        Me.DataColumn66.DefaultValue = CType(0, Short)
        '
        'DataColumn67
        '
        Me.DataColumn67.ColumnName = "line"
        Me.DataColumn67.DataType = GetType(Short)
        Me.DataColumn67.DefaultValue = CType(0, Short)
        '
        'DataColumn68
        '
        Me.DataColumn68.ColumnName = "oldjenis"
        Me.DataColumn68.DefaultValue = ""
        '
        'DataColumn69
        '
        Me.DataColumn69.ColumnName = "oldmsisdn1"
        Me.DataColumn69.DefaultValue = ""
        '
        'DataColumn70
        '
        Me.DataColumn70.ColumnName = "oldmsisdn2"
        Me.DataColumn70.DefaultValue = ""
        '
        'DataColumn71
        '
        Me.DataColumn71.ColumnName = "oldDiscp"
        Me.DataColumn71.DataType = GetType(Decimal)
        Me.DataColumn71.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn72
        '
        Me.DataColumn72.ColumnName = "oldTopup"
        Me.DataColumn72.DataType = GetType(Decimal)
        Me.DataColumn72.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Jenis"
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Dari MSISDN"
        Me.DataColumn23.ColumnName = "MSISDN1"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Ke MSISDN"
        Me.DataColumn24.ColumnName = "MSISDN2"
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "No. Referensi"
        Me.DataColumn25.ColumnName = "noref"
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Tanggal"
        Me.DataColumn26.ColumnName = "Tgl"
        Me.DataColumn26.DataType = GetType(Date)
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Jam"
        Me.DataColumn27.ColumnName = "jam"
        Me.DataColumn27.DataType = GetType(Date)
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Top Up (Rp)"
        Me.DataColumn28.ColumnName = "topup"
        Me.DataColumn28.DataType = GetType(Decimal)
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Disc (%)"
        Me.DataColumn29.ColumnName = "Discp"
        Me.DataColumn29.DataType = GetType(Decimal)
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Disc Amount"
        Me.DataColumn30.ColumnName = "Disct"
        Me.DataColumn30.DataType = GetType(Decimal)
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Total (Rp)"
        Me.DataColumn31.ColumnName = "total"
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "Discp_asli"
        Me.DataColumn48.DataType = GetType(Decimal)
        Me.DataColumn48.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn49
        '
        Me.DataColumn49.Caption = "Jenis Disc"
        Me.DataColumn49.ColumnName = "JenisDisc"
        Me.DataColumn49.DefaultValue = ""
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "new"
        Me.DataColumn50.DataType = GetType(Short)
        Me.DataColumn50.DefaultValue = CType(0, Short)
        '
        'DataColumn51
        '
        Me.DataColumn51.ColumnName = "upd"
        Me.DataColumn51.DataType = GetType(Short)
        Me.DataColumn51.DefaultValue = CType(0, Short)
        '
        'DataColumn52
        '
        Me.DataColumn52.ColumnName = "line"
        Me.DataColumn52.DataType = GetType(Short)
        Me.DataColumn52.DefaultValue = CType(0, Short)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Jenis"
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Dari MSISDN"
        Me.DataColumn13.ColumnName = "MSISDN1"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Ke MSISDN"
        Me.DataColumn14.ColumnName = "MSISDN2"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "No. Referensi"
        Me.DataColumn15.ColumnName = "noref"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Tanggal"
        Me.DataColumn16.ColumnName = "tgl"
        Me.DataColumn16.DataType = GetType(Date)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Jam"
        Me.DataColumn17.ColumnName = "jam"
        Me.DataColumn17.DataType = GetType(Date)
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Total Bayar"
        Me.DataColumn18.ColumnName = "TBayar"
        Me.DataColumn18.DataType = GetType(Decimal)
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Disc (%)"
        Me.DataColumn19.ColumnName = "discp"
        Me.DataColumn19.DataType = GetType(Decimal)
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Disc Total"
        Me.DataColumn20.ColumnName = "disct"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Top up (Rp)"
        Me.DataColumn21.ColumnName = "Topup"
        Me.DataColumn21.DataType = GetType(Decimal)
        '
        'FrmInv_Fill_Panel
        '
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtCek)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtCredit)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtEBank)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtCash)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtGTotal)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label17)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtTotal)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtDisc)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.CEdtDiscA)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label20)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label21)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label19)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label18)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label15)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label10)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Label9)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.TabCtl)
        Me.FrmInv_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmInv_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmInv_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmInv_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmInv_Fill_Panel.Name = "FrmInv_Fill_Panel"
        Me.FrmInv_Fill_Panel.Size = New System.Drawing.Size(964, 403)
        Me.FrmInv_Fill_Panel.TabIndex = 0
        '
        'CEdtCek
        '
        Appearance89.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCek.Appearance = Appearance89
        Me.CEdtCek.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCek.Enabled = False
        Me.CEdtCek.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtCek.Location = New System.Drawing.Point(498, 370)
        Me.CEdtCek.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtCek.Name = "CEdtCek"
        Me.CEdtCek.Size = New System.Drawing.Size(166, 20)
        Me.CEdtCek.TabIndex = 29
        '
        'CEdtCredit
        '
        Appearance90.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCredit.Appearance = Appearance90
        Me.CEdtCredit.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCredit.Enabled = False
        Me.CEdtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtCredit.Location = New System.Drawing.Point(746, 368)
        Me.CEdtCredit.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtCredit.Name = "CEdtCredit"
        Me.CEdtCredit.Size = New System.Drawing.Size(166, 20)
        Me.CEdtCredit.TabIndex = 28
        '
        'CEdtEBank
        '
        Appearance91.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtEBank.Appearance = Appearance91
        Me.CEdtEBank.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtEBank.Enabled = False
        Me.CEdtEBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtEBank.Location = New System.Drawing.Point(746, 344)
        Me.CEdtEBank.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtEBank.Name = "CEdtEBank"
        Me.CEdtEBank.Size = New System.Drawing.Size(166, 20)
        Me.CEdtEBank.TabIndex = 27
        '
        'CEdtCash
        '
        Appearance92.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCash.Appearance = Appearance92
        Me.CEdtCash.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCash.Enabled = False
        Me.CEdtCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtCash.Location = New System.Drawing.Point(498, 346)
        Me.CEdtCash.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtCash.Name = "CEdtCash"
        Me.CEdtCash.Size = New System.Drawing.Size(166, 20)
        Me.CEdtCash.TabIndex = 26
        '
        'CEdtGTotal
        '
        Appearance93.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtGTotal.Appearance = Appearance93
        Me.CEdtGTotal.Enabled = False
        Me.CEdtGTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtGTotal.Location = New System.Drawing.Point(138, 383)
        Me.CEdtGTotal.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtGTotal.Name = "CEdtGTotal"
        Me.CEdtGTotal.Size = New System.Drawing.Size(166, 20)
        Me.CEdtGTotal.TabIndex = 53
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(60, 388)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "Grand Total"
        '
        'CEdtTotal
        '
        Appearance94.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtTotal.Appearance = Appearance94
        Me.CEdtTotal.Enabled = False
        Me.CEdtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtTotal.Location = New System.Drawing.Point(138, 339)
        Me.CEdtTotal.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtTotal.Name = "CEdtTotal"
        Me.CEdtTotal.Size = New System.Drawing.Size(165, 20)
        Me.CEdtTotal.TabIndex = 50
        '
        'CEdtDisc
        '
        Appearance95.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDisc.Appearance = Appearance95
        Me.CEdtDisc.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtDisc.Location = New System.Drawing.Point(63, 362)
        Me.CEdtDisc.MaskInput = "{LOC} -nn.nn"
        Me.CEdtDisc.Name = "CEdtDisc"
        Me.CEdtDisc.Size = New System.Drawing.Size(47, 20)
        Me.CEdtDisc.TabIndex = 24
        '
        'CEdtDiscA
        '
        Appearance96.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDiscA.Appearance = Appearance96
        Me.CEdtDiscA.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDiscA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtDiscA.Location = New System.Drawing.Point(138, 361)
        Me.CEdtDiscA.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtDiscA.Name = "CEdtDiscA"
        Me.CEdtDiscA.Size = New System.Drawing.Size(166, 20)
        Me.CEdtDiscA.TabIndex = 25
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label20.Location = New System.Drawing.Point(466, 374)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Cek"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label21.Location = New System.Drawing.Point(664, 371)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Kredit (A/R)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label19.Location = New System.Drawing.Point(680, 348)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "e-Banking"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(459, 349)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Cash"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(116, 368)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(27, 367)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Disc"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(10, 343)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Total Fisik + Electric"
        '
        'TabCtl
        '
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance97.BackColor2 = System.Drawing.Color.White
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.TabCtl.ActiveTabAppearance = Appearance97
        Me.TabCtl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.White
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.TabCtl.Appearance = Appearance98
        Me.TabCtl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtl.Location = New System.Drawing.Point(6, 146)
        Me.TabCtl.Name = "TabCtl"
        Appearance99.FontData.BoldAsString = "True"
        Appearance99.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtl.SelectedTabAppearance = Appearance99
        Me.TabCtl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtl.Size = New System.Drawing.Size(952, 192)
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabCtl.TabHeaderAreaAppearance = Appearance100
        Me.TabCtl.TabIndex = 4
        Me.TabCtl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Fisik"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Electric"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Electric Unit"
        Me.TabCtl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.TabCtl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(926, 188)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.Orange
        Appearance101.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance101
        Me.Gbox1.Controls.Add(Me.TBoxKet2)
        Me.Gbox1.Controls.Add(Me.TBoxKet1)
        Me.Gbox1.Controls.Add(Me.Label23)
        Me.Gbox1.Controls.Add(Me.TBoxNoFaktur1)
        Me.Gbox1.Controls.Add(Me.CBoxLunas)
        Me.Gbox1.Controls.Add(Me.TBoxNoFaktur)
        Me.Gbox1.Controls.Add(Me.Label22)
        Me.Gbox1.Controls.Add(Me.BtnSearchW)
        Me.Gbox1.Controls.Add(Me.BtnSearch)
        Me.Gbox1.Controls.Add(Me.CBoWilayah)
        Me.Gbox1.Controls.Add(Me.CboTipe)
        Me.Gbox1.Controls.Add(Me.CboPelanggan)
        Me.Gbox1.Controls.Add(Me.CboSales)
        Me.Gbox1.Controls.Add(Me.TboxRef)
        Me.Gbox1.Controls.Add(Me.CboCons)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.TboxCons)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.NUDLama)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.ChkLBoxJenis)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.DTpTgl)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.Label2)
        Appearance102.BackColor = System.Drawing.Color.Orange
        Appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance102.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance102
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4Thick
        Me.Gbox1.Location = New System.Drawing.Point(5, 5)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(953, 138)
        Me.Gbox1.TabIndex = 3
        '
        'TBoxKet2
        '
        Me.TBoxKet2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet2.Location = New System.Drawing.Point(581, 113)
        Me.TBoxKet2.Multiline = True
        Me.TBoxKet2.Name = "TBoxKet2"
        Me.TBoxKet2.Size = New System.Drawing.Size(326, 20)
        Me.TBoxKet2.TabIndex = 43
        '
        'TBoxKet1
        '
        Me.TBoxKet1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet1.Location = New System.Drawing.Point(581, 94)
        Me.TBoxKet1.Multiline = True
        Me.TBoxKet1.Name = "TBoxKet1"
        Me.TBoxKet1.Size = New System.Drawing.Size(326, 20)
        Me.TBoxKet1.TabIndex = 42
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Showcard Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label23.Location = New System.Drawing.Point(775, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 15)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "-"
        '
        'TBoxNoFaktur1
        '
        Me.TBoxNoFaktur1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNoFaktur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNoFaktur1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNoFaktur1.Location = New System.Drawing.Point(745, 55)
        Me.TBoxNoFaktur1.Mask = "LL"
        Me.TBoxNoFaktur1.Name = "TBoxNoFaktur1"
        Me.TBoxNoFaktur1.Size = New System.Drawing.Size(28, 20)
        Me.TBoxNoFaktur1.TabIndex = 40
        '
        'CBoxLunas
        '
        Me.CBoxLunas.AutoSize = True
        Me.CBoxLunas.BackColor = System.Drawing.Color.Transparent
        Me.CBoxLunas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxLunas.ForeColor = System.Drawing.Color.DarkViolet
        Me.CBoxLunas.Location = New System.Drawing.Point(243, 50)
        Me.CBoxLunas.Name = "CBoxLunas"
        Me.CBoxLunas.Size = New System.Drawing.Size(60, 17)
        Me.CBoxLunas.TabIndex = 39
        Me.CBoxLunas.Text = "Lunas"
        Me.CBoxLunas.UseVisualStyleBackColor = False
        '
        'TBoxNoFaktur
        '
        Me.TBoxNoFaktur.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNoFaktur.Location = New System.Drawing.Point(788, 55)
        Me.TBoxNoFaktur.Name = "TBoxNoFaktur"
        Me.TBoxNoFaktur.Size = New System.Drawing.Size(120, 20)
        Me.TBoxNoFaktur.TabIndex = 38
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(676, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "No. Faktur"
        '
        'BtnSearchW
        '
        Me.BtnSearchW.Enabled = False
        Me.BtnSearchW.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearchW.ForeColor = System.Drawing.Color.Red
        Me.BtnSearchW.Location = New System.Drawing.Point(319, 110)
        Me.BtnSearchW.Name = "BtnSearchW"
        Me.BtnSearchW.Size = New System.Drawing.Size(19, 23)
        Me.BtnSearchW.TabIndex = 36
        Me.BtnSearchW.Text = "::"
        Me.BtnSearchW.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.ForeColor = System.Drawing.Color.Red
        Me.BtnSearch.Location = New System.Drawing.Point(319, 68)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(19, 23)
        Me.BtnSearch.TabIndex = 35
        Me.BtnSearch.Text = "::"
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'CBoWilayah
        '
        Me.CBoWilayah.AlwaysInEditMode = True
        Appearance103.BackColor = System.Drawing.Color.Honeydew
        Me.CBoWilayah.Appearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoWilayah.DisplayLayout.Appearance = Appearance104
        Me.CBoWilayah.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoWilayah.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoWilayah.DisplayLayout.GroupByBox.Appearance = Appearance105
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoWilayah.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance106
        Me.CBoWilayah.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance107.BackColor2 = System.Drawing.SystemColors.Control
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance107.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoWilayah.DisplayLayout.GroupByBox.PromptAppearance = Appearance107
        Me.CBoWilayah.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoWilayah.DisplayLayout.MaxRowScrollRegions = 1
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoWilayah.DisplayLayout.Override.ActiveCellAppearance = Appearance108
        Appearance109.BackColor = System.Drawing.SystemColors.Highlight
        Appearance109.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoWilayah.DisplayLayout.Override.ActiveRowAppearance = Appearance109
        Me.CBoWilayah.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoWilayah.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Me.CBoWilayah.DisplayLayout.Override.CardAreaAppearance = Appearance110
        Appearance111.BorderColor = System.Drawing.Color.Silver
        Appearance111.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoWilayah.DisplayLayout.Override.CellAppearance = Appearance111
        Me.CBoWilayah.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoWilayah.DisplayLayout.Override.CellPadding = 0
        Appearance112.BackColor = System.Drawing.SystemColors.Control
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoWilayah.DisplayLayout.Override.GroupByRowAppearance = Appearance112
        Appearance113.TextHAlignAsString = "Left"
        Me.CBoWilayah.DisplayLayout.Override.HeaderAppearance = Appearance113
        Me.CBoWilayah.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoWilayah.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.BorderColor = System.Drawing.Color.Silver
        Me.CBoWilayah.DisplayLayout.Override.RowAppearance = Appearance114
        Me.CBoWilayah.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance115.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoWilayah.DisplayLayout.Override.TemplateAddRowAppearance = Appearance115
        Me.CBoWilayah.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoWilayah.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoWilayah.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoWilayah.Enabled = False
        Me.CBoWilayah.Location = New System.Drawing.Point(83, 110)
        Me.CBoWilayah.Name = "CBoWilayah"
        Me.CBoWilayah.Size = New System.Drawing.Size(238, 22)
        Me.CBoWilayah.TabIndex = 20
        '
        'CboTipe
        '
        Appearance116.BackColor = System.Drawing.Color.Honeydew
        Me.CboTipe.Appearance = Appearance116
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboTipe.DisplayLayout.Appearance = Appearance117
        Me.CboTipe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTipe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance118.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.CboTipe.DisplayLayout.GroupByBox.Appearance = Appearance118
        Appearance119.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboTipe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance119
        Me.CboTipe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance120.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance120.BackColor2 = System.Drawing.SystemColors.Control
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance120.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboTipe.DisplayLayout.GroupByBox.PromptAppearance = Appearance120
        Me.CboTipe.DisplayLayout.MaxColScrollRegions = 1
        Me.CboTipe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboTipe.DisplayLayout.Override.ActiveCellAppearance = Appearance121
        Appearance122.BackColor = System.Drawing.SystemColors.Highlight
        Appearance122.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboTipe.DisplayLayout.Override.ActiveRowAppearance = Appearance122
        Me.CboTipe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboTipe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Me.CboTipe.DisplayLayout.Override.CardAreaAppearance = Appearance123
        Appearance124.BorderColor = System.Drawing.Color.Silver
        Appearance124.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboTipe.DisplayLayout.Override.CellAppearance = Appearance124
        Me.CboTipe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboTipe.DisplayLayout.Override.CellPadding = 0
        Appearance125.BackColor = System.Drawing.SystemColors.Control
        Appearance125.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance125.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance125.BorderColor = System.Drawing.SystemColors.Window
        Me.CboTipe.DisplayLayout.Override.GroupByRowAppearance = Appearance125
        Appearance126.TextHAlignAsString = "Left"
        Me.CboTipe.DisplayLayout.Override.HeaderAppearance = Appearance126
        Me.CboTipe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboTipe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Appearance127.BorderColor = System.Drawing.Color.Silver
        Me.CboTipe.DisplayLayout.Override.RowAppearance = Appearance127
        Me.CboTipe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance128.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboTipe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance128
        Me.CboTipe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboTipe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboTipe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboTipe.Location = New System.Drawing.Point(83, 26)
        Me.CboTipe.Name = "CboTipe"
        Me.CboTipe.Size = New System.Drawing.Size(238, 22)
        Me.CboTipe.TabIndex = 13
        '
        'CboPelanggan
        '
        Me.CboPelanggan.AlwaysInEditMode = True
        Appearance129.BackColor = System.Drawing.Color.Honeydew
        Me.CboPelanggan.Appearance = Appearance129
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboPelanggan.DisplayLayout.Appearance = Appearance130
        Me.CboPelanggan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPelanggan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance131.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance131.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance131.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPelanggan.DisplayLayout.GroupByBox.Appearance = Appearance131
        Appearance132.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPelanggan.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance132
        Me.CboPelanggan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance133.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance133.BackColor2 = System.Drawing.SystemColors.Control
        Appearance133.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance133.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPelanggan.DisplayLayout.GroupByBox.PromptAppearance = Appearance133
        Me.CboPelanggan.DisplayLayout.MaxColScrollRegions = 1
        Me.CboPelanggan.DisplayLayout.MaxRowScrollRegions = 1
        Appearance134.BackColor = System.Drawing.SystemColors.Window
        Appearance134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboPelanggan.DisplayLayout.Override.ActiveCellAppearance = Appearance134
        Appearance135.BackColor = System.Drawing.SystemColors.Highlight
        Appearance135.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboPelanggan.DisplayLayout.Override.ActiveRowAppearance = Appearance135
        Me.CboPelanggan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboPelanggan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance136.BackColor = System.Drawing.SystemColors.Window
        Me.CboPelanggan.DisplayLayout.Override.CardAreaAppearance = Appearance136
        Appearance137.BorderColor = System.Drawing.Color.Silver
        Appearance137.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboPelanggan.DisplayLayout.Override.CellAppearance = Appearance137
        Me.CboPelanggan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboPelanggan.DisplayLayout.Override.CellPadding = 0
        Appearance138.BackColor = System.Drawing.SystemColors.Control
        Appearance138.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance138.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance138.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPelanggan.DisplayLayout.Override.GroupByRowAppearance = Appearance138
        Appearance139.TextHAlignAsString = "Left"
        Me.CboPelanggan.DisplayLayout.Override.HeaderAppearance = Appearance139
        Me.CboPelanggan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboPelanggan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance140.BackColor = System.Drawing.SystemColors.Window
        Appearance140.BorderColor = System.Drawing.Color.Silver
        Me.CboPelanggan.DisplayLayout.Override.RowAppearance = Appearance140
        Me.CboPelanggan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance141.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboPelanggan.DisplayLayout.Override.TemplateAddRowAppearance = Appearance141
        Me.CboPelanggan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboPelanggan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboPelanggan.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboPelanggan.DropDownSearchMethod = CType(1, Infragistics.Win.UltraWinGrid.DropDownSearchMethod)
        Me.CboPelanggan.EditAreaDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.EditAreaDisplayStyle)
        Me.CboPelanggan.Location = New System.Drawing.Point(83, 68)
        Me.CboPelanggan.Name = "CboPelanggan"
        Me.CboPelanggan.Size = New System.Drawing.Size(238, 22)
        Me.CboPelanggan.TabIndex = 16
        '
        'CboSales
        '
        Me.CboSales.AlwaysInEditMode = True
        Appearance142.BackColor = System.Drawing.Color.Honeydew
        Me.CboSales.Appearance = Appearance142
        Appearance143.BackColor = System.Drawing.SystemColors.Window
        Appearance143.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSales.DisplayLayout.Appearance = Appearance143
        Me.CboSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance144.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance144.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance144.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance144.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.GroupByBox.Appearance = Appearance144
        Appearance145.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance145
        Me.CboSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance146.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance146.BackColor2 = System.Drawing.SystemColors.Control
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance146.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance146
        Me.CboSales.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance147.BackColor = System.Drawing.SystemColors.Window
        Appearance147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSales.DisplayLayout.Override.ActiveCellAppearance = Appearance147
        Appearance148.BackColor = System.Drawing.SystemColors.Highlight
        Appearance148.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSales.DisplayLayout.Override.ActiveRowAppearance = Appearance148
        Me.CboSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance149.BackColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.CardAreaAppearance = Appearance149
        Appearance150.BorderColor = System.Drawing.Color.Silver
        Appearance150.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSales.DisplayLayout.Override.CellAppearance = Appearance150
        Me.CboSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboSales.DisplayLayout.Override.CellPadding = 0
        Appearance151.BackColor = System.Drawing.SystemColors.Control
        Appearance151.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance151.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance151.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance151.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.GroupByRowAppearance = Appearance151
        Appearance152.TextHAlignAsString = "Left"
        Me.CboSales.DisplayLayout.Override.HeaderAppearance = Appearance152
        Me.CboSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance153.BackColor = System.Drawing.SystemColors.Window
        Appearance153.BorderColor = System.Drawing.Color.Silver
        Me.CboSales.DisplayLayout.Override.RowAppearance = Appearance153
        Me.CboSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance154.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance154
        Me.CboSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSales.Location = New System.Drawing.Point(83, 89)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.Size = New System.Drawing.Size(238, 22)
        Me.CboSales.TabIndex = 17
        '
        'TboxRef
        '
        Me.TboxRef.BackColor = System.Drawing.Color.Honeydew
        Me.TboxRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxRef.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxRef.Location = New System.Drawing.Point(135, 47)
        Me.TboxRef.Mask = "0000000000"
        Me.TboxRef.Name = "TboxRef"
        Me.TboxRef.Size = New System.Drawing.Size(100, 20)
        Me.TboxRef.TabIndex = 15
        '
        'CboCons
        '
        Appearance155.BackColor = System.Drawing.Color.Honeydew
        Me.CboCons.Appearance = Appearance155
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboCons.DisplayLayout.Appearance = Appearance156
        Me.CboCons.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCons.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance157.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance157.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance157.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.GroupByBox.Appearance = Appearance157
        Appearance158.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCons.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance158
        Me.CboCons.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance159.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance159.BackColor2 = System.Drawing.SystemColors.Control
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance159.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCons.DisplayLayout.GroupByBox.PromptAppearance = Appearance159
        Me.CboCons.DisplayLayout.MaxColScrollRegions = 1
        Me.CboCons.DisplayLayout.MaxRowScrollRegions = 1
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboCons.DisplayLayout.Override.ActiveCellAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.SystemColors.Highlight
        Appearance161.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboCons.DisplayLayout.Override.ActiveRowAppearance = Appearance161
        Me.CboCons.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboCons.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.Override.CardAreaAppearance = Appearance162
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboCons.DisplayLayout.Override.CellAppearance = Appearance163
        Me.CboCons.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboCons.DisplayLayout.Override.CellPadding = 0
        Appearance164.BackColor = System.Drawing.SystemColors.Control
        Appearance164.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance164.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance164.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.Override.GroupByRowAppearance = Appearance164
        Appearance165.TextHAlignAsString = "Left"
        Me.CboCons.DisplayLayout.Override.HeaderAppearance = Appearance165
        Me.CboCons.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboCons.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance166.BackColor = System.Drawing.SystemColors.Window
        Appearance166.BorderColor = System.Drawing.Color.Silver
        Me.CboCons.DisplayLayout.Override.RowAppearance = Appearance166
        Me.CboCons.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance167.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboCons.DisplayLayout.Override.TemplateAddRowAppearance = Appearance167
        Me.CboCons.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboCons.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboCons.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboCons.Enabled = False
        Me.CboCons.Location = New System.Drawing.Point(83, 47)
        Me.CboCons.Name = "CboCons"
        Me.CboCons.Size = New System.Drawing.Size(51, 22)
        Me.CboCons.TabIndex = 14
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(116, 6)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 11
        '
        'TboxCons
        '
        Me.TboxCons.Enabled = False
        Me.TboxCons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxCons.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxCons.Location = New System.Drawing.Point(83, 6)
        Me.TboxCons.Name = "TboxCons"
        Me.TboxCons.Size = New System.Drawing.Size(34, 20)
        Me.TboxCons.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(23, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Wilayah"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.Label6.Location = New System.Drawing.Point(655, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "hari"
        '
        'NUDLama
        '
        Me.NUDLama.BackColor = System.Drawing.Color.Honeydew
        Me.NUDLama.Location = New System.Drawing.Point(613, 55)
        Me.NUDLama.Name = "NUDLama"
        Me.NUDLama.Size = New System.Drawing.Size(40, 20)
        Me.NUDLama.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(501, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Lama Pembayaran"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(36, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Sales"
        '
        'ChkLBoxJenis
        '
        Me.ChkLBoxJenis.BackColor = System.Drawing.Color.Honeydew
        Me.ChkLBoxJenis.FormattingEnabled = True
        Me.ChkLBoxJenis.Location = New System.Drawing.Point(612, 7)
        Me.ChkLBoxJenis.Name = "ChkLBoxJenis"
        Me.ChkLBoxJenis.Size = New System.Drawing.Size(296, 49)
        Me.ChkLBoxJenis.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(497, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Jenis Pembayaran"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(9, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Pelanggan"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(503, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Keterangan"
        '
        'DTpTgl
        '
        Me.DTpTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTgl.Location = New System.Drawing.Point(217, 6)
        Me.DTpTgl.Name = "DTpTgl"
        Me.DTpTgl.Size = New System.Drawing.Size(107, 20)
        Me.DTpTgl.TabIndex = 12
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(581, 75)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(326, 20)
        Me.TBoxKet.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(26, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. Inv"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(20, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "No. Ref."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(43, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Tipe"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(40, 345)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Total Fisik + SEV"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(132, 368)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "%"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(155, 363)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(165, 20)
        Me.TextBox10.TabIndex = 38
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(80, 363)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(50, 20)
        Me.TextBox11.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(43, 367)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Disc"
        '
        'UltraTabControl1
        '
        Appearance168.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance168.BackColor2 = System.Drawing.Color.White
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraTabControl1.ActiveTabAppearance = Appearance168
        Appearance169.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance169.BackColor2 = System.Drawing.Color.White
        Appearance169.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraTabControl1.Appearance = Appearance169
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(196, 77)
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
        '_FrmInv_Toolbars_Dock_Area_Left
        '
        Me._FrmInv_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmInv_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmInv_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmInv_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmInv_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmInv_Toolbars_Dock_Area_Left.Name = "_FrmInv_Toolbars_Dock_Area_Left"
        Me._FrmInv_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmInv_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance170.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance170.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance170.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance170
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance171.Image = My.Resources.Resources.gbrnew
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance171
        ButtonTool2.SharedPropsInternal.Caption = "Baru"
        ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool2.SharedPropsInternal.ToolTipText = "Baru"
        Appearance172.Image = My.Resources.Resources.gbrsave
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance172
        ButtonTool3.SharedPropsInternal.Caption = "Simpan"
        ButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool3.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance173.Image = My.Resources.Resources.gbrdelete
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance173
        ButtonTool4.SharedPropsInternal.Caption = "Hapus"
        ButtonTool4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool4.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance174.Image = My.Resources.Resources.gbrPrint
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance174
        ButtonTool5.SharedPropsInternal.Caption = "Cetak"
        ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool5.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance175.Image = My.Resources.Resources.gbrexit
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance175
        ButtonTool6.SharedPropsInternal.Caption = "Keluar"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool6.SharedPropsInternal.ToolTipText = "Keluar"
        Appearance176.Image = My.Resources.Resources.gbrtopup
        ButtonTool12.SharedPropsInternal.AppearancesLarge.Appearance = Appearance176
        ButtonTool12.SharedPropsInternal.Caption = "Transfer Pulsa"
        ButtonTool12.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        ButtonTool12.SharedPropsInternal.ToolTipText = "Transfer Pulsa"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool12})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmInv_Toolbars_Dock_Area_Right
        '
        Me._FrmInv_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmInv_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmInv_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmInv_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmInv_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(964, 61)
        Me._FrmInv_Toolbars_Dock_Area_Right.Name = "_FrmInv_Toolbars_Dock_Area_Right"
        Me._FrmInv_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmInv_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmInv_Toolbars_Dock_Area_Top
        '
        Me._FrmInv_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmInv_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmInv_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmInv_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmInv_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmInv_Toolbars_Dock_Area_Top.Name = "_FrmInv_Toolbars_Dock_Area_Top"
        Me._FrmInv_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(964, 61)
        Me._FrmInv_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmInv_Toolbars_Dock_Area_Bottom
        '
        Me._FrmInv_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmInv_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmInv_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmInv_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmInv_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 464)
        Me._FrmInv_Toolbars_Dock_Area_Bottom.Name = "_FrmInv_Toolbars_Dock_Area_Bottom"
        Me._FrmInv_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(964, 0)
        Me._FrmInv_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'Btnedit
        '
        Me.Btnedit.BackColor = System.Drawing.Color.Transparent
        Me.Btnedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnedit.ForeColor = System.Drawing.Color.BlueViolet
        Me.Btnedit.Location = New System.Drawing.Point(550, 4)
        Me.Btnedit.Name = "Btnedit"
        Me.Btnedit.Size = New System.Drawing.Size(122, 51)
        Me.Btnedit.TabIndex = 5
        Me.Btnedit.Text = "Quick Edit"
        Me.Btnedit.UseVisualStyleBackColor = False
        '
        'BtnGT
        '
        Me.BtnGT.BackColor = System.Drawing.Color.Transparent
        Me.BtnGT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGT.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnGT.Location = New System.Drawing.Point(444, 33)
        Me.BtnGT.Name = "BtnGT"
        Me.BtnGT.Size = New System.Drawing.Size(105, 27)
        Me.BtnGT.TabIndex = 10
        Me.BtnGT.Text = "Check Grand Total"
        Me.BtnGT.UseVisualStyleBackColor = False
        '
        'BtnFaktur
        '
        Me.BtnFaktur.BackColor = System.Drawing.Color.Transparent
        Me.BtnFaktur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFaktur.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnFaktur.Location = New System.Drawing.Point(444, 2)
        Me.BtnFaktur.Name = "BtnFaktur"
        Me.BtnFaktur.Size = New System.Drawing.Size(105, 27)
        Me.BtnFaktur.TabIndex = 15
        Me.BtnFaktur.Text = "Print Faktur Pajak"
        Me.BtnFaktur.UseVisualStyleBackColor = False
        '
        'BtnExcel
        '
        Me.BtnExcel.BackColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnExcel.Location = New System.Drawing.Point(673, 2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(92, 51)
        Me.BtnExcel.TabIndex = 20
        Me.BtnExcel.Text = "Generate Invoice From Excel "
        Me.BtnExcel.UseVisualStyleBackColor = False
        '
        'BtnExcel1
        '
        Me.BtnExcel1.BackColor = System.Drawing.Color.Transparent
        Me.BtnExcel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel1.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnExcel1.Location = New System.Drawing.Point(766, 2)
        Me.BtnExcel1.Name = "BtnExcel1"
        Me.BtnExcel1.Size = New System.Drawing.Size(92, 51)
        Me.BtnExcel1.TabIndex = 25
        Me.BtnExcel1.Text = "Generate Invoice BC From Excel "
        Me.BtnExcel1.UseVisualStyleBackColor = False
        '
        'BtnBulk
        '
        Me.BtnBulk.BackColor = System.Drawing.Color.Transparent
        Me.BtnBulk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBulk.ForeColor = System.Drawing.Color.Red
        Me.BtnBulk.Location = New System.Drawing.Point(861, 3)
        Me.BtnBulk.Name = "BtnBulk"
        Me.BtnBulk.Size = New System.Drawing.Size(92, 51)
        Me.BtnBulk.TabIndex = 30
        Me.BtnBulk.Text = "Bulk Topup"
        Me.BtnBulk.UseVisualStyleBackColor = False
        '
        'FrmInv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(964, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnBulk)
        Me.Controls.Add(Me.BtnExcel1)
        Me.Controls.Add(Me.BtnExcel)
        Me.Controls.Add(Me.BtnFaktur)
        Me.Controls.Add(Me.BtnGT)
        Me.Controls.Add(Me.Btnedit)
        Me.Controls.Add(Me.FrmInv_Fill_Panel)
        Me.Controls.Add(Me._FrmInv_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmInv_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmInv_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmInv_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmInv"
        Me.Text = "Invoice (INV)"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTINV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridInvS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridInvSU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmInv_Fill_Panel.ResumeLayout(False)
        Me.FrmInv_Fill_Panel.PerformLayout()
        CType(Me.CEdtCek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtEBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtl.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CBoWilayah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPelanggan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDLama, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
