Partial Class FrmSales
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("History", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgll")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Level")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tglt1")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tglt2")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tim")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HP", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HP")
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
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Target", -1)
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Level")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_target")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_bobot")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_target_nota")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_bobot_nota")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_target1")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_bobot1")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_target_nota1")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_bobot_nota1")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vch_target")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vch_bobot")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vch_target_nota")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vch_bobot_nota")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SP_target")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sp_bobot")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sp_target_nota")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sp_bobot_nota")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hadir_target")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hadir_bobot")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("level1")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Unit", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jumlah")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Sales", -1)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alamat")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("hp")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Level")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Active")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode1")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ym")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prestasi")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AR")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NorekDep")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dep_unit")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AutoDep")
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
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBoxAutoDep = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TBoxTSevI = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxTSevB = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TBoxNorekGL = New System.Windows.Forms.TextBox()
        Me.CBoJenis = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBoxASls = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TBoxYM = New System.Windows.Forms.TextBox()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBoxPass = New System.Windows.Forms.TextBox()
        Me.DTPtgl1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTPtgl = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxRem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxEmail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBoxHP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBoxTlp = New System.Windows.Forms.TextBox()
        Me.TBoxalamat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnSNew = New System.Windows.Forms.Button()
        Me.CBoxLevel = New System.Windows.Forms.ComboBox()
        Me.LblUbra = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBoxkode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TreeLevel = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.BtnLNew = New System.Windows.Forms.Button()
        Me.TBoxLNama = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblLKode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdHistory = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSHistory = New System.Data.DataSet()
        Me.DTHistory = New System.Data.DataTable()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DtHP = New System.Data.DataTable()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DtTarget = New System.Data.DataTable()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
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
        Me.DataColumn32 = New System.Data.DataColumn()
        Me.DataColumn33 = New System.Data.DataColumn()
        Me.DataColumn34 = New System.Data.DataColumn()
        Me.DataColumn35 = New System.Data.DataColumn()
        Me.DataColumn36 = New System.Data.DataColumn()
        Me.DataColumn37 = New System.Data.DataColumn()
        Me.DataColumn38 = New System.Data.DataColumn()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrdHistoryHp = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TboxMK = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TboxMNS = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TboxMSP = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TboxMNV = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TboxMVF = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TboxMNM = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TboxMDM = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TboxMNE = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TboxMDE = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GrdNilai = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GrdUnit = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSSales = New System.Data.DataSet()
        Me.DTSales = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn39 = New System.Data.DataColumn()
        Me.DataColumn40 = New System.Data.DataColumn()
        Me.DataColumn41 = New System.Data.DataColumn()
        Me.DataColumn42 = New System.Data.DataColumn()
        Me.DataColumn43 = New System.Data.DataColumn()
        Me.DataColumn44 = New System.Data.DataColumn()
        Me.DataColumn45 = New System.Data.DataColumn()
        Me.DataColumn51 = New System.Data.DataColumn()
        Me.DtUnit = New System.Data.DataTable()
        Me.DataColumn46 = New System.Data.DataColumn()
        Me.DataColumn47 = New System.Data.DataColumn()
        Me.DataColumn48 = New System.Data.DataColumn()
        Me.DataColumn49 = New System.Data.DataColumn()
        Me.DataColumn50 = New System.Data.DataColumn()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TBox7d = New System.Windows.Forms.TextBox()
        Me.TBox7s = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TBox6d = New System.Windows.Forms.TextBox()
        Me.TBox6s = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TBox5d = New System.Windows.Forms.TextBox()
        Me.TBox5s = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TBox4d = New System.Windows.Forms.TextBox()
        Me.TBox4s = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TBox3d = New System.Windows.Forms.TextBox()
        Me.TBox3s = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TBox2d = New System.Windows.Forms.TextBox()
        Me.TBox2s = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TBox1d = New System.Windows.Forms.TextBox()
        Me.TBox1s = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmSales_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.GrdSales = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._FrmSales_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSales_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSales_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSales_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CBoxAktif = New System.Windows.Forms.CheckBox()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TBoxAutoDep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxTSevI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxTSevB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TreeLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.GrdHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GrdHistoryHp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TboxMK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMNV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMVF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMDM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMNE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TboxMDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdNilai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GrdUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSales_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.GrdSales, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.Label29)
        Me.Gbox1.Controls.Add(Me.Label30)
        Me.Gbox1.Controls.Add(Me.TBoxAutoDep)
        Me.Gbox1.Controls.Add(Me.Label28)
        Me.Gbox1.Controls.Add(Me.Label27)
        Me.Gbox1.Controls.Add(Me.TBoxTSevI)
        Me.Gbox1.Controls.Add(Me.TBoxTSevB)
        Me.Gbox1.Controls.Add(Me.Label24)
        Me.Gbox1.Controls.Add(Me.Label26)
        Me.Gbox1.Controls.Add(Me.Label44)
        Me.Gbox1.Controls.Add(Me.TBoxNorekGL)
        Me.Gbox1.Controls.Add(Me.CBoJenis)
        Me.Gbox1.Controls.Add(Me.Label25)
        Me.Gbox1.Controls.Add(Me.Label23)
        Me.Gbox1.Controls.Add(Me.TBoxASls)
        Me.Gbox1.Controls.Add(Me.Label22)
        Me.Gbox1.Controls.Add(Me.TBoxYM)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.TBoxPass)
        Me.Gbox1.Controls.Add(Me.DTPtgl1)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.DTPtgl)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.TBoxRem)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxEmail)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.TBoxHP)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.TBoxTlp)
        Me.Gbox1.Controls.Add(Me.TBoxalamat)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.BtnSNew)
        Me.Gbox1.Controls.Add(Me.CBoxLevel)
        Me.Gbox1.Controls.Add(Me.LblUbra)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxkode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance2
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 189)
        Me.Gbox1.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label29.Location = New System.Drawing.Point(683, 166)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "/ hari"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(441, 166)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(92, 13)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "Auto Deposit Limit"
        '
        'TBoxAutoDep
        '
        Appearance3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAutoDep.Appearance = Appearance3
        Me.TBoxAutoDep.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAutoDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxAutoDep.Location = New System.Drawing.Point(557, 162)
        Me.TBoxAutoDep.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn"
        Me.TBoxAutoDep.Name = "TBoxAutoDep"
        Me.TBoxAutoDep.Size = New System.Drawing.Size(123, 20)
        Me.TBoxAutoDep.TabIndex = 114
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label28.Location = New System.Drawing.Point(683, 144)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 13)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "/ bulan"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(441, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(105, 13)
        Me.Label27.TabIndex = 110
        Me.Label27.Text = "Target SEV (Insentif)"
        '
        'TBoxTSevI
        '
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTSevI.Appearance = Appearance4
        Me.TBoxTSevI.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTSevI.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTSevI.Location = New System.Drawing.Point(557, 140)
        Me.TBoxTSevI.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn"
        Me.TBoxTSevI.Name = "TBoxTSevI"
        Me.TBoxTSevI.Size = New System.Drawing.Size(123, 20)
        Me.TBoxTSevI.TabIndex = 111
        '
        'TBoxTSevB
        '
        Appearance5.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTSevB.Appearance = Appearance5
        Me.TBoxTSevB.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTSevB.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTSevB.Location = New System.Drawing.Point(557, 118)
        Me.TBoxTSevB.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn"
        Me.TBoxTSevB.Name = "TBoxTSevB"
        Me.TBoxTSevB.Size = New System.Drawing.Size(123, 20)
        Me.TBoxTSevB.TabIndex = 107
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(444, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(111, 13)
        Me.Label24.TabIndex = 108
        Me.Label24.Text = "Target SEV (Bantuan)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label26.Location = New System.Drawing.Point(682, 122)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 13)
        Me.Label26.TabIndex = 109
        Me.Label26.Text = "/ bulan"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label44.Location = New System.Drawing.Point(207, 143)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(97, 13)
        Me.Label44.TabIndex = 106
        Me.Label44.Text = "No Rek Deposit"
        '
        'TBoxNorekGL
        '
        Me.TBoxNorekGL.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNorekGL.Location = New System.Drawing.Point(306, 138)
        Me.TBoxNorekGL.MaxLength = 20
        Me.TBoxNorekGL.Name = "TBoxNorekGL"
        Me.TBoxNorekGL.Size = New System.Drawing.Size(135, 20)
        Me.TBoxNorekGL.TabIndex = 105
        '
        'CBoJenis
        '
        Me.CBoJenis.BackColor = System.Drawing.Color.Honeydew
        Me.CBoJenis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoJenis.FormattingEnabled = True
        Me.CBoJenis.Items.AddRange(New Object() {"Sales", "SDB", "Server", "Sales Counter", "Operator"})
        Me.CBoJenis.Location = New System.Drawing.Point(491, 34)
        Me.CBoJenis.Name = "CBoJenis"
        Me.CBoJenis.Size = New System.Drawing.Size(74, 21)
        Me.CBoJenis.TabIndex = 104
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label25.Location = New System.Drawing.Point(448, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "Jenis"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label23.Location = New System.Drawing.Point(448, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(144, 30)
        Me.Label23.TabIndex = 100
        Me.Label23.Text = "Ambil alih sementara sales (input kode sales)"
        '
        'TBoxASls
        '
        Me.TBoxASls.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxASls.Location = New System.Drawing.Point(598, 86)
        Me.TBoxASls.Name = "TBoxASls"
        Me.TBoxASls.Size = New System.Drawing.Size(124, 20)
        Me.TBoxASls.TabIndex = 99
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(447, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Jabber ID"
        '
        'TBoxYM
        '
        Me.TBoxYM.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxYM.Location = New System.Drawing.Point(557, 63)
        Me.TBoxYM.Name = "TBoxYM"
        Me.TBoxYM.Size = New System.Drawing.Size(165, 20)
        Me.TBoxYM.TabIndex = 97
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(646, 37)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 96
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(599, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 95
        Me.Label8.Text = "N I K "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(268, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Password"
        '
        'TBoxPass
        '
        Me.TBoxPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPass.Location = New System.Drawing.Point(333, 35)
        Me.TBoxPass.MaxLength = 20
        Me.TBoxPass.Name = "TBoxPass"
        Me.TBoxPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPass.Size = New System.Drawing.Size(108, 20)
        Me.TBoxPass.TabIndex = 93
        '
        'DTPtgl1
        '
        Me.DTPtgl1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPtgl1.Location = New System.Drawing.Point(652, 13)
        Me.DTPtgl1.Name = "DTPtgl1"
        Me.DTPtgl1.Size = New System.Drawing.Size(95, 20)
        Me.DTPtgl1.TabIndex = 92
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(565, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Tgl Naik Level"
        '
        'DTPtgl
        '
        Me.DTPtgl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPtgl.Location = New System.Drawing.Point(343, 13)
        Me.DTPtgl.Name = "DTPtgl"
        Me.DTPtgl.Size = New System.Drawing.Size(98, 20)
        Me.DTPtgl.TabIndex = 88
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(267, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Tgl Gabung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(21, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "Remarks"
        '
        'TBoxRem
        '
        Me.TBoxRem.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRem.Location = New System.Drawing.Point(89, 159)
        Me.TBoxRem.Name = "TBoxRem"
        Me.TBoxRem.Size = New System.Drawing.Size(215, 20)
        Me.TBoxRem.TabIndex = 85
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(40, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "Email"
        '
        'TBoxEmail
        '
        Me.TBoxEmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxEmail.Location = New System.Drawing.Point(89, 138)
        Me.TBoxEmail.Name = "TBoxEmail"
        Me.TBoxEmail.Size = New System.Drawing.Size(116, 20)
        Me.TBoxEmail.TabIndex = 83
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(267, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "HP"
        '
        'TBoxHP
        '
        Me.TBoxHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxHP.Location = New System.Drawing.Point(297, 117)
        Me.TBoxHP.Name = "TBoxHP"
        Me.TBoxHP.Size = New System.Drawing.Size(144, 20)
        Me.TBoxHP.TabIndex = 81
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(24, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "Telepon"
        '
        'TBoxTlp
        '
        Me.TBoxTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTlp.Location = New System.Drawing.Point(89, 117)
        Me.TBoxTlp.Name = "TBoxTlp"
        Me.TBoxTlp.Size = New System.Drawing.Size(116, 20)
        Me.TBoxTlp.TabIndex = 79
        '
        'TBoxalamat
        '
        Me.TBoxalamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxalamat.Location = New System.Drawing.Point(89, 56)
        Me.TBoxalamat.Multiline = True
        Me.TBoxalamat.Name = "TBoxalamat"
        Me.TBoxalamat.Size = New System.Drawing.Size(352, 60)
        Me.TBoxalamat.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(32, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Alamat"
        '
        'BtnSNew
        '
        Me.BtnSNew.Enabled = False
        Me.BtnSNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSNew.Location = New System.Drawing.Point(151, 10)
        Me.BtnSNew.Name = "BtnSNew"
        Me.BtnSNew.Size = New System.Drawing.Size(112, 23)
        Me.BtnSNew.TabIndex = 76
        Me.BtnSNew.Text = "Tambah Sales Baru"
        Me.BtnSNew.UseVisualStyleBackColor = True
        '
        'CBoxLevel
        '
        Me.CBoxLevel.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxLevel.FormattingEnabled = True
        Me.CBoxLevel.Location = New System.Drawing.Point(491, 12)
        Me.CBoxLevel.Name = "CBoxLevel"
        Me.CBoxLevel.Size = New System.Drawing.Size(74, 21)
        Me.CBoxLevel.TabIndex = 67
        '
        'LblUbra
        '
        Me.LblUbra.AutoSize = True
        Me.LblUbra.BackColor = System.Drawing.Color.Transparent
        Me.LblUbra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUbra.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblUbra.Location = New System.Drawing.Point(448, 16)
        Me.LblUbra.Name = "LblUbra"
        Me.LblUbra.Size = New System.Drawing.Size(38, 13)
        Me.LblUbra.TabIndex = 66
        Me.LblUbra.Text = "Level"
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(89, 35)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(174, 20)
        Me.TBoxNama.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(3, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Sales"
        '
        'TBoxkode
        '
        Me.TBoxkode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxkode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxkode.Location = New System.Drawing.Point(89, 13)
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
        Me.Label1.Location = New System.Drawing.Point(5, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Sales"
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
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.Orange
        Appearance6.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance6
        Me.UltraGroupBox1.Controls.Add(Me.TreeLevel)
        Me.UltraGroupBox1.Controls.Add(Me.BtnLNew)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxLNama)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKode)
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance7
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox1.TabIndex = 7
        '
        'TreeLevel
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeLevel.Appearance = Appearance8
        Me.TreeLevel.Location = New System.Drawing.Point(6, 7)
        Me.TreeLevel.Name = "TreeLevel"
        Me.TreeLevel.Size = New System.Drawing.Size(254, 179)
        Me.TreeLevel.TabIndex = 77
        '
        'BtnLNew
        '
        Me.BtnLNew.Enabled = False
        Me.BtnLNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnLNew.Location = New System.Drawing.Point(359, 5)
        Me.BtnLNew.Name = "BtnLNew"
        Me.BtnLNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnLNew.TabIndex = 76
        Me.BtnLNew.Text = "Tambah Level Baru"
        Me.BtnLNew.UseVisualStyleBackColor = True
        '
        'TBoxLNama
        '
        Me.TBoxLNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxLNama.Location = New System.Drawing.Point(358, 30)
        Me.TBoxLNama.Name = "TBoxLNama"
        Me.TBoxLNama.Size = New System.Drawing.Size(226, 20)
        Me.TBoxLNama.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(266, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Nama Level"
        '
        'LblLKode
        '
        Me.LblLKode.AutoSize = True
        Me.LblLKode.BackColor = System.Drawing.Color.Transparent
        Me.LblLKode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblLKode.Location = New System.Drawing.Point(266, 10)
        Me.LblLKode.Name = "LblLKode"
        Me.LblLKode.Size = New System.Drawing.Size(71, 13)
        Me.LblLKode.TabIndex = 1
        Me.LblLKode.Text = "Kode Level"
        Me.LblLKode.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.GrdHistory)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(754, 195)
        '
        'GrdHistory
        '
        Me.GrdHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdHistory.DataSource = Me.DSHistory
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdHistory.DisplayLayout.Appearance = Appearance9
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance10
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 54
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance11
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 163
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance12
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 229
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.GrdHistory.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdHistory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistory.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistory.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.GrdHistory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistory.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.GrdHistory.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdHistory.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdHistory.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance17.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance17.BorderColor = System.Drawing.Color.Blue
        Appearance17.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdHistory.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.GrdHistory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdHistory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.GrdHistory.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdHistory.DisplayLayout.Override.CellAppearance = Appearance19
        Me.GrdHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdHistory.DisplayLayout.Override.CellPadding = 0
        Appearance20.FontData.BoldAsString = "True"
        Me.GrdHistory.DisplayLayout.Override.EditCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistory.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Appearance22.TextHAlignAsString = "Left"
        Me.GrdHistory.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.GrdHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GrdHistory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.GrdHistory.DisplayLayout.Override.RowAppearance = Appearance23
        Me.GrdHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdHistory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.GrdHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdHistory.Location = New System.Drawing.Point(3, 2)
        Me.GrdHistory.Name = "GrdHistory"
        Me.GrdHistory.Size = New System.Drawing.Size(749, 191)
        Me.GrdHistory.TabIndex = 16
        '
        'DSHistory
        '
        Me.DSHistory.DataSetName = "DSHistory"
        Me.DSHistory.Tables.AddRange(New System.Data.DataTable() {Me.DTHistory, Me.DtHP, Me.DtTarget})
        '
        'DTHistory
        '
        Me.DTHistory.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.DTHistory.TableName = "History"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "No"
        Me.DataColumn8.ColumnName = "no"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Tgl Naik Level"
        Me.DataColumn10.ColumnName = "tgll"
        Me.DataColumn10.DataType = GetType(Date)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Level"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Tgl Masuk Tim"
        Me.DataColumn12.ColumnName = "tglt1"
        Me.DataColumn12.DataType = GetType(Date)
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Tgl Keluar Tim "
        Me.DataColumn13.ColumnName = "tglt2"
        Me.DataColumn13.DataType = GetType(Date)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Tim"
        '
        'DtHP
        '
        Me.DtHP.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn15, Me.DataColumn16, Me.DataColumn17})
        Me.DtHP.TableName = "HP"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "No."
        Me.DataColumn15.ColumnName = "No"
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Tgl Ganti"
        Me.DataColumn16.ColumnName = "Tgl"
        Me.DataColumn16.DataType = GetType(Date)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "No. HP "
        Me.DataColumn17.ColumnName = "HP"
        '
        'DtTarget
        '
        Me.DtTarget.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38})
        Me.DtTarget.TableName = "Target"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Level"
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Target Deposit Elektrik"
        Me.DataColumn19.ColumnName = "Dep_target"
        Me.DataColumn19.DataType = GetType(Integer)
        Me.DataColumn19.DefaultValue = 0
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Bobot Deposit Elektrik"
        Me.DataColumn20.ColumnName = "Dep_bobot"
        Me.DataColumn20.DataType = GetType(Decimal)
        Me.DataColumn20.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Target Nota Elektrik"
        Me.DataColumn21.ColumnName = "Dep_target_nota"
        Me.DataColumn21.DataType = GetType(Integer)
        Me.DataColumn21.DefaultValue = 0
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Bobot Nota Elektrik"
        Me.DataColumn22.ColumnName = "Dep_bobot_nota"
        Me.DataColumn22.DataType = GetType(Decimal)
        Me.DataColumn22.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Target Deposit Multi"
        Me.DataColumn23.ColumnName = "Dep_target1"
        Me.DataColumn23.DataType = GetType(Integer)
        Me.DataColumn23.DefaultValue = 0
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Bobot Deposit Multi"
        Me.DataColumn24.ColumnName = "Dep_bobot1"
        Me.DataColumn24.DataType = GetType(Decimal)
        Me.DataColumn24.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Target Nota Multi"
        Me.DataColumn25.ColumnName = "Dep_target_nota1"
        Me.DataColumn25.DataType = GetType(Integer)
        Me.DataColumn25.DefaultValue = 0
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Bobot Nota Multi"
        Me.DataColumn26.ColumnName = "Dep_bobot_nota1"
        Me.DataColumn26.DataType = GetType(Decimal)
        Me.DataColumn26.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Target Voucher"
        Me.DataColumn27.ColumnName = "Vch_target"
        Me.DataColumn27.DataType = GetType(Integer)
        Me.DataColumn27.DefaultValue = 0
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Bobot Voucher"
        Me.DataColumn28.ColumnName = "Vch_bobot"
        Me.DataColumn28.DataType = GetType(Decimal)
        Me.DataColumn28.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Target Nota Voucher"
        Me.DataColumn29.ColumnName = "Vch_target_nota"
        Me.DataColumn29.DataType = GetType(Integer)
        Me.DataColumn29.DefaultValue = 0
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Bobot Nota Voucher"
        Me.DataColumn30.ColumnName = "Vch_bobot_nota"
        Me.DataColumn30.DataType = GetType(Decimal)
        Me.DataColumn30.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Target SP"
        Me.DataColumn31.ColumnName = "SP_target"
        Me.DataColumn31.DataType = GetType(Integer)
        Me.DataColumn31.DefaultValue = 0
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Bobot SP"
        Me.DataColumn32.ColumnName = "Sp_bobot"
        Me.DataColumn32.DataType = GetType(Decimal)
        Me.DataColumn32.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Target Nota SP"
        Me.DataColumn33.ColumnName = "Sp_target_nota"
        Me.DataColumn33.DataType = GetType(Integer)
        Me.DataColumn33.DefaultValue = 0
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Bobot Nota SP"
        Me.DataColumn34.ColumnName = "sp_bobot_nota"
        Me.DataColumn34.DataType = GetType(Decimal)
        Me.DataColumn34.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn35
        '
        Me.DataColumn35.Caption = "Target Kehadiran"
        Me.DataColumn35.ColumnName = "Hadir_target"
        Me.DataColumn35.DataType = GetType(Integer)
        Me.DataColumn35.DefaultValue = 0
        '
        'DataColumn36
        '
        Me.DataColumn36.Caption = "Bobot Kehadiran"
        Me.DataColumn36.ColumnName = "Hadir_bobot"
        Me.DataColumn36.DataType = GetType(Decimal)
        Me.DataColumn36.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "upd"
        Me.DataColumn37.DataType = GetType(Short)
        Me.DataColumn37.DefaultValue = CType(0, Short)
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "level1"
        Me.DataColumn38.DataType = GetType(Integer)
        Me.DataColumn38.DefaultValue = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GrdHistoryHp)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(754, 195)
        '
        'GrdHistoryHp
        '
        Me.GrdHistoryHp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdHistoryHp.DataMember = "HP"
        Me.GrdHistoryHp.DataSource = Me.DSHistory
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdHistoryHp.DisplayLayout.Appearance = Appearance25
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance26
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.Width = 43
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance27
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.Width = 71
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance28
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.Width = 159
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.GrdHistoryHp.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdHistoryHp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdHistoryHp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdHistoryHp.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.GrdHistoryHp.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdHistoryHp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdHistoryHp.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance33.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.Blue
        Appearance33.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdHistoryHp.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.GrdHistoryHp.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GrdHistoryHp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHistoryHp.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdHistoryHp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdHistoryHp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance35.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdHistoryHp.DisplayLayout.Override.CellAppearance = Appearance35
        Me.GrdHistoryHp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdHistoryHp.DisplayLayout.Override.CellPadding = 0
        Appearance36.FontData.BoldAsString = "True"
        Me.GrdHistoryHp.DisplayLayout.Override.EditCellAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdHistoryHp.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.ForeColor = System.Drawing.Color.BlueViolet
        Appearance38.TextHAlignAsString = "Left"
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GrdHistoryHp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.GrdHistoryHp.DisplayLayout.Override.RowAppearance = Appearance39
        Me.GrdHistoryHp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdHistoryHp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.GrdHistoryHp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdHistoryHp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdHistoryHp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdHistoryHp.Location = New System.Drawing.Point(3, 2)
        Me.GrdHistoryHp.Name = "GrdHistoryHp"
        Me.GrdHistoryHp.Size = New System.Drawing.Size(749, 191)
        Me.GrdHistoryHp.TabIndex = 17
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl4.Controls.Add(Me.GrdNilai)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(754, 195)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TboxMK)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TboxMNS)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TboxMSP)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TboxMNV)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TboxMVF)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TboxMNM)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TboxMDM)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TboxMNE)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TboxMDE)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.ForeColor = System.Drawing.Color.SlateBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 58)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Max Bobot"
        '
        'TboxMK
        '
        Appearance41.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMK.Appearance = Appearance41
        Me.TboxMK.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMK.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMK.Location = New System.Drawing.Point(677, 10)
        Me.TboxMK.MaskInput = "{LOC} nnn.nn"
        Me.TboxMK.Name = "TboxMK"
        Me.TboxMK.Size = New System.Drawing.Size(47, 20)
        Me.TboxMK.TabIndex = 42
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label21.Location = New System.Drawing.Point(620, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Kehadiran"
        '
        'TboxMNS
        '
        Appearance42.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNS.Appearance = Appearance42
        Me.TboxMNS.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMNS.Location = New System.Drawing.Point(542, 33)
        Me.TboxMNS.MaskInput = "{LOC} nnn.nn"
        Me.TboxMNS.Name = "TboxMNS"
        Me.TboxMNS.Size = New System.Drawing.Size(47, 20)
        Me.TboxMNS.TabIndex = 40
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label16.Location = New System.Drawing.Point(491, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Nota SP"
        '
        'TboxMSP
        '
        Appearance43.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMSP.Appearance = Appearance43
        Me.TboxMSP.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMSP.Location = New System.Drawing.Point(542, 11)
        Me.TboxMSP.MaskInput = "{LOC} nnn.nn"
        Me.TboxMSP.Name = "TboxMSP"
        Me.TboxMSP.Size = New System.Drawing.Size(47, 20)
        Me.TboxMSP.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label17.Location = New System.Drawing.Point(517, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "SP"
        '
        'TboxMNV
        '
        Appearance44.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNV.Appearance = Appearance44
        Me.TboxMNV.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNV.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMNV.Location = New System.Drawing.Point(422, 32)
        Me.TboxMNV.MaskInput = "{LOC} nnn.nn"
        Me.TboxMNV.Name = "TboxMNV"
        Me.TboxMNV.Size = New System.Drawing.Size(47, 20)
        Me.TboxMNV.TabIndex = 36
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label19.Location = New System.Drawing.Point(347, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Nota Voucher"
        '
        'TboxMVF
        '
        Appearance45.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMVF.Appearance = Appearance45
        Me.TboxMVF.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMVF.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMVF.Location = New System.Drawing.Point(422, 10)
        Me.TboxMVF.MaskInput = "{LOC} nnn.nn"
        Me.TboxMVF.Name = "TboxMVF"
        Me.TboxMVF.Size = New System.Drawing.Size(47, 20)
        Me.TboxMVF.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label20.Location = New System.Drawing.Point(348, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Voucher Fisik"
        '
        'TboxMNM
        '
        Appearance46.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNM.Appearance = Appearance46
        Me.TboxMNM.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMNM.Location = New System.Drawing.Point(250, 32)
        Me.TboxMNM.MaskInput = "{LOC} nnn.nn"
        Me.TboxMNM.Name = "TboxMNM"
        Me.TboxMNM.Size = New System.Drawing.Size(47, 20)
        Me.TboxMNM.TabIndex = 32
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label15.Location = New System.Drawing.Point(194, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Nota Multi"
        '
        'TboxMDM
        '
        Appearance47.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMDM.Appearance = Appearance47
        Me.TboxMDM.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMDM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMDM.Location = New System.Drawing.Point(250, 10)
        Me.TboxMDM.MaskInput = "{LOC} nnn.nn"
        Me.TboxMDM.Name = "TboxMDM"
        Me.TboxMDM.Size = New System.Drawing.Size(47, 20)
        Me.TboxMDM.TabIndex = 30
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label14.Location = New System.Drawing.Point(181, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Deposit Multi"
        '
        'TboxMNE
        '
        Appearance48.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNE.Appearance = Appearance48
        Me.TboxMNE.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMNE.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMNE.Location = New System.Drawing.Point(104, 33)
        Me.TboxMNE.MaskInput = "{LOC} nnn.nn"
        Me.TboxMNE.Name = "TboxMNE"
        Me.TboxMNE.Size = New System.Drawing.Size(47, 20)
        Me.TboxMNE.TabIndex = 28
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label13.Location = New System.Drawing.Point(34, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Nota Elektrik"
        '
        'TboxMDE
        '
        Appearance49.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMDE.Appearance = Appearance49
        Me.TboxMDE.BackColor = System.Drawing.Color.Honeydew
        Me.TboxMDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxMDE.Location = New System.Drawing.Point(104, 11)
        Me.TboxMDE.MaskInput = "{LOC} nnn.nn"
        Me.TboxMDE.Name = "TboxMDE"
        Me.TboxMDE.Size = New System.Drawing.Size(47, 20)
        Me.TboxMDE.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label9.Location = New System.Drawing.Point(23, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Deposit Elektrik"
        '
        'GrdNilai
        '
        Me.GrdNilai.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdNilai.DataMember = "Target"
        Me.GrdNilai.DataSource = Me.DSHistory
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdNilai.DisplayLayout.Appearance = Appearance50
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance51.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance51
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.Width = 93
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn11.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn"
        UltraGridColumn11.Width = 130
        UltraGridColumn12.Header.VisiblePosition = 2
        UltraGridColumn12.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn12.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn12.Width = 128
        UltraGridColumn13.Header.VisiblePosition = 3
        UltraGridColumn13.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn13.MaskInput = "{LOC} n,nnn"
        UltraGridColumn13.Width = 113
        UltraGridColumn14.Header.VisiblePosition = 4
        UltraGridColumn14.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn14.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn14.Width = 112
        UltraGridColumn15.Header.VisiblePosition = 5
        UltraGridColumn15.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn15.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn"
        UltraGridColumn15.Width = 120
        UltraGridColumn16.Header.VisiblePosition = 6
        UltraGridColumn16.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn16.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn16.Width = 117
        UltraGridColumn17.Header.VisiblePosition = 7
        UltraGridColumn17.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn17.MaskInput = "{LOC} n,nnn"
        UltraGridColumn17.Width = 104
        UltraGridColumn18.Header.VisiblePosition = 8
        UltraGridColumn18.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn18.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn18.Width = 103
        UltraGridColumn19.Header.VisiblePosition = 9
        UltraGridColumn19.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn19.MaskInput = "{LOC} nnn,nnn"
        UltraGridColumn19.Width = 92
        UltraGridColumn20.Header.VisiblePosition = 10
        UltraGridColumn20.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn20.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn20.Width = 89
        UltraGridColumn21.Header.VisiblePosition = 11
        UltraGridColumn21.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn21.MaskInput = "{LOC} n,nnn"
        UltraGridColumn21.Width = 122
        UltraGridColumn22.Header.VisiblePosition = 12
        UltraGridColumn22.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn22.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn22.Width = 120
        UltraGridColumn23.Header.VisiblePosition = 13
        UltraGridColumn23.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn23.MaskInput = "{LOC} nnn,nnn"
        UltraGridColumn23.Width = 68
        UltraGridColumn24.Header.VisiblePosition = 14
        UltraGridColumn24.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn24.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn24.Width = 61
        UltraGridColumn25.Header.VisiblePosition = 15
        UltraGridColumn25.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn25.MaskInput = "{LOC} n,nnn"
        UltraGridColumn25.Width = 93
        UltraGridColumn26.Header.VisiblePosition = 16
        UltraGridColumn26.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn26.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn26.Width = 87
        UltraGridColumn27.Header.VisiblePosition = 17
        UltraGridColumn27.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn27.MaskInput = "{LOC} nnn"
        UltraGridColumn27.Width = 103
        UltraGridColumn28.Header.VisiblePosition = 18
        UltraGridColumn28.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn28.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn28.Width = 101
        UltraGridColumn29.Header.VisiblePosition = 19
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 20
        UltraGridColumn30.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30})
        Me.GrdNilai.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdNilai.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdNilai.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdNilai.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdNilai.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.GrdNilai.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdNilai.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.GrdNilai.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdNilai.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdNilai.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance56.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance56.BorderColor = System.Drawing.Color.Blue
        Appearance56.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdNilai.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.GrdNilai.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GrdNilai.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdNilai.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Me.GrdNilai.DisplayLayout.Override.CardAreaAppearance = Appearance57
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance58.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdNilai.DisplayLayout.Override.CellAppearance = Appearance58
        Me.GrdNilai.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdNilai.DisplayLayout.Override.CellPadding = 0
        Appearance59.FontData.BoldAsString = "True"
        Me.GrdNilai.DisplayLayout.Override.EditCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdNilai.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance61.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.BlueViolet
        Appearance61.TextHAlignAsString = "Left"
        Me.GrdNilai.DisplayLayout.Override.HeaderAppearance = Appearance61
        Me.GrdNilai.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GrdNilai.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.GrdNilai.DisplayLayout.Override.RowAppearance = Appearance62
        Me.GrdNilai.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdNilai.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.GrdNilai.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdNilai.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdNilai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdNilai.Location = New System.Drawing.Point(5, 62)
        Me.GrdNilai.Name = "GrdNilai"
        Me.GrdNilai.Size = New System.Drawing.Size(749, 130)
        Me.GrdNilai.TabIndex = 17
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(754, 195)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.Orange
        Appearance64.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance64
        Me.UltraGroupBox2.Controls.Add(Me.GrdUnit)
        Appearance65.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance65
        Me.UltraGroupBox2.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(745, 189)
        Me.UltraGroupBox2.TabIndex = 8
        '
        'GrdUnit
        '
        Me.GrdUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdUnit.DataMember = "Unit"
        Me.GrdUnit.DataSource = Me.DSSales
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdUnit.DisplayLayout.Appearance = Appearance66
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Width = 47
        UltraGridColumn32.Header.VisiblePosition = 1
        UltraGridColumn33.Header.VisiblePosition = 2
        UltraGridColumn33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn33.MaskInput = "{LOC}n,nnn,nnn,nnn"
        UltraGridColumn33.Width = 103
        UltraGridColumn34.Header.VisiblePosition = 3
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 4
        UltraGridColumn35.Hidden = True
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35})
        Me.GrdUnit.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GrdUnit.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdUnit.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.GroupByBox.Appearance = Appearance67
        Appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnit.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance68
        Me.GrdUnit.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance69.BackColor2 = System.Drawing.SystemColors.Control
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdUnit.DisplayLayout.GroupByBox.PromptAppearance = Appearance69
        Me.GrdUnit.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdUnit.DisplayLayout.MaxRowScrollRegions = 1
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdUnit.DisplayLayout.Override.ActiveCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.Color.White
        Appearance71.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance71.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance71.BorderColor = System.Drawing.Color.Blue
        Appearance71.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdUnit.DisplayLayout.Override.ActiveRowAppearance = Appearance71
        Me.GrdUnit.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdUnit.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.Override.CardAreaAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance73.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Appearance73.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdUnit.DisplayLayout.Override.CellAppearance = Appearance73
        Me.GrdUnit.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdUnit.DisplayLayout.Override.CellPadding = 0
        Appearance74.FontData.BoldAsString = "True"
        Me.GrdUnit.DisplayLayout.Override.EditCellAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdUnit.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance76.FontData.BoldAsString = "True"
        Appearance76.ForeColor = System.Drawing.Color.BlueViolet
        Appearance76.TextHAlignAsString = "Center"
        Me.GrdUnit.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.GrdUnit.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GrdUnit.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.GrdUnit.DisplayLayout.Override.RowAppearance = Appearance77
        Me.GrdUnit.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdUnit.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.GrdUnit.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdUnit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdUnit.Location = New System.Drawing.Point(5, 8)
        Me.GrdUnit.Name = "GrdUnit"
        Me.GrdUnit.Size = New System.Drawing.Size(280, 181)
        Me.GrdUnit.TabIndex = 78
        '
        'DSSales
        '
        Me.DSSales.DataSetName = "DSSales"
        Me.DSSales.Tables.AddRange(New System.Data.DataTable() {Me.DTSales, Me.DtUnit})
        '
        'DTSales
        '
        Me.DTSales.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn9, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn44, Me.DataColumn45, Me.DataColumn51})
        Me.DTSales.TableName = "Sales"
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
        Me.DataColumn3.Caption = "Nama Sales"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Alamat"
        Me.DataColumn4.ColumnName = "alamat"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Hp"
        Me.DataColumn5.ColumnName = "hp"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Level"
        Me.DataColumn6.ColumnName = "Level"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Tgl Gabung"
        Me.DataColumn7.ColumnName = "tgl"
        Me.DataColumn7.DataType = GetType(Date)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Active"
        Me.DataColumn9.DataType = GetType(Short)
        Me.DataColumn9.DefaultValue = CType(0, Short)
        '
        'DataColumn39
        '
        Me.DataColumn39.Caption = "Ambil alih sementara sales"
        Me.DataColumn39.ColumnName = "kode1"
        '
        'DataColumn40
        '
        Me.DataColumn40.Caption = "Yahoo Messenger"
        Me.DataColumn40.ColumnName = "ym"
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "Prestasi"
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "Jenis"
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "AR"
        Me.DataColumn43.DataType = GetType(Short)
        Me.DataColumn43.DefaultValue = CType(0, Short)
        '
        'DataColumn44
        '
        Me.DataColumn44.Caption = "No. Rek. Deposit"
        Me.DataColumn44.ColumnName = "NorekDep"
        '
        'DataColumn45
        '
        Me.DataColumn45.Caption = "Deposit Unit"
        Me.DataColumn45.ColumnName = "Dep_unit"
        Me.DataColumn45.DataType = GetType(Short)
        Me.DataColumn45.DefaultValue = CType(0, Short)
        '
        'DataColumn51
        '
        Me.DataColumn51.Caption = "Auto Deposit Limit"
        Me.DataColumn51.ColumnName = "AutoDep"
        Me.DataColumn51.DataType = GetType(Decimal)
        Me.DataColumn51.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DtUnit
        '
        Me.DtUnit.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn46, Me.DataColumn47, Me.DataColumn48, Me.DataColumn49, Me.DataColumn50})
        Me.DtUnit.TableName = "Unit"
        '
        'DataColumn46
        '
        Me.DataColumn46.Caption = "No."
        Me.DataColumn46.ColumnName = "No"
        Me.DataColumn46.DataType = GetType(Integer)
        Me.DataColumn46.DefaultValue = 0
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "Produk"
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "Jumlah"
        Me.DataColumn48.DataType = GetType(Long)
        Me.DataColumn48.DefaultValue = CType(0, Long)
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "new"
        Me.DataColumn49.DataType = GetType(Short)
        Me.DataColumn49.DefaultValue = CType(0, Short)
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "upd"
        Me.DataColumn50.DataType = GetType(Short)
        Me.DataColumn50.DefaultValue = CType(0, Short)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.BtnSave)
        Me.UltraTabPageControl7.Controls.Add(Me.Label50)
        Me.UltraTabPageControl7.Controls.Add(Me.Label51)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox7d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox7s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label52)
        Me.UltraTabPageControl7.Controls.Add(Me.Label47)
        Me.UltraTabPageControl7.Controls.Add(Me.Label48)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox6d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox6s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label49)
        Me.UltraTabPageControl7.Controls.Add(Me.Label43)
        Me.UltraTabPageControl7.Controls.Add(Me.Label45)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox5d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox5s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label46)
        Me.UltraTabPageControl7.Controls.Add(Me.Label40)
        Me.UltraTabPageControl7.Controls.Add(Me.Label41)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox4d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox4s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label42)
        Me.UltraTabPageControl7.Controls.Add(Me.Label37)
        Me.UltraTabPageControl7.Controls.Add(Me.Label38)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox3d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox3s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label39)
        Me.UltraTabPageControl7.Controls.Add(Me.Label34)
        Me.UltraTabPageControl7.Controls.Add(Me.Label35)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox2d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox2s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label36)
        Me.UltraTabPageControl7.Controls.Add(Me.Label33)
        Me.UltraTabPageControl7.Controls.Add(Me.Label32)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox1d)
        Me.UltraTabPageControl7.Controls.Add(Me.TBox1s)
        Me.UltraTabPageControl7.Controls.Add(Me.Label31)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(754, 195)
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(314, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 39)
        Me.BtnSave.TabIndex = 114
        Me.BtnSave.Text = "Simpan"
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnSave.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label50.Location = New System.Drawing.Point(195, 137)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(39, 13)
        Me.Label50.TabIndex = 113
        Me.Label50.Text = "HHmm"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label51.Location = New System.Drawing.Point(119, 137)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 13)
        Me.Label51.TabIndex = 112
        Me.Label51.Text = "s/d"
        '
        'TBox7d
        '
        Me.TBox7d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox7d.Location = New System.Drawing.Point(142, 134)
        Me.TBox7d.MaxLength = 4
        Me.TBox7d.Name = "TBox7d"
        Me.TBox7d.Size = New System.Drawing.Size(47, 20)
        Me.TBox7d.TabIndex = 111
        '
        'TBox7s
        '
        Me.TBox7s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox7s.Location = New System.Drawing.Point(70, 134)
        Me.TBox7s.MaxLength = 4
        Me.TBox7s.Name = "TBox7s"
        Me.TBox7s.Size = New System.Drawing.Size(47, 20)
        Me.TBox7s.TabIndex = 110
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label52.Location = New System.Drawing.Point(21, 137)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 13)
        Me.Label52.TabIndex = 109
        Me.Label52.Text = "Minggu"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label47.Location = New System.Drawing.Point(195, 117)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 13)
        Me.Label47.TabIndex = 108
        Me.Label47.Text = "HHmm"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label48.Location = New System.Drawing.Point(119, 117)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 13)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "s/d"
        '
        'TBox6d
        '
        Me.TBox6d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox6d.Location = New System.Drawing.Point(142, 114)
        Me.TBox6d.MaxLength = 4
        Me.TBox6d.Name = "TBox6d"
        Me.TBox6d.Size = New System.Drawing.Size(47, 20)
        Me.TBox6d.TabIndex = 106
        '
        'TBox6s
        '
        Me.TBox6s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox6s.Location = New System.Drawing.Point(70, 114)
        Me.TBox6s.MaxLength = 4
        Me.TBox6s.Name = "TBox6s"
        Me.TBox6s.Size = New System.Drawing.Size(47, 20)
        Me.TBox6s.TabIndex = 105
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label49.Location = New System.Drawing.Point(25, 117)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(40, 13)
        Me.Label49.TabIndex = 104
        Me.Label49.Text = "Sabtu"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label43.Location = New System.Drawing.Point(195, 96)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(39, 13)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "HHmm"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label45.Location = New System.Drawing.Point(119, 96)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 13)
        Me.Label45.TabIndex = 102
        Me.Label45.Text = "s/d"
        '
        'TBox5d
        '
        Me.TBox5d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox5d.Location = New System.Drawing.Point(142, 93)
        Me.TBox5d.MaxLength = 4
        Me.TBox5d.Name = "TBox5d"
        Me.TBox5d.Size = New System.Drawing.Size(47, 20)
        Me.TBox5d.TabIndex = 101
        '
        'TBox5s
        '
        Me.TBox5s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox5s.Location = New System.Drawing.Point(70, 93)
        Me.TBox5s.MaxLength = 4
        Me.TBox5s.Name = "TBox5s"
        Me.TBox5s.Size = New System.Drawing.Size(47, 20)
        Me.TBox5s.TabIndex = 100
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label46.Location = New System.Drawing.Point(25, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 13)
        Me.Label46.TabIndex = 99
        Me.Label46.Text = "Jumat"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label40.Location = New System.Drawing.Point(195, 76)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 13)
        Me.Label40.TabIndex = 98
        Me.Label40.Text = "HHmm"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label41.Location = New System.Drawing.Point(119, 76)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(23, 13)
        Me.Label41.TabIndex = 97
        Me.Label41.Text = "s/d"
        '
        'TBox4d
        '
        Me.TBox4d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox4d.Location = New System.Drawing.Point(142, 73)
        Me.TBox4d.MaxLength = 4
        Me.TBox4d.Name = "TBox4d"
        Me.TBox4d.Size = New System.Drawing.Size(47, 20)
        Me.TBox4d.TabIndex = 96
        '
        'TBox4s
        '
        Me.TBox4s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox4s.Location = New System.Drawing.Point(70, 73)
        Me.TBox4s.MaxLength = 4
        Me.TBox4s.Name = "TBox4s"
        Me.TBox4s.Size = New System.Drawing.Size(47, 20)
        Me.TBox4s.TabIndex = 95
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label42.Location = New System.Drawing.Point(25, 76)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 13)
        Me.Label42.TabIndex = 94
        Me.Label42.Text = "Kamis"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label37.Location = New System.Drawing.Point(195, 55)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 93
        Me.Label37.Text = "HHmm"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label38.Location = New System.Drawing.Point(119, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 13)
        Me.Label38.TabIndex = 92
        Me.Label38.Text = "s/d"
        '
        'TBox3d
        '
        Me.TBox3d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox3d.Location = New System.Drawing.Point(142, 52)
        Me.TBox3d.MaxLength = 4
        Me.TBox3d.Name = "TBox3d"
        Me.TBox3d.Size = New System.Drawing.Size(47, 20)
        Me.TBox3d.TabIndex = 91
        '
        'TBox3s
        '
        Me.TBox3s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox3s.Location = New System.Drawing.Point(70, 52)
        Me.TBox3s.MaxLength = 4
        Me.TBox3s.Name = "TBox3s"
        Me.TBox3s.Size = New System.Drawing.Size(47, 20)
        Me.TBox3s.TabIndex = 90
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label39.Location = New System.Drawing.Point(25, 55)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 13)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "Rabu"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label34.Location = New System.Drawing.Point(195, 35)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(39, 13)
        Me.Label34.TabIndex = 88
        Me.Label34.Text = "HHmm"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label35.Location = New System.Drawing.Point(119, 35)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 13)
        Me.Label35.TabIndex = 87
        Me.Label35.Text = "s/d"
        '
        'TBox2d
        '
        Me.TBox2d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox2d.Location = New System.Drawing.Point(142, 32)
        Me.TBox2d.MaxLength = 4
        Me.TBox2d.Name = "TBox2d"
        Me.TBox2d.Size = New System.Drawing.Size(47, 20)
        Me.TBox2d.TabIndex = 86
        '
        'TBox2s
        '
        Me.TBox2s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox2s.Location = New System.Drawing.Point(70, 32)
        Me.TBox2s.MaxLength = 4
        Me.TBox2s.Name = "TBox2s"
        Me.TBox2s.Size = New System.Drawing.Size(47, 20)
        Me.TBox2s.TabIndex = 85
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label36.Location = New System.Drawing.Point(25, 35)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 13)
        Me.Label36.TabIndex = 84
        Me.Label36.Text = "Selasa"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label33.Location = New System.Drawing.Point(195, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 13)
        Me.Label33.TabIndex = 83
        Me.Label33.Text = "HHmm"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label32.Location = New System.Drawing.Point(119, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 13)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "s/d"
        '
        'TBox1d
        '
        Me.TBox1d.BackColor = System.Drawing.Color.Honeydew
        Me.TBox1d.Location = New System.Drawing.Point(142, 12)
        Me.TBox1d.MaxLength = 4
        Me.TBox1d.Name = "TBox1d"
        Me.TBox1d.Size = New System.Drawing.Size(47, 20)
        Me.TBox1d.TabIndex = 81
        '
        'TBox1s
        '
        Me.TBox1s.BackColor = System.Drawing.Color.Honeydew
        Me.TBox1s.Location = New System.Drawing.Point(70, 12)
        Me.TBox1s.MaxLength = 4
        Me.TBox1s.Name = "TBox1s"
        Me.TBox1s.Size = New System.Drawing.Size(47, 20)
        Me.TBox1s.TabIndex = 80
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label31.Location = New System.Drawing.Point(25, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Senin"
        '
        'TBarM
        '
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance79
        Me.TBarM.DesignerFlags = 0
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
        Appearance80.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance80
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance81.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance81
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance82.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance82
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance83.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance83
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance84.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance84
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmSales_Fill_Panel
        '
        Me.FrmSales_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmSales_Fill_Panel.Controls.Add(Me.GrdSales)
        Me.FrmSales_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSales_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSales_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmSales_Fill_Panel.Name = "FrmSales_Fill_Panel"
        Me.FrmSales_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmSales_Fill_Panel.TabIndex = 0
        '
        'TabCtrl
        '
        Appearance85.FontData.BoldAsString = "True"
        Appearance85.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance85
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance86.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance86
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Location = New System.Drawing.Point(3, 179)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(758, 221)
        Me.TabCtrl.TabIndex = 17
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Sales"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Level"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Histori Sales"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Histori Ganti HP"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Target Penilaian"
        UltraTab5.Visible = False
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.ForeColor = System.Drawing.Color.Red
        UltraTab6.ActiveAppearance = Appearance87
        Appearance88.ForeColor = System.Drawing.Color.Red
        UltraTab6.Appearance = Appearance88
        UltraTab6.Key = "5"
        UltraTab6.TabPage = Me.UltraTabPageControl5
        UltraTab6.Text = "Saldo Unit Deposit"
        UltraTab7.Key = "6"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Jam Operasional Sms Center"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(754, 195)
        '
        'GrdSales
        '
        Me.GrdSales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdSales.DataSource = Me.DSSales
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdSales.DisplayLayout.Appearance = Appearance89
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn36.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance90.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance90
        UltraGridColumn36.Header.VisiblePosition = 0
        UltraGridColumn36.Width = 44
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn37.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance91.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance91
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn37.Width = 56
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn38.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance92.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance92
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn38.Width = 176
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn39.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance93.TextHAlignAsString = "Center"
        UltraGridColumn39.Header.Appearance = Appearance93
        UltraGridColumn39.Header.VisiblePosition = 6
        UltraGridColumn39.Width = 201
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn40.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance94.TextHAlignAsString = "Center"
        UltraGridColumn40.Header.Appearance = Appearance94
        UltraGridColumn40.Header.VisiblePosition = 8
        UltraGridColumn40.Width = 124
        UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn41.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance95.TextHAlignAsString = "Center"
        UltraGridColumn41.Header.Appearance = Appearance95
        UltraGridColumn41.Header.VisiblePosition = 10
        UltraGridColumn41.Width = 81
        UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn42.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance96.TextHAlignAsString = "Center"
        UltraGridColumn42.Header.Appearance = Appearance96
        UltraGridColumn42.Header.VisiblePosition = 11
        UltraGridColumn42.Width = 73
        UltraGridColumn43.Header.VisiblePosition = 1
        UltraGridColumn43.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn43.Width = 44
        UltraGridColumn44.Header.VisiblePosition = 12
        UltraGridColumn45.Header.VisiblePosition = 13
        UltraGridColumn46.Header.VisiblePosition = 9
        UltraGridColumn47.Header.VisiblePosition = 14
        UltraGridColumn48.Header.VisiblePosition = 2
        UltraGridColumn48.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn48.Width = 42
        UltraGridColumn49.Header.VisiblePosition = 7
        UltraGridColumn49.Width = 149
        UltraGridColumn50.Header.VisiblePosition = 3
        UltraGridColumn50.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn50.Width = 75
        UltraGridColumn51.Header.VisiblePosition = 15
        UltraGridColumn51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn51.MaskInput = "{LOC}n,nnn,nnn,nnn"
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51})
        Me.GrdSales.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.GrdSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSales.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.GrdSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.GrdSales.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdSales.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.White
        Appearance101.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance101.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance101.BorderColor = System.Drawing.Color.Blue
        Appearance101.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance101.FontData.BoldAsString = "True"
        Appearance101.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdSales.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.GrdSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.GrdSales.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance103.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdSales.DisplayLayout.Override.CellAppearance = Appearance103
        Me.GrdSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdSales.DisplayLayout.Override.CellPadding = 0
        Appearance104.FontData.BoldAsString = "True"
        Me.GrdSales.DisplayLayout.Override.EditCellAppearance = Appearance104
        Appearance105.BackColor = System.Drawing.SystemColors.Control
        Appearance105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance105.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance105.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSales.DisplayLayout.Override.GroupByRowAppearance = Appearance105
        Appearance106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance106.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance106.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance106.FontData.BoldAsString = "True"
        Appearance106.ForeColor = System.Drawing.Color.BlueViolet
        Appearance106.TextHAlignAsString = "Center"
        Me.GrdSales.DisplayLayout.Override.HeaderAppearance = Appearance106
        Me.GrdSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GrdSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.Color.Silver
        Me.GrdSales.DisplayLayout.Override.RowAppearance = Appearance107
        Me.GrdSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.GrdSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSales.Location = New System.Drawing.Point(3, 4)
        Me.GrdSales.Name = "GrdSales"
        Me.GrdSales.Size = New System.Drawing.Size(757, 173)
        Me.GrdSales.TabIndex = 16
        '
        '_FrmSales_Toolbars_Dock_Area_Left
        '
        Me._FrmSales_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSales_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSales_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSales_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSales_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmSales_Toolbars_Dock_Area_Left.Name = "_FrmSales_Toolbars_Dock_Area_Left"
        Me._FrmSales_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmSales_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmSales_Toolbars_Dock_Area_Right
        '
        Me._FrmSales_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSales_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSales_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSales_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSales_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmSales_Toolbars_Dock_Area_Right.Name = "_FrmSales_Toolbars_Dock_Area_Right"
        Me._FrmSales_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmSales_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmSales_Toolbars_Dock_Area_Top
        '
        Me._FrmSales_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSales_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSales_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSales_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSales_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSales_Toolbars_Dock_Area_Top.Name = "_FrmSales_Toolbars_Dock_Area_Top"
        Me._FrmSales_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmSales_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmSales_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSales_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSales_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSales_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSales_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSales_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmSales_Toolbars_Dock_Area_Bottom.Name = "_FrmSales_Toolbars_Dock_Area_Bottom"
        Me._FrmSales_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmSales_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'CBoxAktif
        '
        Me.CBoxAktif.AutoSize = True
        Me.CBoxAktif.ForeColor = System.Drawing.Color.Ivory
        Me.CBoxAktif.Location = New System.Drawing.Point(545, 41)
        Me.CBoxAktif.Name = "CBoxAktif"
        Me.CBoxAktif.Size = New System.Drawing.Size(175, 17)
        Me.CBoxAktif.TabIndex = 40
        Me.CBoxAktif.Text = "Tampilkan Sales yang aktif saja"
        Me.CBoxAktif.UseVisualStyleBackColor = True
        '
        'FrmSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.CBoxAktif)
        Me.Controls.Add(Me.FrmSales_Fill_Panel)
        Me.Controls.Add(Me._FrmSales_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSales_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSales_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmSales_Toolbars_Dock_Area_Top)
        Me.Name = "FrmSales"
        Me.Text = "Sales"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TBoxAutoDep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxTSevI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxTSevB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TreeLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.GrdHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GrdHistoryHp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TboxMK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMNV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMVF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMDM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMNE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TboxMDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdNilai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GrdUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSales_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.GrdSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
