<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBukuBank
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("BukuBank", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TglPOS")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Noref")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debet")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balance")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Note")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmBukuBank_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrdBuku = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSBukuBank = New System.Data.DataSet()
        Me.DTBukuBank = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CEdtCredit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CEdtDebet = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CEdtSak = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CEdtSA = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.TBoxRem = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me._FrmBukuBank_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmBukuBank_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmBukuBank_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboRekening = New Infragistics.Win.UltraWinGrid.UltraCombo()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmBukuBank_Fill_Panel.SuspendLayout()
        CType(Me.GrdBuku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSBukuBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTBukuBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CEdtCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtDebet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtSak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRekening, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance1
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
        Appearance15.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance15
        ButtonTool6.SharedProps.Caption = "Baru"
        ButtonTool6.SharedProps.ToolTipText = "Bersihkan Layar"
        Appearance14.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance14
        ButtonTool7.SharedProps.Caption = "Simpan"
        ButtonTool7.SharedProps.ToolTipText = "Simpan Transaksi"
        Appearance46.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance46
        ButtonTool8.SharedProps.Caption = "Hapus"
        ButtonTool8.SharedProps.ToolTipText = "Hapus Transaksi"
        Appearance20.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance20
        ButtonTool9.SharedProps.Caption = "Cetak"
        ButtonTool9.SharedProps.ToolTipText = "Cetak Transaksi"
        Appearance29.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance29
        ButtonTool10.SharedProps.Caption = "Keluar"
        ButtonTool10.SharedProps.ToolTipText = "Keluar Transaksi"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmBukuBank_Fill_Panel
        '
        Me.FrmBukuBank_Fill_Panel.Controls.Add(Me.GrdBuku)
        Me.FrmBukuBank_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmBukuBank_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmBukuBank_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmBukuBank_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmBukuBank_Fill_Panel.Name = "FrmBukuBank_Fill_Panel"
        Me.FrmBukuBank_Fill_Panel.Size = New System.Drawing.Size(784, 507)
        Me.FrmBukuBank_Fill_Panel.TabIndex = 0
        '
        'GrdBuku
        '
        Me.GrdBuku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdBuku.DataSource = Me.DSBukuBank
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdBuku.DisplayLayout.Appearance = Appearance2
        Appearance33.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance33
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 41
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance26
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 191
        Appearance31.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance31
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Width = 78
        Appearance34.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance34
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.Width = 70
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance35
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn7.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
        UltraGridColumn7.Width = 127
        Appearance37.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance37
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn8.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn8.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
        UltraGridColumn8.Width = 126
        Appearance36.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance36
        UltraGridColumn9.Header.VisiblePosition = 6
        UltraGridColumn9.Hidden = True
        UltraGridColumn9.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn9.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn9.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
        UltraGridColumn9.Width = 125
        Appearance32.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance32
        UltraGridColumn10.Header.VisiblePosition = 7
        UltraGridColumn10.Width = 184
        UltraGridColumn13.Header.VisiblePosition = 8
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 9
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 10
        UltraGridColumn15.Hidden = True
        Band1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15})
        Me.GrdBuku.DisplayLayout.BandsSerializer.Add(Band1)
        Me.GrdBuku.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdBuku.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance65.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBuku.DisplayLayout.GroupByBox.Appearance = Appearance65
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBuku.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance66
        Me.GrdBuku.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance67.BackColor2 = System.Drawing.SystemColors.Control
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance67.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBuku.DisplayLayout.GroupByBox.PromptAppearance = Appearance67
        Me.GrdBuku.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdBuku.DisplayLayout.MaxRowScrollRegions = 1
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdBuku.DisplayLayout.Override.ActiveCellAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.Color.White
        Appearance69.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance69.BorderColor = System.Drawing.Color.Blue
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdBuku.DisplayLayout.Override.ActiveRowAppearance = Appearance69
        Me.GrdBuku.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdBuku.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdBuku.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Me.GrdBuku.DisplayLayout.Override.CardAreaAppearance = Appearance70
        Appearance71.BackColor = System.Drawing.Color.White
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdBuku.DisplayLayout.Override.CellAppearance = Appearance71
        Me.GrdBuku.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdBuku.DisplayLayout.Override.CellPadding = 0
        Appearance72.FontData.BoldAsString = "True"
        Me.GrdBuku.DisplayLayout.Override.EditCellAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.SystemColors.Control
        Appearance73.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance73.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBuku.DisplayLayout.Override.GroupByRowAppearance = Appearance73
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance74.FontData.BoldAsString = "True"
        Appearance74.ForeColor = System.Drawing.Color.BlueViolet
        Appearance74.TextHAlignAsString = "Left"
        Me.GrdBuku.DisplayLayout.Override.HeaderAppearance = Appearance74
        Me.GrdBuku.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdBuku.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.GrdBuku.DisplayLayout.Override.RowAppearance = Appearance75
        Me.GrdBuku.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdBuku.DisplayLayout.Override.TemplateAddRowAppearance = Appearance76
        Me.GrdBuku.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdBuku.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdBuku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdBuku.Location = New System.Drawing.Point(6, 110)
        Me.GrdBuku.Name = "GrdBuku"
        Me.GrdBuku.Size = New System.Drawing.Size(772, 384)
        Me.GrdBuku.TabIndex = 25
        Me.GrdBuku.Text = "UltraGrid1"
        Me.GrdBuku.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        '
        'DSBukuBank
        '
        Me.DSBukuBank.DataSetName = "DSBukuBank"
        Me.DSBukuBank.Tables.AddRange(New System.Data.DataTable() {Me.DTBukuBank})
        '
        'DTBukuBank
        '
        Me.DTBukuBank.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn9, Me.DataColumn10, Me.DataColumn12, Me.DataColumn6, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16})
        Me.DTBukuBank.TableName = "BukuBank"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No Urut"
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.MaxLength = 4
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Keterangan"
        Me.DataColumn3.ColumnName = "Keterangan"
        Me.DataColumn3.DefaultValue = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Tgl POS"
        Me.DataColumn4.ColumnName = "TglPOS"
        Me.DataColumn4.DefaultValue = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "No. Ref."
        Me.DataColumn5.ColumnName = "Noref"
        Me.DataColumn5.DefaultValue = ""
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Debet"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Credit"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Balance"
        Me.DataColumn12.DataType = GetType(Decimal)
        Me.DataColumn12.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Note"
        Me.DataColumn6.DefaultValue = ""
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "new"
        Me.DataColumn14.ColumnName = "new"
        Me.DataColumn14.DataType = GetType(Short)
        Me.DataColumn14.DefaultValue = CType(0, Short)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "upd"
        Me.DataColumn15.DataType = GetType(Short)
        Me.DataColumn15.DefaultValue = CType(0, Short)
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "line"
        Me.DataColumn16.ColumnName = "line"
        Me.DataColumn16.DataType = GetType(Short)
        Me.DataColumn16.DefaultValue = CType(0, Short)
        '
        'Gbox1
        '
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.Orange
        Appearance77.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance77
        Me.Gbox1.Controls.Add(Me.CboRekening)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.CEdtCredit)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.CEdtDebet)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.CEdtSak)
        Me.Gbox1.Controls.Add(Me.CEdtSA)
        Me.Gbox1.Controls.Add(Me.TBoxRem)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Appearance78.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance78
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(6, 4)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(775, 101)
        Me.Gbox1.TabIndex = 4
        '
        'CEdtCredit
        '
        Appearance82.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtCredit.Appearance = Appearance82
        Me.CEdtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtCredit.Location = New System.Drawing.Point(531, 51)
        Me.CEdtCredit.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtCredit.Name = "CEdtCredit"
        Me.CEdtCredit.ReadOnly = True
        Me.CEdtCredit.Size = New System.Drawing.Size(213, 21)
        Me.CEdtCredit.TabIndex = 41
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(486, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Credit"
        '
        'CEdtDebet
        '
        Appearance81.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtDebet.Appearance = Appearance81
        Me.CEdtDebet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtDebet.Location = New System.Drawing.Point(531, 29)
        Me.CEdtDebet.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtDebet.Name = "CEdtDebet"
        Me.CEdtDebet.ReadOnly = True
        Me.CEdtDebet.Size = New System.Drawing.Size(213, 21)
        Me.CEdtDebet.TabIndex = 39
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(486, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Debet"
        '
        'CEdtSak
        '
        Appearance79.BackColor = System.Drawing.Color.Honeydew
        Appearance79.ForeColor = System.Drawing.Color.Maroon
        Me.CEdtSak.Appearance = Appearance79
        Me.CEdtSak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtSak.Location = New System.Drawing.Point(531, 73)
        Me.CEdtSak.MaskInput = "{LOC}Rp. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtSak.Name = "CEdtSak"
        Me.CEdtSak.ReadOnly = True
        Me.CEdtSak.Size = New System.Drawing.Size(213, 21)
        Me.CEdtSak.TabIndex = 35
        '
        'CEdtSA
        '
        Appearance83.BackColor = System.Drawing.Color.Honeydew
        Appearance83.ForeColor = System.Drawing.Color.Maroon
        Me.CEdtSA.Appearance = Appearance83
        Me.CEdtSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtSA.Location = New System.Drawing.Point(531, 7)
        Me.CEdtSA.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtSA.Name = "CEdtSA"
        Me.CEdtSA.ReadOnly = True
        Me.CEdtSA.Size = New System.Drawing.Size(213, 21)
        Me.CEdtSA.TabIndex = 32
        '
        'TBoxRem
        '
        Me.TBoxRem.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRem.Location = New System.Drawing.Point(89, 58)
        Me.TBoxRem.Multiline = True
        Me.TBoxRem.Name = "TBoxRem"
        Me.TBoxRem.Size = New System.Drawing.Size(350, 37)
        Me.TBoxRem.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(455, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Saldo Awal"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(456, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Saldo Akhir"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(11, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Keterangan"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(28, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Tanggal"
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(89, 9)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(152, 20)
        Me.DTPTgl.TabIndex = 10
        '
        '_FrmBukuBank_Toolbars_Dock_Area_Left
        '
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.Name = "_FrmBukuBank_Toolbars_Dock_Area_Left"
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 507)
        Me._FrmBukuBank_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmBukuBank_Toolbars_Dock_Area_Right
        '
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(784, 57)
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.Name = "_FrmBukuBank_Toolbars_Dock_Area_Right"
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 507)
        Me._FrmBukuBank_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmBukuBank_Toolbars_Dock_Area_Top
        '
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.Name = "_FrmBukuBank_Toolbars_Dock_Area_Top"
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(784, 57)
        Me._FrmBukuBank_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmBukuBank_Toolbars_Dock_Area_Bottom
        '
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 564)
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.Name = "_FrmBukuBank_Toolbars_Dock_Area_Bottom"
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(784, 0)
        Me._FrmBukuBank_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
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
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(22, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Rekening"
        '
        'CboRekening
        '
        Me.CboRekening.AlwaysInEditMode = True
        Appearance93.BackColor = System.Drawing.Color.Honeydew
        Me.CboRekening.Appearance = Appearance93
        Me.CboRekening.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboRekening.DisplayLayout.Appearance = Appearance94
        Me.CboRekening.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRekening.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.CboRekening.DisplayLayout.GroupByBox.Appearance = Appearance95
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboRekening.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.CboRekening.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance97.BackColor2 = System.Drawing.SystemColors.Control
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboRekening.DisplayLayout.GroupByBox.PromptAppearance = Appearance97
        Me.CboRekening.DisplayLayout.MaxColScrollRegions = 1
        Me.CboRekening.DisplayLayout.MaxRowScrollRegions = 1
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboRekening.DisplayLayout.Override.ActiveCellAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.SystemColors.Highlight
        Appearance99.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboRekening.DisplayLayout.Override.ActiveRowAppearance = Appearance99
        Me.CboRekening.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboRekening.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Me.CboRekening.DisplayLayout.Override.CardAreaAppearance = Appearance100
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Appearance101.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboRekening.DisplayLayout.Override.CellAppearance = Appearance101
        Me.CboRekening.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboRekening.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.CboRekening.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Left"
        Me.CboRekening.DisplayLayout.Override.HeaderAppearance = Appearance103
        Me.CboRekening.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboRekening.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.CboRekening.DisplayLayout.Override.RowAppearance = Appearance85
        Me.CboRekening.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboRekening.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.CboRekening.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboRekening.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboRekening.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboRekening.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.CboRekening.DropDownSearchMethod = CType(1, Infragistics.Win.UltraWinGrid.DropDownSearchMethod)
        Me.CboRekening.EditAreaDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.EditAreaDisplayStyle)
        Me.CboRekening.Location = New System.Drawing.Point(89, 33)
        Me.CboRekening.Name = "CboRekening"
        Me.CboRekening.Size = New System.Drawing.Size(238, 22)
        Me.CboRekening.TabIndex = 43
        '
        'FrmBukuBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.Controls.Add(Me.FrmBukuBank_Fill_Panel)
        Me.Controls.Add(Me._FrmBukuBank_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmBukuBank_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmBukuBank_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmBukuBank_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmBukuBank"
        Me.Text = "Buku Bank"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmBukuBank_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdBuku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSBukuBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTBukuBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CEdtCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtDebet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtSak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRekening, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmBukuBank_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmBukuBank_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmBukuBank_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmBukuBank_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmBukuBank_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CEdtCredit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CEdtDebet As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CEdtSak As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtSA As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxRem As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents DSBukuBank As System.Data.DataSet
    Friend WithEvents DTBukuBank As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents GrdBuku As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboRekening As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
