Partial Class FrmPO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NewToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim New1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Save As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Exit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim New2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPO))
        Dim Save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Exit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PO As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PO", -1)
        Dim No As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Produk As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Quantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quantity")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Harga As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Total As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DiscP As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscP")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Disct As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Disct")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim netto As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("netto")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim tambah As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim upd As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim produk1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("produk1")
        Dim line As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.TbarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmPO_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrdPO = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.CMnProduk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DSPO = New System.Data.DataSet()
        Me.DTPO = New System.Data.DataTable()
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
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.CEdtBayar = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtPPN = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtGTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CEdtTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtDisc = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtDiscA = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtnJnsPO1 = New System.Windows.Forms.RadioButton()
        Me.RBtnJnsPO2 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtn3 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MTBoxLama = New System.Windows.Forms.MaskedTextBox()
        Me.CboAlm = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CboSup = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.MTBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTPDel = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBoJenis = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me.TBoxPO = New System.Windows.Forms.TextBox()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmPO_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPO_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPO_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPO_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnEdit = New System.Windows.Forms.Button()
        CType(Me.TbarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPO_Fill_Panel.SuspendLayout()
        CType(Me.GrdPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTPO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtBayar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtPPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboAlm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TbarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TbarM.Appearance = Appearance1
        Me.TbarM.DesignerFlags = 0
        Me.TbarM.DockWithinContainer = Me
        Me.TbarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TbarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TbarM.LockToolbars = True
        Me.TbarM.MdiMergeable = False
        Me.TbarM.ShowFullMenusDelay = 500
        Me.TbarM.ShowQuickCustomizeButton = False
        Me.TbarM.ShowShortcutsInToolTips = True
        NewToolbar.DockedColumn = 0
        NewToolbar.DockedRow = 0
        NewToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New1, Save, Delete, Print, Exit1})
        NewToolbar.Text = "TBar"
        Me.TbarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {NewToolbar})
        Appearance59.Image = resources.GetObject("Appearance59.Image")
        New2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance59
        New2.SharedPropsInternal.Caption = "Baru"
        New2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        New2.SharedPropsInternal.ToolTipText = "Baru"
        Appearance60.Image = resources.GetObject("Appearance60.Image")
        Save1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance60
        Save1.SharedPropsInternal.Caption = "Simpan"
        Save1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Save1.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance61.Image = resources.GetObject("Appearance61.Image")
        Delete1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance61
        Delete1.SharedPropsInternal.Caption = "Hapus"
        Delete1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Delete1.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance62.Image = resources.GetObject("Appearance62.Image")
        Print1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance62
        Print1.SharedPropsInternal.Caption = "Cetak"
        Print1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Print1.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance63.Image = resources.GetObject("Appearance63.Image")
        Exit2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance63
        Exit2.SharedPropsInternal.Caption = "Keluar"
        Exit2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Exit2.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TbarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New2, Save1, Delete1, Print1, Exit2})
        Me.TbarM.UseLargeImagesOnToolbar = True
        '
        'FrmPO_Fill_Panel
        '
        Me.FrmPO_Fill_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FrmPO_Fill_Panel.Controls.Add(Me.GrdPO)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtBayar)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtPPN)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtGTotal)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label16)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtTotal)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtDisc)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.CEdtDiscA)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label13)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label14)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label15)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label12)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Label11)
        Me.FrmPO_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmPO_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPO_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPO_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmPO_Fill_Panel.Name = "FrmPO_Fill_Panel"
        Me.FrmPO_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmPO_Fill_Panel.TabIndex = 0
        '
        'GrdPO
        '
        Me.GrdPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdPO.ContextMenuStrip = Me.CMnProduk
        Me.GrdPO.DataSource = Me.DSPO
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdPO.DisplayLayout.Appearance = Appearance44
        Appearance45.TextHAlignAsString = "Center"
        No.Header.Appearance = Appearance45
        No.Header.VisiblePosition = 0
        No.Width = 43
        Appearance46.TextHAlignAsString = "Center"
        Produk.Header.Appearance = Appearance46
        Produk.Header.VisiblePosition = 1
        Produk.Width = 164
        Appearance47.TextHAlignAsString = "Center"
        Quantity.Header.Appearance = Appearance47
        Quantity.Header.VisiblePosition = 2
        Quantity.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Quantity.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Quantity.MaskInput = "{LOC} n,nnn,nnn,nnn.nn"
        Quantity.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        Quantity.Width = 95
        Appearance48.TextHAlignAsString = "Center"
        Harga.Header.Appearance = Appearance48
        Harga.Header.VisiblePosition = 3
        Harga.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Harga.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Harga.MaskInput = "{LOC}RP. n,nnn,nnn,nnn.nn"
        Harga.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        Harga.Width = 115
        Total.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Total.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance49.TextHAlignAsString = "Center"
        Total.Header.Appearance = Appearance49
        Total.Header.VisiblePosition = 4
        Total.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Total.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Total.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Total.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        Total.Width = 169
        Appearance50.TextHAlignAsString = "Center"
        DiscP.Header.Appearance = Appearance50
        DiscP.Header.VisiblePosition = 5
        DiscP.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        DiscP.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        DiscP.MaskInput = "{LOC}nn.nn"
        DiscP.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        DiscP.Width = 55
        Appearance51.TextHAlignAsString = "Center"
        Disct.Header.Appearance = Appearance51
        Disct.Header.VisiblePosition = 6
        Disct.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Disct.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Disct.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn.nn"
        Disct.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        Disct.Width = 137
        netto.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        netto.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance58.TextHAlignAsString = "Center"
        netto.Header.Appearance = Appearance58
        netto.Header.VisiblePosition = 7
        netto.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        netto.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        netto.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        netto.Style = CType(17, Infragistics.Win.UltraWinGrid.ColumnStyle)
        netto.Width = 170
        tambah.Header.VisiblePosition = 8
        tambah.Hidden = True
        upd.Header.VisiblePosition = 9
        upd.Hidden = True
        produk1.Header.VisiblePosition = 10
        produk1.Hidden = True
        line.Header.VisiblePosition = 11
        line.Hidden = True
        PO.Columns.AddRange(New Object() {No, Produk, Quantity, Harga, Total, DiscP, Disct, netto, tambah, upd, produk1, line})
        Me.GrdPO.DisplayLayout.BandsSerializer.Add(PO)
        Me.GrdPO.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdPO.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPO.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPO.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.GrdPO.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPO.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.GrdPO.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdPO.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdPO.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance56.BorderColor = System.Drawing.Color.Blue
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdPO.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.GrdPO.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdPO.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdPO.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Me.GrdPO.DisplayLayout.Override.CardAreaAppearance = Appearance57
        Appearance69.BackColor = System.Drawing.Color.White
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Appearance69.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdPO.DisplayLayout.Override.CellAppearance = Appearance69
        Me.GrdPO.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdPO.DisplayLayout.Override.CellPadding = 0
        Appearance70.FontData.BoldAsString = "True"
        Me.GrdPO.DisplayLayout.Override.EditCellAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.SystemColors.Control
        Appearance71.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance71.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPO.DisplayLayout.Override.GroupByRowAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.BlueViolet
        Appearance72.TextHAlignAsString = "Left"
        Me.GrdPO.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.GrdPO.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdPO.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.GrdPO.DisplayLayout.Override.RowAppearance = Appearance73
        Me.GrdPO.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance74.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdPO.DisplayLayout.Override.TemplateAddRowAppearance = Appearance74
        Me.GrdPO.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdPO.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPO.Location = New System.Drawing.Point(4, 163)
        Me.GrdPO.Name = "GrdPO"
        Me.GrdPO.Size = New System.Drawing.Size(755, 190)
        Me.GrdPO.TabIndex = 23
        Me.GrdPO.Text = "UltraGrid1"
        Me.GrdPO.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'CMnProduk
        '
        Me.CMnProduk.Name = "CMnProduk"
        Me.CMnProduk.Size = New System.Drawing.Size(61, 4)
        '
        'DSPO
        '
        Me.DSPO.DataSetName = "DSPO"
        Me.DSPO.Tables.AddRange(New System.Data.DataTable() {Me.DTPO})
        '
        'DTPO
        '
        Me.DTPO.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12})
        Me.DTPO.TableName = "PO"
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
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Quantity"
        Me.DataColumn3.DataType = GetType(Decimal)
        Me.DataColumn3.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Harga"
        Me.DataColumn4.DataType = GetType(Decimal)
        Me.DataColumn4.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Total"
        Me.DataColumn5.DataType = GetType(Decimal)
        Me.DataColumn5.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Disc(%)"
        Me.DataColumn6.ColumnName = "DiscP"
        Me.DataColumn6.DataType = GetType(Decimal)
        Me.DataColumn6.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Total Disc"
        Me.DataColumn7.ColumnName = "Disct"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Netto"
        Me.DataColumn8.ColumnName = "netto"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "new"
        Me.DataColumn9.DataType = GetType(Short)
        Me.DataColumn9.DefaultValue = CType(0, Short)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "upd"
        Me.DataColumn10.DataType = GetType(Short)
        Me.DataColumn10.DefaultValue = CType(0, Short)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "produk1"
        Me.DataColumn11.DefaultValue = ""
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "line"
        Me.DataColumn12.DataType = GetType(Short)
        Me.DataColumn12.DefaultValue = CType(0, Short)
        '
        'CEdtBayar
        '
        Appearance75.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtBayar.Appearance = Appearance75
        Me.CEdtBayar.Enabled = False
        Me.CEdtBayar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtBayar.Location = New System.Drawing.Point(525, 378)
        Me.CEdtBayar.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtBayar.Name = "CEdtBayar"
        Me.CEdtBayar.Size = New System.Drawing.Size(236, 24)
        Me.CEdtBayar.TabIndex = 29
        '
        'CEdtPPN
        '
        Appearance76.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtPPN.Appearance = Appearance76
        Me.CEdtPPN.Enabled = False
        Me.CEdtPPN.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtPPN.Location = New System.Drawing.Point(351, 381)
        Me.CEdtPPN.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtPPN.Name = "CEdtPPN"
        Me.CEdtPPN.Size = New System.Drawing.Size(168, 20)
        Me.CEdtPPN.TabIndex = 28
        '
        'CEdtGTotal
        '
        Appearance77.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtGTotal.Appearance = Appearance77
        Me.CEdtGTotal.Enabled = False
        Me.CEdtGTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtGTotal.Location = New System.Drawing.Point(350, 357)
        Me.CEdtGTotal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtGTotal.Name = "CEdtGTotal"
        Me.CEdtGTotal.Size = New System.Drawing.Size(169, 20)
        Me.CEdtGTotal.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(275, 361)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Grand Total"
        '
        'CEdtTotal
        '
        Appearance78.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtTotal.Appearance = Appearance78
        Me.CEdtTotal.Enabled = False
        Me.CEdtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtTotal.Location = New System.Drawing.Point(104, 357)
        Me.CEdtTotal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtTotal.Name = "CEdtTotal"
        Me.CEdtTotal.Size = New System.Drawing.Size(165, 20)
        Me.CEdtTotal.TabIndex = 24
        '
        'CEdtDisc
        '
        Appearance79.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDisc.Appearance = Appearance79
        Me.CEdtDisc.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtDisc.Location = New System.Drawing.Point(37, 381)
        Me.CEdtDisc.MaskInput = "{LOC} nn.nn"
        Me.CEdtDisc.Name = "CEdtDisc"
        Me.CEdtDisc.Size = New System.Drawing.Size(47, 20)
        Me.CEdtDisc.TabIndex = 25
        '
        'CEdtDiscA
        '
        Appearance80.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDiscA.Appearance = Appearance80
        Me.CEdtDiscA.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDiscA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtDiscA.Location = New System.Drawing.Point(103, 381)
        Me.CEdtDiscA.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtDiscA.Name = "CEdtDiscA"
        Me.CEdtDiscA.Size = New System.Drawing.Size(166, 20)
        Me.CEdtDiscA.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(583, 357)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 17)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Total Pembayaran"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(284, 386)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "PPN (10%)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(85, 386)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(4, 385)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Disc"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(61, 361)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Total"
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance81.BackColor2 = System.Drawing.Color.Orange
        Appearance81.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance81
        Me.Gbox1.Controls.Add(Me.UltraGroupBox2)
        Me.Gbox1.Controls.Add(Me.UltraGroupBox1)
        Me.Gbox1.Controls.Add(Me.MTBoxLama)
        Me.Gbox1.Controls.Add(Me.CboAlm)
        Me.Gbox1.Controls.Add(Me.CboSup)
        Me.Gbox1.Controls.Add(Me.MTBoxNo)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.DTPDel)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.CBoJenis)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.TBoxPO)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance82.BackColor = System.Drawing.Color.Orange
        Appearance82.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance82
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(5, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 153)
        Me.Gbox1.TabIndex = 2
        Me.Gbox1.Text = " "
        '
        'UltraGroupBox2
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance83
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJnsPO1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJnsPO2)
        Me.UltraGroupBox2.Controls.Add(Me.Label17)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(445, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(273, 26)
        Me.UltraGroupBox2.TabIndex = 6
        '
        'RBtnJnsPO1
        '
        Me.RBtnJnsPO1.AutoSize = True
        Me.RBtnJnsPO1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJnsPO1.Checked = True
        Me.RBtnJnsPO1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnJnsPO1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnJnsPO1.Location = New System.Drawing.Point(88, 4)
        Me.RBtnJnsPO1.Name = "RBtnJnsPO1"
        Me.RBtnJnsPO1.Size = New System.Drawing.Size(51, 17)
        Me.RBtnJnsPO1.TabIndex = 10
        Me.RBtnJnsPO1.TabStop = True
        Me.RBtnJnsPO1.Text = "Fisik"
        Me.RBtnJnsPO1.UseVisualStyleBackColor = False
        '
        'RBtnJnsPO2
        '
        Me.RBtnJnsPO2.AutoSize = True
        Me.RBtnJnsPO2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJnsPO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnJnsPO2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnJnsPO2.Location = New System.Drawing.Point(152, 4)
        Me.RBtnJnsPO2.Name = "RBtnJnsPO2"
        Me.RBtnJnsPO2.Size = New System.Drawing.Size(95, 17)
        Me.RBtnJnsPO2.TabIndex = 11
        Me.RBtnJnsPO2.Text = "Electric Unit"
        Me.RBtnJnsPO2.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(13, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Jenis PO :"
        '
        'UltraGroupBox1
        '
        Appearance84.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance84
        Me.UltraGroupBox1.Controls.Add(Me.RBtn3)
        Me.UltraGroupBox1.Controls.Add(Me.RBtn1)
        Me.UltraGroupBox1.Controls.Add(Me.RBtn2)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(403, 26)
        Me.UltraGroupBox1.TabIndex = 5
        '
        'RBtn3
        '
        Me.RBtn3.AutoSize = True
        Me.RBtn3.BackColor = System.Drawing.Color.Transparent
        Me.RBtn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn3.Location = New System.Drawing.Point(270, 4)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(127, 17)
        Me.RBtn3.TabIndex = 12
        Me.RBtn3.Text = "PPN Not Included"
        Me.RBtn3.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(69, 4)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(77, 17)
        Me.RBtn1.TabIndex = 10
        Me.RBtn1.Text = "Non PPN"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Checked = True
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(165, 4)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(103, 17)
        Me.RBtn2.TabIndex = 11
        Me.RBtn2.TabStop = True
        Me.RBtn2.Text = "PPN Included"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(10, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Pajak :"
        '
        'MTBoxLama
        '
        Me.MTBoxLama.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxLama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTBoxLama.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MTBoxLama.Location = New System.Drawing.Point(127, 125)
        Me.MTBoxLama.Mask = "000"
        Me.MTBoxLama.Name = "MTBoxLama"
        Me.MTBoxLama.Size = New System.Drawing.Size(54, 20)
        Me.MTBoxLama.TabIndex = 19
        '
        'CboAlm
        '
        Me.CboAlm.AlwaysInEditMode = True
        Appearance85.BackColor = System.Drawing.Color.Honeydew
        Me.CboAlm.Appearance = Appearance85
        Me.CboAlm.CheckedListSettings.CheckStateMember = ""
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboAlm.DisplayLayout.Appearance = Appearance86
        Me.CboAlm.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboAlm.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.CboAlm.DisplayLayout.GroupByBox.Appearance = Appearance87
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboAlm.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance88
        Me.CboAlm.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance89.BackColor2 = System.Drawing.SystemColors.Control
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboAlm.DisplayLayout.GroupByBox.PromptAppearance = Appearance89
        Me.CboAlm.DisplayLayout.MaxColScrollRegions = 1
        Me.CboAlm.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboAlm.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.SystemColors.Highlight
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboAlm.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.CboAlm.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboAlm.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.CboAlm.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboAlm.DisplayLayout.Override.CellAppearance = Appearance93
        Me.CboAlm.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.CboAlm.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.CboAlm.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlignAsString = "Left"
        Me.CboAlm.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.CboAlm.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboAlm.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.Color.Silver
        Me.CboAlm.DisplayLayout.Override.RowAppearance = Appearance96
        Me.CboAlm.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboAlm.DisplayLayout.Override.TemplateAddRowAppearance = Appearance97
        Me.CboAlm.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboAlm.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboAlm.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboAlm.Location = New System.Drawing.Point(500, 32)
        Me.CboAlm.Name = "CboAlm"
        Me.CboAlm.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboAlm.Size = New System.Drawing.Size(247, 22)
        Me.CboAlm.TabIndex = 20
        '
        'CboSup
        '
        Me.CboSup.AlwaysInEditMode = True
        Appearance98.BackColor = System.Drawing.Color.Honeydew
        Me.CboSup.Appearance = Appearance98
        Me.CboSup.CheckedListSettings.CheckStateMember = ""
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSup.DisplayLayout.Appearance = Appearance99
        Me.CboSup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance100.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance100.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance100.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSup.DisplayLayout.GroupByBox.Appearance = Appearance100
        Appearance101.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance101
        Me.CboSup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance102.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance102.BackColor2 = System.Drawing.SystemColors.Control
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSup.DisplayLayout.GroupByBox.PromptAppearance = Appearance102
        Me.CboSup.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSup.DisplayLayout.Override.ActiveCellAppearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.Highlight
        Appearance104.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSup.DisplayLayout.Override.ActiveRowAppearance = Appearance104
        Me.CboSup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Me.CboSup.DisplayLayout.Override.CardAreaAppearance = Appearance105
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Appearance106.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSup.DisplayLayout.Override.CellAppearance = Appearance106
        Me.CboSup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.CboSup.DisplayLayout.Override.CellPadding = 0
        Appearance107.BackColor = System.Drawing.SystemColors.Control
        Appearance107.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance107.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance107.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSup.DisplayLayout.Override.GroupByRowAppearance = Appearance107
        Appearance108.TextHAlignAsString = "Left"
        Me.CboSup.DisplayLayout.Override.HeaderAppearance = Appearance108
        Me.CboSup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Appearance109.BorderColor = System.Drawing.Color.Silver
        Me.CboSup.DisplayLayout.Override.RowAppearance = Appearance109
        Me.CboSup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance110.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance110
        Me.CboSup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSup.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSup.Location = New System.Drawing.Point(127, 74)
        Me.CboSup.Name = "CboSup"
        Me.CboSup.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboSup.Size = New System.Drawing.Size(238, 22)
        Me.CboSup.TabIndex = 17
        '
        'MTBoxNo
        '
        Me.MTBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.MTBoxNo.Location = New System.Drawing.Point(158, 26)
        Me.MTBoxNo.Mask = "0000000000"
        Me.MTBoxNo.Name = "MTBoxNo"
        Me.MTBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.MTBoxNo.TabIndex = 14
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(500, 80)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(247, 59)
        Me.TBoxKet.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(422, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Keterangan"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(396, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Tanggal Sampai"
        '
        'DTPDel
        '
        Me.DTPDel.CalendarMonthBackground = System.Drawing.Color.Honeydew
        Me.DTPDel.CustomFormat = "MM/dd/yyyy"
        Me.DTPDel.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDel.Location = New System.Drawing.Point(500, 57)
        Me.DTPDel.Name = "DTPDel"
        Me.DTPDel.Size = New System.Drawing.Size(103, 20)
        Me.DTPDel.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(187, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "hari"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(11, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Lama Pembayaran"
        '
        'CBoJenis
        '
        Me.CBoJenis.BackColor = System.Drawing.Color.Honeydew
        Me.CBoJenis.DisplayMember = "Bayar Dimuka"
        Me.CBoJenis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoJenis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBoJenis.FormattingEnabled = True
        Me.CBoJenis.Items.AddRange(New Object() {"Bayar Dimuka", "Cash", "Hutang (A/P)"})
        Me.CBoJenis.Location = New System.Drawing.Point(128, 99)
        Me.CBoJenis.Name = "CBoJenis"
        Me.CBoJenis.Size = New System.Drawing.Size(237, 21)
        Me.CBoJenis.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Jenis Pembayaran"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(383, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Alamat Pengiriman"
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(128, 26)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 13
        '
        'TBoxPO
        '
        Me.TBoxPO.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPO.Location = New System.Drawing.Point(128, 49)
        Me.TBoxPO.Name = "TBoxPO"
        Me.TBoxPO.Size = New System.Drawing.Size(238, 20)
        Me.TBoxPO.TabIndex = 16
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(263, 26)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(67, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Supplier"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(46, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "PO Supplier"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(69, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. PO"
        '
        '_FrmPO_Toolbars_Dock_Area_Left
        '
        Me._FrmPO_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPO_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPO_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPO_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPO_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmPO_Toolbars_Dock_Area_Left.Name = "_FrmPO_Toolbars_Dock_Area_Left"
        Me._FrmPO_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmPO_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TbarM
        '
        '_FrmPO_Toolbars_Dock_Area_Right
        '
        Me._FrmPO_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPO_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPO_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPO_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPO_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmPO_Toolbars_Dock_Area_Right.Name = "_FrmPO_Toolbars_Dock_Area_Right"
        Me._FrmPO_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmPO_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TbarM
        '
        '_FrmPO_Toolbars_Dock_Area_Top
        '
        Me._FrmPO_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPO_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPO_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPO_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPO_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPO_Toolbars_Dock_Area_Top.Name = "_FrmPO_Toolbars_Dock_Area_Top"
        Me._FrmPO_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmPO_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TbarM
        '
        '_FrmPO_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPO_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPO_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmPO_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPO_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPO_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 464)
        Me._FrmPO_Toolbars_Dock_Area_Bottom.Name = "_FrmPO_Toolbars_Dock_Area_Bottom"
        Me._FrmPO_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmPO_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TbarM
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
        'BtnEdit
        '
        Me.BtnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.ForeColor = System.Drawing.Color.Orange
        Me.BtnEdit.Location = New System.Drawing.Point(632, 2)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(124, 51)
        Me.BtnEdit.TabIndex = 5
        Me.BtnEdit.Text = "Edit PO Supplier"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'FrmPO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.FrmPO_Fill_Panel)
        Me.Controls.Add(Me._FrmPO_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPO_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPO_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPO_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmPO"
        Me.Text = "Puchase Order"
        CType(Me.TbarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPO_Fill_Panel.ResumeLayout(False)
        Me.FrmPO_Fill_Panel.PerformLayout()
        CType(Me.GrdPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtBayar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtPPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtGTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDisc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDiscA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboAlm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
