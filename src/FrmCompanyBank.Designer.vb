<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompanyBank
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
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Bank", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("remarks")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompanyBank_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnUNew = New System.Windows.Forms.Button()
        Me.TBoxRem = New System.Windows.Forms.TextBox()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBoxKode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrdBank = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSBank = New System.Data.DataSet()
        Me.DTBank = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.TBoxNorek = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompanyBank_Fill_Panel.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.GrdBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance22.Image = Global.NorneMex.My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
        Appearance23.Image = Global.NorneMex.My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance23
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance24.Image = Global.NorneMex.My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance24
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance25.Image = Global.NorneMex.My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance26.Image = Global.NorneMex.My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance26
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompanyBank_Fill_Panel
        '
        Me.FrmCompanyBank_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmCompanyBank_Fill_Panel.Controls.Add(Me.GrdBank)
        Me.FrmCompanyBank_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompanyBank_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompanyBank_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmCompanyBank_Fill_Panel.Name = "FrmCompanyBank_Fill_Panel"
        Me.FrmCompanyBank_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmCompanyBank_Fill_Panel.TabIndex = 0
        '
        'Gbox1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance2
        Me.Gbox1.Controls.Add(Me.TBoxNorek)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.BtnUNew)
        Me.Gbox1.Controls.Add(Me.TBoxRem)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.TBoxKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance3
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(5, 187)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 207)
        Me.Gbox1.TabIndex = 10
        '
        'BtnUNew
        '
        Me.BtnUNew.Enabled = False
        Me.BtnUNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew.Location = New System.Drawing.Point(297, 14)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew.TabIndex = 47
        Me.BtnUNew.Text = "Tambah Bank Baru"
        Me.BtnUNew.UseVisualStyleBackColor = True
        '
        'TBoxRem
        '
        Me.TBoxRem.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRem.Location = New System.Drawing.Point(232, 87)
        Me.TBoxRem.Name = "TBoxRem"
        Me.TBoxRem.Size = New System.Drawing.Size(352, 20)
        Me.TBoxRem.TabIndex = 46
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
        Me.Label10.Location = New System.Drawing.Point(143, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Bank"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(160, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Remarks"
        '
        'TBoxKode
        '
        Me.TBoxKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxKode.Enabled = False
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
        Me.Label1.Location = New System.Drawing.Point(145, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Bank"
        '
        'GrdBank
        '
        Me.GrdBank.DataSource = Me.DSBank
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdBank.DisplayLayout.Appearance = Appearance4
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance5
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance6
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance7
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 250
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance8
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 271
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance9
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.Width = 132
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn5, UltraGridColumn6})
        Me.GrdBank.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdBank.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdBank.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBank.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBank.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.GrdBank.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdBank.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.GrdBank.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdBank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdBank.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance14.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance14.BorderColor = System.Drawing.Color.Blue
        Appearance14.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdBank.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.GrdBank.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdBank.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.GrdBank.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance16.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdBank.DisplayLayout.Override.CellAppearance = Appearance16
        Me.GrdBank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdBank.DisplayLayout.Override.CellPadding = 0
        Appearance17.FontData.BoldAsString = "True"
        Me.GrdBank.DisplayLayout.Override.EditCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdBank.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.BlueViolet
        Appearance19.TextHAlignAsString = "Left"
        Me.GrdBank.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.GrdBank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdBank.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.GrdBank.DisplayLayout.Override.RowAppearance = Appearance20
        Me.GrdBank.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdBank.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.GrdBank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdBank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdBank.Location = New System.Drawing.Point(3, 6)
        Me.GrdBank.Name = "GrdBank"
        Me.GrdBank.Size = New System.Drawing.Size(750, 173)
        Me.GrdBank.TabIndex = 9
        '
        'DSBank
        '
        Me.DSBank.DataSetName = "DSBank"
        Me.DSBank.Tables.AddRange(New System.Data.DataTable() {Me.DTBank})
        '
        'DTBank
        '
        Me.DTBank.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DTBank.TableName = "Bank"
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
        Me.DataColumn3.Caption = "Nama Bank"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Catatan"
        Me.DataColumn4.ColumnName = "remarks"
        '
        '_FrmCompanyBank_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.Name = "_FrmCompanyBank_Toolbars_Dock_Area_Left"
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBank_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.Name = "_FrmCompanyBank_Toolbars_Dock_Area_Right"
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBank_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.Name = "_FrmCompanyBank_Toolbars_Dock_Area_Top"
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyBank_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyBank_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "No Rekening"
        Me.DataColumn5.ColumnName = "norek"
        Me.DataColumn5.DefaultValue = ""
        '
        'TBoxNorek
        '
        Me.TBoxNorek.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNorek.Location = New System.Drawing.Point(232, 65)
        Me.TBoxNorek.Name = "TBoxNorek"
        Me.TBoxNorek.Size = New System.Drawing.Size(352, 20)
        Me.TBoxNorek.TabIndex = 49
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(128, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "No. Rekening"
        '
        'FrmCompanyBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompanyBank_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyBank_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyBank_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyBank_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompanyBank_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompanyBank"
        Me.Text = "Bank"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompanyBank_Fill_Panel.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.GrdBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmCompanyBank_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyBank_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyBank_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyBank_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyBank_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DSBank As System.Data.DataSet
    Friend WithEvents DTBank As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents GrdBank As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnUNew As System.Windows.Forms.Button
    Friend WithEvents TBoxRem As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBoxKode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxNorek As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataColumn5 As System.Data.DataColumn
End Class
