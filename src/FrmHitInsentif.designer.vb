Partial Class FrmHitInsentif
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Sales", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Final")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nilai")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("3")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("4")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("6")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("9")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Insentif")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Insentif1")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("7")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("8")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RelHit")
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RelSls")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RelHit", 0)
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("0")
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2")
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("3")
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("4")
        Dim UltraGridColumn66 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5")
        Dim UltraGridColumn67 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("6")
        Dim UltraGridColumn68 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("7")
        Dim UltraGridColumn69 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("8")
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("9")
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("10")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("11")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("12")
        Dim UltraGridColumn82 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RelSls", 0)
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Produk")
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("insentif")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jual")
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tl")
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmProduk_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmProduk_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmProduk_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmProduk_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.FrmHitInsentif_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GridInsentif = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSHit = New System.Data.DataSet
        Me.DtSales = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DtJual = New System.Data.DataTable
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DtHit = New System.Data.DataTable
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TBoxHadir = New System.Windows.Forms.MaskedTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TboxTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnHit = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.DtpFr2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.DtpFr1 = New System.Windows.Forms.DateTimePicker
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmHitInsentif_Fill_Panel.ClientArea.SuspendLayout()
        Me.FrmHitInsentif_Fill_Panel.SuspendLayout()
        CType(Me.GridInsentif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSHit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtJual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TboxTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance32
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar2.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance9.Image = Global.NorneMex.My.Resources.Resources.gbrnew
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        ButtonTool7.SharedPropsInternal.Caption = "Baru"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool7.SharedPropsInternal.ToolTipText = "Baru"
        Appearance10.Image = Global.NorneMex.My.Resources.Resources.gbrsave
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance10
        ButtonTool8.SharedPropsInternal.Caption = "Simpan"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool8.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance11.Image = Global.NorneMex.My.Resources.Resources.gbrdelete
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance11
        ButtonTool9.SharedPropsInternal.Caption = "Hapus"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool9.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance12.Image = Global.NorneMex.My.Resources.Resources.gbrPrint
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        ButtonTool10.SharedPropsInternal.Caption = "Cetak"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool10.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance13.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        ButtonTool6.SharedPropsInternal.Caption = "Keluar"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool6.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool6})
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
        Me.GridInsentif.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridInsentif.DataMember = "Sales"
        Me.GridInsentif.DataSource = Me.DSHit
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridInsentif.DisplayLayout.Appearance = Appearance1
        UltraGridBand2.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 155
        Appearance14.ForeColor = System.Drawing.Color.Red
        UltraGridColumn29.CellAppearance = Appearance14
        UltraGridColumn29.Header.VisiblePosition = 3
        UltraGridColumn29.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn29.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn29.Width = 126
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn30.CellAppearance = Appearance33
        UltraGridColumn30.Header.VisiblePosition = 4
        UltraGridColumn30.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn30.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn30.Width = 126
        Appearance37.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn52.CellAppearance = Appearance37
        UltraGridColumn52.Header.VisiblePosition = 5
        UltraGridColumn52.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn52.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn52.Width = 112
        Appearance38.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn53.CellAppearance = Appearance38
        UltraGridColumn53.Header.VisiblePosition = 6
        UltraGridColumn53.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn53.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn53.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn53.Width = 168
        Appearance39.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn54.CellAppearance = Appearance39
        UltraGridColumn54.Header.VisiblePosition = 7
        UltraGridColumn54.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn54.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn54.Width = 99
        Appearance40.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn55.CellAppearance = Appearance40
        UltraGridColumn55.Header.VisiblePosition = 8
        UltraGridColumn55.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn55.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn55.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn55.Width = 99
        Appearance41.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn56.CellAppearance = Appearance41
        UltraGridColumn56.Header.VisiblePosition = 9
        UltraGridColumn56.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn56.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn56.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn56.Width = 86
        Appearance35.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn57.CellAppearance = Appearance35
        UltraGridColumn57.Header.VisiblePosition = 10
        UltraGridColumn57.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn57.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn57.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn57.Width = 95
        Appearance42.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn31.CellAppearance = Appearance42
        UltraGridColumn31.Header.VisiblePosition = 13
        UltraGridColumn31.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn31.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn31.Width = 67
        UltraGridColumn32.Header.VisiblePosition = 2
        UltraGridColumn32.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn32.MaskInput = "{LOC}Rp. -nn,nnn,nnn.nn"
        UltraGridColumn32.Width = 142
        Appearance43.FontData.BoldAsString = "True"
        UltraGridColumn33.CellAppearance = Appearance43
        UltraGridColumn33.Header.VisiblePosition = 1
        UltraGridColumn33.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn33.MaskInput = "{LOC}Rp. -nn,nnn,nnn.nn"
        UltraGridColumn33.Width = 126
        Appearance44.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn58.CellAppearance = Appearance44
        UltraGridColumn58.Header.VisiblePosition = 11
        UltraGridColumn58.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn58.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn58.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn58.Width = 87
        Appearance45.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn59.CellAppearance = Appearance45
        UltraGridColumn59.Header.VisiblePosition = 12
        UltraGridColumn59.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn59.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn59.MaskInput = "{LOC} nnn.nn"
        UltraGridColumn59.Width = 94
        UltraGridColumn60.Header.VisiblePosition = 14
        UltraGridColumn71.Header.VisiblePosition = 15
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn29, UltraGridColumn30, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn71})
        UltraGridColumn61.Header.VisiblePosition = 0
        UltraGridColumn62.Header.VisiblePosition = 1
        UltraGridColumn63.Header.VisiblePosition = 2
        UltraGridColumn64.Header.VisiblePosition = 3
        UltraGridColumn65.Header.VisiblePosition = 4
        UltraGridColumn66.Header.VisiblePosition = 5
        UltraGridColumn67.Header.VisiblePosition = 6
        UltraGridColumn68.Header.VisiblePosition = 7
        UltraGridColumn69.Header.VisiblePosition = 8
        UltraGridColumn70.Header.VisiblePosition = 9
        UltraGridColumn72.Header.VisiblePosition = 10
        UltraGridColumn73.Header.VisiblePosition = 11
        UltraGridColumn74.Header.VisiblePosition = 12
        UltraGridColumn82.Header.VisiblePosition = 13
        UltraGridColumn82.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65, UltraGridColumn66, UltraGridColumn67, UltraGridColumn68, UltraGridColumn69, UltraGridColumn70, UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn82})
        UltraGridColumn75.Header.VisiblePosition = 0
        UltraGridColumn75.Hidden = True
        UltraGridColumn76.Header.VisiblePosition = 1
        UltraGridColumn77.Header.VisiblePosition = 2
        UltraGridColumn78.Header.VisiblePosition = 3
        UltraGridColumn78.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn78.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn78.MaskInput = "{LOC}Rp -nnn,nnn,nnn"
        UltraGridColumn79.Header.VisiblePosition = 4
        UltraGridColumn79.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn79.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn79.MaskInput = "{LOC}Rp -nnn,nnn,nnn"
        UltraGridColumn80.Header.VisiblePosition = 5
        UltraGridColumn80.Hidden = True
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn75, UltraGridColumn76, UltraGridColumn77, UltraGridColumn78, UltraGridColumn79, UltraGridColumn80})
        Me.GridInsentif.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GridInsentif.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridInsentif.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.GridInsentif.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridInsentif.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInsentif.DisplayLayout.GroupByBox.Appearance = Appearance46
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInsentif.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance47
        Me.GridInsentif.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance48.BackColor2 = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridInsentif.DisplayLayout.GroupByBox.PromptAppearance = Appearance48
        Me.GridInsentif.DisplayLayout.MaxColScrollRegions = 1
        Me.GridInsentif.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridInsentif.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridInsentif.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.GridInsentif.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridInsentif.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.GridInsentif.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridInsentif.DisplayLayout.Override.CellAppearance = Appearance52
        Me.GridInsentif.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridInsentif.DisplayLayout.Override.CellPadding = 0
        Appearance53.FontData.BoldAsString = "True"
        Me.GridInsentif.DisplayLayout.Override.EditCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.GridInsentif.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.BlueViolet
        Appearance55.TextHAlignAsString = "Center"
        Me.GridInsentif.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.GridInsentif.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridInsentif.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.GridInsentif.DisplayLayout.Override.RowAppearance = Appearance56
        Me.GridInsentif.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridInsentif.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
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
        Me.DSHit.Relations.AddRange(New System.Data.DataRelation() {New System.Data.DataRelation("RelHit", "Sales", "Hit", New String() {"Sales"}, New String() {"Sales"}, False), New System.Data.DataRelation("RelSls", "Sales", "Jual", New String() {"Sales"}, New String() {"Sales"}, False)})
        Me.DSHit.Tables.AddRange(New System.Data.DataTable() {Me.DtSales, Me.DtJual, Me.DtHit})
        '
        'DtSales
        '
        Me.DtSales.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn19, Me.DataColumn20})
        Me.DtSales.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"Sales"}, False)})
        Me.DtSales.TableName = "Sales"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Sales"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Final KPI"
        Me.DataColumn2.ColumnName = "Final"
        Me.DataColumn2.DataType = GetType(Decimal)
        Me.DataColumn2.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nilai KPI"
        Me.DataColumn3.ColumnName = "Nilai"
        Me.DataColumn3.DataType = GetType(Decimal)
        Me.DataColumn3.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "RS Aktif - OT"
        Me.DataColumn4.ColumnName = "1"
        Me.DataColumn4.DataType = GetType(Decimal)
        Me.DataColumn4.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Kuasa TM - OT"
        Me.DataColumn5.ColumnName = "2"
        Me.DataColumn5.DataType = GetType(Decimal)
        Me.DataColumn5.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "SP"
        Me.DataColumn6.ColumnName = "3"
        Me.DataColumn6.DataType = GetType(Decimal)
        Me.DataColumn6.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Voucher Fisik"
        Me.DataColumn7.ColumnName = "4"
        Me.DataColumn7.DataType = GetType(Decimal)
        Me.DataColumn7.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "RS Aktif - AO"
        Me.DataColumn8.ColumnName = "5"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Kuasa TM - AO"
        Me.DataColumn9.ColumnName = "6"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Kehadiran"
        Me.DataColumn10.ColumnName = "9"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Total Insentif Penjualan"
        Me.DataColumn11.ColumnName = "Insentif"
        Me.DataColumn11.DataType = GetType(Decimal)
        Me.DataColumn11.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Total Insentif dibayar"
        Me.DataColumn12.ColumnName = "Insentif1"
        Me.DataColumn12.DataType = GetType(Decimal)
        Me.DataColumn12.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "POS MAT"
        Me.DataColumn19.ColumnName = "7"
        Me.DataColumn19.DataType = GetType(Decimal)
        Me.DataColumn19.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Sales Program"
        Me.DataColumn20.ColumnName = "8"
        Me.DataColumn20.DataType = GetType(Decimal)
        Me.DataColumn20.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DtJual
        '
        Me.DtJual.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18})
        Me.DtJual.Constraints.AddRange(New System.Data.Constraint() {New System.Data.ForeignKeyConstraint("RelSls", "Sales", New String() {"Sales"}, New String() {"Sales"}, System.Data.AcceptRejectRule.None, System.Data.Rule.Cascade, System.Data.Rule.Cascade)})
        Me.DtJual.TableName = "Jual"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Sales"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Produk"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Insentif / pcs"
        Me.DataColumn15.ColumnName = "insentif"
        Me.DataColumn15.DataType = GetType(Decimal)
        Me.DataColumn15.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Total Jual (pcs)"
        Me.DataColumn16.ColumnName = "Jual"
        Me.DataColumn16.DataType = GetType(Decimal)
        Me.DataColumn16.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Total Gross Insentif"
        Me.DataColumn17.ColumnName = "Total"
        Me.DataColumn17.DataType = GetType(Decimal)
        Me.DataColumn17.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "tl"
        '
        'DtHit
        '
        Me.DtHit.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34})
        Me.DtHit.Constraints.AddRange(New System.Data.Constraint() {New System.Data.ForeignKeyConstraint("RelHit", "Sales", New String() {"Sales"}, New String() {"Sales"}, System.Data.AcceptRejectRule.None, System.Data.Rule.Cascade, System.Data.Rule.Cascade)})
        Me.DtHit.TableName = "Hit"
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Jlh RS - OT"
        Me.DataColumn21.ColumnName = "0"
        Me.DataColumn21.DataType = GetType(Integer)
        Me.DataColumn21.DefaultValue = 0
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Jlh Kuasa TM - OT"
        Me.DataColumn22.ColumnName = "1"
        Me.DataColumn22.DataType = GetType(Integer)
        Me.DataColumn22.DefaultValue = 0
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Total Outlet - OT"
        Me.DataColumn23.ColumnName = "2"
        Me.DataColumn23.DataType = GetType(Integer)
        Me.DataColumn23.DefaultValue = 0
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Jlh RS - AO"
        Me.DataColumn24.ColumnName = "3"
        Me.DataColumn24.DataType = GetType(Integer)
        Me.DataColumn24.DefaultValue = 0
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Jlh Kuasa TM - AO"
        Me.DataColumn25.ColumnName = "4"
        Me.DataColumn25.DataType = GetType(Integer)
        Me.DataColumn25.DefaultValue = 0
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Total Outlet - AO"
        Me.DataColumn26.ColumnName = "5"
        Me.DataColumn26.DataType = GetType(Integer)
        Me.DataColumn26.DefaultValue = 0
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Total Outlet Kuasa TM - AO"
        Me.DataColumn27.ColumnName = "6"
        Me.DataColumn27.DataType = GetType(Integer)
        Me.DataColumn27.DefaultValue = 0
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Jlh Outlet - SP"
        Me.DataColumn28.ColumnName = "7"
        Me.DataColumn28.DataType = GetType(Integer)
        Me.DataColumn28.DefaultValue = 0
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Jlh Outlet - VF"
        Me.DataColumn29.ColumnName = "8"
        Me.DataColumn29.DataType = GetType(Integer)
        Me.DataColumn29.DefaultValue = 0
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Jlh Posmat"
        Me.DataColumn30.ColumnName = "9"
        Me.DataColumn30.DataType = GetType(Integer)
        Me.DataColumn30.DefaultValue = 0
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Jlh Kehadiran"
        Me.DataColumn31.ColumnName = "10"
        Me.DataColumn31.DataType = GetType(Integer)
        Me.DataColumn31.DefaultValue = 0
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Jlh Program"
        Me.DataColumn32.ColumnName = "11"
        Me.DataColumn32.DataType = GetType(Integer)
        Me.DataColumn32.DefaultValue = 0
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Jlh Hari Kerja"
        Me.DataColumn33.ColumnName = "12"
        Me.DataColumn33.DataType = GetType(Integer)
        Me.DataColumn33.DefaultValue = 0
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "Sales"
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance2
        Me.Gbox1.Controls.Add(Me.TBoxHadir)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.TboxTotal)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.BtnHit)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.DtpFr2)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.DtpFr1)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance3
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(758, 65)
        Me.Gbox1.TabIndex = 4
        '
        'TBoxHadir
        '
        Me.TBoxHadir.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxHadir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxHadir.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxHadir.Location = New System.Drawing.Point(500, 36)
        Me.TBoxHadir.Mask = "00"
        Me.TBoxHadir.Name = "TBoxHadir"
        Me.TBoxHadir.Size = New System.Drawing.Size(31, 20)
        Me.TBoxHadir.TabIndex = 53
        Me.TBoxHadir.Text = "6"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(365, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Jumlah Hari Kerja/Minggu"
        '
        'TboxTotal
        '
        Appearance59.ForeColor = System.Drawing.Color.DarkGreen
        Me.TboxTotal.Appearance = Appearance59
        Me.TboxTotal.Enabled = False
        Me.TboxTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TboxTotal.Location = New System.Drawing.Point(440, 8)
        Me.TboxTotal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TboxTotal.Name = "TboxTotal"
        Me.TboxTotal.Size = New System.Drawing.Size(165, 20)
        Me.TboxTotal.TabIndex = 51
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(401, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Total"
        '
        'BtnHit
        '
        Me.BtnHit.Location = New System.Drawing.Point(634, 12)
        Me.BtnHit.Name = "BtnHit"
        Me.BtnHit.Size = New System.Drawing.Size(102, 42)
        Me.BtnHit.TabIndex = 16
        Me.BtnHit.Text = "Hitung Insentif"
        Me.BtnHit.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(214, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "s/d"
        '
        'DtpFr2
        '
        Me.DtpFr2.CustomFormat = "MM/dd/yyyy"
        Me.DtpFr2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFr2.Location = New System.Drawing.Point(243, 32)
        Me.DtpFr2.Name = "DtpFr2"
        Me.DtpFr2.Size = New System.Drawing.Size(105, 20)
        Me.DtpFr2.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(41, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Dari Tgl"
        '
        'DtpFr1
        '
        Me.DtpFr1.CustomFormat = "MM/dd/yyyy"
        Me.DtpFr1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFr1.Location = New System.Drawing.Point(107, 32)
        Me.DtpFr1.Name = "DtpFr1"
        Me.DtpFr1.Size = New System.Drawing.Size(105, 20)
        Me.DtpFr1.TabIndex = 12
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(112, 9)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Periode Insentif"
        '
        'FrmHitInsentif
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
        Me.Name = "FrmHitInsentif"
        Me.ShowIcon = False
        Me.Text = "Hitung Insentif"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmHitInsentif_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.FrmHitInsentif_Fill_Panel.ResumeLayout(False)
        CType(Me.GridInsentif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSHit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtJual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TboxTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
