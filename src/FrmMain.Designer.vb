Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MenuUtama")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mTransaksi")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mMaster")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mPersonalia")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mPayroll")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mLaporan")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mApiSD")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mTools")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mGL")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mIsat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pof")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pos")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("podeposit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bayar")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("terima")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bukubank")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("srn")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sin")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("srnsev")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sinsev")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sinrp")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("inv")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("invr")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan41")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan42")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan43")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan44")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan51")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan52")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan531")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan532")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("penjualan54")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sinjual")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("srnsa")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("so")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("komisisev")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saar")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("about")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("userid")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("group")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("perusahaanid")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cabang")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lokasi")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("wilayah")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("region")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bank")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("nsupplier")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("npelanggan")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("npelangganprice")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("nproduk")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("nsales")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("team")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sales3")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tkode")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msev")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setorbank")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pkei")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pksppk")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pkak")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pkpromosi")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pksp")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ppmp")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ppek")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("paea")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("paea1")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("paspd")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("paspithk")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pspp")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pgaji")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("allcabang")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bagian")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("jabatan")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("sekolah")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("kalender")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualanCabang")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualanSales")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualan")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualanSEV")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualanTunaiAR")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlKomisiSev")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlPenjualanGP")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPblPembelian")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPblPembeliansev")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPblPembelianDepositV")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPblPembelianDepositSP")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPembelian1")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangPenerimaan")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapInvPersediaan")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapInventory1")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapInventory2")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangHpLrk")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangSaar")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangSetBank")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lappiutangaraging")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlRekap")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPblRekap")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlWil")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangAR")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlSalesF")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlSum")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlRekapSales")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPjlNoSeriFaktur")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lappjlslsgp")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapInvPersediaanSev")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangRekapHarian")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapPiutangRekapHarianCanvasser")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lappjlslsep")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lappjlslter")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapHutangAp")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("apisd1")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("apisd2")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("apisd3")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Transfer")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Backup")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Closing")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClosingD")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MtoolsCheckSev")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MtoolsHrgJual")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MtoolsPenjAntarCab")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PayrollPajak1")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PayrollPajak2")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MasterGL1")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MasterGL2")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MasterGL3")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MasterGL4")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GL1")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GL2")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GL3")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GL4")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GL5")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapGL21")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapGL25")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapGL31")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapGL11")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LapGL12")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lapisat1")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lapisat21")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lapisat22")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("lapisat3")
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel6 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel7 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel8 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel9 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Me.TbarMgr = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.StBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.StBarMess = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.TSBar = New System.Windows.Forms.ToolStrip()
        Me.TSLogin = New System.Windows.Forms.ToolStripButton()
        Me.TSLogout = New System.Windows.Forms.ToolStripButton()
        Me.TSCBoxBra = New System.Windows.Forms.ToolStripComboBox()
        Me.TSCBoxProduct = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tstrip0 = New System.Windows.Forms.ToolStripButton()
        Me.TStrip1 = New System.Windows.Forms.ToolStripButton()
        Me.TStrip2 = New System.Windows.Forms.ToolStripButton()
        Me.TStrip4 = New System.Windows.Forms.ToolStripButton()
        Me.TStrip3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSPhoto = New System.Windows.Forms.ToolStripButton()
        Me.TSExit = New System.Windows.Forms.ToolStripButton()
        Me.Tmr = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr2 = New System.Windows.Forms.Timer(Me.components)
        Me.TTip = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSverNm = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMScrSvr = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMJeda = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.TbarMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TSBar.SuspendLayout()
        Me.CMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TbarMgr
        '
        Me.TbarMgr.DesignerFlags = 1
        Me.TbarMgr.DockWithinContainer = Me
        Me.TbarMgr.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TbarMgr.MdiMergeable = False
        Me.TbarMgr.ShowFullMenusDelay = 500
        Me.TbarMgr.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, PopupMenuTool8, PopupMenuTool9})
        UltraToolbar1.Text = "Menu Utama"
        Me.TbarMgr.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedProps.Caption = "Transaksi"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27})
        PopupMenuTool2.SharedProps.Caption = "Master"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool60})
        PopupMenuTool3.SharedProps.Caption = "Personalia"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64})
        PopupMenuTool4.SharedProps.Caption = "Payroll"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool59, ButtonTool110, ButtonTool111})
        PopupMenuTool5.SharedProps.Caption = "Laporan"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99})
        PopupMenuTool6.SharedProps.Caption = "API SD"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool100, ButtonTool101, ButtonTool102})
        PopupMenuTool7.SharedProps.Caption = "Tools"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109})
        PopupMenuTool8.SharedProps.Caption = "General Ledger"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125})
        PopupMenuTool9.SharedProps.Caption = "Isat"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool126, ButtonTool127, ButtonTool128, ButtonTool129})
        ButtonTool1.SharedProps.Caption = "Purchase Order"
        ButtonTool2.SharedProps.Caption = "Purchase Order Electric"
        ButtonTool3.SharedProps.Caption = "Deposit Starter Pack"
        ButtonTool4.SharedProps.Caption = "Pembayaran Pembelian"
        ButtonTool5.SharedProps.Caption = "Penerimaan Penjualan"
        ButtonTool6.SharedProps.Caption = "Buku Bank"
        ButtonTool7.SharedProps.Caption = "Pemasukkan  Barang"
        ButtonTool8.SharedProps.Caption = "Pengeluaran Barang"
        ButtonTool9.SharedProps.Caption = "Pemasukkan Electric"
        ButtonTool10.SharedProps.Caption = "Mutasi Electric"
        ButtonTool11.SharedProps.Caption = "Mutasi Rp."
        ButtonTool12.SharedProps.Caption = "Invoice (INV)"
        ButtonTool13.SharedProps.Caption = "Return Penjualan"
        ButtonTool14.SharedProps.Caption = "Hitung Insentif"
        ButtonTool15.SharedProps.Caption = "Setting Insentif"
        ButtonTool16.SharedProps.Caption = "Sales Program"
        ButtonTool17.SharedProps.Caption = "PostMart"
        ButtonTool18.SharedProps.Caption = "SIS"
        ButtonTool19.SharedProps.Caption = "Hitung Komisi"
        ButtonTool20.SharedProps.Caption = "Setting Bantuan Operasional"
        ButtonTool21.SharedProps.Caption = "Setting Target Komisi"
        ButtonTool22.SharedProps.Caption = "Hitung Target"
        ButtonTool23.SharedProps.Caption = "Permintaan \ Penjualan Voucher Dan STP Harian"
        ButtonTool24.SharedProps.Caption = "Pengisian Saldo Awal"
        ButtonTool25.SharedProps.Caption = "Stock Opname"
        ButtonTool26.SharedProps.Caption = "Komisi ELECTRIC"
        ButtonTool27.SharedProps.Caption = "Saldo Awal AR"
        ButtonTool28.SharedProps.Caption = "Tentang NorneMex"
        ButtonTool29.SharedProps.Caption = "Pemakai"
        ButtonTool30.SharedProps.Caption = "Group"
        ButtonTool31.SharedProps.Caption = "Perusahaan"
        ButtonTool32.SharedProps.Caption = "Cabang"
        ButtonTool33.SharedProps.Caption = "Lokasi"
        ButtonTool34.SharedProps.Caption = "Wilayah"
        ButtonTool35.SharedProps.Caption = "Region"
        ButtonTool36.SharedProps.Caption = "Bank"
        ButtonTool37.SharedProps.Caption = "Supplier"
        ButtonTool38.SharedProps.Caption = "Pelanggan"
        ButtonTool39.SharedProps.Caption = "Product Price Plan"
        ButtonTool40.SharedProps.Caption = "Produk"
        ButtonTool41.SharedProps.Caption = "Sales"
        ButtonTool42.SharedProps.Caption = "Team Sales"
        ButtonTool43.SharedProps.Caption = "Sales Journey Plan"
        ButtonTool44.SharedProps.Caption = "Transaksi"
        ButtonTool45.SharedProps.Caption = "Sistem Elektronik Voucher"
        ButtonTool46.SharedProps.Caption = "Setoran Ke Bank"
        ButtonTool47.SharedProps.Caption = "Surat Exit Interview"
        ButtonTool48.SharedProps.Caption = "Surat Permintaan Penambahan Karyawan"
        ButtonTool49.SharedProps.Caption = "Aplikasi Kerja"
        ButtonTool50.SharedProps.Caption = "Surat Mutasi / Promosi / Demosi"
        ButtonTool51.SharedProps.Caption = "Surat Peringatan"
        ButtonTool52.SharedProps.Caption = "Hasil Penilaian Masa Percobaan"
        ButtonTool53.SharedProps.Caption = "Evaluasi Kinerja"
        ButtonTool54.SharedProps.Caption = "Absensi"
        ButtonTool55.SharedProps.Caption = "Absensi Online"
        ButtonTool56.SharedProps.Caption = "Surat Perjalanan Dinas"
        ButtonTool57.SharedProps.Caption = "Surat Permohonan Ijin Tidak Hadir Kerja"
        ButtonTool58.SharedProps.Caption = "Surat Permohonan Pinjaman \ Penundaan Pinjaman"
        ButtonTool59.SharedProps.Caption = "Gaji"
        ButtonTool60.SharedProps.Caption = "Semua Cabang"
        ButtonTool61.SharedProps.Caption = "Bagian"
        ButtonTool62.SharedProps.Caption = "Jabatan"
        ButtonTool63.SharedProps.Caption = "Sekolah"
        ButtonTool64.SharedProps.Caption = "Setting Kalender Personalia"
        ButtonTool65.SharedProps.Caption = "Laporan Penjualan Cabang"
        ButtonTool66.SharedProps.Caption = "Laporan Penjualan Sales"
        ButtonTool67.SharedProps.Caption = "Laporan Penjualan"
        ButtonTool68.SharedProps.Caption = "Laporan Penjualan Electric"
        ButtonTool69.SharedProps.Caption = "Laporan Penjualan Tunai / AR"
        ButtonTool70.SharedProps.Caption = "Laporan Komisi Electric"
        ButtonTool71.SharedProps.Caption = "Print Gross Profit"
        ButtonTool72.SharedProps.Caption = "Laporan Pembelian"
        ButtonTool73.SharedProps.Caption = "Laporan Pembelian Electric"
        ButtonTool74.SharedProps.Caption = "Deposit Voucher"
        ButtonTool75.SharedProps.Caption = "Deposit Starter Pack"
        ButtonTool76.SharedProps.Caption = "Outstanding Pembelian"
        ButtonTool77.SharedProps.Caption = "Laporan Penerimaan Uang hasil Penjualan"
        ButtonTool78.SharedProps.Caption = "Laporan Persedian Barang"
        ButtonTool79.SharedProps.Caption = "Pemasukkan Barang"
        ButtonTool80.SharedProps.Caption = "Pengeluaran Barang"
        ButtonTool81.SharedProps.Caption = "Print Harga Pokok Dan Laba ( Rugi ) Kotor"
        ButtonTool82.SharedProps.Caption = "Laporan Saldo Awal (AR) Dan AR Admin"
        ButtonTool83.SharedProps.Caption = "Laporan Setoran ke bank"
        ButtonTool84.SharedProps.Caption = "Umur Piutang (AR Aging)"
        ButtonTool85.SharedProps.Caption = "Print Rekap Penjualan"
        ButtonTool86.SharedProps.Caption = "PRINT REKAP PEMBELIAN"
        ButtonTool87.SharedProps.Caption = "Laporan Total Penjualan Per Wilayah"
        ButtonTool88.SharedProps.Caption = "LAPORAN PIUTANG DAGANG"
        ButtonTool89.SharedProps.Caption = "Summary Penjualan Sales"
        ButtonTool90.SharedProps.Caption = "Summary Penjualan"
        ButtonTool91.SharedProps.Caption = "Rekapitulasi Penjualan Dan Penerimaan Uang Harian"
        ButtonTool92.SharedProps.Caption = "Penjualan No. Seri Faktur"
        ButtonTool93.SharedProps.Caption = "Sales And GP"
        ButtonTool94.SharedProps.Caption = "Laporan Persedian Barang Electric"
        ButtonTool95.SharedProps.Caption = "Rekapitulasi Penerimaan Uang Tunai Harian"
        ButtonTool96.SharedProps.Caption = "Rekapitulasi Penjualan Harian Canvasser"
        ButtonTool97.SharedProps.Caption = "Evaluasi Performance dan RS Aktif"
        ButtonTool98.SharedProps.Caption = "Deposite Sev per Cluster"
        ButtonTool99.SharedProps.Caption = "LAPORAN HUTANG DAGANG"
        ButtonTool100.SharedProps.Caption = "Deposite Sales/SDB/Server"
        ButtonTool101.SharedProps.Caption = "Transaksi List"
        ButtonTool102.SharedProps.Caption = "Rekap Sales"
        ButtonTool103.SharedProps.Caption = "Transfer Data ke Head Office"
        ButtonTool104.SharedProps.Caption = "Backup And Restore All"
        ButtonTool105.SharedProps.Caption = "Closing Bulanan"
        ButtonTool106.SharedProps.Caption = "Closing Harian"
        ButtonTool107.SharedProps.Caption = "Check SEV PO dan Indosat"
        ButtonTool108.SharedProps.Caption = "Check Harga Jual"
        ButtonTool109.SharedProps.Caption = "Cek Penjualan Antar Cabang"
        ButtonTool110.SharedProps.Caption = "Entri Tambahan Gaji untuk Pajak"
        ButtonTool111.SharedProps.Caption = "Hitung Pph 21"
        ButtonTool112.SharedProps.Caption = "Cabang \ Proyek"
        ButtonTool113.SharedProps.Caption = "GL Rekening"
        ButtonTool114.SharedProps.Caption = "Bank GL"
        ButtonTool115.SharedProps.Caption = "Departemen"
        ButtonTool116.SharedProps.Caption = "Saldo Awal GL"
        ButtonTool117.SharedProps.Caption = "Jurnal Voucher"
        ButtonTool118.SharedProps.Caption = "Jurnal Bank"
        ButtonTool119.SharedProps.Caption = "Closing Bulanan GL"
        ButtonTool120.SharedProps.Caption = "Import Jurnal POS"
        ButtonTool121.SharedProps.Caption = "Neraca"
        ButtonTool122.SharedProps.Caption = "TRIAL BALANCE"
        ButtonTool123.SharedProps.Caption = "RUGI / LABA"
        ButtonTool124.SharedProps.Caption = "JURNAL TRANSAKSI"
        ButtonTool125.SharedProps.Caption = "BUKU BESAR"
        ButtonTool126.SharedProps.Caption = "Distribusi SP dan Voucher Fisik"
        ButtonTool127.SharedProps.Caption = "SDM"
        ButtonTool128.SharedProps.Caption = "Canvasser"
        ButtonTool129.SharedProps.Caption = "Data RS Sev Dan Server Player"
        Me.TbarMgr.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, PopupMenuTool8, PopupMenuTool9, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ButtonTool127, ButtonTool128, ButtonTool129})
        '
        '_FrmMain_Toolbars_Dock_Area_Left
        '
        Me._FrmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMain_Toolbars_Dock_Area_Left.Name = "_FrmMain_Toolbars_Dock_Area_Left"
        Me._FrmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 600)
        Me._FrmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TbarMgr
        '
        '_FrmMain_Toolbars_Dock_Area_Right
        '
        Me._FrmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMain_Toolbars_Dock_Area_Right.Name = "_FrmMain_Toolbars_Dock_Area_Right"
        Me._FrmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 600)
        Me._FrmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TbarMgr
        '
        '_FrmMain_Toolbars_Dock_Area_Top
        '
        Me._FrmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMain_Toolbars_Dock_Area_Top.Name = "_FrmMain_Toolbars_Dock_Area_Top"
        Me._FrmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1016, 25)
        Me._FrmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TbarMgr
        '
        '_FrmMain_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMain_Toolbars_Dock_Area_Bottom.Name = "_FrmMain_Toolbars_Dock_Area_Bottom"
        Me._FrmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1016, 0)
        Me._FrmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TbarMgr
        '
        'StBar
        '
        Me.StBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StBar.Name = "StBar"
        UltraStatusPanel1.Key = "pesan"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel1.ToolTipText = "Pesan"
        UltraStatusPanel2.Key = "user"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel2.ToolTipText = "Pemakai"
        UltraStatusPanel3.Key = "group"
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel3.ToolTipText = "Group"
        UltraStatusPanel4.Key = "cabang"
        UltraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel4.ToolTipText = "Cabang"
        UltraStatusPanel5.Key = "server"
        UltraStatusPanel5.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel5.ToolTipText = "Server"
        UltraStatusPanel6.Key = "database"
        UltraStatusPanel6.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel6.ToolTipText = "Database"
        UltraStatusPanel7.Key = "tanggal"
        UltraStatusPanel7.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel7.ToolTipText = "Tanggal"
        UltraStatusPanel8.Key = "komputer"
        UltraStatusPanel8.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel8.ToolTipText = "Kode Komputer"
        Me.StBar.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4, UltraStatusPanel5, UltraStatusPanel6, UltraStatusPanel7, UltraStatusPanel8})
        Me.StBar.Size = New System.Drawing.Size(1016, 23)
        Me.StBar.TabIndex = 1
        '
        'StBarMess
        '
        Me.StBarMess.ContextMenuStrip = Me.CMenu
        Me.StBarMess.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StBarMess.Name = "StBarMess"
        UltraStatusPanel9.Key = "marquee"
        UltraStatusPanel9.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel9.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Marquee
        Me.StBarMess.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel9})
        Me.StBarMess.Size = New System.Drawing.Size(1016, 23)
        Me.StBarMess.TabIndex = 2
        '
        'TSBar
        '
        Me.TSBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLogin, Me.TSLogout, Me.ToolStripSeparator1, Me.TSCBoxBra, Me.TSCBoxProduct, Me.Tstrip0, Me.TStrip1, Me.TStrip2, Me.TStrip3, Me.TStrip4, Me.TSPhoto, Me.TSExit})
        Me.TSBar.Name = "TSBar"
        Me.TSBar.TabIndex = 3
        Me.TSLogin.Name = "TSLogin"
        Me.TSLogin.Text = "Login"
        Me.TSLogin.ToolTipText = "Masuk dengan nama pemakai dan kata sandi"
        Me.TSLogout.Name = "TSLogout"
        Me.TSLogout.Text = "Logout"
        Me.TSLogout.ToolTipText = "Keluar dari sesi pemakai"
        Me.Tstrip0.Name = "Tstrip0"
        Me.Tstrip0.Text = "Ganti Kata Sandi"
        Me.Tstrip0.ToolTipText = "Ganti kata sandi pemakai"
        Me.TStrip1.Name = "TStrip1"
        Me.TStrip1.Text = "TStrip1"
        Me.TStrip1.Visible = False
        Me.TStrip2.Name = "TStrip2"
        Me.TStrip2.Text = "TStrip2"
        Me.TStrip2.Visible = False
        Me.TStrip4.Name = "TStrip4"
        Me.TStrip4.Text = "TStrip4"
        Me.TStrip4.Visible = False
        Me.TSPhoto.Name = "TSPhoto"
        Me.TSPhoto.Text = "TSPhoto"
        Me.TSPhoto.Visible = False
        Me.TSExit.Name = "TSExit"
        Me.TSExit.Text = "Keluar"
        Me.TSExit.ToolTipText = "Keluar dari program"
        Me.TStrip3.Name = "TStrip3"
        Me.TStrip3.Visible = False
        Me.TSCBoxBra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCBoxBra.Name = "TSCBoxBra"
        Me.TSCBoxBra.Size = New System.Drawing.Size(200, 25)
        Me.TSCBoxBra.ToolTipText = "Cabang"
        Me.TSCBoxProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCBoxProduct.Items.AddRange(New Object() {"Indosat", "Axis"})
        Me.TSCBoxProduct.Name = "TSCBoxProduct"
        Me.TSCBoxProduct.ToolTipText = "Produk Program"
        '
        'Tmr
        '
        Me.Tmr.Interval = 1000
        '
        'Tmr1
        '
        Me.Tmr1.Interval = 60000
        '
        'Tmr2
        '
        Me.Tmr2.Interval = 1000
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSverNm, Me.CMScrSvr, Me.CMJeda})
        Me.CMenu.Name = "CMenu"
        Me.CMSverNm.Name = "CMSverNm"
        Me.CMSverNm.Text = "Server"
        Me.CMScrSvr.Name = "CMScrSvr"
        Me.CMScrSvr.Text = "Screen Saver"
        Me.CMJeda.CheckOnClick = True
        Me.CMJeda.Name = "CMJeda"
        Me.CMJeda.Text = "Jeda"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.ContextMenuStrip = Me.CMenu
        Me.Controls.Add(Me.TSBar)
        Me.Controls.Add(Me.StBarMess)
        Me.Controls.Add(Me.StBar)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmMain_Toolbars_Dock_Area_Top)
        Me.IsMdiContainer = True
        Me.Name = "FrmMain"
        Me.Text = "NorneMex"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TbarMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TSBar.ResumeLayout(False)
        Me.TSBar.PerformLayout()
        Me.CMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
