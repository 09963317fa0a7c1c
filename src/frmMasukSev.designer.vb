Partial Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim BTool_Baru As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim BTool_Simpan As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim BTool_Hapus As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim BTool_Cetak As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim BTool_Keluar As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim BTool_Baru3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BTool_Simpan2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BTool_Hapus2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BTool_Cetak2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BTool_Keluar2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmMasukSEV_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBOMSIDNKe = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.RBtnKe3 = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.RBtnKe2 = New System.Windows.Forms.RadioButton
        Me.RBtnKe1 = New System.Windows.Forms.RadioButton
        Me.TboxKeNm = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GBoxDari = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBOMSIDNDari = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label14 = New System.Windows.Forms.Label
        Me.RBtnDari2 = New System.Windows.Forms.RadioButton
        Me.RBtnDari1 = New System.Windows.Forms.RadioButton
        Me.TboxDariNm = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TboxTupNoRef = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TBoxJam = New System.Windows.Forms.MaskedTextBox
        Me.CEdtJlh = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.DtpTopUp = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoTipe = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CboDari = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.TboxRef = New System.Windows.Forms.MaskedTextBox
        Me.CboCons = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox
        Me.TBoxCons = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TboxKet = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CEdtModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label17 = New System.Windows.Forms.Label
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmMasukSEV_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBoxDari, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxDari.SuspendLayout()
        CType(Me.CBOMSIDNDari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox2.SuspendLayout()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CBoTipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance1
        Me.TBarM.DesignerFlags = 0
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        TBar.DockedColumn = 0
        TBar.DockedRow = 0
        TBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BTool_Baru, BTool_Simpan, BTool_Hapus, BTool_Cetak, BTool_Keluar})
        TBar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {TBar})
        Appearance92.Image = My.Resources.Resources.gbrnew
        BTool_Baru3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance92
        BTool_Baru3.SharedPropsInternal.Caption = "Baru"
        BTool_Baru3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        BTool_Baru3.SharedPropsInternal.ToolTipText = "Baru"
        Appearance93.Image = My.Resources.Resources.gbrsave
        BTool_Simpan2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance93
        BTool_Simpan2.SharedPropsInternal.Caption = "Simpan"
        BTool_Simpan2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        BTool_Simpan2.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance94.Image = My.Resources.Resources.gbrdelete
        BTool_Hapus2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance94
        BTool_Hapus2.SharedPropsInternal.Caption = "Hapus"
        BTool_Hapus2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        BTool_Hapus2.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance97.Image = My.Resources.Resources.gbrPrint
        BTool_Cetak2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance97
        BTool_Cetak2.SharedPropsInternal.Caption = "Cetak"
        BTool_Cetak2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        BTool_Cetak2.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance98.Image = My.Resources.Resources.gbrexit
        BTool_Keluar2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance98
        BTool_Keluar2.SharedPropsInternal.Caption = "Keluar"
        BTool_Keluar2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        BTool_Keluar2.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BTool_Baru3, BTool_Simpan2, BTool_Hapus2, BTool_Cetak2, BTool_Keluar2})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmMasukSEV_Fill_Panel
        '
        Me.FrmMasukSEV_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.FrmMasukSEV_Fill_Panel.Controls.Add(Me.GBoxDari)
        Me.FrmMasukSEV_Fill_Panel.Controls.Add(Me.GBox2)
        Me.FrmMasukSEV_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmMasukSEV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmMasukSEV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmMasukSEV_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmMasukSEV_Fill_Panel.Name = "FrmMasukSEV_Fill_Panel"
        Me.FrmMasukSEV_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmMasukSEV_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance76
        Me.UltraGroupBox2.Controls.Add(Me.CBOMSIDNKe)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnKe3)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnKe2)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnKe1)
        Me.UltraGroupBox2.Controls.Add(Me.TboxKeNm)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance73.FontData.BoldAsString = "True"
        Appearance73.FontData.SizeInPoints = 12.0!
        Appearance73.TextHAlignAsString = "Center"
        Appearance73.TextVAlignAsString = "Middle"
        Me.UltraGroupBox2.HeaderAppearance = Appearance73
        Me.UltraGroupBox2.Location = New System.Drawing.Point(13, 228)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(427, 86)
        Me.UltraGroupBox2.TabIndex = 35
        Me.UltraGroupBox2.Text = " "
        '
        'CBOMSIDNKe
        '
        Me.CBOMSIDNKe.AlwaysInEditMode = True
        Appearance87.BackColor = System.Drawing.Color.Honeydew
        Me.CBOMSIDNKe.Appearance = Appearance87
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBOMSIDNKe.DisplayLayout.Appearance = Appearance79
        Me.CBOMSIDNKe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBOMSIDNKe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance83
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.CBOMSIDNKe.DisplayLayout.MaxColScrollRegions = 1
        Me.CBOMSIDNKe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOMSIDNKe.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBOMSIDNKe.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.CBOMSIDNKe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBOMSIDNKe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBOMSIDNKe.DisplayLayout.Override.CellAppearance = Appearance3
        Me.CBOMSIDNKe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBOMSIDNKe.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance5.TextHAlignAsString = "Left"
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CBOMSIDNKe.DisplayLayout.Override.RowAppearance = Appearance6
        Me.CBOMSIDNKe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBOMSIDNKe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.CBOMSIDNKe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBOMSIDNKe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBOMSIDNKe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBOMSIDNKe.Location = New System.Drawing.Point(77, 30)
        Me.CBOMSIDNKe.Name = "CBOMSIDNKe"
        Me.CBOMSIDNKe.Size = New System.Drawing.Size(325, 22)
        Me.CBOMSIDNKe.TabIndex = 26
        '
        'RBtnKe3
        '
        Me.RBtnKe3.AutoSize = True
        Me.RBtnKe3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnKe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnKe3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKe3.Location = New System.Drawing.Point(278, 3)
        Me.RBtnKe3.Name = "RBtnKe3"
        Me.RBtnKe3.Size = New System.Drawing.Size(49, 17)
        Me.RBtnKe3.TabIndex = 25
        Me.RBtnKe3.Text = "RSe"
        Me.RBtnKe3.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(95, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Ke :"
        '
        'RBtnKe2
        '
        Me.RBtnKe2.AutoSize = True
        Me.RBtnKe2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnKe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnKe2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKe2.Location = New System.Drawing.Point(216, 4)
        Me.RBtnKe2.Name = "RBtnKe2"
        Me.RBtnKe2.Size = New System.Drawing.Size(49, 17)
        Me.RBtnKe2.TabIndex = 24
        Me.RBtnKe2.Text = "SDe"
        Me.RBtnKe2.UseVisualStyleBackColor = False
        '
        'RBtnKe1
        '
        Me.RBtnKe1.AutoSize = True
        Me.RBtnKe1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnKe1.Checked = True
        Me.RBtnKe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnKe1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKe1.Location = New System.Drawing.Point(146, 4)
        Me.RBtnKe1.Name = "RBtnKe1"
        Me.RBtnKe1.Size = New System.Drawing.Size(49, 17)
        Me.RBtnKe1.TabIndex = 23
        Me.RBtnKe1.TabStop = True
        Me.RBtnKe1.Text = "TLD"
        Me.RBtnKe1.UseVisualStyleBackColor = False
        '
        'TboxKeNm
        '
        Me.TboxKeNm.BackColor = System.Drawing.Color.White
        Me.TboxKeNm.Enabled = False
        Me.TboxKeNm.Location = New System.Drawing.Point(76, 58)
        Me.TboxKeNm.Multiline = True
        Me.TboxKeNm.Name = "TboxKeNm"
        Me.TboxKeNm.Size = New System.Drawing.Size(326, 19)
        Me.TboxKeNm.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(13, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "MSISDN"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(28, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Nama"
        '
        'GBoxDari
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GBoxDari.Appearance = Appearance9
        Me.GBoxDari.Controls.Add(Me.CBOMSIDNDari)
        Me.GBoxDari.Controls.Add(Me.Label14)
        Me.GBoxDari.Controls.Add(Me.RBtnDari2)
        Me.GBoxDari.Controls.Add(Me.RBtnDari1)
        Me.GBoxDari.Controls.Add(Me.TboxDariNm)
        Me.GBoxDari.Controls.Add(Me.Label12)
        Me.GBoxDari.Controls.Add(Me.Label13)
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.SizeInPoints = 10.0!
        Appearance27.TextHAlignAsString = "Center"
        Appearance27.TextVAlignAsString = "Middle"
        Me.GBoxDari.HeaderAppearance = Appearance27
        Me.GBoxDari.Location = New System.Drawing.Point(12, 127)
        Me.GBoxDari.Name = "GBoxDari"
        Me.GBoxDari.Size = New System.Drawing.Size(429, 86)
        Me.GBoxDari.TabIndex = 34
        Me.GBoxDari.Text = " "
        '
        'CBOMSIDNDari
        '
        Me.CBOMSIDNDari.AlwaysInEditMode = True
        Appearance10.BackColor = System.Drawing.Color.Honeydew
        Me.CBOMSIDNDari.Appearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBOMSIDNDari.DisplayLayout.Appearance = Appearance11
        Me.CBOMSIDNDari.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBOMSIDNDari.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.Appearance = Appearance12
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance13
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BackColor2 = System.Drawing.SystemColors.Control
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.PromptAppearance = Appearance14
        Me.CBOMSIDNDari.DisplayLayout.MaxColScrollRegions = 1
        Me.CBOMSIDNDari.DisplayLayout.MaxRowScrollRegions = 1
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOMSIDNDari.DisplayLayout.Override.ActiveCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.SystemColors.Highlight
        Appearance16.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBOMSIDNDari.DisplayLayout.Override.ActiveRowAppearance = Appearance16
        Me.CBOMSIDNDari.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBOMSIDNDari.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBOMSIDNDari.DisplayLayout.Override.CellAppearance = Appearance18
        Me.CBOMSIDNDari.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBOMSIDNDari.DisplayLayout.Override.CellPadding = 0
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.Override.GroupByRowAppearance = Appearance19
        Appearance20.TextHAlignAsString = "Left"
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.CBOMSIDNDari.DisplayLayout.Override.RowAppearance = Appearance21
        Me.CBOMSIDNDari.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBOMSIDNDari.DisplayLayout.Override.TemplateAddRowAppearance = Appearance22
        Me.CBOMSIDNDari.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBOMSIDNDari.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBOMSIDNDari.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBOMSIDNDari.Location = New System.Drawing.Point(77, 31)
        Me.CBOMSIDNDari.Name = "CBOMSIDNDari"
        Me.CBOMSIDNDari.Size = New System.Drawing.Size(325, 22)
        Me.CBOMSIDNDari.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(96, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Dari : "
        '
        'RBtnDari2
        '
        Me.RBtnDari2.AutoSize = True
        Me.RBtnDari2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnDari2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnDari2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnDari2.Location = New System.Drawing.Point(217, 2)
        Me.RBtnDari2.Name = "RBtnDari2"
        Me.RBtnDari2.Size = New System.Drawing.Size(49, 17)
        Me.RBtnDari2.TabIndex = 20
        Me.RBtnDari2.TabStop = True
        Me.RBtnDari2.Text = "SDe"
        Me.RBtnDari2.UseVisualStyleBackColor = False
        '
        'RBtnDari1
        '
        Me.RBtnDari1.AutoSize = True
        Me.RBtnDari1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnDari1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnDari1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnDari1.Location = New System.Drawing.Point(147, 2)
        Me.RBtnDari1.Name = "RBtnDari1"
        Me.RBtnDari1.Size = New System.Drawing.Size(49, 17)
        Me.RBtnDari1.TabIndex = 19
        Me.RBtnDari1.TabStop = True
        Me.RBtnDari1.Text = "TLD"
        Me.RBtnDari1.UseVisualStyleBackColor = False
        '
        'TboxDariNm
        '
        Me.TboxDariNm.BackColor = System.Drawing.Color.White
        Me.TboxDariNm.Enabled = False
        Me.TboxDariNm.Location = New System.Drawing.Point(76, 59)
        Me.TboxDariNm.Multiline = True
        Me.TboxDariNm.Name = "TboxDariNm"
        Me.TboxDariNm.Size = New System.Drawing.Size(326, 19)
        Me.TboxDariNm.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(13, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "MSISDN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(26, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Nama"
        '
        'GBox2
        '
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GBox2.Appearance = Appearance23
        Me.GBox2.Controls.Add(Me.CEdtModal)
        Me.GBox2.Controls.Add(Me.Label17)
        Me.GBox2.Controls.Add(Me.TboxTupNoRef)
        Me.GBox2.Controls.Add(Me.Label16)
        Me.GBox2.Controls.Add(Me.TBoxJam)
        Me.GBox2.Controls.Add(Me.CEdtJlh)
        Me.GBox2.Controls.Add(Me.DtpTopUp)
        Me.GBox2.Controls.Add(Me.Label8)
        Me.GBox2.Controls.Add(Me.Label4)
        Me.GBox2.Controls.Add(Me.Label5)
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.GBox2.HeaderAppearance = Appearance24
        Me.GBox2.Location = New System.Drawing.Point(447, 127)
        Me.GBox2.Name = "GBox2"
        Me.GBox2.Size = New System.Drawing.Size(291, 187)
        Me.GBox2.TabIndex = 30
        Me.GBox2.Text = "TOP UP"
        '
        'TboxTupNoRef
        '
        Me.TboxTupNoRef.BackColor = System.Drawing.Color.Honeydew
        Me.TboxTupNoRef.Location = New System.Drawing.Point(94, 88)
        Me.TboxTupNoRef.Name = "TboxTupNoRef"
        Me.TboxTupNoRef.Size = New System.Drawing.Size(188, 20)
        Me.TboxTupNoRef.TabIndex = 36
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(4, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "No. Referensi"
        '
        'TBoxJam
        '
        Me.TBoxJam.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxJam.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxJam.Location = New System.Drawing.Point(94, 58)
        Me.TBoxJam.Mask = "00:00"
        Me.TBoxJam.Name = "TBoxJam"
        Me.TBoxJam.Size = New System.Drawing.Size(59, 20)
        Me.TBoxJam.TabIndex = 31
        '
        'CEdtJlh
        '
        Appearance25.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Appearance = Appearance25
        Me.CEdtJlh.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Location = New System.Drawing.Point(93, 118)
        Me.CEdtJlh.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtJlh.Name = "CEdtJlh"
        Me.CEdtJlh.Size = New System.Drawing.Size(181, 21)
        Me.CEdtJlh.TabIndex = 30
        '
        'DtpTopUp
        '
        Me.DtpTopUp.CustomFormat = "MM/dd/yyyy"
        Me.DtpTopUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTopUp.Location = New System.Drawing.Point(94, 28)
        Me.DtpTopUp.Name = "DtpTopUp"
        Me.DtpTopUp.Size = New System.Drawing.Size(130, 20)
        Me.DtpTopUp.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(35, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Tanggal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(59, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Jam"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(13, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Amount (Rp)"
        '
        'Gbox1
        '
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.Orange
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Me.Gbox1.Appearance = Appearance26
        Me.Gbox1.Controls.Add(Me.CBoTipe)
        Me.Gbox1.Controls.Add(Me.CboDari)
        Me.Gbox1.Controls.Add(Me.TboxRef)
        Me.Gbox1.Controls.Add(Me.CboCons)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TboxKet)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.Label2)
        Appearance28.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance28
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4Thick
        Me.Gbox1.Location = New System.Drawing.Point(6, 7)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 105)
        Me.Gbox1.TabIndex = 4
        '
        'CBoTipe
        '
        Me.CBoTipe.AlwaysInEditMode = True
        Appearance29.BackColor = System.Drawing.Color.Honeydew
        Me.CBoTipe.Appearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoTipe.DisplayLayout.Appearance = Appearance30
        Me.CBoTipe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoTipe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoTipe.DisplayLayout.GroupByBox.Appearance = Appearance31
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoTipe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance32
        Me.CBoTipe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Control
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoTipe.DisplayLayout.GroupByBox.PromptAppearance = Appearance33
        Me.CBoTipe.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoTipe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoTipe.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoTipe.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.CBoTipe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoTipe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Me.CBoTipe.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoTipe.DisplayLayout.Override.CellAppearance = Appearance37
        Me.CBoTipe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoTipe.DisplayLayout.Override.CellPadding = 0
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoTipe.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance39.TextHAlignAsString = "Left"
        Me.CBoTipe.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.CBoTipe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoTipe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.CBoTipe.DisplayLayout.Override.RowAppearance = Appearance40
        Me.CBoTipe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoTipe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.CBoTipe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoTipe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoTipe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoTipe.Location = New System.Drawing.Point(127, 55)
        Me.CBoTipe.Name = "CBoTipe"
        Me.CBoTipe.Size = New System.Drawing.Size(219, 22)
        Me.CBoTipe.TabIndex = 13
        '
        'CboDari
        '
        Me.CboDari.AlwaysInEditMode = True
        Appearance42.BackColor = System.Drawing.Color.White
        Me.CboDari.Appearance = Appearance42
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboDari.DisplayLayout.Appearance = Appearance43
        Me.CboDari.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDari.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.GroupByBox.Appearance = Appearance44
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDari.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
        Me.CboDari.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance46.BackColor2 = System.Drawing.SystemColors.Control
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDari.DisplayLayout.GroupByBox.PromptAppearance = Appearance46
        Me.CboDari.DisplayLayout.MaxColScrollRegions = 1
        Me.CboDari.DisplayLayout.MaxRowScrollRegions = 1
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboDari.DisplayLayout.Override.ActiveCellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.SystemColors.Highlight
        Appearance48.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboDari.DisplayLayout.Override.ActiveRowAppearance = Appearance48
        Me.CboDari.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboDari.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.Override.CardAreaAppearance = Appearance49
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboDari.DisplayLayout.Override.CellAppearance = Appearance50
        Me.CboDari.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboDari.DisplayLayout.Override.CellPadding = 0
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.Override.GroupByRowAppearance = Appearance51
        Appearance52.TextHAlignAsString = "Left"
        Me.CboDari.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.CboDari.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboDari.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.CboDari.DisplayLayout.Override.RowAppearance = Appearance53
        Me.CboDari.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboDari.DisplayLayout.Override.TemplateAddRowAppearance = Appearance54
        Me.CboDari.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboDari.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboDari.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboDari.Enabled = False
        Me.CboDari.Location = New System.Drawing.Point(434, 11)
        Me.CboDari.Name = "CboDari"
        Me.CboDari.Size = New System.Drawing.Size(312, 22)
        Me.CboDari.TabIndex = 17
        '
        'TboxRef
        '
        Me.TboxRef.BackColor = System.Drawing.Color.Honeydew
        Me.TboxRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxRef.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxRef.Location = New System.Drawing.Point(178, 79)
        Me.TboxRef.Mask = "0000000000"
        Me.TboxRef.Name = "TboxRef"
        Me.TboxRef.Size = New System.Drawing.Size(100, 20)
        Me.TboxRef.TabIndex = 15
        '
        'CboCons
        '
        Appearance55.BackColor = System.Drawing.Color.White
        Me.CboCons.Appearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboCons.DisplayLayout.Appearance = Appearance56
        Me.CboCons.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCons.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCons.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance58
        Me.CboCons.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance59.BackColor2 = System.Drawing.SystemColors.Control
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCons.DisplayLayout.GroupByBox.PromptAppearance = Appearance59
        Me.CboCons.DisplayLayout.MaxColScrollRegions = 1
        Me.CboCons.DisplayLayout.MaxRowScrollRegions = 1
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboCons.DisplayLayout.Override.ActiveCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Highlight
        Appearance61.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboCons.DisplayLayout.Override.ActiveRowAppearance = Appearance61
        Me.CboCons.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboCons.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboCons.DisplayLayout.Override.CellAppearance = Appearance63
        Me.CboCons.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboCons.DisplayLayout.Override.CellPadding = 0
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCons.DisplayLayout.Override.GroupByRowAppearance = Appearance64
        Appearance65.TextHAlignAsString = "Left"
        Me.CboCons.DisplayLayout.Override.HeaderAppearance = Appearance65
        Me.CboCons.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboCons.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.CboCons.DisplayLayout.Override.RowAppearance = Appearance66
        Me.CboCons.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboCons.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
        Me.CboCons.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboCons.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboCons.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboCons.Enabled = False
        Me.CboCons.Location = New System.Drawing.Point(127, 78)
        Me.CboCons.Name = "CboCons"
        Me.CboCons.Size = New System.Drawing.Size(51, 22)
        Me.CboCons.TabIndex = 14
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(158, 10)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 11
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(128, 10)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(78, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Tipe"
        '
        'TboxKet
        '
        Me.TboxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKet.Location = New System.Drawing.Point(434, 37)
        Me.TboxKet.Multiline = True
        Me.TboxKet.Name = "TboxKet"
        Me.TboxKet.Size = New System.Drawing.Size(312, 55)
        Me.TboxKet.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(356, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Keterangan"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(60, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Tanggal"
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(128, 33)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(130, 20)
        Me.DTPTgl.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(46, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. Masuk"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(29, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "No. Referensi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(397, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Dari"
        '
        '_FrmMasukSEV_Toolbars_Dock_Area_Left
        '
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.Name = "_FrmMasukSEV_Toolbars_Dock_Area_Left"
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmMasukSEV_Toolbars_Dock_Area_Right
        '
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.Name = "_FrmMasukSEV_Toolbars_Dock_Area_Right"
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmMasukSEV_Toolbars_Dock_Area_Top
        '
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.Name = "_FrmMasukSEV_Toolbars_Dock_Area_Top"
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmMasukSEV_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.Name = "_FrmMasukSEV_Toolbars_Dock_Area_Bottom"
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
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
        'CEdtModal
        '
        Appearance8.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Appearance = Appearance8
        Me.CEdtModal.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Location = New System.Drawing.Point(93, 145)
        Me.CEdtModal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtModal.Name = "CEdtModal"
        Me.CEdtModal.Size = New System.Drawing.Size(181, 21)
        Me.CEdtModal.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(17, 149)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Modal (Rp)"
        '
        'FrmMasukSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmMasukSEV_Fill_Panel)
        Me.Controls.Add(Me._FrmMasukSEV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMasukSEV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMasukSEV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmMasukSEV_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmMasukSEV"
        Me.Text = "Pemasukkan Electric"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmMasukSEV_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBoxDari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxDari.ResumeLayout(False)
        Me.GBoxDari.PerformLayout()
        CType(Me.CBOMSIDNDari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox2.ResumeLayout(False)
        Me.GBox2.PerformLayout()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CBoTipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
