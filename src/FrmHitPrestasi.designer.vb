Partial Class FrmHitPrestasi
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Sales", -1)
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
    Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2")
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("3")
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("4")
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5")
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("6")
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("7")
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("8")
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prestasi")
    Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prestasi1")
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1a")
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2a")
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("3a")
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("4a")
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5a")
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("6a")
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("7a")
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("8a")
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cd_sls")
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
    Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
    Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
    Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
    Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
    Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
    Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
    Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
    Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
    Me._FrmProduk_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmProduk_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmProduk_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._FrmProduk_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.FrmHitInsentif_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
    Me.GridInsentif = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.DSHit = New System.Data.DataSet
    Me.DtSales = New System.Data.DataTable
    DataColumn1 = New System.Data.DataColumn
    DataColumn2 = New System.Data.DataColumn
    DataColumn4 = New System.Data.DataColumn
    DataColumn5 = New System.Data.DataColumn
    DataColumn6 = New System.Data.DataColumn
    DataColumn7 = New System.Data.DataColumn
    DataColumn8 = New System.Data.DataColumn
    DataColumn9 = New System.Data.DataColumn
    DataColumn19 = New System.Data.DataColumn
    DataColumn20 = New System.Data.DataColumn
    DataColumn3 = New System.Data.DataColumn
    DataColumn10 = New System.Data.DataColumn
    DataColumn11 = New System.Data.DataColumn
    DataColumn12 = New System.Data.DataColumn
    DataColumn13 = New System.Data.DataColumn
    DataColumn14 = New System.Data.DataColumn
    DataColumn15 = New System.Data.DataColumn
    DataColumn16 = New System.Data.DataColumn
    DataColumn17 = New System.Data.DataColumn
    DataColumn18 = New System.Data.DataColumn
    DataColumn21 = New System.Data.DataColumn
    Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.TBoxFIle = New System.Windows.Forms.TextBox
    Me.CboPeriod = New Infragistics.Win.UltraWinGrid.UltraCombo
    Me.BtnHit = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.OFD = New System.Windows.Forms.OpenFileDialog
    CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FrmHitInsentif_Fill_Panel.ClientArea.SuspendLayout()
    Me.FrmHitInsentif_Fill_Panel.SuspendLayout()
    CType(Me.GridInsentif, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DSHit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DtSales, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Gbox1.SuspendLayout()
    CType(Me.CboPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TBarM
    '
    Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Me.TBarM.Appearance = Appearance17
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
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool7, ButtonTool4})
    UltraToolbar1.Text = "TBar"
    Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Appearance45.Image = My.Resources.Resources.gbrnew
    ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance45
    ButtonTool5.SharedPropsInternal.Caption = "Baru"
    ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
    ButtonTool5.SharedPropsInternal.ToolTipText = "Baru"
    Appearance46.Image = My.Resources.Resources.gbrsave
    ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance46
    ButtonTool6.SharedPropsInternal.Caption = "Simpan"
    ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
    ButtonTool6.SharedPropsInternal.ToolTipText = "Simpan"
    Appearance47.Image = My.Resources.Resources.gbrdelete
    ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance47
    ButtonTool8.SharedPropsInternal.Caption = "Hapus"
    ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
    ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
    Appearance48.Image = My.Resources.Resources.gbrPrint
    ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance48
    ButtonTool9.SharedPropsInternal.Caption = "Cetak"
    ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
    Appearance49.Image = My.Resources.Resources.gbrexit
    ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance49
    ButtonTool10.SharedPropsInternal.Caption = "Keluar"
    ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
    ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
    Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool8, ButtonTool9, ButtonTool10})
    Me.TBarM.UseLargeImagesOnToolbar = True
    '
    '_FrmProduk_Toolbars_Dock_Area_Top
    '
    Me._FrmProduk_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmProduk_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._FrmProduk_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._FrmProduk_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmProduk_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._FrmProduk_Toolbars_Dock_Area_Top.Name = "_FrmProduk_Toolbars_Dock_Area_Top"
    Me._FrmProduk_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
    Me._FrmProduk_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
    '
    '_FrmProduk_Toolbars_Dock_Area_Bottom
    '
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.Name = "_FrmProduk_Toolbars_Dock_Area_Bottom"
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
    Me._FrmProduk_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
    '
    '_FrmProduk_Toolbars_Dock_Area_Left
    '
    Me._FrmProduk_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmProduk_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._FrmProduk_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._FrmProduk_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmProduk_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
    Me._FrmProduk_Toolbars_Dock_Area_Left.Name = "_FrmProduk_Toolbars_Dock_Area_Left"
    Me._FrmProduk_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
    Me._FrmProduk_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
    '
    '_FrmProduk_Toolbars_Dock_Area_Right
    '
    Me._FrmProduk_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._FrmProduk_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._FrmProduk_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._FrmProduk_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._FrmProduk_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
    Me._FrmProduk_Toolbars_Dock_Area_Right.Name = "_FrmProduk_Toolbars_Dock_Area_Right"
    Me._FrmProduk_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
    Me._FrmProduk_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
    '
    'FrmHitInsentif_Fill_Panel
    '
    '
    'FrmHitInsentif_Fill_Panel.ClientArea
    '
    Me.FrmHitInsentif_Fill_Panel.ClientArea.Controls.Add(Me.GridInsentif)
    Me.FrmHitInsentif_Fill_Panel.ClientArea.Controls.Add(Me.Gbox1)
    Me.FrmHitInsentif_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.FrmHitInsentif_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.FrmHitInsentif_Fill_Panel.Location = New System.Drawing.Point(0, 61)
    Me.FrmHitInsentif_Fill_Panel.Name = "FrmHitInsentif_Fill_Panel"
    Me.FrmHitInsentif_Fill_Panel.Size = New System.Drawing.Size(764, 399)
    Me.FrmHitInsentif_Fill_Panel.TabIndex = 8
    '
    'GridInsentif
    '
    Me.GridInsentif.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GridInsentif.DataMember = "Sales"
    Me.GridInsentif.DataSource = Me.DSHit
    Appearance44.BackColor = System.Drawing.SystemColors.Window
    Appearance44.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.GridInsentif.DisplayLayout.Appearance = Appearance44
    UltraGridBand1.ColHeaderLines = 2
    UltraGridColumn1.Header.VisiblePosition = 0
    UltraGridColumn1.Width = 127
    Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance34.FontData.BoldAsString = "True"
    UltraGridColumn10.CellAppearance = Appearance34
    UltraGridColumn10.Header.VisiblePosition = 1
    UltraGridColumn10.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn10.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn10.Width = 80
    Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance2.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn3.CellAppearance = Appearance2
    UltraGridColumn3.Header.VisiblePosition = 4
    UltraGridColumn3.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn3.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn3.Width = 51
    Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance3.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn4.CellAppearance = Appearance3
    UltraGridColumn4.Header.VisiblePosition = 5
    UltraGridColumn4.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn4.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn4.Width = 70
    Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance4.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn5.CellAppearance = Appearance4
    UltraGridColumn5.Header.VisiblePosition = 6
    UltraGridColumn5.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn5.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn5.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn5.Width = 78
    Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance5.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn8.CellAppearance = Appearance5
    UltraGridColumn8.Header.VisiblePosition = 7
    UltraGridColumn8.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn8.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn8.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn8.Width = 99
    Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance6.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn9.CellAppearance = Appearance6
    UltraGridColumn9.Header.VisiblePosition = 8
    UltraGridColumn9.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn9.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn9.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn9.Width = 79
    Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance7.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn2.CellAppearance = Appearance7
    UltraGridColumn2.Header.VisiblePosition = 9
    UltraGridColumn2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn2.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn2.Width = 73
    Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    UltraGridColumn31.CellAppearance = Appearance8
    UltraGridColumn31.Header.VisiblePosition = 10
    UltraGridColumn31.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn31.MaskInput = "{LOC}nnn.nn"
    UltraGridColumn31.Width = 56
    Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Appearance9.ForeColor = System.Drawing.Color.Blue
    UltraGridColumn33.CellAppearance = Appearance9
    UltraGridColumn33.Header.VisiblePosition = 11
    UltraGridColumn33.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn33.MaskInput = "{LOC} nnn.nn"
    UltraGridColumn33.Width = 53
    UltraGridColumn11.Header.VisiblePosition = 2
    UltraGridColumn11.Width = 103
    Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Appearance10.FontData.BoldAsString = "True"
    UltraGridColumn13.CellAppearance = Appearance10
    UltraGridColumn13.Header.VisiblePosition = 3
    UltraGridColumn13.Width = 129
    Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn14.CellAppearance = Appearance11
    UltraGridColumn14.Header.VisiblePosition = 12
    UltraGridColumn14.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
    UltraGridColumn14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn14.MaskInput = "{LOC} n,nnn,nnn,nnn"
    UltraGridColumn14.Width = 93
    Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn15.CellAppearance = Appearance12
    UltraGridColumn15.Header.VisiblePosition = 13
    UltraGridColumn15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn15.MaskInput = "{LOC} n,nnn,nnn,nnn"
    UltraGridColumn15.Width = 89
    Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn16.CellAppearance = Appearance13
    UltraGridColumn16.Header.VisiblePosition = 14
    UltraGridColumn16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn16.MaskInput = "{LOC} nnn,nnn"
    UltraGridColumn16.Width = 58
    Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn17.CellAppearance = Appearance14
    UltraGridColumn17.Header.VisiblePosition = 15
    UltraGridColumn17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn17.MaskInput = "{LOC} nnn,nnn"
    UltraGridColumn17.Width = 80
    Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn18.CellAppearance = Appearance15
    UltraGridColumn18.Header.VisiblePosition = 16
    UltraGridColumn18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn18.MaskInput = "{LOC} nnn,nnn"
    UltraGridColumn18.Width = 66
    Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn19.CellAppearance = Appearance16
    UltraGridColumn19.Header.VisiblePosition = 17
    UltraGridColumn19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn19.MaskInput = "{LOC} nnn"
    UltraGridColumn19.Width = 59
    Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn20.CellAppearance = Appearance18
    UltraGridColumn20.Header.VisiblePosition = 18
    UltraGridColumn20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn20.MaskInput = "{LOC}nnn.nn"
    UltraGridColumn20.Width = 45
    Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    UltraGridColumn22.CellAppearance = Appearance19
    UltraGridColumn22.Header.VisiblePosition = 19
    UltraGridColumn22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
    UltraGridColumn22.MaskInput = "{LOC} n,nnn,nnn,nnn"
    UltraGridColumn35.Header.VisiblePosition = 20
    UltraGridColumn35.Hidden = True
    UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn10, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn8, UltraGridColumn9, UltraGridColumn2, UltraGridColumn31, UltraGridColumn33, UltraGridColumn11, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn22, UltraGridColumn35})
    UltraGridBand1.Override.AllowMultiCellOperations = CType(2147483646, Infragistics.Win.UltraWinGrid.AllowMultiCellOperation)
    Me.GridInsentif.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    Me.GridInsentif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.GridInsentif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
    Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance20.BorderColor = System.Drawing.SystemColors.Window
    Me.GridInsentif.DisplayLayout.GroupByBox.Appearance = Appearance20
    Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
    Me.GridInsentif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
    Me.GridInsentif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance22.BackColor2 = System.Drawing.SystemColors.Control
    Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
    Me.GridInsentif.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
    Me.GridInsentif.DisplayLayout.MaxColScrollRegions = 1
    Me.GridInsentif.DisplayLayout.MaxRowScrollRegions = 1
    Appearance23.BackColor = System.Drawing.SystemColors.Window
    Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
    Me.GridInsentif.DisplayLayout.Override.ActiveCellAppearance = Appearance23
    Appearance24.BackColor = System.Drawing.Color.White
    Appearance24.BackColor2 = System.Drawing.Color.LightSteelBlue
    Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
    Appearance24.FontData.BoldAsString = "True"
    Appearance24.ForeColor = System.Drawing.Color.BlueViolet
    Me.GridInsentif.DisplayLayout.Override.ActiveRowAppearance = Appearance24
    Me.GridInsentif.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.GridInsentif.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.GridInsentif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.GridInsentif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance25.BackColor = System.Drawing.SystemColors.Window
    Me.GridInsentif.DisplayLayout.Override.CardAreaAppearance = Appearance25
    Appearance26.BackColor = System.Drawing.Color.White
    Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
    Appearance26.BorderColor = System.Drawing.Color.Silver
    Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.GridInsentif.DisplayLayout.Override.CellAppearance = Appearance26
    Me.GridInsentif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    Me.GridInsentif.DisplayLayout.Override.CellPadding = 0
    Appearance27.FontData.BoldAsString = "True"
    Me.GridInsentif.DisplayLayout.Override.EditCellAppearance = Appearance27
    Appearance28.BackColor = System.Drawing.SystemColors.Control
    Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance28.BorderColor = System.Drawing.SystemColors.Window
    Me.GridInsentif.DisplayLayout.Override.GroupByRowAppearance = Appearance28
    Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
    Appearance29.FontData.BoldAsString = "True"
    Appearance29.ForeColor = System.Drawing.Color.BlueViolet
    Appearance29.TextHAlignAsString = "Center"
    Me.GridInsentif.DisplayLayout.Override.HeaderAppearance = Appearance29
    Me.GridInsentif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.GridInsentif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance30.BackColor = System.Drawing.SystemColors.Window
    Appearance30.BorderColor = System.Drawing.Color.Silver
    Me.GridInsentif.DisplayLayout.Override.RowAppearance = Appearance30
    Me.GridInsentif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
    Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GridInsentif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
    Me.GridInsentif.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.GridInsentif.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.GridInsentif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GridInsentif.Location = New System.Drawing.Point(3, 74)
    Me.GridInsentif.Name = "GridInsentif"
    Me.GridInsentif.Size = New System.Drawing.Size(758, 322)
    Me.GridInsentif.TabIndex = 21
    '
    'DSHit
    '
    Me.DSHit.DataSetName = "DSHit"
    Me.DSHit.Tables.AddRange(New System.Data.DataTable() {Me.DtSales})
    '
    'DtSales
    '
    Me.DtSales.Columns.AddRange(New System.Data.DataColumn() {DataColumn1, DataColumn2, DataColumn4, DataColumn5, DataColumn6, DataColumn7, DataColumn8, DataColumn9, DataColumn19, DataColumn20, DataColumn3, DataColumn10, DataColumn11, DataColumn12, DataColumn13, DataColumn14, DataColumn15, DataColumn16, DataColumn17, DataColumn18, DataColumn21})
    Me.DtSales.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"Sales"}, False)})
    Me.DtSales.TableName = "Sales"
    '
    'DataColumn1
    '
    DataColumn1.ColumnName = "Sales"
    '
    'DataColumn2
    '
    DataColumn2.Caption = "Total Bobot"
    DataColumn2.ColumnName = "Total"
    DataColumn2.DataType = GetType(Decimal)
    DataColumn2.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn4
    '
    DataColumn4.Caption = "B. SEV"
    DataColumn4.ColumnName = "1"
    DataColumn4.DataType = GetType(Decimal)
    DataColumn4.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn5
    '
    DataColumn5.Caption = "B.  V. Fisik"
    DataColumn5.ColumnName = "2"
    DataColumn5.DataType = GetType(Decimal)
    DataColumn5.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn6
    '
    DataColumn6.Caption = "B. SP - IM3"
    DataColumn6.ColumnName = "3"
    DataColumn6.DataType = GetType(Decimal)
    DataColumn6.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn7
    '
    DataColumn7.Caption = "B. SP - Mentari"
    DataColumn7.ColumnName = "4"
    DataColumn7.DataType = GetType(Decimal)
    DataColumn7.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn8
    '
    DataColumn8.Caption = "B. SP - Lain"
    DataColumn8.ColumnName = "5"
    DataColumn8.DataType = GetType(Decimal)
    DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn9
    '
    DataColumn9.Caption = "B. RS Aktif"
    DataColumn9.ColumnName = "6"
    DataColumn9.DataType = GetType(Decimal)
    DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn19
    '
    DataColumn19.Caption = "B. SIS"
    DataColumn19.ColumnName = "7"
    DataColumn19.DataType = GetType(Decimal)
    DataColumn19.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn20
    '
    DataColumn20.Caption = "B. BC"
    DataColumn20.ColumnName = "8"
    DataColumn20.DataType = GetType(Decimal)
    DataColumn20.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn3
    '
    DataColumn3.Caption = "Prestasi Terakhir"
    DataColumn3.ColumnName = "Prestasi"
    '
    'DataColumn10
    '
    DataColumn10.Caption = "Prestasi Bulan Depan"
    DataColumn10.ColumnName = "Prestasi1"
    '
    'DataColumn11
    '
    DataColumn11.Caption = "SEV"
    DataColumn11.ColumnName = "1a"
    DataColumn11.DataType = GetType(Decimal)
    DataColumn11.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn12
    '
    DataColumn12.Caption = "V. Fisik"
    DataColumn12.ColumnName = "2a"
    DataColumn12.DataType = GetType(Decimal)
    DataColumn12.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn13
    '
    DataColumn13.Caption = "SP - IM3"
    DataColumn13.ColumnName = "3a"
    DataColumn13.DataType = GetType(Decimal)
    DataColumn13.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn14
    '
    DataColumn14.Caption = "SP - Mentari"
    DataColumn14.ColumnName = "4a"
    DataColumn14.DataType = GetType(Decimal)
    DataColumn14.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn15
    '
    DataColumn15.Caption = "SP - Lain"
    DataColumn15.ColumnName = "5a"
    DataColumn15.DataType = GetType(Decimal)
    DataColumn15.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn16
    '
    DataColumn16.Caption = "RS Aktif"
    DataColumn16.ColumnName = "6a"
    DataColumn16.DataType = GetType(Decimal)
    DataColumn16.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn17
    '
    DataColumn17.Caption = "SIS"
    DataColumn17.ColumnName = "7a"
    DataColumn17.DataType = GetType(Decimal)
    DataColumn17.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn18
    '
    DataColumn18.Caption = "BC"
    DataColumn18.ColumnName = "8a"
    DataColumn18.DataType = GetType(Decimal)
    DataColumn18.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'DataColumn21
    '
    DataColumn21.ColumnName = "cd_sls"
    '
    'Gbox1
    '
    Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Appearance1.BackColor2 = System.Drawing.Color.Orange
    Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
    Me.Gbox1.Appearance = Appearance1
    Me.Gbox1.Controls.Add(Me.Label2)
    Me.Gbox1.Controls.Add(Me.TBoxFIle)
    Me.Gbox1.Controls.Add(Me.CboPeriod)
    Me.Gbox1.Controls.Add(Me.BtnHit)
    Me.Gbox1.Controls.Add(Me.Label1)
    Appearance32.FontData.SizeInPoints = 10.0!
    Me.Gbox1.HeaderAppearance = Appearance32
    Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
    Me.Gbox1.Location = New System.Drawing.Point(3, 3)
    Me.Gbox1.Name = "Gbox1"
    Me.Gbox1.Size = New System.Drawing.Size(758, 65)
    Me.Gbox1.TabIndex = 4
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
    Me.Label2.Location = New System.Drawing.Point(6, 41)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(122, 13)
    Me.Label2.TabIndex = 128
    Me.Label2.Text = "Import Penjualan BC"
    '
    'TBoxFIle
    '
    Me.TBoxFIle.Location = New System.Drawing.Point(134, 36)
    Me.TBoxFIle.Name = "TBoxFIle"
    Me.TBoxFIle.Size = New System.Drawing.Size(235, 20)
    Me.TBoxFIle.TabIndex = 127
    '
    'CboPeriod
    '
    Appearance51.BackColor = System.Drawing.Color.Honeydew
    Me.CboPeriod.Appearance = Appearance51
    Me.CboPeriod.CheckedListSettings.CheckStateMember = ""
    Appearance52.BackColor = System.Drawing.SystemColors.Window
    Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.CboPeriod.DisplayLayout.Appearance = Appearance52
    Me.CboPeriod.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.CboPeriod.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
    Appearance1151.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance1151.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance1151.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance1151.BorderColor = System.Drawing.SystemColors.Window
    Me.CboPeriod.DisplayLayout.GroupByBox.Appearance = Appearance1151
    Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
    Me.CboPeriod.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
    Me.CboPeriod.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance55.BackColor2 = System.Drawing.SystemColors.Control
    Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
    Me.CboPeriod.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
    Me.CboPeriod.DisplayLayout.MaxColScrollRegions = 1
    Me.CboPeriod.DisplayLayout.MaxRowScrollRegions = 1
    Appearance56.BackColor = System.Drawing.SystemColors.Window
    Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CboPeriod.DisplayLayout.Override.ActiveCellAppearance = Appearance56
    Appearance57.BackColor = System.Drawing.SystemColors.Highlight
    Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.CboPeriod.DisplayLayout.Override.ActiveRowAppearance = Appearance57
    Me.CboPeriod.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.CboPeriod.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance53.BackColor = System.Drawing.SystemColors.Window
    Me.CboPeriod.DisplayLayout.Override.CardAreaAppearance = Appearance53
    Appearance58.BorderColor = System.Drawing.Color.Silver
    Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.CboPeriod.DisplayLayout.Override.CellAppearance = Appearance58
    Me.CboPeriod.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    Me.CboPeriod.DisplayLayout.Override.CellPadding = 0
    Appearance59.BackColor = System.Drawing.SystemColors.Control
    Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance59.BorderColor = System.Drawing.SystemColors.Window
    Me.CboPeriod.DisplayLayout.Override.GroupByRowAppearance = Appearance59
    Appearance60.TextHAlignAsString = "Left"
    Me.CboPeriod.DisplayLayout.Override.HeaderAppearance = Appearance60
    Me.CboPeriod.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.CboPeriod.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance66.BackColor = System.Drawing.SystemColors.Window
    Appearance66.BorderColor = System.Drawing.Color.Silver
    Me.CboPeriod.DisplayLayout.Override.RowAppearance = Appearance66
    Me.CboPeriod.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
    Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
    Me.CboPeriod.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
    Me.CboPeriod.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.CboPeriod.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.CboPeriod.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.CboPeriod.Location = New System.Drawing.Point(135, 8)
    Me.CboPeriod.Name = "CboPeriod"
    Me.CboPeriod.PreferredDropDownSize = New System.Drawing.Size(0, 0)
    Me.CboPeriod.Size = New System.Drawing.Size(261, 22)
    Me.CboPeriod.TabIndex = 126
    '
    'BtnHit
    '
    Me.BtnHit.Location = New System.Drawing.Point(634, 12)
    Me.BtnHit.Name = "BtnHit"
    Me.BtnHit.Size = New System.Drawing.Size(102, 42)
    Me.BtnHit.TabIndex = 16
    Me.BtnHit.Text = "Hitung Target"
    Me.BtnHit.UseVisualStyleBackColor = True
    Me.BtnHit.Visible = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
    Me.Label1.Location = New System.Drawing.Point(79, 12)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(50, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Periode"
    '
    'OFD
    '
    Me.OFD.DefaultExt = "*.xls"
    Me.OFD.Filter = "File Excel (*.xls) | *.xls"
    Me.OFD.InitialDirectory = "c:\"
    Me.OFD.Title = "Pilih File Excel 97-2003 yang akan di Import"
    '
    'FrmHitPrestasi
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(764, 460)
    Me.Controls.Add(Me.FrmHitInsentif_Fill_Panel)
    Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Top)
    Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Bottom)
    Me.Name = "FrmHitPrestasi"
    Me.ShowIcon = False
    Me.Text = "Hitung Target"
    CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
    Me.FrmHitInsentif_Fill_Panel.ClientArea.ResumeLayout(False)
    Me.FrmHitInsentif_Fill_Panel.ResumeLayout(False)
    CType(Me.GridInsentif, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DSHit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DtSales, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Gbox1.ResumeLayout(False)
    Me.Gbox1.PerformLayout()
    CType(Me.CboPeriod, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
