Partial Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SA", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("colli")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("lokasi")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("qty")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldcolli")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldlokasi")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("oldqty")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("user")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jenis")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("seri1")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("isiseri")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtSAVch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CEdtSASp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CEdtSATot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Gridsa = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.CMnProduk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DSPermintaan = New System.Data.DataSet()
        Me.DTPermintaan = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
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
        Me.DataColumn78 = New System.Data.DataColumn()
        Me.DataColumn110 = New System.Data.DataColumn()
        Me.DTSetItem = New System.Data.DataTable()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn79 = New System.Data.DataColumn()
        Me.DataColumn80 = New System.Data.DataColumn()
        Me.DataColumn114 = New System.Data.DataColumn()
        Me.DTSA = New System.Data.DataTable()
        Me.DataColumn31 = New System.Data.DataColumn()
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
        Me.DataColumn43 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn117 = New System.Data.DataColumn()
        Me.DataColumn118 = New System.Data.DataColumn()
        Me.DataColumn119 = New System.Data.DataColumn()
        Me.DTTarik = New System.Data.DataTable()
        Me.DataColumn46 = New System.Data.DataColumn()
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
        Me.DataColumn111 = New System.Data.DataColumn()
        Me.DataColumn120 = New System.Data.DataColumn()
        Me.DataColumn121 = New System.Data.DataColumn()
        Me.DataColumn122 = New System.Data.DataColumn()
        Me.DTMinta1 = New System.Data.DataTable()
        Me.DataColumn58 = New System.Data.DataColumn()
        Me.DataColumn92 = New System.Data.DataColumn()
        Me.DataColumn93 = New System.Data.DataColumn()
        Me.DataColumn94 = New System.Data.DataColumn()
        Me.DataColumn95 = New System.Data.DataColumn()
        Me.DataColumn96 = New System.Data.DataColumn()
        Me.DataColumn97 = New System.Data.DataColumn()
        Me.DataColumn98 = New System.Data.DataColumn()
        Me.DataColumn99 = New System.Data.DataColumn()
        Me.DataColumn100 = New System.Data.DataColumn()
        Me.DataColumn113 = New System.Data.DataColumn()
        Me.DataColumn123 = New System.Data.DataColumn()
        Me.DataColumn124 = New System.Data.DataColumn()
        Me.DataColumn125 = New System.Data.DataColumn()
        Me.DTMinta2 = New System.Data.DataTable()
        Me.DataColumn68 = New System.Data.DataColumn()
        Me.DataColumn101 = New System.Data.DataColumn()
        Me.DataColumn102 = New System.Data.DataColumn()
        Me.DataColumn103 = New System.Data.DataColumn()
        Me.DataColumn104 = New System.Data.DataColumn()
        Me.DataColumn105 = New System.Data.DataColumn()
        Me.DataColumn106 = New System.Data.DataColumn()
        Me.DataColumn107 = New System.Data.DataColumn()
        Me.DataColumn108 = New System.Data.DataColumn()
        Me.DataColumn109 = New System.Data.DataColumn()
        Me.DataColumn112 = New System.Data.DataColumn()
        Me.DataColumn126 = New System.Data.DataColumn()
        Me.DataColumn127 = New System.Data.DataColumn()
        Me.DataColumn128 = New System.Data.DataColumn()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtTrkVch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CEdtTrkSp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CEdtTrkTot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GridTarik = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtMinta1Vch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CEdtMinta1Sp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CEdtMinta1Tot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GridMinta1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.CMnProduk1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtMinta2Vch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CEdtMinta2Sp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CEdtMinta2Tot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GridMinta2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CEdtTS2Vch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtTS2Sp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtTS2Tot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtTS1Vch = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CEdtTS1Sp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CEdtTS1Tot = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BtnSisaStok = New System.Windows.Forms.Button()
        Me.CEdtBayarS = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CEdtBayarF = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GridPermintaan = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnSISave = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnSIProduk = New System.Windows.Forms.Button()
        Me.GrdProduk = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TreeSIKelompok = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.TBoxSIKelompok = New System.Windows.Forms.TextBox()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn44 = New System.Data.DataColumn()
        Me.DataColumn45 = New System.Data.DataColumn()
        Me.DataColumn47 = New System.Data.DataColumn()
        Me.DataColumn48 = New System.Data.DataColumn()
        Me.DataColumn49 = New System.Data.DataColumn()
        Me.DataColumn50 = New System.Data.DataColumn()
        Me.DataColumn51 = New System.Data.DataColumn()
        Me.DataColumn52 = New System.Data.DataColumn()
        Me.DataColumn53 = New System.Data.DataColumn()
        Me.DataColumn54 = New System.Data.DataColumn()
        Me.DataColumn55 = New System.Data.DataColumn()
        Me.DataColumn56 = New System.Data.DataColumn()
        Me.DataColumn57 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn59 = New System.Data.DataColumn()
        Me.DataColumn60 = New System.Data.DataColumn()
        Me.DataColumn61 = New System.Data.DataColumn()
        Me.DataColumn62 = New System.Data.DataColumn()
        Me.DataColumn63 = New System.Data.DataColumn()
        Me.DataColumn64 = New System.Data.DataColumn()
        Me.DataColumn65 = New System.Data.DataColumn()
        Me.DataColumn66 = New System.Data.DataColumn()
        Me.DataColumn67 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn69 = New System.Data.DataColumn()
        Me.DataColumn70 = New System.Data.DataColumn()
        Me.DataColumn71 = New System.Data.DataColumn()
        Me.DataColumn72 = New System.Data.DataColumn()
        Me.DataColumn73 = New System.Data.DataColumn()
        Me.DataColumn74 = New System.Data.DataColumn()
        Me.DataColumn75 = New System.Data.DataColumn()
        Me.DataColumn76 = New System.Data.DataColumn()
        Me.DataColumn77 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.FrmJualHarian_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTpTgl = New System.Windows.Forms.DateTimePicker()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me._FrmJualHarian_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmJualHarian_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmJualHarian_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BtnList = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CEdtSAVch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtSASp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtSATot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gridsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSPermintaan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTPermintaan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTTarik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTMinta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTMinta2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CEdtTrkVch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTrkSp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTrkTot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTarik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.CEdtMinta1Vch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtMinta1Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtMinta1Tot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMinta1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.CEdtMinta2Vch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtMinta2Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtMinta2Tot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMinta2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.CEdtTS2Vch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTS2Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTS2Tot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTS1Vch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTS1Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTS1Tot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtBayarS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtBayarF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPermintaan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeSIKelompok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmJualHarian_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(752, 252)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.CEdtSAVch)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.CEdtSASp)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.CEdtSATot)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Gridsa)
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance7
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(746, 246)
        Me.UltraGroupBox1.TabIndex = 6
        '
        'CEdtSAVch
        '
        Me.CEdtSAVch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtSAVch.Appearance = Appearance9
        Me.CEdtSAVch.Enabled = False
        Me.CEdtSAVch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtSAVch.Location = New System.Drawing.Point(377, 9)
        Me.CEdtSAVch.MaskInput = "nnn,nnn,nnn.nn"
        Me.CEdtSAVch.Name = "CEdtSAVch"
        Me.CEdtSAVch.Size = New System.Drawing.Size(111, 21)
        Me.CEdtSAVch.TabIndex = 38
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(277, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 24)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Voucher"
        '
        'CEdtSASp
        '
        Me.CEdtSASp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance10.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtSASp.Appearance = Appearance10
        Me.CEdtSASp.Enabled = False
        Me.CEdtSASp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtSASp.Location = New System.Drawing.Point(142, 8)
        Me.CEdtSASp.MaskInput = "nnn,nnn,nnn.nn"
        Me.CEdtSASp.Name = "CEdtSASp"
        Me.CEdtSASp.Size = New System.Drawing.Size(111, 21)
        Me.CEdtSASp.TabIndex = 36
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(15, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 24)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Starter Pack"
        '
        'CEdtSATot
        '
        Me.CEdtSATot.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtSATot.Appearance = Appearance11
        Me.CEdtSATot.Enabled = False
        Me.CEdtSATot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtSATot.Location = New System.Drawing.Point(590, 7)
        Me.CEdtSATot.MaskInput = "nnn,nnn,nnn.nn"
        Me.CEdtSATot.Name = "CEdtSATot"
        Me.CEdtSATot.Size = New System.Drawing.Size(111, 21)
        Me.CEdtSATot.TabIndex = 34
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(521, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 24)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Total "
        '
        'Gridsa
        '
        Me.Gridsa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gridsa.ContextMenuStrip = Me.CMnProduk
        Me.Gridsa.DataMember = "SA"
        Me.Gridsa.DataSource = Me.DSPermintaan
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Gridsa.DisplayLayout.Appearance = Appearance2
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance18
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.Width = 45
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance19
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.Width = 221
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance20
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.Width = 134
        Appearance21.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance21
        UltraGridColumn11.Header.VisiblePosition = 3
        UltraGridColumn11.Width = 61
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridColumn12.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn12.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        UltraGridColumn12.Width = 157
        UltraGridColumn13.Header.VisiblePosition = 5
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 7
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 8
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 9
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 10
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 11
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.Header.VisiblePosition = 12
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.Header.VisiblePosition = 13
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.VisiblePosition = 14
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance3
        UltraGridColumn23.Header.VisiblePosition = 15
        UltraGridColumn23.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn23.Width = 45
        UltraGridColumn24.Header.VisiblePosition = 16
        UltraGridColumn24.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24})
        Me.Gridsa.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Gridsa.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Gridsa.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.Gridsa.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Gridsa.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.Gridsa.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Gridsa.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.Gridsa.DisplayLayout.MaxColScrollRegions = 1
        Me.Gridsa.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Gridsa.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance180.BackColor = System.Drawing.Color.White
        Appearance180.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance180.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance180.FontData.BoldAsString = "True"
        Appearance180.ForeColor = System.Drawing.Color.BlueViolet
        Me.Gridsa.DisplayLayout.Override.ActiveRowAppearance = Appearance180
        Me.Gridsa.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Gridsa.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance181.BackColor = System.Drawing.SystemColors.Window
        Me.Gridsa.DisplayLayout.Override.CardAreaAppearance = Appearance181
        Appearance182.BackColor = System.Drawing.Color.White
        Appearance182.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance182.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance182.BorderColor = System.Drawing.Color.Silver
        Appearance182.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.Gridsa.DisplayLayout.Override.CellAppearance = Appearance182
        Me.Gridsa.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.Gridsa.DisplayLayout.Override.CellPadding = 0
        Appearance183.FontData.BoldAsString = "True"
        Me.Gridsa.DisplayLayout.Override.EditCellAppearance = Appearance183
        Appearance184.BackColor = System.Drawing.SystemColors.Control
        Appearance184.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance184.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance184.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance184.BorderColor = System.Drawing.SystemColors.Window
        Me.Gridsa.DisplayLayout.Override.GroupByRowAppearance = Appearance184
        Appearance185.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance185.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance185.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance185.FontData.BoldAsString = "True"
        Appearance185.ForeColor = System.Drawing.Color.BlueViolet
        Appearance185.TextHAlignAsString = "Left"
        Me.Gridsa.DisplayLayout.Override.HeaderAppearance = Appearance185
        Me.Gridsa.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Gridsa.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance186.BackColor = System.Drawing.SystemColors.Window
        Appearance186.BorderColor = System.Drawing.Color.Silver
        Me.Gridsa.DisplayLayout.Override.RowAppearance = Appearance186
        Me.Gridsa.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance187.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Gridsa.DisplayLayout.Override.TemplateAddRowAppearance = Appearance187
        Me.Gridsa.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Gridsa.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Gridsa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gridsa.Location = New System.Drawing.Point(5, 39)
        Me.Gridsa.Name = "Gridsa"
        Me.Gridsa.Size = New System.Drawing.Size(735, 201)
        Me.Gridsa.TabIndex = 15
        '
        'CMnProduk
        '
        Me.CMnProduk.Name = "CMnProduk"
        Me.CMnProduk.Size = New System.Drawing.Size(61, 4)
        '
        'DSPermintaan
        '
        Me.DSPermintaan.DataSetName = "DSPermintaan"
        Me.DSPermintaan.Tables.AddRange(New System.Data.DataTable() {Me.DTPermintaan, Me.DTSetItem, Me.DTSA, Me.DTTarik, Me.DTMinta1, Me.DTMinta2})
        '
        'DTPermintaan
        '
        Me.DTPermintaan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn78, Me.DataColumn110})
        Me.DTPermintaan.TableName = "Permintaan"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Produk"
        Me.DataColumn18.ColumnName = "produk"
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Batch / Colli"
        Me.DataColumn19.ColumnName = "Colli"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Lokasi"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Saldo Awal"
        Me.DataColumn21.ColumnName = "qtysa"
        Me.DataColumn21.DataType = GetType(Decimal)
        Me.DataColumn21.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Penarikan"
        Me.DataColumn22.ColumnName = "qtytrk"
        Me.DataColumn22.DataType = GetType(Decimal)
        Me.DataColumn22.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Minta 1"
        Me.DataColumn23.ColumnName = "qtymtn1"
        Me.DataColumn23.DataType = GetType(Decimal)
        Me.DataColumn23.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Minta 2"
        Me.DataColumn24.ColumnName = "qtymtn2"
        Me.DataColumn24.DataType = GetType(Decimal)
        Me.DataColumn24.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Total"
        Me.DataColumn25.ColumnName = "total"
        Me.DataColumn25.DataType = GetType(Decimal)
        Me.DataColumn25.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Total Jual"
        Me.DataColumn26.ColumnName = "jual"
        Me.DataColumn26.DataType = GetType(Decimal)
        Me.DataColumn26.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Sisa Stok"
        Me.DataColumn27.ColumnName = "sisa"
        Me.DataColumn27.DataType = GetType(Decimal)
        Me.DataColumn27.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn78
        '
        Me.DataColumn78.ColumnName = "produk1"
        Me.DataColumn78.DataType = GetType(Decimal)
        Me.DataColumn78.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn110
        '
        Me.DataColumn110.ColumnName = "jenis"
        '
        'DTSetItem
        '
        Me.DTSetItem.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn28, Me.DataColumn79, Me.DataColumn80, Me.DataColumn114})
        Me.DTSetItem.TableName = "SetItem"
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Pilih"
        Me.DataColumn28.ColumnName = "pilih"
        Me.DataColumn28.DataType = GetType(Short)
        Me.DataColumn28.DefaultValue = CType(0, Short)
        '
        'DataColumn79
        '
        Me.DataColumn79.Caption = "Nama Produk"
        Me.DataColumn79.ColumnName = "product"
        '
        'DataColumn80
        '
        Me.DataColumn80.Caption = "Kode Produk"
        Me.DataColumn80.ColumnName = "product1"
        '
        'DataColumn114
        '
        Me.DataColumn114.ColumnName = "seri"
        Me.DataColumn114.DefaultValue = "0"
        '
        'DTSA
        '
        Me.DTSA.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn14, Me.DataColumn117, Me.DataColumn118, Me.DataColumn119})
        Me.DTSA.TableName = "SA"
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "No."
        Me.DataColumn31.ColumnName = "no"
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Produk"
        Me.DataColumn32.ColumnName = "produk"
        Me.DataColumn32.DefaultValue = ""
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Batch/Colli"
        Me.DataColumn33.ColumnName = "colli"
        Me.DataColumn33.DefaultValue = ""
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Lokasi"
        Me.DataColumn34.ColumnName = "lokasi"
        Me.DataColumn34.DefaultValue = ""
        '
        'DataColumn35
        '
        Me.DataColumn35.Caption = "Jumlah"
        Me.DataColumn35.ColumnName = "qty"
        Me.DataColumn35.DataType = GetType(Decimal)
        Me.DataColumn35.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "produk1"
        Me.DataColumn36.DefaultValue = ""
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "oldcolli"
        Me.DataColumn37.DefaultValue = ""
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "oldlokasi"
        Me.DataColumn38.DefaultValue = ""
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "oldqty"
        Me.DataColumn39.DataType = GetType(Decimal)
        Me.DataColumn39.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "line"
        Me.DataColumn40.DataType = GetType(Short)
        Me.DataColumn40.DefaultValue = CType(0, Short)
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "new"
        Me.DataColumn41.DataType = GetType(Short)
        Me.DataColumn41.DefaultValue = CType(0, Short)
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "upd"
        Me.DataColumn42.DataType = GetType(Short)
        Me.DataColumn42.DefaultValue = CType(0, Short)
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "user"
        Me.DataColumn43.DefaultValue = ""
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "jenis"
        '
        'DataColumn117
        '
        Me.DataColumn117.ColumnName = "seri"
        Me.DataColumn117.DefaultValue = "0"
        '
        'DataColumn118
        '
        Me.DataColumn118.Caption = "S/N"
        Me.DataColumn118.ColumnName = "seri1"
        Me.DataColumn118.DefaultValue = "Push"
        '
        'DataColumn119
        '
        Me.DataColumn119.ColumnName = "isiseri"
        Me.DataColumn119.DataType = GetType(Integer)
        Me.DataColumn119.DefaultValue = 0
        '
        'DTTarik
        '
        Me.DTTarik.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn46, Me.DataColumn81, Me.DataColumn82, Me.DataColumn83, Me.DataColumn84, Me.DataColumn85, Me.DataColumn86, Me.DataColumn87, Me.DataColumn88, Me.DataColumn89, Me.DataColumn90, Me.DataColumn91, Me.DataColumn111, Me.DataColumn120, Me.DataColumn121, Me.DataColumn122})
        Me.DTTarik.TableName = "Tarik"
        '
        'DataColumn46
        '
        Me.DataColumn46.Caption = "No."
        Me.DataColumn46.ColumnName = "no"
        Me.DataColumn46.DefaultValue = ""
        '
        'DataColumn81
        '
        Me.DataColumn81.Caption = "Produk"
        Me.DataColumn81.ColumnName = "produk"
        Me.DataColumn81.DefaultValue = ""
        '
        'DataColumn82
        '
        Me.DataColumn82.Caption = "Batch / Colli"
        Me.DataColumn82.ColumnName = "colli"
        Me.DataColumn82.DefaultValue = ""
        '
        'DataColumn83
        '
        Me.DataColumn83.Caption = "Lokasi"
        Me.DataColumn83.ColumnName = "lokasi"
        Me.DataColumn83.DefaultValue = ""
        '
        'DataColumn84
        '
        Me.DataColumn84.Caption = "Jumlah Permintaan"
        Me.DataColumn84.ColumnName = "qtyminta"
        Me.DataColumn84.DataType = GetType(Decimal)
        Me.DataColumn84.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn85
        '
        Me.DataColumn85.Caption = "Jumlah"
        Me.DataColumn85.ColumnName = "qty"
        Me.DataColumn85.DataType = GetType(Decimal)
        Me.DataColumn85.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn86
        '
        Me.DataColumn86.ColumnName = "produk1"
        Me.DataColumn86.DefaultValue = ""
        '
        'DataColumn87
        '
        Me.DataColumn87.ColumnName = "oldqty"
        Me.DataColumn87.DataType = GetType(Decimal)
        Me.DataColumn87.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "line"
        Me.DataColumn88.DataType = GetType(Short)
        Me.DataColumn88.DefaultValue = CType(0, Short)
        '
        'DataColumn89
        '
        Me.DataColumn89.ColumnName = "new"
        Me.DataColumn89.DataType = GetType(Short)
        Me.DataColumn89.DefaultValue = CType(0, Short)
        '
        'DataColumn90
        '
        Me.DataColumn90.ColumnName = "upd"
        Me.DataColumn90.DataType = GetType(Short)
        Me.DataColumn90.DefaultValue = CType(0, Short)
        '
        'DataColumn91
        '
        Me.DataColumn91.ColumnName = "user"
        Me.DataColumn91.DefaultValue = ""
        '
        'DataColumn111
        '
        Me.DataColumn111.ColumnName = "jenis"
        '
        'DataColumn120
        '
        Me.DataColumn120.ColumnName = "seri"
        Me.DataColumn120.DefaultValue = "0"
        '
        'DataColumn121
        '
        Me.DataColumn121.Caption = "S/N"
        Me.DataColumn121.ColumnName = "seri1"
        Me.DataColumn121.DefaultValue = "Push"
        '
        'DataColumn122
        '
        Me.DataColumn122.ColumnName = "isiseri"
        Me.DataColumn122.DataType = GetType(Integer)
        Me.DataColumn122.DefaultValue = 0
        '
        'DTMinta1
        '
        Me.DTMinta1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn58, Me.DataColumn92, Me.DataColumn93, Me.DataColumn94, Me.DataColumn95, Me.DataColumn96, Me.DataColumn97, Me.DataColumn98, Me.DataColumn99, Me.DataColumn100, Me.DataColumn113, Me.DataColumn123, Me.DataColumn124, Me.DataColumn125})
        Me.DTMinta1.TableName = "minta1"
        '
        'DataColumn58
        '
        Me.DataColumn58.Caption = "No."
        Me.DataColumn58.ColumnName = "no"
        '
        'DataColumn92
        '
        Me.DataColumn92.Caption = "Produk"
        Me.DataColumn92.ColumnName = "produk"
        Me.DataColumn92.DefaultValue = ""
        '
        'DataColumn93
        '
        Me.DataColumn93.Caption = "Batch \ Colli"
        Me.DataColumn93.ColumnName = "Colli"
        Me.DataColumn93.DefaultValue = ""
        '
        'DataColumn94
        '
        Me.DataColumn94.ColumnName = "Lokasi"
        Me.DataColumn94.DefaultValue = ""
        '
        'DataColumn95
        '
        Me.DataColumn95.Caption = "Jumlah"
        Me.DataColumn95.ColumnName = "qty"
        Me.DataColumn95.DataType = GetType(Decimal)
        Me.DataColumn95.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn96
        '
        Me.DataColumn96.ColumnName = "produk1"
        Me.DataColumn96.DefaultValue = ""
        '
        'DataColumn97
        '
        Me.DataColumn97.ColumnName = "oldqty"
        Me.DataColumn97.DataType = GetType(Decimal)
        Me.DataColumn97.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn98
        '
        Me.DataColumn98.ColumnName = "line"
        Me.DataColumn98.DataType = GetType(Short)
        Me.DataColumn98.DefaultValue = CType(0, Short)
        '
        'DataColumn99
        '
        Me.DataColumn99.ColumnName = "upd"
        Me.DataColumn99.DataType = GetType(Short)
        Me.DataColumn99.DefaultValue = CType(0, Short)
        '
        'DataColumn100
        '
        Me.DataColumn100.ColumnName = "user"
        Me.DataColumn100.DefaultValue = ""
        '
        'DataColumn113
        '
        Me.DataColumn113.ColumnName = "jenis"
        '
        'DataColumn123
        '
        Me.DataColumn123.ColumnName = "seri"
        Me.DataColumn123.DefaultValue = "0"
        '
        'DataColumn124
        '
        Me.DataColumn124.Caption = "S/N"
        Me.DataColumn124.ColumnName = "seri1"
        Me.DataColumn124.DefaultValue = "Push"
        '
        'DataColumn125
        '
        Me.DataColumn125.ColumnName = "isiseri"
        Me.DataColumn125.DataType = GetType(Integer)
        Me.DataColumn125.DefaultValue = 0
        '
        'DTMinta2
        '
        Me.DTMinta2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn68, Me.DataColumn101, Me.DataColumn102, Me.DataColumn103, Me.DataColumn104, Me.DataColumn105, Me.DataColumn106, Me.DataColumn107, Me.DataColumn108, Me.DataColumn109, Me.DataColumn112, Me.DataColumn126, Me.DataColumn127, Me.DataColumn128})
        Me.DTMinta2.TableName = "Minta2"
        '
        'DataColumn68
        '
        Me.DataColumn68.Caption = "No."
        Me.DataColumn68.ColumnName = "no"
        Me.DataColumn68.DefaultValue = ""
        '
        'DataColumn101
        '
        Me.DataColumn101.Caption = "Produk"
        Me.DataColumn101.ColumnName = "produk"
        Me.DataColumn101.DefaultValue = ""
        '
        'DataColumn102
        '
        Me.DataColumn102.Caption = "Batch \ Colli"
        Me.DataColumn102.ColumnName = "colli"
        Me.DataColumn102.DefaultValue = ""
        '
        'DataColumn103
        '
        Me.DataColumn103.Caption = "Lokasi"
        Me.DataColumn103.ColumnName = "lokasi"
        Me.DataColumn103.DefaultValue = ""
        '
        'DataColumn104
        '
        Me.DataColumn104.Caption = "Jumlah"
        Me.DataColumn104.ColumnName = "qty"
        Me.DataColumn104.DataType = GetType(Decimal)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
