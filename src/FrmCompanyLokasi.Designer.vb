<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompanyLokasi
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
        Dim UltraTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim UltraTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim UltraTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim UltraTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim UltraTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim UltraTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Lokasi", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("remarks")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompanyLokasi_Fill_Panel = New System.Windows.Forms.Panel
        Me.GrdLokasi = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSLokasi = New System.Data.DataSet
        Me.DTLokasi = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnUNew = New System.Windows.Forms.Button
        Me.TBoxRem = New System.Windows.Forms.TextBox
        Me.TBoxNama = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBoxKode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompanyLokasi_Fill_Panel.SuspendLayout()
        CType(Me.GrdLokasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSLokasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTLokasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraTool10, UltraTool11, UltraTool12, UltraTool13, UltraTool14})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance17.Image = My.Resources.gbrnew
        UltraTool1.SharedProps.AppearancesLarge.Appearance = Appearance17
        UltraTool1.SharedProps.Caption = "Baru"
        UltraTool1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        UltraTool1.SharedProps.ToolTipText = "Baru"
        Appearance18.Image = My.Resources.gbrsave
        UltraTool2.SharedProps.AppearancesLarge.Appearance = Appearance18
        UltraTool2.SharedProps.Caption = "Simpan"
        UltraTool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        UltraTool2.SharedProps.ToolTipText = "Simpan"
        Appearance19.Image = My.Resources.gbrdelete
        UltraTool3.SharedProps.AppearancesLarge.Appearance = Appearance19
        UltraTool3.SharedProps.Caption = "Hapus"
        UltraTool3.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        UltraTool3.SharedProps.ToolTipText = "Hapus"
        Appearance20.Image = My.Resources.gbrPrint
        UltraTool4.SharedProps.AppearancesLarge.Appearance = Appearance20
        UltraTool4.SharedProps.Caption = "Cetak"
        UltraTool4.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        UltraTool4.SharedProps.ToolTipText = "Cetak"
        Appearance21.Image = My.Resources.gbrexit
        UltraTool7.SharedProps.AppearancesLarge.Appearance = Appearance21
        UltraTool7.SharedProps.Caption = "Keluar"
        UltraTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        UltraTool7.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraTool1, UltraTool2, UltraTool3, UltraTool4, UltraTool7})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompanyLokasi_Fill_Panel
        '
        Me.FrmCompanyLokasi_Fill_Panel.Controls.Add(Me.GrdLokasi)
        Me.FrmCompanyLokasi_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmCompanyLokasi_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompanyLokasi_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompanyLokasi_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmCompanyLokasi_Fill_Panel.Name = "FrmCompanyLokasi_Fill_Panel"
        Me.FrmCompanyLokasi_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmCompanyLokasi_Fill_Panel.TabIndex = 0
        '
        'GrdLokasi
        '
        Me.GrdLokasi.DataSource = Me.DSLokasi
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdLokasi.DisplayLayout.Appearance = Appearance22
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance23
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance24
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 56
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance25.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance25
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 307
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance26
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 332
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.GrdLokasi.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdLokasi.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdLokasi.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdLokasi.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdLokasi.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.GrdLokasi.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdLokasi.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.GrdLokasi.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdLokasi.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdLokasi.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance31.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance31.BorderColor = System.Drawing.Color.Blue
        Appearance31.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdLokasi.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.GrdLokasi.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdLokasi.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.GrdLokasi.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance33.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdLokasi.DisplayLayout.Override.CellAppearance = Appearance33
        Me.GrdLokasi.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdLokasi.DisplayLayout.Override.CellPadding = 0
        Appearance34.FontData.BoldAsString = "True"
        Me.GrdLokasi.DisplayLayout.Override.EditCellAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdLokasi.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance36.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.BlueViolet
        Appearance36.TextHAlignAsString = "Left"
        Me.GrdLokasi.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.GrdLokasi.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdLokasi.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.GrdLokasi.DisplayLayout.Override.RowAppearance = Appearance37
        Me.GrdLokasi.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdLokasi.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.GrdLokasi.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdLokasi.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdLokasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdLokasi.Location = New System.Drawing.Point(7, 5)
        Me.GrdLokasi.Name = "GrdLokasi"
        Me.GrdLokasi.Size = New System.Drawing.Size(750, 173)
        Me.GrdLokasi.TabIndex = 8
        '
        'DSLokasi
        '
        Me.DSLokasi.DataSetName = "DSLokasi"
        Me.DSLokasi.Tables.AddRange(New System.Data.DataTable() {Me.DTLokasi})
        '
        'DTLokasi
        '
        Me.DTLokasi.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4})
        Me.DTLokasi.TableName = "Lokasi"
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
        Me.DataColumn3.Caption = "Nama Lokasi"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Catatan"
        Me.DataColumn4.ColumnName = "remarks"
        '
        'Gbox1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance2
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
        Me.Gbox1.Location = New System.Drawing.Point(4, 184)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 207)
        Me.Gbox1.TabIndex = 7
        '
        'BtnUNew
        '
        Me.BtnUNew.Enabled = False
        Me.BtnUNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew.Location = New System.Drawing.Point(297, 14)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew.TabIndex = 47
        Me.BtnUNew.Text = "Tambah Lokasi Baru"
        Me.BtnUNew.UseVisualStyleBackColor = True
        '
        'TBoxRem
        '
        Me.TBoxRem.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRem.Location = New System.Drawing.Point(232, 69)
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
        Me.Label10.Location = New System.Drawing.Point(137, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Lokasi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(160, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Remarks"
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
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Lokasi"
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Left
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Left"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Right
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Right"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Top
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Top"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Name = "_FrmCompanyLokasi_Toolbars_Dock_Area_Bottom"
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmCompanyLokasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompanyLokasi_Fill_Panel)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompanyLokasi_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompanyLokasi"
        Me.Text = "Lokasi"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompanyLokasi_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdLokasi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSLokasi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTLokasi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmCompanyLokasi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompanyLokasi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxRem As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBoxKode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DSLokasi As System.Data.DataSet
    Friend WithEvents DTLokasi As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents BtnUNew As System.Windows.Forms.Button
    Friend WithEvents GrdLokasi As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
