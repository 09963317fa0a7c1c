<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompanyBagian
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Bagian", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DSBagian = New System.Data.DataSet()
        Me.DTBagian = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompanyBagian_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GrdBagian = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnUNew = New System.Windows.Forms.Button()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBoxKode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DSBagian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTBagian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompanyBagian_Fill_Panel.SuspendLayout()
        CType(Me.GrdBagian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DSBagian
        '
        Me.DSBagian.DataSetName = "DSBagian"
        Me.DSBagian.Tables.AddRange(New System.Data.DataTable() {Me.DTBagian})
        '
        'DTBagian
        '
        Me.DTBagian.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
        Me.DTBagian.TableName = "Bagian"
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
        Me.DataColumn3.Caption = "Nama Bagian"
        Me.DataColumn3.ColumnName = "Name"
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TBarM
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance2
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
        Appearance1.Image = Global.NorneMex.My.Resources.Resources.gbrnew
        ButtonTool6.SharedProps.AppearancesLarge.Appearance = Appearance1
        ButtonTool6.SharedProps.Caption = "Baru"
        ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedProps.ToolTipText = "Baru"
        Appearance11.Image = Global.NorneMex.My.Resources.Resources.gbrsave
        ButtonTool7.SharedProps.AppearancesLarge.Appearance = Appearance11
        ButtonTool7.SharedProps.Caption = "Simpan"
        ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedProps.ToolTipText = "Simpan"
        Appearance12.Image = Global.NorneMex.My.Resources.Resources.gbrdelete
        ButtonTool8.SharedProps.AppearancesLarge.Appearance = Appearance12
        ButtonTool8.SharedProps.Caption = "Hapus"
        ButtonTool8.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedProps.ToolTipText = "Hapus"
        Appearance13.Image = Global.NorneMex.My.Resources.Resources.gbrPrint
        ButtonTool9.SharedProps.AppearancesLarge.Appearance = Appearance13
        ButtonTool9.SharedProps.Caption = "Cetak"
        ButtonTool9.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedProps.ToolTipText = "Cetak"
        Appearance14.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance14
        ButtonTool10.SharedProps.Caption = "Keluar"
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompanyBagian_Fill_Panel
        '
        Me.FrmCompanyBagian_Fill_Panel.Controls.Add(Me.GrdBagian)
        Me.FrmCompanyBagian_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmCompanyBagian_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompanyBagian_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompanyBagian_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmCompanyBagian_Fill_Panel.Name = "FrmCompanyBagian_Fill_Panel"
        Me.FrmCompanyBagian_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmCompanyBagian_Fill_Panel.TabIndex = 0
        '
        'GrdBagian
        '
        Me.GrdBagian.DataSource = Me.DSBagian
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdBagian.DisplayLayout.Appearance = Appearance4
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance16
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance17
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance18
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 307
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.GrdBagian.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdBagian.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdBagian.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBagian.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBagian.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.GrdBagian.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBagian.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.GrdBagian.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdBagian.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdBagian.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance23.BorderColor = System.Drawing.Color.Blue
        Appearance23.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdBagian.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.GrdBagian.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdBagian.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.GrdBagian.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdBagian.DisplayLayout.Override.CellAppearance = Appearance25
        Me.GrdBagian.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdBagian.DisplayLayout.Override.CellPadding = 0
        Appearance26.FontData.BoldAsString = "True"
        Me.GrdBagian.DisplayLayout.Override.EditCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBagian.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.ForeColor = System.Drawing.Color.BlueViolet
        Appearance28.TextHAlignAsString = "Left"
        Me.GrdBagian.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.GrdBagian.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdBagian.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.GrdBagian.DisplayLayout.Override.RowAppearance = Appearance29
        Me.GrdBagian.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdBagian.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
        Me.GrdBagian.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdBagian.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdBagian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdBagian.Location = New System.Drawing.Point(9, 8)
        Me.GrdBagian.Name = "GrdBagian"
        Me.GrdBagian.Size = New System.Drawing.Size(750, 173)
        Me.GrdBagian.TabIndex = 10
        '
        'Gbox1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.Orange
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassUp
        Me.Gbox1.Appearance = Appearance3
        Me.Gbox1.Controls.Add(Me.BtnUNew)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance6.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance6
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
        Me.BtnUNew.Text = "Tambah Bagian Baru"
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
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Bagian"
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
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Bagian"
        '
        '_FrmCompanyBagian_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.Name = "_FrmCompanyBagian_Toolbars_Dock_Area_Left"
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBagian_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.Name = "_FrmCompanyBagian_Toolbars_Dock_Area_Right"
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBagian_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.Name = "_FrmCompanyBagian_Toolbars_Dock_Area_Top"
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBagian_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyBagian_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmCompanyBagian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompanyBagian_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyBagian_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyBagian_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyBagian_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompanyBagian_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompanyBagian"
        Me.Text = "Bagian"
        CType(Me.DSBagian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTBagian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompanyBagian_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdBagian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DSBagian As System.Data.DataSet
    Friend WithEvents DTBagian As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents FrmCompanyBagian_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyBagian_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmCompanyBagian_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyBagian_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyBagian_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents GrdBagian As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnUNew As System.Windows.Forms.Button
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBoxKode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
