Partial Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Hdr", -1)
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Noinv")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TglInv")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NoFaktur")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cust")
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sales")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("INV", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lokasi")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quantity")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscT")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri1")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldcolli")
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldharga")
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldqty")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("lineref")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trdate")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cust")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sales")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tipe")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("olddiscp")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("olddisct")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldnetto")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modal")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OldModal")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SEV", -1)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN2")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jam")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TopUp")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Disct")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldmsisdn1")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("olddiscp")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldtopup")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref1")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trdate")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("discjenis")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cust")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sales")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("topuptype")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldjam")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldbayar")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("harga")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SevUnit", -1)
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cust")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Msisdn2")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Noref")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trdate")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridHdr = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSINV = New System.Data.DataSet
        Me.DTINV = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn42 = New System.Data.DataColumn
        Me.DataColumn45 = New System.Data.DataColumn
        Me.DataColumn43 = New System.Data.DataColumn
        Me.DataColumn47 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DTSEV = New System.Data.DataTable
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn76 = New System.Data.DataColumn
        Me.DataColumn77 = New System.Data.DataColumn
        Me.DataColumn78 = New System.Data.DataColumn
        Me.DataColumn79 = New System.Data.DataColumn
        Me.DataColumn80 = New System.Data.DataColumn
        Me.DataColumn81 = New System.Data.DataColumn
        Me.DataColumn82 = New System.Data.DataColumn
        Me.DataColumn83 = New System.Data.DataColumn
        Me.DataColumn87 = New System.Data.DataColumn
        Me.DataColumn88 = New System.Data.DataColumn
        Me.DataColumn91 = New System.Data.DataColumn
        Me.DataColumn92 = New System.Data.DataColumn
        Me.DataColumn93 = New System.Data.DataColumn
        Me.DataColumn95 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DtHdr = New System.Data.DataTable
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DtSevUnit = New System.Data.DataTable
        Me.DataColumn44 = New System.Data.DataColumn
        Me.DataColumn46 = New System.Data.DataColumn
        Me.DataColumn48 = New System.Data.DataColumn
        Me.DataColumn49 = New System.Data.DataColumn
        Me.DataColumn50 = New System.Data.DataColumn
        Me.DataColumn51 = New System.Data.DataColumn
        Me.DataColumn52 = New System.Data.DataColumn
        Me.DataColumn53 = New System.Data.DataColumn
        Me.DataColumn54 = New System.Data.DataColumn
        Me.DataColumn55 = New System.Data.DataColumn
        Me.DataColumn56 = New System.Data.DataColumn
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridInv = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridInvS = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridInvSU = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.LblTgl2 = New System.Windows.Forms.Label
        Me.DtpTo = New System.Windows.Forms.DateTimePicker
        Me.LblTgl1 = New System.Windows.Forms.Label
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LblSales = New System.Windows.Forms.Label
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataColumn57 = New System.Data.DataColumn
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSevUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.GridInvS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.GridInvSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridHdr)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(718, 243)
        '
        'GridHdr
        '
        Me.GridHdr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHdr.DataMember = "Hdr"
        Me.GridHdr.DataSource = Me.DSINV
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridHdr.DisplayLayout.Appearance = Appearance1
        UltraGridColumn66.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance49.TextHAlignAsString = "Center"
        UltraGridColumn66.Header.Appearance = Appearance49
        UltraGridColumn66.Header.VisiblePosition = 0
        UltraGridColumn66.Width = 43
        UltraGridColumn68.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn68.CellAppearance = Appearance60
        Appearance71.TextHAlignAsString = "Center"
        UltraGridColumn68.Header.Appearance = Appearance71
        UltraGridColumn68.Header.VisiblePosition = 1
        UltraGridColumn68.Width = 65
        Appearance82.TextHAlignAsString = "Center"
        UltraGridColumn69.Header.Appearance = Appearance82
        UltraGridColumn69.Header.VisiblePosition = 2
        UltraGridColumn69.Width = 74
        Appearance93.TextHAlignAsString = "Center"
        UltraGridColumn70.Header.Appearance = Appearance93
        UltraGridColumn70.Header.VisiblePosition = 3
        UltraGridColumn70.Width = 113
        Appearance104.TextHAlignAsString = "Center"
        UltraGridColumn71.Header.Appearance = Appearance104
        UltraGridColumn71.Header.VisiblePosition = 4
        UltraGridColumn71.Width = 131
        UltraGridColumn73.Header.VisiblePosition = 5
        UltraGridColumn73.Hidden = True
        UltraGridColumn74.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance115.BackColor = System.Drawing.Color.White
        Appearance115.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn74.CellAppearance = Appearance115
        Appearance126.TextHAlignAsString = "Center"
        UltraGridColumn74.Header.Appearance = Appearance126
        UltraGridColumn74.Header.VisiblePosition = 6
        UltraGridColumn74.Width = 152
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn13.CellAppearance = Appearance2
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance13
        UltraGridColumn13.Header.VisiblePosition = 7
        UltraGridColumn13.Width = 132
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn66, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn71, UltraGridColumn73, UltraGridColumn74, UltraGridColumn13})
        Me.GridHdr.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridHdr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.GroupByBox.Appearance = Appearance24
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance35
        Me.GridHdr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.GridHdr.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHdr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHdr.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHdr.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.GridHdr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHdr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHdr.DisplayLayout.Override.CellAppearance = Appearance47
        Me.GridHdr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridHdr.DisplayLayout.Override.CellPadding = 0
        Appearance48.FontData.BoldAsString = "True"
        Me.GridHdr.DisplayLayout.Override.EditCellAppearance = Appearance48
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.BlueViolet
        Appearance51.TextHAlignAsString = "Left"
        Me.GridHdr.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.GridHdr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHdr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.GridHdr.DisplayLayout.Override.RowAppearance = Appearance52
        Me.GridHdr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHdr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.GridHdr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridHdr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridHdr.Location = New System.Drawing.Point(3, 1)
        Me.GridHdr.Name = "GridHdr"
        Me.GridHdr.Size = New System.Drawing.Size(712, 241)
        Me.GridHdr.TabIndex = 24
        '
        'DSINV
        '
        Me.DSINV.DataSetName = "DSINV"
        Me.DSINV.Tables.AddRange(New System.Data.DataTable() {Me.DTINV, Me.DTSEV, Me.DtHdr, Me.DtSevUnit})
        '
        'DTINV
        '
        Me.DTINV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn32, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn42, Me.DataColumn45, Me.DataColumn43, Me.DataColumn47, Me.DataColumn12, Me.DataColumn14, Me.DataColumn3, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn40, Me.DataColumn41})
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
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "line"
        Me.DataColumn39.DataType = GetType(Short)
        Me.DataColumn39.DefaultValue = CType(0, Short)
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "oldcolli"
        Me.DataColumn42.DefaultValue = ""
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
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "lineref"
        Me.DataColumn47.DataType = GetType(Short)
        Me.DataColumn47.DefaultValue = CType(0, Short)
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "No. Inv"
        Me.DataColumn12.ColumnName = "trno"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Tgl Inv."
        Me.DataColumn14.ColumnName = "trdate"
        Me.DataColumn14.DataType = GetType(Date)
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Customer"
        Me.DataColumn3.ColumnName = "cust"
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Sales"
        Me.DataColumn24.ColumnName = "sales"
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "tipe"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "olddiscp"
        Me.DataColumn26.DataType = GetType(Decimal)
        Me.DataColumn26.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "olddisct"
        Me.DataColumn27.DataType = GetType(Decimal)
        Me.DataColumn27.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "oldnetto"
        Me.DataColumn28.DataType = GetType(Decimal)
        Me.DataColumn28.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn40
        '
        Me.DataColumn40.Caption = "Harga Modal"
        Me.DataColumn40.ColumnName = "Modal"
        Me.DataColumn40.DataType = GetType(Decimal)
        Me.DataColumn40.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "OldModal"
        Me.DataColumn41.DataType = GetType(Decimal)
        Me.DataColumn41.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DTSEV
        '
        Me.DTSEV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn76, Me.DataColumn77, Me.DataColumn78, Me.DataColumn79, Me.DataColumn80, Me.DataColumn81, Me.DataColumn82, Me.DataColumn83, Me.DataColumn87, Me.DataColumn88, Me.DataColumn91, Me.DataColumn92, Me.DataColumn93, Me.DataColumn95, Me.DataColumn13, Me.DataColumn15, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn57})
        Me.DTSEV.TableName = "SEV"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "No"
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
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "oldmsisdn1"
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
        'DataColumn13
        '
        Me.DataColumn13.Caption = "No. Inv"
        Me.DataColumn13.ColumnName = "trno"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Tgl Inv."
        Me.DataColumn15.ColumnName = "trdate"
        Me.DataColumn15.DataType = GetType(Date)
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Jenis Disc"
        Me.DataColumn29.ColumnName = "discjenis"
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Customer"
        Me.DataColumn30.ColumnName = "cust"
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Sales"
        Me.DataColumn31.ColumnName = "sales"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "topuptype"
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "oldjam"
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "oldbayar"
        Me.DataColumn35.DataType = GetType(Decimal)
        Me.DataColumn35.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DtHdr
        '
        Me.DtHdr.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23})
        Me.DtHdr.TableName = "Hdr"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "No."
        Me.DataColumn16.ColumnName = "No"
        Me.DataColumn16.DefaultValue = ""
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "No Inv."
        Me.DataColumn17.ColumnName = "Noinv"
        Me.DataColumn17.DataType = GetType(Long)
        Me.DataColumn17.DefaultValue = CType(0, Long)
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Tgl Inv."
        Me.DataColumn18.ColumnName = "TglInv"
        Me.DataColumn18.DataType = GetType(Date)
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "No. Faktur"
        Me.DataColumn19.ColumnName = "NoFaktur"
        Me.DataColumn19.DefaultValue = ""
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Keterangan"
        Me.DataColumn20.ColumnName = "Ket"
        Me.DataColumn20.DefaultValue = ""
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "upd"
        Me.DataColumn21.DataType = GetType(Short)
        Me.DataColumn21.DefaultValue = CType(0, Short)
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Pelanggan"
        Me.DataColumn22.ColumnName = "cust"
        Me.DataColumn22.DefaultValue = ""
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Sales"
        Me.DataColumn23.ColumnName = "sales"
        Me.DataColumn23.DefaultValue = ""
        '
        'DtSevUnit
        '
        Me.DtSevUnit.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn44, Me.DataColumn46, Me.DataColumn48, Me.DataColumn49, Me.DataColumn50, Me.DataColumn51, Me.DataColumn52, Me.DataColumn53, Me.DataColumn54, Me.DataColumn55, Me.DataColumn56})
        Me.DtSevUnit.TableName = "SevUnit"
        '
        'DataColumn44
        '
        Me.DataColumn44.Caption = "No."
        Me.DataColumn44.ColumnName = "No"
        Me.DataColumn44.DataType = GetType(Integer)
        Me.DataColumn44.DefaultValue = 0
        '
        'DataColumn46
        '
        Me.DataColumn46.Caption = "No. Inv."
        Me.DataColumn46.ColumnName = "trno"
        Me.DataColumn46.DataType = GetType(Integer)
        '
        'DataColumn48
        '
        Me.DataColumn48.Caption = "Customer"
        Me.DataColumn48.ColumnName = "Cust"
        Me.DataColumn48.DefaultValue = ""
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "Sales"
        '
        'DataColumn50
        '
        Me.DataColumn50.Caption = "Ke Msisdn"
        Me.DataColumn50.ColumnName = "Msisdn2"
        Me.DataColumn50.DefaultValue = ""
        '
        'DataColumn51
        '
        Me.DataColumn51.Caption = "No. Ref"
        Me.DataColumn51.ColumnName = "Noref"
        Me.DataColumn51.DefaultValue = ""
        '
        'DataColumn52
        '
        Me.DataColumn52.Caption = "Harga Modal"
        Me.DataColumn52.ColumnName = "Harga"
        Me.DataColumn52.DataType = GetType(Decimal)
        Me.DataColumn52.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn53
        '
        Me.DataColumn53.ColumnName = "line"
        Me.DataColumn53.DataType = GetType(Short)
        '
        'DataColumn54
        '
        Me.DataColumn54.ColumnName = "upd"
        Me.DataColumn54.DataType = GetType(Short)
        Me.DataColumn54.DefaultValue = CType(0, Short)
        '
        'DataColumn55
        '
        Me.DataColumn55.Caption = "Tgl"
        Me.DataColumn55.ColumnName = "trdate"
        Me.DataColumn55.DataType = GetType(Date)
        '
        'DataColumn56
        '
        Me.DataColumn56.Caption = "Produk"
        Me.DataColumn56.ColumnName = "produk"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridInv)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(718, 243)
        '
        'GridInv
        '
        Me.GridInv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInv.DataMember = "INV"
        Me.GridInv.DataSource = Me.DSINV
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInv.DisplayLayout.Appearance = Appearance54
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance55.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance55
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Width = 34
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn5.CellAppearance = Appearance56
        Appearance57.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance57
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Width = 143
        UltraGridColumn50.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn50.CellAppearance = Appearance58
        Appearance59.TextHAlignAsString = "Center"
        UltraGridColumn50.Header.Appearance = Appearance59
        UltraGridColumn50.Header.VisiblePosition = 6
        UltraGridColumn50.Width = 50
        Appearance61.TextHAlignAsString = "Center"
        UltraGridColumn51.Header.Appearance = Appearance61
        UltraGridColumn51.Header.VisiblePosition = 8
        UltraGridColumn51.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn51.MaskInput = "{LOC} RP. n,nnn,nnn,nnn.nn"
        UltraGridColumn51.Width = 126
        Appearance62.TextHAlignAsString = "Center"
        UltraGridColumn52.Header.Appearance = Appearance62
        UltraGridColumn52.Header.VisiblePosition = 7
        UltraGridColumn52.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn52.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn52.Width = 97
        UltraGridColumn53.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance63.BackColor = System.Drawing.Color.White
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn53.CellAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Center"
        UltraGridColumn53.Header.Appearance = Appearance64
        UltraGridColumn53.Header.VisiblePosition = 9
        UltraGridColumn53.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn53.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn53.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn53.Width = 178
        Appearance65.TextHAlignAsString = "Center"
        UltraGridColumn54.Header.Appearance = Appearance65
        UltraGridColumn54.Header.VisiblePosition = 10
        UltraGridColumn54.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn54.MaskInput = "{LOC} nn.nn"
        UltraGridColumn54.Width = 55
        Appearance66.TextHAlignAsString = "Center"
        UltraGridColumn55.Header.Appearance = Appearance66
        UltraGridColumn55.Header.VisiblePosition = 11
        UltraGridColumn55.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn55.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn55.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn55.Width = 166
        UltraGridColumn56.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn56.CellAppearance = Appearance67
        Appearance68.TextHAlignAsString = "Center"
        UltraGridColumn56.Header.Appearance = Appearance68
        UltraGridColumn56.Header.VisiblePosition = 12
        UltraGridColumn56.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn56.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn56.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn56.Width = 170
        UltraGridColumn57.Header.VisiblePosition = 14
        UltraGridColumn57.Hidden = True
        UltraGridColumn58.Header.VisiblePosition = 15
        UltraGridColumn58.Hidden = True
        UltraGridColumn1.Header.VisiblePosition = 16
        UltraGridColumn1.Hidden = True
        Appearance69.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance69
        UltraGridColumn2.Header.VisiblePosition = 17
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn2.Width = 33
        UltraGridColumn59.Header.VisiblePosition = 18
        UltraGridColumn59.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 19
        UltraGridColumn18.Hidden = True
        UltraGridColumn60.Header.VisiblePosition = 20
        UltraGridColumn60.Hidden = True
        UltraGridColumn61.Header.VisiblePosition = 21
        UltraGridColumn61.Hidden = True
        UltraGridColumn62.Header.VisiblePosition = 22
        UltraGridColumn62.Hidden = True
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance70.BackColor = System.Drawing.Color.White
        Appearance70.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn6.CellAppearance = Appearance70
        Appearance72.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance72
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Width = 56
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn7.CellAppearance = Appearance73
        Appearance74.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance74
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 65
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn8.CellAppearance = Appearance75
        Appearance76.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance76
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Width = 104
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn9.CellAppearance = Appearance77
        Appearance78.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance78
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Width = 114
        UltraGridColumn10.Header.VisiblePosition = 23
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 24
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 25
        UltraGridColumn12.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 26
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 13
        UltraGridColumn15.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn15.MaskInput = "{LOC} RP. n,nnn,nnn,nnn.nn"
        UltraGridColumn15.Width = 130
        UltraGridColumn75.Header.VisiblePosition = 27
        UltraGridColumn75.Hidden = True
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn1, UltraGridColumn2, UltraGridColumn59, UltraGridColumn18, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn14, UltraGridColumn15, UltraGridColumn75})
        Me.GridInv.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GridInv.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInv.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.GroupByBox.Appearance = Appearance79
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInv.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance80
        Me.GridInv.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInv.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.GridInv.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInv.DisplayLayout.MaxRowScrollRegions = 1
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInv.DisplayLayout.Override.ActiveCellAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.Color.White
        Appearance84.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInv.DisplayLayout.Override.ActiveRowAppearance = Appearance84
        Me.GridInv.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInv.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.Override.CardAreaAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.Color.White
        Appearance86.BackColor2 = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Appearance86.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInv.DisplayLayout.Override.CellAppearance = Appearance86
        Me.GridInv.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInv.DisplayLayout.Override.CellPadding = 0
        Appearance87.FontData.BoldAsString = "True"
        Me.GridInv.DisplayLayout.Override.EditCellAppearance = Appearance87
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInv.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance89.BackColor2 = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.ForeColor = System.Drawing.Color.BlueViolet
        Appearance89.TextHAlignAsString = "Left"
        Me.GridInv.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.GridInv.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInv.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.GridInv.DisplayLayout.Override.RowAppearance = Appearance90
        Me.GridInv.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInv.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.GridInv.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInv.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInv.Location = New System.Drawing.Point(3, 2)
        Me.GridInv.Name = "GridInv"
        Me.GridInv.Size = New System.Drawing.Size(712, 241)
        Me.GridInv.TabIndex = 23
        Me.GridInv.Text = "UltraGrid1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridInvS)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(718, 243)
        '
        'GridInvS
        '
        Me.GridInvS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInvS.DataMember = "SEV"
        Me.GridInvS.DataSource = Me.DSINV
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInvS.DisplayLayout.Appearance = Appearance92
        Appearance94.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance94
        UltraGridColumn16.Header.VisiblePosition = 0
        UltraGridColumn16.Width = 39
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance95.BackColor = System.Drawing.Color.White
        Appearance95.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn17.CellAppearance = Appearance95
        Appearance96.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance96
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn17.Width = 102
        Appearance97.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance97
        UltraGridColumn19.Header.VisiblePosition = 7
        UltraGridColumn19.Width = 116
        UltraGridColumn20.Format = ""
        Appearance98.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance98
        UltraGridColumn20.Header.VisiblePosition = 8
        UltraGridColumn20.MaskInput = ""
        UltraGridColumn20.Width = 74
        Appearance99.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance99
        UltraGridColumn21.Header.VisiblePosition = 9
        UltraGridColumn21.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn21.MaskInput = "{LOC}nn:nn"
        UltraGridColumn21.Width = 71
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn22.Header.Appearance = Appearance100
        UltraGridColumn22.Header.VisiblePosition = 11
        UltraGridColumn22.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn22.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn22.Width = 140
        Appearance101.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance101
        UltraGridColumn23.Header.VisiblePosition = 12
        UltraGridColumn23.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn23.MaskInput = "{LOC} nn.nn"
        UltraGridColumn23.Width = 47
        Appearance102.TextHAlignAsString = "Center"
        UltraGridColumn24.Header.Appearance = Appearance102
        UltraGridColumn24.Header.VisiblePosition = 13
        UltraGridColumn24.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn24.MaskInput = "{LOC} RP. n,nnn,nnn,nnn.nn"
        UltraGridColumn24.Width = 130
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn25.CellAppearance = Appearance103
        Appearance105.TextHAlignAsString = "Center"
        UltraGridColumn25.Header.Appearance = Appearance105
        UltraGridColumn25.Header.VisiblePosition = 14
        UltraGridColumn25.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn25.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn25.Width = 141
        UltraGridColumn26.Header.VisiblePosition = 16
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 17
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.VisiblePosition = 15
        UltraGridColumn28.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 18
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.Header.VisiblePosition = 19
        UltraGridColumn31.Hidden = True
        Appearance106.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance106
        UltraGridColumn32.Header.VisiblePosition = 6
        UltraGridColumn32.Hidden = True
        UltraGridColumn32.Width = 118
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance107.BackColor = System.Drawing.Color.White
        Appearance107.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn33.CellAppearance = Appearance107
        Appearance108.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance108
        UltraGridColumn33.Header.VisiblePosition = 1
        UltraGridColumn33.Width = 53
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance109.BackColor = System.Drawing.Color.White
        Appearance109.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn34.CellAppearance = Appearance109
        Appearance110.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance110
        UltraGridColumn34.Header.VisiblePosition = 2
        UltraGridColumn34.Width = 67
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance111.BackColor = System.Drawing.Color.White
        Appearance111.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn35.CellAppearance = Appearance111
        Appearance112.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance112
        UltraGridColumn35.Header.VisiblePosition = 10
        UltraGridColumn35.Width = 67
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance113.BackColor = System.Drawing.Color.White
        Appearance113.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn36.CellAppearance = Appearance113
        Appearance114.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance114
        UltraGridColumn36.Header.VisiblePosition = 3
        UltraGridColumn36.Width = 110
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance116.BackColor = System.Drawing.Color.White
        Appearance116.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn37.CellAppearance = Appearance116
        Appearance117.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance117
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn38.Header.VisiblePosition = 20
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.Header.VisiblePosition = 21
        UltraGridColumn39.Hidden = True
        UltraGridColumn40.Header.VisiblePosition = 22
        UltraGridColumn40.Hidden = True
        UltraGridColumn41.Header.VisiblePosition = 23
        UltraGridColumn41.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn41.MaskInput = "{LOC} nnn.nn"
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn16, UltraGridColumn17, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41})
        Me.GridInvS.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GridInvS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInvS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance118.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.GroupByBox.Appearance = Appearance118
        Appearance119.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance119
        Me.GridInvS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance120.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance120.BackColor2 = System.Drawing.SystemColors.Control
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance120.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvS.DisplayLayout.GroupByBox.PromptAppearance = Appearance120
        Me.GridInvS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInvS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInvS.DisplayLayout.Override.ActiveCellAppearance = Appearance121
        Appearance122.BackColor = System.Drawing.Color.White
        Appearance122.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance122.FontData.BoldAsString = "True"
        Appearance122.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInvS.DisplayLayout.Override.ActiveRowAppearance = Appearance122
        Me.GridInvS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInvS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance123.BackColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.Override.CardAreaAppearance = Appearance123
        Appearance124.BackColor = System.Drawing.Color.White
        Appearance124.BackColor2 = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance124.BorderColor = System.Drawing.Color.Silver
        Appearance124.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInvS.DisplayLayout.Override.CellAppearance = Appearance124
        Me.GridInvS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInvS.DisplayLayout.Override.CellPadding = 0
        Appearance125.FontData.BoldAsString = "True"
        Me.GridInvS.DisplayLayout.Override.EditCellAppearance = Appearance125
        Appearance127.BackColor = System.Drawing.SystemColors.Control
        Appearance127.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance127.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance127.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvS.DisplayLayout.Override.GroupByRowAppearance = Appearance127
        Appearance128.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance128.BackColor2 = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance128.FontData.BoldAsString = "True"
        Appearance128.ForeColor = System.Drawing.Color.BlueViolet
        Appearance128.TextHAlignAsString = "Left"
        Me.GridInvS.DisplayLayout.Override.HeaderAppearance = Appearance128
        Me.GridInvS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInvS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Appearance129.BorderColor = System.Drawing.Color.Silver
        Me.GridInvS.DisplayLayout.Override.RowAppearance = Appearance129
        Me.GridInvS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance130.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInvS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance130
        Me.GridInvS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInvS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInvS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInvS.Location = New System.Drawing.Point(3, 2)
        Me.GridInvS.Name = "GridInvS"
        Me.GridInvS.Size = New System.Drawing.Size(713, 238)
        Me.GridInvS.TabIndex = 24
        Me.GridInvS.Text = "UltraGrid2"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GridInvSU)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(718, 243)
        '
        'GridInvSU
        '
        Me.GridInvSU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInvSU.DataMember = "SevUnit"
        Me.GridInvSU.DataSource = Me.DSINV
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInvSU.DisplayLayout.Appearance = Appearance131
        Appearance132.TextHAlignAsString = "Center"
        UltraGridColumn42.Header.Appearance = Appearance132
        UltraGridColumn42.Header.VisiblePosition = 0
        UltraGridColumn42.Width = 47
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance133.BackColor = System.Drawing.Color.White
        Appearance133.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn43.CellAppearance = Appearance133
        Appearance134.TextHAlignAsString = "Center"
        UltraGridColumn43.Header.Appearance = Appearance134
        UltraGridColumn43.Header.VisiblePosition = 1
        UltraGridColumn43.Width = 78
        UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance135.BackColor = System.Drawing.Color.White
        Appearance135.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn44.CellAppearance = Appearance135
        Appearance136.TextHAlignAsString = "Center"
        UltraGridColumn44.Header.Appearance = Appearance136
        UltraGridColumn44.Header.VisiblePosition = 3
        UltraGridColumn44.Width = 138
        UltraGridColumn45.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn45.CellAppearance = Appearance3
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn45.Header.Appearance = Appearance4
        UltraGridColumn45.Header.VisiblePosition = 4
        UltraGridColumn45.Width = 125
        UltraGridColumn46.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn46.CellAppearance = Appearance5
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn46.Header.Appearance = Appearance6
        UltraGridColumn46.Header.VisiblePosition = 5
        UltraGridColumn46.Width = 93
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn47.Header.Appearance = Appearance7
        UltraGridColumn47.Header.VisiblePosition = 7
        UltraGridColumn47.Width = 121
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn48.Header.Appearance = Appearance8
        UltraGridColumn48.Header.VisiblePosition = 8
        UltraGridColumn49.Header.VisiblePosition = 10
        UltraGridColumn49.Hidden = True
        UltraGridColumn64.Header.VisiblePosition = 9
        UltraGridColumn64.Hidden = True
        UltraGridColumn65.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn65.CellAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn65.Header.Appearance = Appearance10
        UltraGridColumn65.Header.VisiblePosition = 2
        UltraGridColumn65.Width = 70
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(224, 224, 224)
        UltraGridColumn3.CellAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance12
        UltraGridColumn3.Header.VisiblePosition = 6
        UltraGridColumn3.Width = 85
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn64, UltraGridColumn65, UltraGridColumn3})
        Me.GridInvSU.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GridInvSU.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInvSU.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvSU.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.GridInvSU.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInvSU.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.GridInvSU.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInvSU.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInvSU.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInvSU.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.GridInvSU.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInvSU.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(255, 224, 192)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInvSU.DisplayLayout.Override.CellAppearance = Appearance20
        Me.GridInvSU.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInvSU.DisplayLayout.Override.CellPadding = 0
        Appearance21.FontData.BoldAsString = "True"
        Me.GridInvSU.DisplayLayout.Override.EditCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInvSU.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(255, 255, 192)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.BlueViolet
        Appearance23.TextHAlignAsString = "Left"
        Me.GridInvSU.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GridInvSU.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInvSU.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.GridInvSU.DisplayLayout.Override.RowAppearance = Appearance25
        Me.GridInvSU.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInvSU.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.GridInvSU.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridInvSU.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridInvSU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridInvSU.Location = New System.Drawing.Point(3, 2)
        Me.GridInvSU.Name = "GridInvSU"
        Me.GridInvSU.Size = New System.Drawing.Size(713, 238)
        Me.GridInvSU.TabIndex = 25
        Me.GridInvSU.Text = "UltraGrid2"
        '
        'LblTgl2
        '
        Me.LblTgl2.AutoSize = True
        Me.LblTgl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTgl2.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblTgl2.Location = New System.Drawing.Point(163, 11)
        Me.LblTgl2.Name = "LblTgl2"
        Me.LblTgl2.Size = New System.Drawing.Size(26, 13)
        Me.LblTgl2.TabIndex = 7
        Me.LblTgl2.Text = "s/d"
        '
        'DtpTo
        '
        Me.DtpTo.CustomFormat = "MM/dd/yyyy"
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpTo.Location = New System.Drawing.Point(193, 7)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(94, 20)
        Me.DtpTo.TabIndex = 6
        '
        'LblTgl1
        '
        Me.LblTgl1.AutoSize = True
        Me.LblTgl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTgl1.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblTgl1.Location = New System.Drawing.Point(10, 11)
        Me.LblTgl1.Name = "LblTgl1"
        Me.LblTgl1.Size = New System.Drawing.Size(52, 13)
        Me.LblTgl1.TabIndex = 5
        Me.LblTgl1.Text = "Dari Tgl"
        '
        'DtpFrom
        '
        Me.DtpFrom.CustomFormat = "MM/dd/yyyy"
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpFrom.Location = New System.Drawing.Point(65, 7)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(94, 20)
        Me.DtpFrom.TabIndex = 4
        '
        'CboSales
        '
        Me.CboSales.AlwaysInEditMode = True
        Appearance27.BackColor = System.Drawing.Color.Honeydew
        Me.CboSales.Appearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSales.DisplayLayout.Appearance = Appearance28
        Me.CboSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.CboSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.CboSales.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSales.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSales.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.CboSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSales.DisplayLayout.Override.CellAppearance = Appearance36
        Me.CboSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboSales.DisplayLayout.Override.CellPadding = 0
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance38.TextHAlignAsString = "Left"
        Me.CboSales.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.CboSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.CboSales.DisplayLayout.Override.RowAppearance = Appearance39
        Me.CboSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.CboSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSales.Location = New System.Drawing.Point(331, 7)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.Size = New System.Drawing.Size(258, 22)
        Me.CboSales.TabIndex = 30
        '
        'LblSales
        '
        Me.LblSales.AutoSize = True
        Me.LblSales.BackColor = System.Drawing.Color.Transparent
        Me.LblSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSales.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblSales.Location = New System.Drawing.Point(291, 12)
        Me.LblSales.Name = "LblSales"
        Me.LblSales.Size = New System.Drawing.Size(38, 13)
        Me.LblSales.TabIndex = 31
        Me.LblSales.Text = "Sales"
        '
        'TabCtrl
        '
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance41
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance42
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Location = New System.Drawing.Point(4, 52)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(722, 269)
        Me.TabCtrl.TabIndex = 51
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Header"
        UltraTab2.Key = "2"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Fisik"
        UltraTab3.Key = "3"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Electric"
        UltraTab4.Key = "4"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Electric Unit"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(718, 243)
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.gbrsave
        Me.BtnSave.Location = New System.Drawing.Point(590, -3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(66, 58)
        Me.BtnSave.TabIndex = 52
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Image = My.Resources.Resources.gbrexit
        Me.BtnExit.Location = New System.Drawing.Point(655, -2)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(66, 58)
        Me.BtnExit.TabIndex = 53
        Me.BtnExit.UseVisualStyleBackColor = True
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.GreenYellow
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(438, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Data dikoreksi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label2.Location = New System.Drawing.Point(519, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Data dihapus"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(331, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Keterangan Warna :"
        '
        'DataColumn57
        '
        Me.DataColumn57.Caption = "Harga Modal"
        Me.DataColumn57.ColumnName = "harga"
        Me.DataColumn57.DataType = GetType(Decimal)
        Me.DataColumn57.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'FrmInvQEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.ClientSize = New System.Drawing.Size(728, 324)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.CboSales)
        Me.Controls.Add(Me.LblSales)
        Me.Controls.Add(Me.LblTgl2)
        Me.Controls.Add(Me.DtpTo)
        Me.Controls.Add(Me.LblTgl1)
        Me.Controls.Add(Me.DtpFrom)
        Me.Name = "FrmInvQEdit"
        Me.Text = "Koreksi Invoice (Data yang muncul di Fisik Dan Electric adalah penjualan Cash)"
        Me.TopMost = True
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSevUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.GridInvS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.GridInvSU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
