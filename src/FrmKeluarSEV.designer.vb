Partial Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim new1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim print1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim exit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim topup1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Transfer")
        Dim new2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim TBarM_new As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim save2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim TBarM_save As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim TBarM_delete As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim print2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim TBarM_print As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim exit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim TBarM_close As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim topup2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Transfer")
        Dim TBarM_tbh2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmKeluarSEV_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBOMSIDNKe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TboxKeNm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBOMSIDNDari = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TboxDariNm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TboxTupNoRef = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBoxJam = New System.Windows.Forms.MaskedTextBox()
        Me.CEdtJlh = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.DtpTopUp = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtn7 = New System.Windows.Forms.RadioButton()
        Me.RBtn6 = New System.Windows.Forms.RadioButton()
        Me.RBtn5 = New System.Windows.Forms.RadioButton()
        Me.RBtn4 = New System.Windows.Forms.RadioButton()
        Me.RBtn3 = New System.Windows.Forms.RadioButton()
        Me.Cboke = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DTpTgl = New System.Windows.Forms.DateTimePicker()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmKeluarSEV_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CBOMSIDNDari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox2.SuspendLayout()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.Cboke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance35
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {new1, save1, delete1, print1, exit1, topup1})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        TBarM_new.Image = My.Resources.Resources.gbrnew
        new2.SharedPropsInternal.AppearancesLarge.Appearance = TBarM_new
        new2.SharedPropsInternal.Caption = "Baru"
        new2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        new2.SharedPropsInternal.ToolTipText = "Baru"
        TBarM_save.Image = My.Resources.Resources.gbrsave
        save2.SharedPropsInternal.AppearancesLarge.Appearance = TBarM_save
        save2.SharedPropsInternal.Caption = "Simpan"
        save2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        save2.SharedPropsInternal.ToolTipText = "Simpan"
        TBarM_delete.Image = My.Resources.Resources.gbrdelete
        delete2.SharedPropsInternal.AppearancesLarge.Appearance = TBarM_delete
        delete2.SharedPropsInternal.Caption = "Hapus"
        delete2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        delete2.SharedPropsInternal.ToolTipText = "Hapus"
        TBarM_print.Image = My.Resources.Resources.gbrPrint
        print2.SharedPropsInternal.AppearancesLarge.Appearance = TBarM_print
        print2.SharedPropsInternal.Caption = "Cetak"
        print2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        print2.SharedPropsInternal.ToolTipText = "Cetak"
        TBarM_close.Image = My.Resources.Resources.gbrexit
        exit2.SharedPropsInternal.AppearancesLarge.Appearance = TBarM_close
        exit2.SharedPropsInternal.Caption = "Keluar"
        exit2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        exit2.SharedPropsInternal.ToolTipText = "Keluar"
        TBarM_tbh2.Image = My.Resources.Resources.gbrtopup
        topup2.SharedPropsInternal.AppearancesSmall.Appearance = TBarM_tbh2
        topup2.SharedPropsInternal.Caption = "Transfer Pulsa"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {new2, save2, delete2, print2, exit2, topup2})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmKeluarSEV_Fill_Panel
        '
        Me.FrmKeluarSEV_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.FrmKeluarSEV_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.FrmKeluarSEV_Fill_Panel.Controls.Add(Me.GBox2)
        Me.FrmKeluarSEV_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmKeluarSEV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmKeluarSEV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmKeluarSEV_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmKeluarSEV_Fill_Panel.Name = "FrmKeluarSEV_Fill_Panel"
        Me.FrmKeluarSEV_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmKeluarSEV_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance1
        Me.UltraGroupBox2.Controls.Add(Me.CBOMSIDNKe)
        Me.UltraGroupBox2.Controls.Add(Me.TboxKeNm)
        Me.UltraGroupBox2.Controls.Add(Me.Label2)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraGroupBox2.HeaderAppearance = Appearance2
        Me.UltraGroupBox2.Location = New System.Drawing.Point(13, 269)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(427, 86)
        Me.UltraGroupBox2.TabIndex = 33
        Me.UltraGroupBox2.Text = "SDe \ RS"
        '
        'CBOMSIDNKe
        '
        Me.CBOMSIDNKe.AlwaysInEditMode = True
        Appearance3.BackColor = System.Drawing.Color.Honeydew
        Me.CBOMSIDNKe.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBOMSIDNKe.DisplayLayout.Appearance = Appearance4
        Me.CBOMSIDNKe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBOMSIDNKe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.Appearance = Appearance7
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance82
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance83.BackColor2 = System.Drawing.SystemColors.Control
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.PromptAppearance = Appearance83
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
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBOMSIDNKe.DisplayLayout.Override.CellAppearance = Appearance87
        Me.CBOMSIDNKe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBOMSIDNKe.DisplayLayout.Override.CellPadding = 0
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.CBOMSIDNKe.DisplayLayout.Override.RowAppearance = Appearance90
        Me.CBOMSIDNKe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBOMSIDNKe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance91
        Me.CBOMSIDNKe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBOMSIDNKe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBOMSIDNKe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBOMSIDNKe.Location = New System.Drawing.Point(76, 28)
        Me.CBOMSIDNKe.Name = "CBOMSIDNKe"
        Me.CBOMSIDNKe.Size = New System.Drawing.Size(325, 22)
        Me.CBOMSIDNKe.TabIndex = 17
        '
        'TboxKeNm
        '
        Me.TboxKeNm.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKeNm.Enabled = False
        Me.TboxKeNm.Location = New System.Drawing.Point(76, 56)
        Me.TboxKeNm.Multiline = True
        Me.TboxKeNm.Name = "TboxKeNm"
        Me.TboxKeNm.Size = New System.Drawing.Size(326, 19)
        Me.TboxKeNm.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(13, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "MSISDN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(22, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Nama"
        '
        'UltraGroupBox1
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance8
        Me.UltraGroupBox1.Controls.Add(Me.CBOMSIDNDari)
        Me.UltraGroupBox1.Controls.Add(Me.TboxDariNm)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance9.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance9
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 168)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(429, 86)
        Me.UltraGroupBox1.TabIndex = 32
        Me.UltraGroupBox1.Text = "TLD \ SDe"
        '
        'CBOMSIDNDari
        '
        Me.CBOMSIDNDari.AlwaysInEditMode = True
        Appearance92.BackColor = System.Drawing.Color.Honeydew
        Me.CBOMSIDNDari.Appearance = Appearance92
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBOMSIDNDari.DisplayLayout.Appearance = Appearance93
        Me.CBOMSIDNDari.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBOMSIDNDari.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance94.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.Appearance = Appearance94
        Appearance95.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance95
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance96.BackColor2 = System.Drawing.SystemColors.Control
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNDari.DisplayLayout.GroupByBox.PromptAppearance = Appearance96
        Me.CBOMSIDNDari.DisplayLayout.MaxColScrollRegions = 1
        Me.CBOMSIDNDari.DisplayLayout.MaxRowScrollRegions = 1
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOMSIDNDari.DisplayLayout.Override.ActiveCellAppearance = Appearance97
        Appearance98.BackColor = System.Drawing.SystemColors.Highlight
        Appearance98.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBOMSIDNDari.DisplayLayout.Override.ActiveRowAppearance = Appearance98
        Me.CBOMSIDNDari.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBOMSIDNDari.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.Override.CardAreaAppearance = Appearance99
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBOMSIDNDari.DisplayLayout.Override.CellAppearance = Appearance15
        Me.CBOMSIDNDari.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBOMSIDNDari.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNDari.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        appearance12.TextHAlignAsString = "Left"
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderAppearance = appearance12
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBOMSIDNDari.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance13.BackColor = System.Drawing.SystemColors.Window
        appearance13.BorderColor = System.Drawing.Color.Silver
        Me.CBOMSIDNDari.DisplayLayout.Override.RowAppearance = appearance13
        Me.CBOMSIDNDari.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBOMSIDNDari.DisplayLayout.Override.TemplateAddRowAppearance = appearance14
        Me.CBOMSIDNDari.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBOMSIDNDari.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBOMSIDNDari.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBOMSIDNDari.Location = New System.Drawing.Point(76, 28)
        Me.CBOMSIDNDari.Name = "CBOMSIDNDari"
        Me.CBOMSIDNDari.Size = New System.Drawing.Size(325, 22)
        Me.CBOMSIDNDari.TabIndex = 15
        '
        'TboxDariNm
        '
        Me.TboxDariNm.BackColor = System.Drawing.Color.Honeydew
        Me.TboxDariNm.Enabled = False
        Me.TboxDariNm.Location = New System.Drawing.Point(76, 56)
        Me.TboxDariNm.Multiline = True
        Me.TboxDariNm.Name = "TboxDariNm"
        Me.TboxDariNm.Size = New System.Drawing.Size(326, 19)
        Me.TboxDariNm.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(13, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "MSISDN"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(22, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Nama"
        '
        'GBox2
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GBox2.Appearance = Appearance10
        Me.GBox2.Controls.Add(Me.CEdtModal)
        Me.GBox2.Controls.Add(Me.Label17)
        Me.GBox2.Controls.Add(Me.TboxTupNoRef)
        Me.GBox2.Controls.Add(Me.Label16)
        Me.GBox2.Controls.Add(Me.TBoxJam)
        Me.GBox2.Controls.Add(Me.CEdtJlh)
        Me.GBox2.Controls.Add(Me.DtpTopUp)
        Me.GBox2.Controls.Add(Me.Label12)
        Me.GBox2.Controls.Add(Me.Label13)
        Me.GBox2.Controls.Add(Me.Label14)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance11.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.GBox2.HeaderAppearance = Appearance11
        Me.GBox2.Location = New System.Drawing.Point(453, 172)
        Me.GBox2.Name = "GBox2"
        Me.GBox2.Size = New System.Drawing.Size(303, 183)
        Me.GBox2.TabIndex = 31
        Me.GBox2.Text = "TOP UP"
        '
        'CEdtModal
        '
        Appearance100.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Appearance = Appearance100
        Me.CEdtModal.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Enabled = False
        Me.CEdtModal.Location = New System.Drawing.Point(97, 149)
        Me.CEdtModal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtModal.Name = "CEdtModal"
        Me.CEdtModal.Size = New System.Drawing.Size(181, 21)
        Me.CEdtModal.TabIndex = 40
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(21, 153)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Modal (Rp)"
        '
        'TboxTupNoRef
        '
        Me.TboxTupNoRef.BackColor = System.Drawing.Color.Honeydew
        Me.TboxTupNoRef.Location = New System.Drawing.Point(98, 92)
        Me.TboxTupNoRef.Name = "TboxTupNoRef"
        Me.TboxTupNoRef.Size = New System.Drawing.Size(188, 20)
        Me.TboxTupNoRef.TabIndex = 38
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(8, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "No. Referensi"
        '
        'TBoxJam
        '
        Me.TBoxJam.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxJam.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxJam.Location = New System.Drawing.Point(98, 63)
        Me.TBoxJam.Mask = "00:00"
        Me.TBoxJam.Name = "TBoxJam"
        Me.TBoxJam.Size = New System.Drawing.Size(59, 20)
        Me.TBoxJam.TabIndex = 19
        '
        'CEdtJlh
        '
        Appearance101.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Appearance = Appearance101
        Me.CEdtJlh.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Location = New System.Drawing.Point(96, 122)
        Me.CEdtJlh.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtJlh.Name = "CEdtJlh"
        Me.CEdtJlh.Size = New System.Drawing.Size(181, 21)
        Me.CEdtJlh.TabIndex = 21
        '
        'DtpTopUp
        '
        Me.DtpTopUp.CustomFormat = "MM/dd/yyyy"
        Me.DtpTopUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTopUp.Location = New System.Drawing.Point(98, 28)
        Me.DtpTopUp.Name = "DtpTopUp"
        Me.DtpTopUp.Size = New System.Drawing.Size(130, 20)
        Me.DtpTopUp.TabIndex = 19
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(38, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Tanggal"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(61, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Jam"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(16, 126)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Amount (Rp)"
        '
        'Gbox1
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.Orange
        Appearance5.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance5
        Me.Gbox1.Controls.Add(Me.RBtn7)
        Me.Gbox1.Controls.Add(Me.RBtn6)
        Me.Gbox1.Controls.Add(Me.RBtn5)
        Me.Gbox1.Controls.Add(Me.RBtn4)
        Me.Gbox1.Controls.Add(Me.RBtn3)
        Me.Gbox1.Controls.Add(Me.Cboke)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.DTpTgl)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance6.BackColor = System.Drawing.Color.Orange
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance6
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 125)
        Me.Gbox1.TabIndex = 3
        Me.Gbox1.Text = " "
        '
        'RBtn7
        '
        Me.RBtn7.AutoSize = True
        Me.RBtn7.BackColor = System.Drawing.Color.Transparent
        Me.RBtn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn7.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn7.Location = New System.Drawing.Point(658, 2)
        Me.RBtn7.Name = "RBtn7"
        Me.RBtn7.Size = New System.Drawing.Size(92, 17)
        Me.RBtn7.TabIndex = 26
        Me.RBtn7.Text = "RSe -> RSc"
        Me.RBtn7.UseVisualStyleBackColor = False
        '
        'RBtn6
        '
        Me.RBtn6.AutoSize = True
        Me.RBtn6.BackColor = System.Drawing.Color.Transparent
        Me.RBtn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn6.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn6.Location = New System.Drawing.Point(562, 2)
        Me.RBtn6.Name = "RBtn6"
        Me.RBtn6.Size = New System.Drawing.Size(92, 17)
        Me.RBtn6.TabIndex = 25
        Me.RBtn6.Text = "SDe -> RSc"
        Me.RBtn6.UseVisualStyleBackColor = False
        '
        'RBtn5
        '
        Me.RBtn5.AutoSize = True
        Me.RBtn5.BackColor = System.Drawing.Color.Transparent
        Me.RBtn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn5.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn5.Location = New System.Drawing.Point(467, 2)
        Me.RBtn5.Name = "RBtn5"
        Me.RBtn5.Size = New System.Drawing.Size(92, 17)
        Me.RBtn5.TabIndex = 24
        Me.RBtn5.Text = "SDe -> SDc"
        Me.RBtn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn5.UseVisualStyleBackColor = False
        '
        'RBtn4
        '
        Me.RBtn4.AutoSize = True
        Me.RBtn4.BackColor = System.Drawing.Color.Transparent
        Me.RBtn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn4.Location = New System.Drawing.Point(375, 3)
        Me.RBtn4.Name = "RBtn4"
        Me.RBtn4.Size = New System.Drawing.Size(92, 17)
        Me.RBtn4.TabIndex = 23
        Me.RBtn4.Text = "TLD -> SDc"
        Me.RBtn4.UseVisualStyleBackColor = False
        '
        'RBtn3
        '
        Me.RBtn3.AutoSize = True
        Me.RBtn3.BackColor = System.Drawing.Color.Transparent
        Me.RBtn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn3.Location = New System.Drawing.Point(282, 4)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(92, 17)
        Me.RBtn3.TabIndex = 22
        Me.RBtn3.Text = "SDe -> SDe"
        Me.RBtn3.UseVisualStyleBackColor = False
        '
        'Cboke
        '
        Me.Cboke.AlwaysInEditMode = True
        Appearance102.BackColor = System.Drawing.Color.White
        Me.Cboke.Appearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Cboke.DisplayLayout.Appearance = Appearance103
        Me.Cboke.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Cboke.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.Cboke.DisplayLayout.GroupByBox.Appearance = Appearance104
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Cboke.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance105
        Me.Cboke.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance106.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance106.BackColor2 = System.Drawing.SystemColors.Control
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Cboke.DisplayLayout.GroupByBox.PromptAppearance = Appearance106
        Me.Cboke.DisplayLayout.MaxColScrollRegions = 1
        Me.Cboke.DisplayLayout.MaxRowScrollRegions = 1
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cboke.DisplayLayout.Override.ActiveCellAppearance = Appearance107
        Appearance108.BackColor = System.Drawing.SystemColors.Highlight
        Appearance108.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Cboke.DisplayLayout.Override.ActiveRowAppearance = Appearance108
        Me.Cboke.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Cboke.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Me.Cboke.DisplayLayout.Override.CardAreaAppearance = Appearance109
        Appearance110.BorderColor = System.Drawing.Color.Silver
        Appearance110.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Cboke.DisplayLayout.Override.CellAppearance = Appearance110
        Me.Cboke.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Cboke.DisplayLayout.Override.CellPadding = 0
        Appearance111.BackColor = System.Drawing.SystemColors.Control
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.Cboke.DisplayLayout.Override.GroupByRowAppearance = Appearance111
        Appearance112.TextHAlignAsString = "Left"
        Me.Cboke.DisplayLayout.Override.HeaderAppearance = Appearance112
        Me.Cboke.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Cboke.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance113.BackColor = System.Drawing.SystemColors.Window
        Appearance113.BorderColor = System.Drawing.Color.Silver
        Me.Cboke.DisplayLayout.Override.RowAppearance = Appearance113
        Me.Cboke.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Cboke.DisplayLayout.Override.TemplateAddRowAppearance = Appearance114
        Me.Cboke.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Cboke.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Cboke.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Cboke.Location = New System.Drawing.Point(128, 88)
        Me.Cboke.Name = "Cboke"
        Me.Cboke.Size = New System.Drawing.Size(287, 22)
        Me.Cboke.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(55, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Ke Cabang"
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(158, 34)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 11
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(128, 34)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 10
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(421, 33)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(320, 77)
        Me.TBoxKet.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(68, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Tanggal"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(343, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Keterangan"
        '
        'DTpTgl
        '
        Me.DTpTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTgl.Location = New System.Drawing.Point(128, 62)
        Me.DTpTgl.Name = "DTpTgl"
        Me.DTpTgl.Size = New System.Drawing.Size(130, 20)
        Me.DTpTgl.TabIndex = 12
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(188, 4)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(92, 17)
        Me.RBtn2.TabIndex = 9
        Me.RBtn2.Text = "SDe -> RSe"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(3, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Jenis Top Up :"
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(93, 4)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(92, 17)
        Me.RBtn1.TabIndex = 8
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "TLD -> SDe"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(49, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. Mutasi"
        '
        '_FrmKeluarSEV_Toolbars_Dock_Area_Left
        '
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.Name = "_FrmKeluarSEV_Toolbars_Dock_Area_Left"
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmKeluarSEV_Toolbars_Dock_Area_Right
        '
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.Name = "_FrmKeluarSEV_Toolbars_Dock_Area_Right"
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmKeluarSEV_Toolbars_Dock_Area_Top
        '
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.Name = "_FrmKeluarSEV_Toolbars_Dock_Area_Top"
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmKeluarSEV_Toolbars_Dock_Area_Bottom
        '
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.Name = "_FrmKeluarSEV_Toolbars_Dock_Area_Bottom"
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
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
        'FrmKeluarSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmKeluarSEV_Fill_Panel)
        Me.Controls.Add(Me._FrmKeluarSEV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmKeluarSEV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmKeluarSEV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmKeluarSEV_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmKeluarSEV"
        Me.Text = "Mutasi Electric"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmKeluarSEV_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CBOMSIDNDari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox2.ResumeLayout(False)
        Me.GBox2.PerformLayout()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.Cboke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
