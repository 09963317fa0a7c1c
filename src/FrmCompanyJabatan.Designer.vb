<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompanyJabatan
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Jabatan", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.DSJabatan = New System.Data.DataSet
        Me.DTJabatan = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompanyJabatan_Fill_Panel = New System.Windows.Forms.Panel
        Me.GrdJabatan = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnUNew = New System.Windows.Forms.Button
        Me.TBoxNama = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TBoxKode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.DSJabatan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTJabatan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompanyJabatan_Fill_Panel.SuspendLayout()
        CType(Me.GrdJabatan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DSJabatan
        '
        Me.DSJabatan.DataSetName = "DSJabatan"
        Me.DSJabatan.Tables.AddRange(New System.Data.DataTable() {Me.DTJabatan})
        '
        'DTJabatan
        '
        Me.DTJabatan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
        Me.DTJabatan.TableName = "Jabatan"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Kode"
        Me.DataColumn2.ColumnName = "kode"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nama Jabatan"
        Me.DataColumn3.ColumnName = "Name"
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TBarM
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance9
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
        TBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool1, ButtonTool3, ButtonTool4, ButtonTool5})
        TBar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {TBar})
        Appearance18.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance18
        ButtonTool6.SharedProps.Caption = "Baru"
        ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedProps.ToolTipText = "Baru"
        Appearance19.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance19
        ButtonTool7.SharedProps.Caption = "Simpan"
        ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedProps.ToolTipText = "Simpan"
        Appearance20.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance20
        ButtonTool8.SharedProps.Caption = "Hapus"
        ButtonTool8.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedProps.ToolTipText = "Hapus"
        Appearance21.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance21
        ButtonTool9.SharedProps.Caption = "Cetak"
        ButtonTool9.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedProps.ToolTipText = "Cetak"
        Appearance22.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance22
        ButtonTool10.SharedProps.Caption = "Keluar"
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompanyJabatan_Fill_Panel
        '
        Me.FrmCompanyJabatan_Fill_Panel.Controls.Add(Me.GrdJabatan)
        Me.FrmCompanyJabatan_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmCompanyJabatan_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompanyJabatan_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompanyJabatan_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmCompanyJabatan_Fill_Panel.Name = "FrmCompanyJabatan_Fill_Panel"
        Me.FrmCompanyJabatan_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmCompanyJabatan_Fill_Panel.TabIndex = 0
        '
        'GrdJabatan
        '
        Me.GrdJabatan.DataSource = Me.DSJabatan
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdJabatan.DisplayLayout.Appearance = Appearance15
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance8
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        Appearance1.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance1
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance14
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 307
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.GrdJabatan.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdJabatan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdJabatan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJabatan.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJabatan.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.GrdJabatan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJabatan.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.GrdJabatan.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdJabatan.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdJabatan.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance11.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.Blue
        Appearance11.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdJabatan.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.GrdJabatan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdJabatan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.GrdJabatan.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance10.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdJabatan.DisplayLayout.Override.CellAppearance = Appearance10
        Me.GrdJabatan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdJabatan.DisplayLayout.Override.CellPadding = 0
        Appearance12.FontData.BoldAsString = "True"
        Me.GrdJabatan.DisplayLayout.Override.EditCellAppearance = Appearance12
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJabatan.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance17.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Appearance17.TextHAlignAsString = "Left"
        Me.GrdJabatan.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.GrdJabatan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdJabatan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.GrdJabatan.DisplayLayout.Override.RowAppearance = Appearance25
        Me.GrdJabatan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdJabatan.DisplayLayout.Override.TemplateAddRowAppearance = Appearance3
        Me.GrdJabatan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdJabatan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdJabatan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdJabatan.Location = New System.Drawing.Point(9, 8)
        Me.GrdJabatan.Name = "GrdJabatan"
        Me.GrdJabatan.Size = New System.Drawing.Size(750, 173)
        Me.GrdJabatan.TabIndex = 10
        '
        'Gbox1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance2
        Me.Gbox1.Controls.Add(Me.BtnUNew)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance23.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance23
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(6, 187)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 207)
        Me.Gbox1.TabIndex = 9
        '
        'BtnUNew
        '
        Me.BtnUNew.Enabled = False
        Me.BtnUNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew.Location = New System.Drawing.Point(297, 14)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew.TabIndex = 47
        Me.BtnUNew.Text = "Tambah Jabatan Baru"
        Me.BtnUNew.UseVisualStyleBackColor = True
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(232, 42)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(352, 20)
        Me.TBoxNama.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(137, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Jabatan"
        '
        'TBoxKode
        '
        Me.TBoxKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxKode.Location = New System.Drawing.Point(232, 16)
        Me.TBoxKode.MaxLength = 3
        Me.TBoxKode.Name = "TBoxKode"
        Me.TBoxKode.Size = New System.Drawing.Size(59, 20)
        Me.TBoxKode.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(139, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Jabatan"
        '
        '_FrmCompanyJabatan_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.Name = "_FrmCompanyJabatan_Toolbars_Dock_Area_Left"
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyJabatan_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.Name = "_FrmCompanyJabatan_Toolbars_Dock_Area_Right"
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyJabatan_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.Name = "_FrmCompanyJabatan_Toolbars_Dock_Area_Top"
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyJabatan_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyJabatan_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmCompanyJabatan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompanyJabatan_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyJabatan_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyJabatan_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyJabatan_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompanyJabatan_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompanyJabatan"
        Me.Text = "Jabatan"
        CType(Me.DSJabatan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTJabatan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompanyJabatan_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdJabatan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DSJabatan As System.Data.DataSet
    Friend WithEvents DTJabatan As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents FrmCompanyJabatan_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyJabatan_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmCompanyJabatan_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyJabatan_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyJabatan_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GrdJabatan As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnUNew As System.Windows.Forms.Button
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBoxKode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
