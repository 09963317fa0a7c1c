Partial Class FrmGaji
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Karyawan", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NIK")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kdgaji")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nik1")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl_resign")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl_masuk")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl_mutasi")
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
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoGjGjKd = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.BtnGjGjBaru = New System.Windows.Forms.Button
        Me.BtnGjGjSimpan = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.TBoxGjGjJlh = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.DTPGjGjTgl = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.TreeGjGj = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TreeGjByr = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TreeGjHutang = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TreeInfo = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.DtpGjTbhTHR = New System.Windows.Forms.DateTimePicker
        Me.Label18 = New System.Windows.Forms.Label
        Me.CBoGjTbhPeriod = New System.Windows.Forms.ComboBox
        Me.TBoxGjTbhKet = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CBoGjTbhKd = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.BtnGjTbhBaru = New System.Windows.Forms.Button
        Me.BtnGjTbhSimpan = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBoxGjTbhJlh = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TreeGjTbh = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TBoxDs = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LblRemoveFlag = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CBoHitGjKar = New System.Windows.Forms.ComboBox
        Me.BtnHitGjHitung = New System.Windows.Forms.Button
        Me.RBtnHitGj1 = New System.Windows.Forms.RadioButton
        Me.RBtnHitGj2 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.CBoHitGjPeriod = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.DtpHitThrbyr = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.DtpHitThr = New System.Windows.Forms.DateTimePicker
        Me.CBoHitTHRKar = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CBoxTHR = New System.Windows.Forms.ComboBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.BtnTHRHitGjHitung = New System.Windows.Forms.Button
        Me.RBtnTHR1 = New System.Windows.Forms.RadioButton
        Me.RBtnTHR2 = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoxSetKomp4 = New System.Windows.Forms.CheckBox
        Me.CBoxSetKomp3 = New System.Windows.Forms.CheckBox
        Me.CBoxSetKomp2 = New System.Windows.Forms.CheckBox
        Me.CBoxSetKomp1 = New System.Windows.Forms.CheckBox
        Me.GBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.RBtnSetKompSta1 = New System.Windows.Forms.RadioButton
        Me.RBtnSetKompSta2 = New System.Windows.Forms.RadioButton
        Me.TreeSetKompGj = New Infragistics.Win.UltraWinTree.UltraTree
        Me.CBoxSetKomp = New System.Windows.Forms.CheckBox
        Me.RBtnSetKompFak2 = New System.Windows.Forms.RadioButton
        Me.RBtnSetKompFak1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TBoxSetKompNama = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox19 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChkBoxHResign = New System.Windows.Forms.CheckBox
        Me.GrdFormal = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.CMenuPrintSlip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintSlipGajiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DSGaji = New System.Data.DataSet
        Me.DtKaryawan = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.TabCtr2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl32 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TabCtr3 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl33 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox21 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.FrmGaji_Fill_Panel = New System.Windows.Forms.Panel
        Me.TabCtr1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoDep = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CboBra = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me._FrmGaji_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmGaji_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmGaji_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmGaji_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CBoGjGjKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxGjGjJlh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGjGj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.TreeGjByr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.TreeGjHutang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.TreeInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.CBoGjTbhKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxGjTbhJlh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGjTbh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.TBoxDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBoHitGjPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.GBox2.SuspendLayout()
        CType(Me.TreeSetKompGj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl31.SuspendLayout()
        CType(Me.UltraGroupBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox19.SuspendLayout()
        CType(Me.GrdFormal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuPrintSlip.SuspendLayout()
        CType(Me.DSGaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtKaryawan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtr2.SuspendLayout()
        Me.UltraTabPageControl32.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.TabCtr3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtr3.SuspendLayout()
        Me.UltraTabPageControl33.SuspendLayout()
        CType(Me.UltraGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGaji_Fill_Panel.SuspendLayout()
        CType(Me.TabCtr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtr1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CBoDep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(511, 217)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Plum
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.CBoGjGjKd)
        Me.UltraGroupBox1.Controls.Add(Me.BtnGjGjBaru)
        Me.UltraGroupBox1.Controls.Add(Me.BtnGjGjSimpan)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxGjGjJlh)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.DTPGjGjTgl)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.TreeGjGj)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance2
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(505, 211)
        Me.UltraGroupBox1.TabIndex = 8
        '
        'CBoGjGjKd
        '
        Me.CBoGjGjKd.AlwaysInEditMode = True
        Appearance3.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGjGjKd.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoGjGjKd.DisplayLayout.Appearance = Appearance4
        Me.CBoGjGjKd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoGjGjKd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjGjKd.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjGjKd.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.CBoGjGjKd.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjGjKd.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.CBoGjGjKd.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoGjGjKd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoGjGjKd.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoGjGjKd.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.CBoGjGjKd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoGjGjKd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.CBoGjGjKd.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoGjGjKd.DisplayLayout.Override.CellAppearance = Appearance11
        Me.CBoGjGjKd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoGjGjKd.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjGjKd.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Left"
        Me.CBoGjGjKd.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.CBoGjGjKd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoGjGjKd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CBoGjGjKd.DisplayLayout.Override.RowAppearance = Appearance14
        Me.CBoGjGjKd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoGjGjKd.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.CBoGjGjKd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoGjGjKd.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoGjGjKd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoGjGjKd.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoGjGjKd.Location = New System.Drawing.Point(132, 142)
        Me.CBoGjGjKd.Name = "CBoGjGjKd"
        Me.CBoGjGjKd.Size = New System.Drawing.Size(224, 22)
        Me.CBoGjGjKd.TabIndex = 102
        '
        'BtnGjGjBaru
        '
        Me.BtnGjGjBaru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGjGjBaru.ForeColor = System.Drawing.Color.Red
        Me.BtnGjGjBaru.Location = New System.Drawing.Point(362, 142)
        Me.BtnGjGjBaru.Name = "BtnGjGjBaru"
        Me.BtnGjGjBaru.Size = New System.Drawing.Size(59, 34)
        Me.BtnGjGjBaru.TabIndex = 161
        Me.BtnGjGjBaru.Text = "Baru"
        Me.BtnGjGjBaru.UseVisualStyleBackColor = True
        '
        'BtnGjGjSimpan
        '
        Me.BtnGjGjSimpan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGjGjSimpan.ForeColor = System.Drawing.Color.Red
        Me.BtnGjGjSimpan.Location = New System.Drawing.Point(362, 174)
        Me.BtnGjGjSimpan.Name = "BtnGjGjSimpan"
        Me.BtnGjGjSimpan.Size = New System.Drawing.Size(59, 34)
        Me.BtnGjGjSimpan.TabIndex = 160
        Me.BtnGjGjSimpan.Text = "Simpan"
        Me.BtnGjGjSimpan.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(85, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Jumlah"
        '
        'TBoxGjGjJlh
        '
        Appearance16.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGjGjJlh.Appearance = Appearance16
        Me.TBoxGjGjJlh.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGjGjJlh.Location = New System.Drawing.Point(132, 187)
        Me.TBoxGjGjJlh.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxGjGjJlh.Name = "TBoxGjGjJlh"
        Me.TBoxGjGjJlh.Size = New System.Drawing.Size(172, 21)
        Me.TBoxGjGjJlh.TabIndex = 157
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(24, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "Tgl Mulai Berlaku"
        '
        'DTPGjGjTgl
        '
        Me.DTPGjGjTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPGjGjTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPGjGjTgl.Location = New System.Drawing.Point(132, 165)
        Me.DTPGjGjTgl.Name = "DTPGjGjTgl"
        Me.DTPGjGjTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPGjGjTgl.TabIndex = 90
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(37, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Komponen Gaji"
        '
        'TreeGjGj
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeGjGj.Appearance = Appearance17
        Me.TreeGjGj.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeGjGj.FullRowSelect = True
        Me.TreeGjGj.HideSelection = False
        Me.TreeGjGj.Location = New System.Drawing.Point(6, 4)
        Me.TreeGjGj.Name = "TreeGjGj"
        Me.TreeGjGj.Size = New System.Drawing.Size(491, 137)
        Me.TreeGjGj.TabIndex = 87
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(511, 217)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.Plum
        Appearance18.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance18
        Me.UltraGroupBox2.Controls.Add(Me.TreeGjByr)
        Appearance19.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance19
        Me.UltraGroupBox2.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(503, 211)
        Me.UltraGroupBox2.TabIndex = 7
        '
        'TreeGjByr
        '
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeGjByr.Appearance = Appearance20
        Me.TreeGjByr.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeGjByr.FullRowSelect = True
        Me.TreeGjByr.HideSelection = False
        Me.TreeGjByr.Location = New System.Drawing.Point(5, 7)
        Me.TreeGjByr.Name = "TreeGjByr"
        Me.TreeGjByr.Size = New System.Drawing.Size(492, 198)
        Me.TreeGjByr.TabIndex = 88
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(511, 217)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.Plum
        Appearance21.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance21
        Me.UltraGroupBox3.Controls.Add(Me.TreeGjHutang)
        Appearance22.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance22
        Me.UltraGroupBox3.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(503, 214)
        Me.UltraGroupBox3.TabIndex = 8
        '
        'TreeGjHutang
        '
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeGjHutang.Appearance = Appearance23
        Me.TreeGjHutang.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeGjHutang.FullRowSelect = True
        Me.TreeGjHutang.HideSelection = False
        Me.TreeGjHutang.Location = New System.Drawing.Point(5, 6)
        Me.TreeGjHutang.Name = "TreeGjHutang"
        Me.TreeGjHutang.Size = New System.Drawing.Size(492, 203)
        Me.TreeGjHutang.TabIndex = 89
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.TreeInfo)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(511, 217)
        '
        'TreeInfo
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeInfo.Appearance = Appearance24
        Me.TreeInfo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeInfo.FullRowSelect = True
        Me.TreeInfo.HideSelection = False
        Me.TreeInfo.Location = New System.Drawing.Point(3, 3)
        Me.TreeInfo.Name = "TreeInfo"
        Me.TreeInfo.Size = New System.Drawing.Size(502, 211)
        Me.TreeInfo.TabIndex = 88
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(511, 217)
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.Plum
        Appearance25.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox8.Appearance = Appearance25
        Me.UltraGroupBox8.Controls.Add(Me.DtpGjTbhTHR)
        Me.UltraGroupBox8.Controls.Add(Me.Label18)
        Me.UltraGroupBox8.Controls.Add(Me.CBoGjTbhPeriod)
        Me.UltraGroupBox8.Controls.Add(Me.TBoxGjTbhKet)
        Me.UltraGroupBox8.Controls.Add(Me.Label10)
        Me.UltraGroupBox8.Controls.Add(Me.CBoGjTbhKd)
        Me.UltraGroupBox8.Controls.Add(Me.BtnGjTbhBaru)
        Me.UltraGroupBox8.Controls.Add(Me.BtnGjTbhSimpan)
        Me.UltraGroupBox8.Controls.Add(Me.Label6)
        Me.UltraGroupBox8.Controls.Add(Me.TBoxGjTbhJlh)
        Me.UltraGroupBox8.Controls.Add(Me.Label7)
        Me.UltraGroupBox8.Controls.Add(Me.Label9)
        Me.UltraGroupBox8.Controls.Add(Me.TreeGjTbh)
        Appearance26.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox8.HeaderAppearance = Appearance26
        Me.UltraGroupBox8.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(505, 211)
        Me.UltraGroupBox8.TabIndex = 9
        '
        'DtpGjTbhTHR
        '
        Me.DtpGjTbhTHR.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpGjTbhTHR.Location = New System.Drawing.Point(319, 166)
        Me.DtpGjTbhTHR.Name = "DtpGjTbhTHR"
        Me.DtpGjTbhTHR.Size = New System.Drawing.Size(91, 20)
        Me.DtpGjTbhTHR.TabIndex = 175
        Me.DtpGjTbhTHR.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(177, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(139, 13)
        Me.Label18.TabIndex = 174
        Me.Label18.Text = "Hitung THR sampai Tgl"
        Me.Label18.Visible = False
        '
        'CBoGjTbhPeriod
        '
        Me.CBoGjTbhPeriod.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGjTbhPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoGjTbhPeriod.FormattingEnabled = True
        Me.CBoGjTbhPeriod.Location = New System.Drawing.Point(70, 165)
        Me.CBoGjTbhPeriod.Name = "CBoGjTbhPeriod"
        Me.CBoGjTbhPeriod.Size = New System.Drawing.Size(90, 21)
        Me.CBoGjTbhPeriod.TabIndex = 102
        '
        'TBoxGjTbhKet
        '
        Me.TBoxGjTbhKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGjTbhKet.Location = New System.Drawing.Point(70, 188)
        Me.TBoxGjTbhKet.Name = "TBoxGjTbhKet"
        Me.TBoxGjTbhKet.Size = New System.Drawing.Size(347, 20)
        Me.TBoxGjTbhKet.TabIndex = 164
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(0, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "Keterangan"
        '
        'CBoGjTbhKd
        '
        Me.CBoGjTbhKd.AlwaysInEditMode = True
        Appearance27.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGjTbhKd.Appearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoGjTbhKd.DisplayLayout.Appearance = Appearance28
        Me.CBoGjTbhKd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoGjTbhKd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjTbhKd.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjTbhKd.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.CBoGjTbhKd.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjTbhKd.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.CBoGjTbhKd.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoGjTbhKd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoGjTbhKd.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoGjTbhKd.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.CBoGjTbhKd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoGjTbhKd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.CBoGjTbhKd.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoGjTbhKd.DisplayLayout.Override.CellAppearance = Appearance35
        Me.CBoGjTbhKd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoGjTbhKd.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjTbhKd.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.CBoGjTbhKd.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.CBoGjTbhKd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoGjTbhKd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.CBoGjTbhKd.DisplayLayout.Override.RowAppearance = Appearance38
        Me.CBoGjTbhKd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoGjTbhKd.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.CBoGjTbhKd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoGjTbhKd.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoGjTbhKd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoGjTbhKd.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoGjTbhKd.Location = New System.Drawing.Point(70, 142)
        Me.CBoGjTbhKd.Name = "CBoGjTbhKd"
        Me.CBoGjTbhKd.Size = New System.Drawing.Size(193, 22)
        Me.CBoGjTbhKd.TabIndex = 102
        '
        'BtnGjTbhBaru
        '
        Me.BtnGjTbhBaru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGjTbhBaru.ForeColor = System.Drawing.Color.Red
        Me.BtnGjTbhBaru.Location = New System.Drawing.Point(442, 141)
        Me.BtnGjTbhBaru.Name = "BtnGjTbhBaru"
        Me.BtnGjTbhBaru.Size = New System.Drawing.Size(59, 34)
        Me.BtnGjTbhBaru.TabIndex = 161
        Me.BtnGjTbhBaru.Text = "Baru"
        Me.BtnGjTbhBaru.UseVisualStyleBackColor = True
        '
        'BtnGjTbhSimpan
        '
        Me.BtnGjTbhSimpan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGjTbhSimpan.ForeColor = System.Drawing.Color.Red
        Me.BtnGjTbhSimpan.Location = New System.Drawing.Point(442, 174)
        Me.BtnGjTbhSimpan.Name = "BtnGjTbhSimpan"
        Me.BtnGjTbhSimpan.Size = New System.Drawing.Size(59, 34)
        Me.BtnGjTbhSimpan.TabIndex = 160
        Me.BtnGjTbhSimpan.Text = "Simpan"
        Me.BtnGjTbhSimpan.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(269, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 158
        Me.Label6.Text = "Jumlah"
        '
        'TBoxGjTbhJlh
        '
        Appearance40.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGjTbhJlh.Appearance = Appearance40
        Me.TBoxGjTbhJlh.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGjTbhJlh.Location = New System.Drawing.Point(319, 144)
        Me.TBoxGjTbhJlh.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxGjTbhJlh.Name = "TBoxGjTbhJlh"
        Me.TBoxGjTbhJlh.Size = New System.Drawing.Size(121, 21)
        Me.TBoxGjTbhJlh.TabIndex = 157
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(17, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "Periode"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(3, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Komponen"
        '
        'TreeGjTbh
        '
        Appearance41.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeGjTbh.Appearance = Appearance41
        Me.TreeGjTbh.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeGjTbh.FullRowSelect = True
        Me.TreeGjTbh.HideSelection = False
        Me.TreeGjTbh.Location = New System.Drawing.Point(6, 4)
        Me.TreeGjTbh.Name = "TreeGjTbh"
        Me.TreeGjTbh.Size = New System.Drawing.Size(493, 137)
        Me.TreeGjTbh.TabIndex = 87
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(959, 236)
        '
        'UltraGroupBox9
        '
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BackColor2 = System.Drawing.Color.LightGray
        Appearance42.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox9.Appearance = Appearance42
        Me.UltraGroupBox9.Controls.Add(Me.TBoxDs)
        Me.UltraGroupBox9.Controls.Add(Me.Label20)
        Me.UltraGroupBox9.Controls.Add(Me.Label19)
        Me.UltraGroupBox9.Controls.Add(Me.LblRemoveFlag)
        Me.UltraGroupBox9.Controls.Add(Me.Label13)
        Me.UltraGroupBox9.Controls.Add(Me.CBoHitGjKar)
        Me.UltraGroupBox9.Controls.Add(Me.BtnHitGjHitung)
        Me.UltraGroupBox9.Controls.Add(Me.RBtnHitGj1)
        Me.UltraGroupBox9.Controls.Add(Me.RBtnHitGj2)
        Me.UltraGroupBox9.Controls.Add(Me.Label12)
        Me.UltraGroupBox9.Controls.Add(Me.CBoHitGjPeriod)
        Me.UltraGroupBox9.Controls.Add(Me.Label11)
        Me.UltraGroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance43.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox9.HeaderAppearance = Appearance43
        Me.UltraGroupBox9.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(959, 236)
        Me.UltraGroupBox9.TabIndex = 6
        '
        'TBoxDs
        '
        Appearance44.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxDs.Appearance = Appearance44
        Me.TBoxDs.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxDs.Location = New System.Drawing.Point(497, 48)
        Me.TBoxDs.MaskInput = "{LOC} nnn.nn"
        Me.TBoxDs.Name = "TBoxDs"
        Me.TBoxDs.Size = New System.Drawing.Size(61, 21)
        Me.TBoxDs.TabIndex = 169
        Me.TBoxDs.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label20.Location = New System.Drawing.Point(564, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(276, 13)
        Me.Label20.TabIndex = 168
        Me.Label20.Text = "Nilai diperoleh dari Operator (pengaruh ke Penalti ke MU)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label19.Location = New System.Drawing.Point(372, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 13)
        Me.Label19.TabIndex = 166
        Me.Label19.Text = "Insentif Compliance"
        '
        'LblRemoveFlag
        '
        Me.LblRemoveFlag.AutoSize = True
        Me.LblRemoveFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblRemoveFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRemoveFlag.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblRemoveFlag.Location = New System.Drawing.Point(865, 159)
        Me.LblRemoveFlag.Name = "LblRemoveFlag"
        Me.LblRemoveFlag.Size = New System.Drawing.Size(70, 13)
        Me.LblRemoveFlag.TabIndex = 165
        Me.LblRemoveFlag.Text = "Remove Flag"
        Me.LblRemoveFlag.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(23, 187)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(771, 13)
        Me.Label13.TabIndex = 164
        Me.Label13.Text = "Pesan"
        Me.Label13.Visible = False
        '
        'CBoHitGjKar
        '
        Me.CBoHitGjKar.BackColor = System.Drawing.Color.Honeydew
        Me.CBoHitGjKar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoHitGjKar.Enabled = False
        Me.CBoHitGjKar.FormattingEnabled = True
        Me.CBoHitGjKar.Location = New System.Drawing.Point(236, 80)
        Me.CBoHitGjKar.Name = "CBoHitGjKar"
        Me.CBoHitGjKar.Size = New System.Drawing.Size(342, 21)
        Me.CBoHitGjKar.TabIndex = 163
        '
        'BtnHitGjHitung
        '
        Me.BtnHitGjHitung.Enabled = False
        Me.BtnHitGjHitung.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHitGjHitung.ForeColor = System.Drawing.Color.Red
        Me.BtnHitGjHitung.Location = New System.Drawing.Point(239, 133)
        Me.BtnHitGjHitung.Name = "BtnHitGjHitung"
        Me.BtnHitGjHitung.Size = New System.Drawing.Size(224, 48)
        Me.BtnHitGjHitung.TabIndex = 162
        Me.BtnHitGjHitung.Text = "Hitung"
        Me.BtnHitGjHitung.UseVisualStyleBackColor = True
        '
        'RBtnHitGj1
        '
        Me.RBtnHitGj1.AutoSize = True
        Me.RBtnHitGj1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnHitGj1.Checked = True
        Me.RBtnHitGj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnHitGj1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnHitGj1.Location = New System.Drawing.Point(126, 52)
        Me.RBtnHitGj1.Name = "RBtnHitGj1"
        Me.RBtnHitGj1.Size = New System.Drawing.Size(108, 17)
        Me.RBtnHitGj1.TabIndex = 107
        Me.RBtnHitGj1.TabStop = True
        Me.RBtnHitGj1.Text = "Semua Karyawan"
        Me.RBtnHitGj1.UseVisualStyleBackColor = False
        '
        'RBtnHitGj2
        '
        Me.RBtnHitGj2.AutoSize = True
        Me.RBtnHitGj2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnHitGj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnHitGj2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnHitGj2.Location = New System.Drawing.Point(127, 81)
        Me.RBtnHitGj2.Name = "RBtnHitGj2"
        Me.RBtnHitGj2.Size = New System.Drawing.Size(106, 17)
        Me.RBtnHitGj2.TabIndex = 108
        Me.RBtnHitGj2.Text = "Hanya Karyawan"
        Me.RBtnHitGj2.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label12.Location = New System.Drawing.Point(68, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Hitung :"
        '
        'CBoHitGjPeriod
        '
        Me.CBoHitGjPeriod.AlwaysInEditMode = True
        Appearance45.BackColor = System.Drawing.Color.Honeydew
        Me.CBoHitGjPeriod.Appearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoHitGjPeriod.DisplayLayout.Appearance = Appearance46
        Me.CBoHitGjPeriod.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoHitGjPeriod.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoHitGjPeriod.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoHitGjPeriod.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance48
        Me.CBoHitGjPeriod.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoHitGjPeriod.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.CBoHitGjPeriod.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoHitGjPeriod.DisplayLayout.MaxRowScrollRegions = 1
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoHitGjPeriod.DisplayLayout.Override.ActiveCellAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoHitGjPeriod.DisplayLayout.Override.ActiveRowAppearance = Appearance51
        Me.CBoHitGjPeriod.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoHitGjPeriod.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.CBoHitGjPeriod.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoHitGjPeriod.DisplayLayout.Override.CellAppearance = Appearance53
        Me.CBoHitGjPeriod.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoHitGjPeriod.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoHitGjPeriod.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.TextHAlignAsString = "Left"
        Me.CBoHitGjPeriod.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.CBoHitGjPeriod.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoHitGjPeriod.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.CBoHitGjPeriod.DisplayLayout.Override.RowAppearance = Appearance56
        Me.CBoHitGjPeriod.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoHitGjPeriod.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
        Me.CBoHitGjPeriod.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoHitGjPeriod.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoHitGjPeriod.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoHitGjPeriod.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoHitGjPeriod.Location = New System.Drawing.Point(124, 19)
        Me.CBoHitGjPeriod.Name = "CBoHitGjPeriod"
        Me.CBoHitGjPeriod.Size = New System.Drawing.Size(670, 22)
        Me.CBoHitGjPeriod.TabIndex = 104
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(27, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "Periode Hitung"
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.UltraGroupBox10)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(959, 236)
        '
        'UltraGroupBox10
        '
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.BackColor2 = System.Drawing.Color.LightGray
        Appearance58.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox10.Appearance = Appearance58
        Me.UltraGroupBox10.Controls.Add(Me.DtpHitThrbyr)
        Me.UltraGroupBox10.Controls.Add(Me.Label17)
        Me.UltraGroupBox10.Controls.Add(Me.DtpHitThr)
        Me.UltraGroupBox10.Controls.Add(Me.CBoHitTHRKar)
        Me.UltraGroupBox10.Controls.Add(Me.Label16)
        Me.UltraGroupBox10.Controls.Add(Me.CBoxTHR)
        Me.UltraGroupBox10.Controls.Add(Me.Label110)
        Me.UltraGroupBox10.Controls.Add(Me.Label14)
        Me.UltraGroupBox10.Controls.Add(Me.BtnTHRHitGjHitung)
        Me.UltraGroupBox10.Controls.Add(Me.RBtnTHR1)
        Me.UltraGroupBox10.Controls.Add(Me.RBtnTHR2)
        Me.UltraGroupBox10.Controls.Add(Me.Label15)
        Me.UltraGroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance59.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox10.HeaderAppearance = Appearance59
        Me.UltraGroupBox10.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(959, 236)
        Me.UltraGroupBox10.TabIndex = 7
        '
        'DtpHitThrbyr
        '
        Me.DtpHitThrbyr.Location = New System.Drawing.Point(433, 13)
        Me.DtpHitThrbyr.Name = "DtpHitThrbyr"
        Me.DtpHitThrbyr.Size = New System.Drawing.Size(191, 20)
        Me.DtpHitThrbyr.TabIndex = 173
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label17.Location = New System.Drawing.Point(366, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 172
        Me.Label17.Text = "Tgl Bayar"
        '
        'DtpHitThr
        '
        Me.DtpHitThr.Location = New System.Drawing.Point(162, 11)
        Me.DtpHitThr.Name = "DtpHitThr"
        Me.DtpHitThr.Size = New System.Drawing.Size(191, 20)
        Me.DtpHitThr.TabIndex = 171
        '
        'CBoHitTHRKar
        '
        Me.CBoHitTHRKar.BackColor = System.Drawing.Color.Honeydew
        Me.CBoHitTHRKar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoHitTHRKar.Enabled = False
        Me.CBoHitTHRKar.FormattingEnabled = True
        Me.CBoHitTHRKar.Location = New System.Drawing.Point(269, 92)
        Me.CBoHitTHRKar.Name = "CBoHitTHRKar"
        Me.CBoHitTHRKar.Size = New System.Drawing.Size(342, 21)
        Me.CBoHitTHRKar.TabIndex = 170
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label16.Location = New System.Drawing.Point(19, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 13)
        Me.Label16.TabIndex = 167
        Me.Label16.Text = "Hitung THR sampai Tgl"
        '
        'CBoxTHR
        '
        Me.CBoxTHR.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxTHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxTHR.FormattingEnabled = True
        Me.CBoxTHR.Location = New System.Drawing.Point(162, 37)
        Me.CBoxTHR.Name = "CBoxTHR"
        Me.CBoxTHR.Size = New System.Drawing.Size(191, 21)
        Me.CBoxTHR.TabIndex = 114
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label110.Location = New System.Drawing.Point(113, 40)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(33, 13)
        Me.Label110.TabIndex = 113
        Me.Label110.Text = "THR"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(23, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(771, 13)
        Me.Label14.TabIndex = 164
        Me.Label14.Text = "Pesan"
        Me.Label14.Visible = False
        '
        'BtnTHRHitGjHitung
        '
        Me.BtnTHRHitGjHitung.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTHRHitGjHitung.ForeColor = System.Drawing.Color.Red
        Me.BtnTHRHitGjHitung.Location = New System.Drawing.Point(242, 124)
        Me.BtnTHRHitGjHitung.Name = "BtnTHRHitGjHitung"
        Me.BtnTHRHitGjHitung.Size = New System.Drawing.Size(224, 48)
        Me.BtnTHRHitGjHitung.TabIndex = 162
        Me.BtnTHRHitGjHitung.Text = "Hitung"
        Me.BtnTHRHitGjHitung.UseVisualStyleBackColor = True
        '
        'RBtnTHR1
        '
        Me.RBtnTHR1.AutoSize = True
        Me.RBtnTHR1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnTHR1.Checked = True
        Me.RBtnTHR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnTHR1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnTHR1.Location = New System.Drawing.Point(163, 64)
        Me.RBtnTHR1.Name = "RBtnTHR1"
        Me.RBtnTHR1.Size = New System.Drawing.Size(108, 17)
        Me.RBtnTHR1.TabIndex = 107
        Me.RBtnTHR1.TabStop = True
        Me.RBtnTHR1.Text = "Semua Karyawan"
        Me.RBtnTHR1.UseVisualStyleBackColor = False
        '
        'RBtnTHR2
        '
        Me.RBtnTHR2.AutoSize = True
        Me.RBtnTHR2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnTHR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnTHR2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnTHR2.Location = New System.Drawing.Point(164, 93)
        Me.RBtnTHR2.Name = "RBtnTHR2"
        Me.RBtnTHR2.Size = New System.Drawing.Size(106, 17)
        Me.RBtnTHR2.TabIndex = 108
        Me.RBtnTHR2.Text = "Hanya Karyawan"
        Me.RBtnTHR2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label15.Location = New System.Drawing.Point(105, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "Hitung :"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(931, 250)
        '
        'UltraGroupBox5
        '
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.LightGray
        Appearance60.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox5.Appearance = Appearance60
        Me.UltraGroupBox5.Controls.Add(Me.CBoxSetKomp4)
        Me.UltraGroupBox5.Controls.Add(Me.CBoxSetKomp3)
        Me.UltraGroupBox5.Controls.Add(Me.CBoxSetKomp2)
        Me.UltraGroupBox5.Controls.Add(Me.CBoxSetKomp1)
        Me.UltraGroupBox5.Controls.Add(Me.GBox2)
        Me.UltraGroupBox5.Controls.Add(Me.TreeSetKompGj)
        Me.UltraGroupBox5.Controls.Add(Me.CBoxSetKomp)
        Me.UltraGroupBox5.Controls.Add(Me.RBtnSetKompFak2)
        Me.UltraGroupBox5.Controls.Add(Me.RBtnSetKompFak1)
        Me.UltraGroupBox5.Controls.Add(Me.Label1)
        Me.UltraGroupBox5.Controls.Add(Me.Label3)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxSetKompNama)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance61.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox5.HeaderAppearance = Appearance61
        Me.UltraGroupBox5.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(931, 250)
        Me.UltraGroupBox5.TabIndex = 6
        '
        'CBoxSetKomp4
        '
        Me.CBoxSetKomp4.BackColor = System.Drawing.Color.Transparent
        Me.CBoxSetKomp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSetKomp4.ForeColor = System.Drawing.Color.Red
        Me.CBoxSetKomp4.Location = New System.Drawing.Point(390, 171)
        Me.CBoxSetKomp4.Name = "CBoxSetKomp4"
        Me.CBoxSetKomp4.Size = New System.Drawing.Size(444, 34)
        Me.CBoxSetKomp4.TabIndex = 163
        Me.CBoxSetKomp4.Text = "Centangin Jika Komponen ini di hitung perhari masuk kerja KHUSUS TELAT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( karyaw" & _
            "an bulan / harian lepas / kontrak / dll )"
        Me.CBoxSetKomp4.UseVisualStyleBackColor = False
        '
        'CBoxSetKomp3
        '
        Me.CBoxSetKomp3.BackColor = System.Drawing.Color.Transparent
        Me.CBoxSetKomp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSetKomp3.ForeColor = System.Drawing.Color.Maroon
        Me.CBoxSetKomp3.Location = New System.Drawing.Point(391, 142)
        Me.CBoxSetKomp3.Name = "CBoxSetKomp3"
        Me.CBoxSetKomp3.Size = New System.Drawing.Size(444, 34)
        Me.CBoxSetKomp3.TabIndex = 162
        Me.CBoxSetKomp3.Text = "Centangin Jika Komponen ini di hitung perhari masuk kerja KHUSUS HARI LIBUR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( karyawan" & _
            " bulan / harian lepas / kontrak / dll )"
        Me.CBoxSetKomp3.UseVisualStyleBackColor = False
        '
        'CBoxSetKomp2
        '
        Me.CBoxSetKomp2.BackColor = System.Drawing.Color.Transparent
        Me.CBoxSetKomp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSetKomp2.ForeColor = System.Drawing.Color.Red
        Me.CBoxSetKomp2.Location = New System.Drawing.Point(391, 114)
        Me.CBoxSetKomp2.Name = "CBoxSetKomp2"
        Me.CBoxSetKomp2.Size = New System.Drawing.Size(444, 34)
        Me.CBoxSetKomp2.TabIndex = 161
        Me.CBoxSetKomp2.Text = "Centangin Jika Komponen ini di hitung perhari tepat waktu masuk kerja (tidak bole" & _
            "h telat)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( karyawan bulan / harian lepas / kontrak / dll )"
        Me.CBoxSetKomp2.UseVisualStyleBackColor = False
        '
        'CBoxSetKomp1
        '
        Me.CBoxSetKomp1.BackColor = System.Drawing.Color.Transparent
        Me.CBoxSetKomp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSetKomp1.ForeColor = System.Drawing.Color.Maroon
        Me.CBoxSetKomp1.Location = New System.Drawing.Point(391, 85)
        Me.CBoxSetKomp1.Name = "CBoxSetKomp1"
        Me.CBoxSetKomp1.Size = New System.Drawing.Size(444, 34)
        Me.CBoxSetKomp1.TabIndex = 160
        Me.CBoxSetKomp1.Text = "Centangin Jika Komponen ini di hitung perhari tidak masuk kerja (Khusus Alpa)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( kar" & _
            "yawan bulan / harian lepas / kontrak / dll )"
        Me.CBoxSetKomp1.UseVisualStyleBackColor = False
        '
        'GBox2
        '
        Me.GBox2.BackColor = System.Drawing.Color.Transparent
        Me.GBox2.Controls.Add(Me.Label8)
        Me.GBox2.Controls.Add(Me.RBtnSetKompSta1)
        Me.GBox2.Controls.Add(Me.RBtnSetKompSta2)
        Me.GBox2.Location = New System.Drawing.Point(652, 25)
        Me.GBox2.Name = "GBox2"
        Me.GBox2.Size = New System.Drawing.Size(261, 29)
        Me.GBox2.TabIndex = 159
        Me.GBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(20, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Status :"
        '
        'RBtnSetKompSta1
        '
        Me.RBtnSetKompSta1.AutoSize = True
        Me.RBtnSetKompSta1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSetKompSta1.Checked = True
        Me.RBtnSetKompSta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSetKompSta1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSetKompSta1.Location = New System.Drawing.Point(96, 10)
        Me.RBtnSetKompSta1.Name = "RBtnSetKompSta1"
        Me.RBtnSetKompSta1.Size = New System.Drawing.Size(55, 17)
        Me.RBtnSetKompSta1.TabIndex = 105
        Me.RBtnSetKompSta1.TabStop = True
        Me.RBtnSetKompSta1.Text = "Active"
        Me.RBtnSetKompSta1.UseVisualStyleBackColor = False
        '
        'RBtnSetKompSta2
        '
        Me.RBtnSetKompSta2.AutoSize = True
        Me.RBtnSetKompSta2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSetKompSta2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSetKompSta2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSetKompSta2.Location = New System.Drawing.Point(171, 9)
        Me.RBtnSetKompSta2.Name = "RBtnSetKompSta2"
        Me.RBtnSetKompSta2.Size = New System.Drawing.Size(78, 17)
        Me.RBtnSetKompSta2.TabIndex = 106
        Me.RBtnSetKompSta2.Text = "Non Active"
        Me.RBtnSetKompSta2.UseVisualStyleBackColor = False
        '
        'TreeSetKompGj
        '
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeSetKompGj.Appearance = Appearance62
        Me.TreeSetKompGj.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeSetKompGj.FullRowSelect = True
        Me.TreeSetKompGj.HideSelection = False
        Me.TreeSetKompGj.Location = New System.Drawing.Point(6, 7)
        Me.TreeSetKompGj.Name = "TreeSetKompGj"
        Me.TreeSetKompGj.Size = New System.Drawing.Size(330, 220)
        Me.TreeSetKompGj.TabIndex = 86
        '
        'CBoxSetKomp
        '
        Me.CBoxSetKomp.BackColor = System.Drawing.Color.Transparent
        Me.CBoxSetKomp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxSetKomp.ForeColor = System.Drawing.Color.Red
        Me.CBoxSetKomp.Location = New System.Drawing.Point(393, 57)
        Me.CBoxSetKomp.Name = "CBoxSetKomp"
        Me.CBoxSetKomp.Size = New System.Drawing.Size(415, 34)
        Me.CBoxSetKomp.TabIndex = 85
        Me.CBoxSetKomp.Text = "Centangin Jika Komponen ini di hitung perhari masuk kerja (boleh telat)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( karyawan bu" & _
            "lan / harian lepas / kontrak / dll )"
        Me.CBoxSetKomp.UseVisualStyleBackColor = False
        '
        'RBtnSetKompFak2
        '
        Me.RBtnSetKompFak2.AutoSize = True
        Me.RBtnSetKompFak2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSetKompFak2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSetKompFak2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSetKompFak2.Location = New System.Drawing.Point(514, 33)
        Me.RBtnSetKompFak2.Name = "RBtnSetKompFak2"
        Me.RBtnSetKompFak2.Size = New System.Drawing.Size(98, 17)
        Me.RBtnSetKompFak2.TabIndex = 84
        Me.RBtnSetKompFak2.Text = "Pengurang Gaji"
        Me.RBtnSetKompFak2.UseVisualStyleBackColor = False
        '
        'RBtnSetKompFak1
        '
        Me.RBtnSetKompFak1.AutoSize = True
        Me.RBtnSetKompFak1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSetKompFak1.Checked = True
        Me.RBtnSetKompFak1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSetKompFak1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSetKompFak1.Location = New System.Drawing.Point(395, 33)
        Me.RBtnSetKompFak1.Name = "RBtnSetKompFak1"
        Me.RBtnSetKompFak1.Size = New System.Drawing.Size(97, 17)
        Me.RBtnSetKompFak1.TabIndex = 83
        Me.RBtnSetKompFak1.TabStop = True
        Me.RBtnSetKompFak1.Text = "Penambah Gaji"
        Me.RBtnSetKompFak1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(340, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Faktor :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(342, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Nama"
        '
        'TBoxSetKompNama
        '
        Me.TBoxSetKompNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSetKompNama.Location = New System.Drawing.Point(393, 7)
        Me.TBoxSetKompNama.Name = "TBoxSetKompNama"
        Me.TBoxSetKompNama.Size = New System.Drawing.Size(323, 20)
        Me.TBoxSetKompNama.TabIndex = 80
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.UltraGroupBox19)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(963, 262)
        '
        'UltraGroupBox19
        '
        Appearance63.BackColor = System.Drawing.Color.White
        Appearance63.BackColor2 = System.Drawing.Color.Plum
        Appearance63.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox19.Appearance = Appearance63
        Me.UltraGroupBox19.Controls.Add(Me.ChkBoxHResign)
        Me.UltraGroupBox19.Controls.Add(Me.GrdFormal)
        Me.UltraGroupBox19.Controls.Add(Me.TabCtr2)
        Me.UltraGroupBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance64.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox19.HeaderAppearance = Appearance64
        Me.UltraGroupBox19.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox19.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox19.Name = "UltraGroupBox19"
        Me.UltraGroupBox19.Size = New System.Drawing.Size(963, 262)
        Me.UltraGroupBox19.TabIndex = 6
        '
        'ChkBoxHResign
        '
        Me.ChkBoxHResign.AutoSize = True
        Me.ChkBoxHResign.ForeColor = System.Drawing.Color.Brown
        Me.ChkBoxHResign.Location = New System.Drawing.Point(6, 7)
        Me.ChkBoxHResign.Name = "ChkBoxHResign"
        Me.ChkBoxHResign.Size = New System.Drawing.Size(315, 17)
        Me.ChkBoxHResign.TabIndex = 26
        Me.ChkBoxHResign.Text = "Sembunyikan Data Karyawan yang sudah Resign dan Mutasi"
        Me.ChkBoxHResign.UseVisualStyleBackColor = True
        '
        'GrdFormal
        '
        Me.GrdFormal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdFormal.ContextMenuStrip = Me.CMenuPrintSlip
        Me.GrdFormal.DataSource = Me.DSGaji
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdFormal.DisplayLayout.Appearance = Appearance65
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance66.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance66
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 33
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance67.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance67
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn2.MaskInput = "CCCCCC-CCCC"
        UltraGridColumn2.Width = 75
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance68.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance68
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 137
        Appearance69.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance69
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 69
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        Appearance70.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance70
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 71
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 68
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Width = 69
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.GrdFormal.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdFormal.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdFormal.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdFormal.DisplayLayout.GroupByBox.Appearance = Appearance71
        Appearance72.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdFormal.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance72
        Me.GrdFormal.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance73.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance73.BackColor2 = System.Drawing.SystemColors.Control
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdFormal.DisplayLayout.GroupByBox.PromptAppearance = Appearance73
        Me.GrdFormal.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdFormal.DisplayLayout.MaxRowScrollRegions = 1
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Appearance74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdFormal.DisplayLayout.Override.ActiveCellAppearance = Appearance74
        Appearance75.BackColor = System.Drawing.Color.White
        Appearance75.BorderColor = System.Drawing.Color.Blue
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdFormal.DisplayLayout.Override.ActiveRowAppearance = Appearance75
        Me.GrdFormal.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdFormal.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdFormal.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Me.GrdFormal.DisplayLayout.Override.CardAreaAppearance = Appearance76
        Appearance77.BackColor = System.Drawing.Color.White
        Appearance77.BackColor2 = System.Drawing.Color.Thistle
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Appearance77.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdFormal.DisplayLayout.Override.CellAppearance = Appearance77
        Me.GrdFormal.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdFormal.DisplayLayout.Override.CellPadding = 0
        Appearance78.FontData.BoldAsString = "True"
        Me.GrdFormal.DisplayLayout.Override.EditCellAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.SystemColors.Control
        Appearance79.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance79.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdFormal.DisplayLayout.Override.GroupByRowAppearance = Appearance79
        Appearance80.BackColor = System.Drawing.Color.BlueViolet
        Appearance80.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.ForeColor = System.Drawing.Color.BlueViolet
        Appearance80.TextHAlignAsString = "Left"
        Me.GrdFormal.DisplayLayout.Override.HeaderAppearance = Appearance80
        Me.GrdFormal.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdFormal.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BorderColor = System.Drawing.Color.Silver
        Me.GrdFormal.DisplayLayout.Override.RowAppearance = Appearance81
        Me.GrdFormal.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance82.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdFormal.DisplayLayout.Override.TemplateAddRowAppearance = Appearance82
        Me.GrdFormal.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdFormal.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdFormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdFormal.Location = New System.Drawing.Point(3, 27)
        Me.GrdFormal.Name = "GrdFormal"
        Me.GrdFormal.Size = New System.Drawing.Size(438, 222)
        Me.GrdFormal.TabIndex = 25
        Me.GrdFormal.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'CMenuPrintSlip
        '
        Me.CMenuPrintSlip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintSlipGajiToolStripMenuItem})
        Me.CMenuPrintSlip.Name = "CMenuPrintSlip"
        Me.CMenuPrintSlip.Size = New System.Drawing.Size(145, 26)
        '
        'PrintSlipGajiToolStripMenuItem
        '
        Me.PrintSlipGajiToolStripMenuItem.Name = "PrintSlipGajiToolStripMenuItem"
        Me.PrintSlipGajiToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.PrintSlipGajiToolStripMenuItem.Text = "Print Slip Gaji"
        '
        'DSGaji
        '
        Me.DSGaji.DataSetName = "DSGaji"
        Me.DSGaji.Tables.AddRange(New System.Data.DataTable() {Me.DtKaryawan})
        '
        'DtKaryawan
        '
        Me.DtKaryawan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn5, Me.DataColumn6, Me.DataColumn3, Me.DataColumn4, Me.DataColumn7, Me.DataColumn8})
        Me.DtKaryawan.TableName = "Karyawan"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Short)
        Me.DataColumn1.DefaultValue = CType(0, Short)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "NIK"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Nama "
        Me.DataColumn5.ColumnName = "Nama"
        Me.DataColumn5.DefaultValue = ""
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Hitung"
        Me.DataColumn6.ColumnName = "kdgaji"
        Me.DataColumn6.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "nik1"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Tgl Resign"
        Me.DataColumn4.ColumnName = "tgl_resign"
        Me.DataColumn4.DataType = GetType(Date)
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Tgl Masuk"
        Me.DataColumn7.ColumnName = "tgl_masuk"
        Me.DataColumn7.DataType = GetType(Date)
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Tgl Mutasi"
        Me.DataColumn8.ColumnName = "tgl_mutasi"
        Me.DataColumn8.DataType = GetType(Date)
        '
        'TabCtr2
        '
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.SlateBlue
        Me.TabCtr2.ActiveTabAppearance = Appearance83
        Me.TabCtr2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance84.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.TabCtr2.Appearance = Appearance84
        Me.TabCtr2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtr2.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtr2.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtr2.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtr2.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtr2.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCtr2.Location = New System.Drawing.Point(443, 7)
        Me.TabCtr2.Name = "TabCtr2"
        Me.TabCtr2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtr2.Size = New System.Drawing.Size(515, 243)
        Me.TabCtr2.TabIndex = 24
        Me.TabCtr2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Gaji"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Pembayaran"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Hutang"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Informasi Kehadiran"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "Entry Gaji Tambahan"
        Me.TabCtr2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(511, 217)
        '
        'UltraTabPageControl32
        '
        Me.UltraTabPageControl32.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl32.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl32.Name = "UltraTabPageControl32"
        Me.UltraTabPageControl32.Size = New System.Drawing.Size(963, 262)
        '
        'UltraTabControl2
        '
        Appearance85.FontData.BoldAsString = "True"
        Appearance85.ForeColor = System.Drawing.Color.SlateBlue
        Me.UltraTabControl2.ActiveTabAppearance = Appearance85
        Appearance86.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.UltraTabControl2.Appearance = Appearance86
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl14)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.UltraTabControl2.Size = New System.Drawing.Size(963, 262)
        Me.UltraTabControl2.TabIndex = 26
        Me.UltraTabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight
        UltraTab6.Key = "0"
        UltraTab6.TabPage = Me.UltraTabPageControl13
        UltraTab6.Text = "Gaji"
        UltraTab7.Key = "1"
        UltraTab7.TabPage = Me.UltraTabPageControl14
        UltraTab7.Text = "THR"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(959, 236)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(963, 262)
        '
        'UltraGroupBox4
        '
        Appearance87.BackColor = System.Drawing.Color.White
        Appearance87.BackColor2 = System.Drawing.Color.Plum
        Appearance87.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox4.Appearance = Appearance87
        Me.UltraGroupBox4.Controls.Add(Me.TabCtr3)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance88.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox4.HeaderAppearance = Appearance88
        Me.UltraGroupBox4.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(963, 262)
        Me.UltraGroupBox4.TabIndex = 9
        '
        'TabCtr3
        '
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.ForeColor = System.Drawing.Color.SlateBlue
        Me.TabCtr3.ActiveTabAppearance = Appearance89
        Appearance90.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.TabCtr3.Appearance = Appearance90
        Me.TabCtr3.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl8)
        Me.TabCtr3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCtr3.Location = New System.Drawing.Point(3, 5)
        Me.TabCtr3.Name = "TabCtr3"
        Me.TabCtr3.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabCtr3.Size = New System.Drawing.Size(957, 254)
        Me.TabCtr3.TabIndex = 25
        Me.TabCtr3.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab8.Key = "0"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Komponen Gaji"
        Me.TabCtr3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(931, 250)
        '
        'UltraTabPageControl33
        '
        Me.UltraTabPageControl33.Controls.Add(Me.UltraGroupBox21)
        Me.UltraTabPageControl33.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl33.Name = "UltraTabPageControl33"
        Me.UltraTabPageControl33.Size = New System.Drawing.Size(863, 262)
        '
        'UltraGroupBox21
        '
        Me.UltraGroupBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance91.BackColor = System.Drawing.Color.White
        Appearance91.BackColor2 = System.Drawing.Color.Plum
        Appearance91.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox21.Appearance = Appearance91
        Appearance92.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox21.HeaderAppearance = Appearance92
        Me.UltraGroupBox21.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox21.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox21.Name = "UltraGroupBox21"
        Me.UltraGroupBox21.Size = New System.Drawing.Size(858, 256)
        Me.UltraGroupBox21.TabIndex = 8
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
        'FrmGaji_Fill_Panel
        '
        Me.FrmGaji_Fill_Panel.Controls.Add(Me.TabCtr1)
        Me.FrmGaji_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmGaji_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGaji_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGaji_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmGaji_Fill_Panel.Name = "FrmGaji_Fill_Panel"
        Me.FrmGaji_Fill_Panel.Size = New System.Drawing.Size(984, 399)
        Me.FrmGaji_Fill_Panel.TabIndex = 0
        '
        'TabCtr1
        '
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr1.ActiveTabAppearance = Appearance93
        Me.TabCtr1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance94.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtr1.Appearance = Appearance94
        Me.TabCtr1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl31)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl32)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtr1.Location = New System.Drawing.Point(7, 103)
        Me.TabCtr1.Name = "TabCtr1"
        Me.TabCtr1.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.TabCtr1.Size = New System.Drawing.Size(967, 288)
        Me.TabCtr1.TabIndex = 23
        Me.TabCtr1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab9.Key = "0"
        UltraTab9.TabPage = Me.UltraTabPageControl31
        UltraTab9.Text = "Gaji"
        UltraTab10.Key = "1"
        UltraTab10.TabPage = Me.UltraTabPageControl32
        UltraTab10.Text = "Hitung"
        UltraTab11.Key = "3"
        UltraTab11.TabPage = Me.UltraTabPageControl7
        UltraTab11.Text = "Setting"
        Me.TabCtr1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab10, UltraTab11})
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(963, 262)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance95.BackColor = System.Drawing.Color.GhostWhite
        Appearance95.BackColor2 = System.Drawing.Color.Thistle
        Appearance95.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance95
        Me.Gbox1.Controls.Add(Me.CBoDep)
        Me.Gbox1.Controls.Add(Me.CboBra)
        Me.Gbox1.Controls.Add(Me.Label90)
        Me.Gbox1.Controls.Add(Me.Label86)
        Appearance96.BackColor = System.Drawing.Color.Plum
        Appearance96.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance96.FontData.BoldAsString = "True"
        Appearance96.FontData.Name = "Times New Roman"
        Appearance96.FontData.SizeInPoints = 16.0!
        Appearance96.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance96
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 5)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(973, 92)
        Me.Gbox1.TabIndex = 9
        Me.Gbox1.Text = " Informasi Gaji"
        '
        'CBoDep
        '
        Me.CBoDep.AlwaysInEditMode = True
        Appearance97.BackColor = System.Drawing.Color.Honeydew
        Me.CBoDep.Appearance = Appearance97
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoDep.DisplayLayout.Appearance = Appearance98
        Me.CBoDep.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoDep.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance99.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance99.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance99.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoDep.DisplayLayout.GroupByBox.Appearance = Appearance99
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoDep.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance100
        Me.CBoDep.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance101.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance101.BackColor2 = System.Drawing.SystemColors.Control
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance101.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoDep.DisplayLayout.GroupByBox.PromptAppearance = Appearance101
        Me.CBoDep.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoDep.DisplayLayout.MaxRowScrollRegions = 1
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoDep.DisplayLayout.Override.ActiveCellAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Highlight
        Appearance103.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoDep.DisplayLayout.Override.ActiveRowAppearance = Appearance103
        Me.CBoDep.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoDep.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Me.CBoDep.DisplayLayout.Override.CardAreaAppearance = Appearance104
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Appearance105.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoDep.DisplayLayout.Override.CellAppearance = Appearance105
        Me.CBoDep.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoDep.DisplayLayout.Override.CellPadding = 0
        Appearance106.BackColor = System.Drawing.SystemColors.Control
        Appearance106.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance106.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance106.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoDep.DisplayLayout.Override.GroupByRowAppearance = Appearance106
        Appearance107.TextHAlignAsString = "Left"
        Me.CBoDep.DisplayLayout.Override.HeaderAppearance = Appearance107
        Me.CBoDep.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoDep.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.Color.Silver
        Me.CBoDep.DisplayLayout.Override.RowAppearance = Appearance108
        Me.CBoDep.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoDep.DisplayLayout.Override.TemplateAddRowAppearance = Appearance109
        Me.CBoDep.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoDep.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoDep.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoDep.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoDep.Location = New System.Drawing.Point(281, 60)
        Me.CBoDep.Name = "CBoDep"
        Me.CBoDep.Size = New System.Drawing.Size(272, 22)
        Me.CBoDep.TabIndex = 101
        '
        'CboBra
        '
        Me.CboBra.AlwaysInEditMode = True
        Appearance110.BackColor = System.Drawing.Color.Honeydew
        Me.CboBra.Appearance = Appearance110
        Appearance111.BackColor = System.Drawing.SystemColors.Window
        Appearance111.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboBra.DisplayLayout.Appearance = Appearance111
        Me.CboBra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.GroupByBox.Appearance = Appearance112
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance113
        Me.CboBra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance114.BackColor2 = System.Drawing.SystemColors.Control
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.PromptAppearance = Appearance114
        Me.CboBra.DisplayLayout.MaxColScrollRegions = 1
        Me.CboBra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance115.BackColor = System.Drawing.SystemColors.Window
        Appearance115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboBra.DisplayLayout.Override.ActiveCellAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.SystemColors.Highlight
        Appearance116.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboBra.DisplayLayout.Override.ActiveRowAppearance = Appearance116
        Me.CboBra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboBra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboBra.DisplayLayout.Override.CellAppearance = Appearance118
        Me.CboBra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboBra.DisplayLayout.Override.CellPadding = 0
        Appearance119.BackColor = System.Drawing.SystemColors.Control
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.GroupByRowAppearance = Appearance119
        Appearance120.TextHAlignAsString = "Left"
        Me.CboBra.DisplayLayout.Override.HeaderAppearance = Appearance120
        Me.CboBra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboBra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.BorderColor = System.Drawing.Color.Silver
        Me.CboBra.DisplayLayout.Override.RowAppearance = Appearance121
        Me.CboBra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance122.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboBra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance122
        Me.CboBra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboBra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboBra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboBra.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CboBra.Location = New System.Drawing.Point(281, 37)
        Me.CboBra.Name = "CboBra"
        Me.CboBra.Size = New System.Drawing.Size(272, 22)
        Me.CboBra.TabIndex = 100
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label90.Location = New System.Drawing.Point(174, 42)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(101, 13)
        Me.Label90.TabIndex = 72
        Me.Label90.Text = "Kantor / Cabang"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(175, 65)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 13)
        Me.Label86.TabIndex = 71
        Me.Label86.Text = "Departemen"
        '
        '_FrmGaji_Toolbars_Dock_Area_Left
        '
        Me._FrmGaji_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGaji_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmGaji_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmGaji_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGaji_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmGaji_Toolbars_Dock_Area_Left.Name = "_FrmGaji_Toolbars_Dock_Area_Left"
        Me._FrmGaji_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmGaji_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance123.BackColor = System.Drawing.Color.Plum
        Appearance123.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance123.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance123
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
        Appearance124.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance124
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance125.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance125
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance126.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance126
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance127.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance127
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance128.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance128
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmGaji_Toolbars_Dock_Area_Right
        '
        Me._FrmGaji_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGaji_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmGaji_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmGaji_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGaji_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(984, 61)
        Me._FrmGaji_Toolbars_Dock_Area_Right.Name = "_FrmGaji_Toolbars_Dock_Area_Right"
        Me._FrmGaji_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmGaji_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmGaji_Toolbars_Dock_Area_Top
        '
        Me._FrmGaji_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGaji_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmGaji_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGaji_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGaji_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGaji_Toolbars_Dock_Area_Top.Name = "_FrmGaji_Toolbars_Dock_Area_Top"
        Me._FrmGaji_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(984, 61)
        Me._FrmGaji_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmGaji_Toolbars_Dock_Area_Bottom
        '
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.Name = "_FrmGaji_Toolbars_Dock_Area_Bottom"
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(984, 0)
        Me._FrmGaji_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(743, 262)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(727, 217)
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance129.BackColor = System.Drawing.Color.White
        Appearance129.BackColor2 = System.Drawing.Color.Plum
        Appearance129.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox6.Appearance = Appearance129
        Appearance130.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox6.HeaderAppearance = Appearance130
        Me.UltraGroupBox6.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(745, 272)
        Me.UltraGroupBox6.TabIndex = 7
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(727, 217)
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance131.BackColor = System.Drawing.Color.White
        Appearance131.BackColor2 = System.Drawing.Color.Plum
        Appearance131.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox7.Appearance = Appearance131
        Appearance132.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox7.HeaderAppearance = Appearance132
        Me.UltraGroupBox7.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(746, 274)
        Me.UltraGroupBox7.TabIndex = 8
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(727, 217)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(727, 217)
        '
        'UltraTabControl1
        '
        Appearance133.FontData.BoldAsString = "True"
        Appearance133.ForeColor = System.Drawing.Color.SlateBlue
        Me.UltraTabControl1.ActiveTabAppearance = Appearance133
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance134.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.UltraTabControl1.Appearance = Appearance134
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(196, 77)
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(846, 217)
        '
        'FrmGaji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(984, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmGaji_Fill_Panel)
        Me.Controls.Add(Me._FrmGaji_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmGaji_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmGaji_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmGaji_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmGaji"
        Me.Text = "Gaji"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CBoGjGjKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxGjGjJlh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeGjGj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.TreeGjByr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.TreeGjHutang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.TreeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.UltraGroupBox8.PerformLayout()
        CType(Me.CBoGjTbhKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxGjTbhJlh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeGjTbh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.TBoxDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBoHitGjPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox10.ResumeLayout(False)
        Me.UltraGroupBox10.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        Me.GBox2.ResumeLayout(False)
        Me.GBox2.PerformLayout()
        CType(Me.TreeSetKompGj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl31.ResumeLayout(False)
        CType(Me.UltraGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox19.ResumeLayout(False)
        Me.UltraGroupBox19.PerformLayout()
        CType(Me.GrdFormal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuPrintSlip.ResumeLayout(False)
        CType(Me.DSGaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtKaryawan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr2.ResumeLayout(False)
        Me.UltraTabPageControl32.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.TabCtr3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr3.ResumeLayout(False)
        Me.UltraTabPageControl33.ResumeLayout(False)
        CType(Me.UltraGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGaji_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CBoDep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
