<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBOperasional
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
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Jam", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jam1")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jam2")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("bo")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DSBO = New System.Data.DataSet()
        Me.DtJam = New System.Data.DataTable()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me._FrmProduk_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmProduk_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.FrmInsentif_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.GridHJual = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        CType(Me.DSBO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtJam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmInsentif_Fill_Panel.ClientArea.SuspendLayout()
        Me.FrmInsentif_Fill_Panel.SuspendLayout()
        CType(Me.GridHJual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DSBO
        '
        Me.DSBO.DataSetName = "DSBO"
        Me.DSBO.Tables.AddRange(New System.Data.DataTable() {Me.DtJam})
        '
        'DtJam
        '
        Me.DtJam.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DtJam.TableName = "Jam"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Mulai Jam"
        Me.DataColumn8.ColumnName = "jam1"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "s/d Jam"
        Me.DataColumn1.ColumnName = "jam2"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "B. Operasional"
        Me.DataColumn2.ColumnName = "bo"
        Me.DataColumn2.DataType = GetType(Decimal)
        Me.DataColumn2.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "new"
        Me.DataColumn3.DataType = GetType(Short)
        Me.DataColumn3.DefaultValue = CType(0S, Short)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "upd"
        Me.DataColumn4.DataType = GetType(Short)
        Me.DataColumn4.DefaultValue = CType(0S, Short)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "line"
        Me.DataColumn5.DataType = GetType(Short)
        Me.DataColumn5.DefaultValue = CType(0S, Short)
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
        'FrmInsentif_Fill_Panel
        '
        '
        'FrmInsentif_Fill_Panel.ClientArea
        '
        Me.FrmInsentif_Fill_Panel.ClientArea.Controls.Add(Me.GridHJual)
        Me.FrmInsentif_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmInsentif_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmInsentif_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmInsentif_Fill_Panel.Name = "FrmInsentif_Fill_Panel"
        Me.FrmInsentif_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmInsentif_Fill_Panel.TabIndex = 8
        '
        'GridHJual
        '
        Me.GridHJual.DataMember = "Jam"
        Me.GridHJual.DataSource = Me.DSBO
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridHJual.DisplayLayout.Appearance = Appearance86
        UltraGridColumn1.Format = ""
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn1.MaskInput = "99:99"
        UltraGridColumn1.Width = 51
        UltraGridColumn2.Format = ""
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn2.MaskInput = "99:99"
        UltraGridColumn2.Width = 64
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn3.MaskInput = "{LOC}n,nnn,nnn"
        UltraGridColumn3.Width = 149
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.GridHJual.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridHJual.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHJual.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance87.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance87.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.GroupByBox.Appearance = Appearance87
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHJual.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance88
        Me.GridHJual.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance89.BackColor2 = System.Drawing.SystemColors.Control
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHJual.DisplayLayout.GroupByBox.PromptAppearance = Appearance89
        Me.GridHJual.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHJual.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHJual.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.Color.White
        Appearance91.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance91.BorderColor = System.Drawing.Color.Blue
        Appearance91.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHJual.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.GridHJual.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHJual.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.White
        Appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHJual.DisplayLayout.Override.CellAppearance = Appearance93
        Me.GridHJual.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridHJual.DisplayLayout.Override.CellPadding = 0
        Appearance94.FontData.BoldAsString = "True"
        Me.GridHJual.DisplayLayout.Override.EditCellAppearance = Appearance94
        Appearance95.BackColor = System.Drawing.SystemColors.Control
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHJual.DisplayLayout.Override.GroupByRowAppearance = Appearance95
        Appearance96.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance96.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance96.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance96.FontData.BoldAsString = "True"
        Appearance96.ForeColor = System.Drawing.Color.BlueViolet
        Appearance96.TextHAlignAsString = "Center"
        Me.GridHJual.DisplayLayout.Override.HeaderAppearance = Appearance96
        Me.GridHJual.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHJual.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.GridHJual.DisplayLayout.Override.RowAppearance = Appearance97
        Me.GridHJual.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHJual.DisplayLayout.Override.TemplateAddRowAppearance = Appearance98
        Me.GridHJual.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridHJual.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridHJual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHJual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridHJual.Location = New System.Drawing.Point(0, 0)
        Me.GridHJual.Name = "GridHJual"
        Me.GridHJual.Size = New System.Drawing.Size(764, 399)
        Me.GridHJual.TabIndex = 18
        '
        'TBarM
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance4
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
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        UltraToolbar2.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance5.Image = My.Resources.Resources.gbrnew
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool2.SharedPropsInternal.Caption = "Baru"
        ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool2.SharedPropsInternal.ToolTipText = "Baru"
        Appearance6.Image = My.Resources.Resources.gbrsave
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        ButtonTool3.SharedPropsInternal.Caption = "Simpan"
        ButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool3.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance7.Image = My.Resources.Resources.gbrdelete
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        ButtonTool4.SharedPropsInternal.Caption = "Hapus"
        ButtonTool4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool4.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance8.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance8
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance9.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmBOperasional
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.Controls.Add(Me.FrmInsentif_Fill_Panel)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmProduk_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmBOperasional"
        Me.ShowIcon = False
        Me.Text = "Setting Bantuan Operasional"
        CType(Me.DSBO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtJam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmInsentif_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.FrmInsentif_Fill_Panel.ResumeLayout(False)
        CType(Me.GridHJual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmInsentif_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmProduk_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DSBO As System.Data.DataSet
    Friend WithEvents DtJam As System.Data.DataTable
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents GridHJual As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
End Class
