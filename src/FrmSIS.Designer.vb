<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmsis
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Infragistics_Win_UltraWinGrid_UltraGridBand_9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Absen", -1)
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nik")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ov")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("crc")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("fs")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("si")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Infragistics_Win_UltraWinGrid_UltraGridColumn_20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cd_sls")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmAbensi_Fill_Panel = New System.Windows.Forms.Panel
        Me.GrdAbsen = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSAbsen = New System.Data.DataSet
        Me.DtAbsen = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnGen = New System.Windows.Forms.Button
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me._FrmAbensi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAbensi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAbensi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmAbensi_Fill_Panel.SuspendLayout()
        CType(Me.GrdAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtAbsen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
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
        'TBarM
        '
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.Yellow
        Appearance26.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance26
        Me.TBarM.DesignerFlags = 0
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
        Appearance17.Image = Global.NorneMex.My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance17
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance18.Image = Global.NorneMex.My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance18
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance19.Image = Global.NorneMex.My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance20.Image = Global.NorneMex.My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance20
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance21.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance21
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmAbensi_Fill_Panel
        '
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.GrdAbsen)
        Me.FrmAbensi_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmAbensi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmAbensi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmAbensi_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmAbensi_Fill_Panel.Name = "FrmAbensi_Fill_Panel"
        Me.FrmAbensi_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmAbensi_Fill_Panel.TabIndex = 0
        '
        'GrdAbsen
        '
        Me.GrdAbsen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdAbsen.DataSource = Me.DSAbsen
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdAbsen.DisplayLayout.Appearance = Appearance1
        Infragistics_Win_UltraWinGrid_UltraGridBand_9.ColHeaderLines = 2
        Infragistics_Win_UltraWinGrid_UltraGridColumn_10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance23.TextHAlignAsString = "Center"
        Infragistics_Win_UltraWinGrid_UltraGridColumn_10.Header.Appearance = Appearance23
        Infragistics_Win_UltraWinGrid_UltraGridColumn_10.Header.VisiblePosition = 0
        Infragistics_Win_UltraWinGrid_UltraGridColumn_10.MaskInput = ""
        Infragistics_Win_UltraWinGrid_UltraGridColumn_10.Width = 45
        Infragistics_Win_UltraWinGrid_UltraGridColumn_11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance24.TextHAlignAsString = "Center"
        Infragistics_Win_UltraWinGrid_UltraGridColumn_11.Header.Appearance = Appearance24
        Infragistics_Win_UltraWinGrid_UltraGridColumn_11.Header.VisiblePosition = 1
        Infragistics_Win_UltraWinGrid_UltraGridColumn_11.MaskInput = ""
        Infragistics_Win_UltraWinGrid_UltraGridColumn_11.Width = 81
        Infragistics_Win_UltraWinGrid_UltraGridColumn_12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance25.TextHAlignAsString = "Center"
        Infragistics_Win_UltraWinGrid_UltraGridColumn_12.Header.Appearance = Appearance25
        Infragistics_Win_UltraWinGrid_UltraGridColumn_12.Header.VisiblePosition = 2
        Infragistics_Win_UltraWinGrid_UltraGridColumn_12.Width = 227
        Infragistics_Win_UltraWinGrid_UltraGridColumn_16.Header.VisiblePosition = 3
        Infragistics_Win_UltraWinGrid_UltraGridColumn_16.Width = 93
        Infragistics_Win_UltraWinGrid_UltraGridColumn_6.Header.VisiblePosition = 4
        Infragistics_Win_UltraWinGrid_UltraGridColumn_6.Hidden = True
        Infragistics_Win_UltraWinGrid_UltraGridColumn_6.Width = 60
        Infragistics_Win_UltraWinGrid_UltraGridColumn_17.Header.VisiblePosition = 5
        Infragistics_Win_UltraWinGrid_UltraGridColumn_17.Width = 98
        Infragistics_Win_UltraWinGrid_UltraGridColumn_18.Header.VisiblePosition = 6
        Infragistics_Win_UltraWinGrid_UltraGridColumn_13.Header.VisiblePosition = 7
        Infragistics_Win_UltraWinGrid_UltraGridColumn_13.Hidden = True
        Infragistics_Win_UltraWinGrid_UltraGridColumn_19.Header.VisiblePosition = 8
        Infragistics_Win_UltraWinGrid_UltraGridColumn_19.Hidden = True
        Infragistics_Win_UltraWinGrid_UltraGridColumn_20.Header.VisiblePosition = 9
        Infragistics_Win_UltraWinGrid_UltraGridColumn_20.Hidden = True
        Infragistics_Win_UltraWinGrid_UltraGridBand_9.Columns.AddRange(New Object() {Infragistics_Win_UltraWinGrid_UltraGridColumn_10, Infragistics_Win_UltraWinGrid_UltraGridColumn_11, Infragistics_Win_UltraWinGrid_UltraGridColumn_12, Infragistics_Win_UltraWinGrid_UltraGridColumn_16, Infragistics_Win_UltraWinGrid_UltraGridColumn_6, Infragistics_Win_UltraWinGrid_UltraGridColumn_17, Infragistics_Win_UltraWinGrid_UltraGridColumn_18, Infragistics_Win_UltraWinGrid_UltraGridColumn_13, Infragistics_Win_UltraWinGrid_UltraGridColumn_19, Infragistics_Win_UltraWinGrid_UltraGridColumn_20})
        Me.GrdAbsen.DisplayLayout.BandsSerializer.Add(Infragistics_Win_UltraWinGrid_UltraGridBand_9)
        Me.GrdAbsen.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdAbsen.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdAbsen.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.GrdAbsen.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdAbsen.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.GrdAbsen.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdAbsen.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdAbsen.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance7.BorderColor = System.Drawing.Color.Blue
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdAbsen.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.GrdAbsen.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdAbsen.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdAbsen.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.Thistle
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.GrdAbsen.DisplayLayout.Override.CellAppearance = Appearance9
        Me.GrdAbsen.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdAbsen.DisplayLayout.Override.CellPadding = 0
        Appearance10.FontData.BoldAsString = "True"
        Me.GrdAbsen.DisplayLayout.Override.EditCellAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdAbsen.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.Yellow
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Red
        Appearance12.TextHAlignAsString = "Center"
        Me.GrdAbsen.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.GrdAbsen.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdAbsen.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.GrdAbsen.DisplayLayout.Override.RowAppearance = Appearance13
        Me.GrdAbsen.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdAbsen.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.GrdAbsen.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdAbsen.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdAbsen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdAbsen.Location = New System.Drawing.Point(6, 95)
        Me.GrdAbsen.Name = "GrdAbsen"
        Me.GrdAbsen.Size = New System.Drawing.Size(755, 307)
        Me.GrdAbsen.TabIndex = 25
        Me.GrdAbsen.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'DSAbsen
        '
        Me.DSAbsen.DataSetName = "DSAbsen"
        Me.DSAbsen.Tables.AddRange(New System.Data.DataTable() {Me.DtAbsen})
        '
        'DtAbsen
        '
        Me.DtAbsen.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn8, Me.DataColumn9, Me.DataColumn12, Me.DataColumn13, Me.DataColumn6})
        Me.DtAbsen.TableName = "Absen"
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
        Me.DataColumn2.Caption = "NIK"
        Me.DataColumn2.ColumnName = "nik"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Nama"
        Me.DataColumn3.DefaultValue = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Outlet Visit (%)"
        Me.DataColumn4.ColumnName = "ov"
        Me.DataColumn4.DataType = GetType(Decimal)
        Me.DataColumn4.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "CRC (%)"
        Me.DataColumn5.ColumnName = "crc"
        Me.DataColumn5.DataType = GetType(Decimal)
        Me.DataColumn5.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Ono (Jlh)"
        Me.DataColumn8.ColumnName = "fs"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Sell In (%)"
        Me.DataColumn9.ColumnName = "si"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "new"
        Me.DataColumn12.DataType = GetType(Short)
        Me.DataColumn12.DefaultValue = CType(0, Short)
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "upd"
        Me.DataColumn13.ColumnName = "upd"
        Me.DataColumn13.DataType = GetType(Short)
        Me.DataColumn13.DefaultValue = CType(0, Short)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "cd_sls"
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.Ivory
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance40.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance40
        Me.Gbox1.Controls.Add(Me.BtnGen)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label4)
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.Name = "Times New Roman"
        Appearance39.FontData.SizeInPoints = 16.0!
        Appearance39.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance39
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(4, 4)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 85)
        Me.Gbox1.TabIndex = 7
        Me.Gbox1.Text = "Entri Data SIS"
        '
        'BtnGen
        '
        Me.BtnGen.Location = New System.Drawing.Point(255, 43)
        Me.BtnGen.Name = "BtnGen"
        Me.BtnGen.Size = New System.Drawing.Size(110, 23)
        Me.BtnGen.TabIndex = 79
        Me.BtnGen.Text = "Generate Karyawan"
        Me.BtnGen.UseVisualStyleBackColor = True
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(148, 45)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(43, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Tanggal"
        '
        '_FrmAbensi_Toolbars_Dock_Area_Left
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmAbensi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmAbensi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Name = "_FrmAbensi_Toolbars_Dock_Area_Left"
        Me._FrmAbensi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmAbensi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Right
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmAbensi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmAbensi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Name = "_FrmAbensi_Toolbars_Dock_Area_Right"
        Me._FrmAbensi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmAbensi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Top
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmAbensi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmAbensi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Name = "_FrmAbensi_Toolbars_Dock_Area_Top"
        Me._FrmAbensi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmAbensi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmAbensi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Name = "_FrmAbensi_Toolbars_Dock_Area_Bottom"
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmAbensi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'Frmsis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmAbensi_Fill_Panel)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmAbensi_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Frmsis"
        Me.Text = "SIS"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmAbensi_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtAbsen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmAbensi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmAbensi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DSAbsen As System.Data.DataSet
    Friend WithEvents DtAbsen As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents GrdAbsen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents BtnGen As System.Windows.Forms.Button
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
End Class
