<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKomisiSEV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tbar_toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim New_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Save_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Delete_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Print_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Exit_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim New_tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim AppearanceNewL1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Save_tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim AppearanceSaveL1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete_tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim AppearanceDeleteL1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print_tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim AppearancePrintL1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Exit_tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmKomisiSEV_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBOMSIDNKe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.RBtn3 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.TboxKeNm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TboxJam = New System.Windows.Forms.MaskedTextBox()
        Me.CEdtJlh = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.DtpTopUp = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBoxupdate = New System.Windows.Forms.CheckBox()
        Me.CboDari = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me.TBoxKet = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DTpTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmKomisiSEV_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox2.SuspendLayout()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CboDari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance2
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        Tbar_toolbar.DockedColumn = 0
        Tbar_toolbar.DockedRow = 0
        Tbar_toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_tool, Save_tool, Delete_tool, Print_tool, Exit_tool})
        Tbar_toolbar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tbar_toolbar})
        AppearanceNewL1.Image = My.Resources.Resources.gbrnew
        New_tool1.SharedPropsInternal.AppearancesLarge.Appearance = AppearanceNewL1
        New_tool1.SharedPropsInternal.Caption = "Baru"
        New_tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        New_tool1.SharedPropsInternal.ToolTipText = "Baru"
        AppearanceSaveL1.Image = My.Resources.Resources.gbrsave
        Save_tool1.SharedPropsInternal.AppearancesLarge.Appearance = AppearanceSaveL1
        Save_tool1.SharedPropsInternal.Caption = "Simpan"
        Save_tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Save_tool1.SharedPropsInternal.ToolTipText = "Simpan"
        AppearanceDeleteL1.Image = My.Resources.Resources.gbrdelete
        Delete_tool1.SharedPropsInternal.AppearancesLarge.Appearance = AppearanceDeleteL1
        Delete_tool1.SharedPropsInternal.Caption = "Hapus"
        Delete_tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Delete_tool1.SharedPropsInternal.ToolTipText = "Hapus"
        AppearancePrintL1.Image = My.Resources.Resources.gbrPrint
        Print_tool1.SharedPropsInternal.AppearancesLarge.Appearance = AppearancePrintL1
        Print_tool1.SharedPropsInternal.Caption = "Cetak"
        Print_tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Print_tool1.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance34.Image = My.Resources.Resources.gbrexit
        Exit_tool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance34
        Exit_tool1.SharedPropsInternal.Caption = "Keluar"
        Exit_tool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Exit_tool1.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New_tool1, Save_tool1, Delete_tool1, Print_tool1, Exit_tool1})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmKomisiSEV_Fill_Panel
        '
        Me.FrmKomisiSEV_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.FrmKomisiSEV_Fill_Panel.Controls.Add(Me.GBox2)
        Me.FrmKomisiSEV_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmKomisiSEV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmKomisiSEV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmKomisiSEV_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmKomisiSEV_Fill_Panel.Name = "FrmKomisiSEV_Fill_Panel"
        Me.FrmKomisiSEV_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmKomisiSEV_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance4
        Me.UltraGroupBox2.Controls.Add(Me.CBOMSIDNKe)
        Me.UltraGroupBox2.Controls.Add(Me.RBtn3)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.RBtn2)
        Me.UltraGroupBox2.Controls.Add(Me.RBtn1)
        Me.UltraGroupBox2.Controls.Add(Me.TboxKeNm)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 12.0!
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraGroupBox2.HeaderAppearance = Appearance22
        Me.UltraGroupBox2.Location = New System.Drawing.Point(163, 125)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(427, 86)
        Me.UltraGroupBox2.TabIndex = 36
        Me.UltraGroupBox2.Text = " "
        '
        'CBOMSIDNKe
        '
        Me.CBOMSIDNKe.AlwaysInEditMode = True
        Appearance8.BackColor = System.Drawing.Color.Honeydew
        Me.CBOMSIDNKe.Appearance = Appearance8
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBOMSIDNKe.DisplayLayout.Appearance = Appearance23
        Me.CBOMSIDNKe.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBOMSIDNKe.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBOMSIDNKe.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.CBOMSIDNKe.DisplayLayout.MaxColScrollRegions = 1
        Me.CBOMSIDNKe.DisplayLayout.MaxRowScrollRegions = 1
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOMSIDNKe.DisplayLayout.Override.ActiveCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBOMSIDNKe.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.CBOMSIDNKe.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBOMSIDNKe.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBOMSIDNKe.DisplayLayout.Override.CellAppearance = Appearance30
        Me.CBOMSIDNKe.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBOMSIDNKe.DisplayLayout.Override.CellPadding = 0
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.CBOMSIDNKe.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance20.TextHAlignAsString = "Left"
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBOMSIDNKe.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.CBOMSIDNKe.DisplayLayout.Override.RowAppearance = Appearance21
        Me.CBOMSIDNKe.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBOMSIDNKe.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.CBOMSIDNKe.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBOMSIDNKe.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBOMSIDNKe.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBOMSIDNKe.Location = New System.Drawing.Point(77, 30)
        Me.CBOMSIDNKe.Name = "CBOMSIDNKe"
        Me.CBOMSIDNKe.Size = New System.Drawing.Size(325, 22)
        Me.CBOMSIDNKe.TabIndex = 18
        '
        'RBtn3
        '
        Me.RBtn3.AutoSize = True
        Me.RBtn3.BackColor = System.Drawing.Color.Transparent
        Me.RBtn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn3.Location = New System.Drawing.Point(278, 3)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(42, 17)
        Me.RBtn3.TabIndex = 17
        Me.RBtn3.TabStop = True
        Me.RBtn3.Text = "RS"
        Me.RBtn3.UseVisualStyleBackColor = False
        Me.RBtn3.Visible = False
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
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(216, 4)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(49, 17)
        Me.RBtn2.TabIndex = 16
        Me.RBtn2.TabStop = True
        Me.RBtn2.Text = "SDe"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(146, 4)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(49, 17)
        Me.RBtn1.TabIndex = 15
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "TLD"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'TboxKeNm
        '
        Me.TboxKeNm.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKeNm.Enabled = False
        Me.TboxKeNm.Location = New System.Drawing.Point(76, 58)
        Me.TboxKeNm.Multiline = True
        Me.TboxKeNm.Name = "TboxKeNm"
        Me.TboxKeNm.Size = New System.Drawing.Size(326, 19)
        Me.TboxKeNm.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(13, 35)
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
        Me.Label11.Location = New System.Drawing.Point(28, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Nama"
        '
        'GBox2
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GBox2.Appearance = Appearance17
        Me.GBox2.Controls.Add(Me.CEdtModal)
        Me.GBox2.Controls.Add(Me.Label17)
        Me.GBox2.Controls.Add(Me.TboxJam)
        Me.GBox2.Controls.Add(Me.CEdtJlh)
        Me.GBox2.Controls.Add(Me.DtpTopUp)
        Me.GBox2.Controls.Add(Me.Label8)
        Me.GBox2.Controls.Add(Me.Label4)
        Me.GBox2.Controls.Add(Me.Label5)
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.GBox2.HeaderAppearance = Appearance25
        Me.GBox2.Location = New System.Drawing.Point(228, 231)
        Me.GBox2.Name = "GBox2"
        Me.GBox2.Size = New System.Drawing.Size(305, 141)
        Me.GBox2.TabIndex = 31
        Me.GBox2.Text = "TOP UP"
        '
        'CEdtModal
        '
        Appearance6.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Appearance = Appearance6
        Me.CEdtModal.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtModal.Location = New System.Drawing.Point(99, 118)
        Me.CEdtModal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtModal.Name = "CEdtModal"
        Me.CEdtModal.Size = New System.Drawing.Size(181, 21)
        Me.CEdtModal.TabIndex = 42
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(23, 122)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Modal (Rp)"
        '
        'TboxJam
        '
        Me.TboxJam.BackColor = System.Drawing.Color.Honeydew
        Me.TboxJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxJam.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxJam.Location = New System.Drawing.Point(100, 60)
        Me.TboxJam.Mask = "00:00"
        Me.TboxJam.Name = "TboxJam"
        Me.TboxJam.Size = New System.Drawing.Size(59, 20)
        Me.TboxJam.TabIndex = 21
        '
        'CEdtJlh
        '
        Appearance24.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Appearance = Appearance24
        Me.CEdtJlh.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtJlh.Location = New System.Drawing.Point(99, 91)
        Me.CEdtJlh.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtJlh.Name = "CEdtJlh"
        Me.CEdtJlh.Size = New System.Drawing.Size(181, 21)
        Me.CEdtJlh.TabIndex = 22
        '
        'DtpTopUp
        '
        Me.DtpTopUp.CustomFormat = "MM/dd/yyyy"
        Me.DtpTopUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTopUp.Location = New System.Drawing.Point(100, 28)
        Me.DtpTopUp.Name = "DtpTopUp"
        Me.DtpTopUp.Size = New System.Drawing.Size(130, 20)
        Me.DtpTopUp.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(41, 34)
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
        Me.Label4.Location = New System.Drawing.Point(62, 64)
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
        Me.Label5.Location = New System.Drawing.Point(14, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Amount (Rp)"
        '
        'Gbox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.CBoxupdate)
        Me.Gbox1.Controls.Add(Me.CboDari)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.DTpTgl)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label2)
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance12
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(5, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 99)
        Me.Gbox1.TabIndex = 5
        '
        'CBoxupdate
        '
        Me.CBoxupdate.AutoSize = True
        Me.CBoxupdate.BackColor = System.Drawing.Color.Transparent
        Me.CBoxupdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxupdate.ForeColor = System.Drawing.Color.DarkViolet
        Me.CBoxupdate.Location = New System.Drawing.Point(104, 59)
        Me.CBoxupdate.Name = "CBoxupdate"
        Me.CBoxupdate.Size = New System.Drawing.Size(157, 17)
        Me.CBoxupdate.TabIndex = 40
        Me.CBoxupdate.Text = "Update Ke Saldo Awal "
        Me.CBoxupdate.UseVisualStyleBackColor = False
        '
        'CboDari
        '
        Me.CboDari.AlwaysInEditMode = True
        Appearance13.BackColor = System.Drawing.Color.Honeydew
        Me.CboDari.Appearance = Appearance13
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboDari.DisplayLayout.Appearance = Appearance41
        Me.CboDari.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDari.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDari.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.CboDari.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance46.BackColor2 = System.Drawing.SystemColors.Control
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDari.DisplayLayout.GroupByBox.PromptAppearance = Appearance46
        Me.CboDari.DisplayLayout.MaxColScrollRegions = 1
        Me.CboDari.DisplayLayout.MaxRowScrollRegions = 1
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboDari.DisplayLayout.Override.ActiveCellAppearance = Appearance36
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboDari.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.CboDari.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboDari.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.Override.CardAreaAppearance = Appearance37
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboDari.DisplayLayout.Override.CellAppearance = Appearance39
        Me.CboDari.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboDari.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDari.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance45.TextHAlignAsString = "Left"
        Me.CboDari.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.CboDari.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboDari.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.CboDari.DisplayLayout.Override.RowAppearance = Appearance35
        Me.CboDari.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboDari.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.CboDari.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboDari.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboDari.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboDari.Location = New System.Drawing.Point(435, 9)
        Me.CboDari.Name = "CboDari"
        Me.CboDari.Size = New System.Drawing.Size(295, 22)
        Me.CboDari.TabIndex = 13
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(134, 9)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 11
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(104, 9)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 10
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(435, 34)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(295, 48)
        Me.TBoxKet.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(357, 38)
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
        Me.Label10.Location = New System.Drawing.Point(36, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Tanggal"
        '
        'DTpTgl
        '
        Me.DTpTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTgl.Location = New System.Drawing.Point(104, 33)
        Me.DTpTgl.Name = "DTpTgl"
        Me.DTpTgl.Size = New System.Drawing.Size(130, 20)
        Me.DTpTgl.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. Komisi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(388, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Dari"
        '
        '_FrmKomisiSEV_Toolbars_Dock_Area_Left
        '
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.Name = "_FrmKomisiSEV_Toolbars_Dock_Area_Left"
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmKomisiSEV_Toolbars_Dock_Area_Right
        '
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.Name = "_FrmKomisiSEV_Toolbars_Dock_Area_Right"
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmKomisiSEV_Toolbars_Dock_Area_Top
        '
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.Name = "_FrmKomisiSEV_Toolbars_Dock_Area_Top"
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmKomisiSEV_Toolbars_Dock_Area_Bottom
        '
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.Name = "_FrmKomisiSEV_Toolbars_Dock_Area_Bottom"
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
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
        'FrmKomisiSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmKomisiSEV_Fill_Panel)
        Me.Controls.Add(Me._FrmKomisiSEV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmKomisiSEV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmKomisiSEV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmKomisiSEV_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmKomisiSEV"
        Me.Text = "Komisi ELECTRIC"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmKomisiSEV_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CBOMSIDNKe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox2.ResumeLayout(False)
        Me.GBox2.PerformLayout()
        CType(Me.CEdtModal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtJlh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CboDari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmKomisiSEV_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmKomisiSEV_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKomisiSEV_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKomisiSEV_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmKomisiSEV_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxKet As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DTpTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DtpTopUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents CboDari As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents TboxKeNm As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CEdtJlh As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CBOMSIDNKe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TboxJam As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents CBoxupdate As System.Windows.Forms.CheckBox
    Friend WithEvents CEdtModal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
