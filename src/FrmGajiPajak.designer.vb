<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGajiPajak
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Gaji", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nik")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jumlah")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmGajiPajak_Fill_Panel = New System.Windows.Forms.Panel
        Me.GrdGaji = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSGaji = New System.Data.DataSet
        Me.DtGaji = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CBoGjPeriod = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CBoGjKd = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGajiPajak_Fill_Panel.SuspendLayout()
        CType(Me.GrdGaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSGaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtGaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.CBoGjKd, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance1.BackColor = System.Drawing.Color.Plum
        Appearance1.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20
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
        TBar.DockedColumn = 0
        TBar.DockedRow = 0
        TBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        TBar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {TBar})
        Appearance2.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Baru"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Appearance3.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Simpan"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance4.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Hapus"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Appearance5.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool9.SharedPropsInternal.Caption = "Cetak"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Appearance6.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool10.SharedPropsInternal.Caption = "Keluar"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmGajiPajak_Fill_Panel
        '
        Me.FrmGajiPajak_Fill_Panel.Controls.Add(Me.GrdGaji)
        Me.FrmGajiPajak_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmGajiPajak_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGajiPajak_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGajiPajak_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmGajiPajak_Fill_Panel.Name = "FrmGajiPajak_Fill_Panel"
        Me.FrmGajiPajak_Fill_Panel.Size = New System.Drawing.Size(784, 503)
        Me.FrmGajiPajak_Fill_Panel.TabIndex = 0
        '
        'GrdGaji
        '
        Me.GrdGaji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdGaji.DataMember = "Gaji"
        Me.GrdGaji.DataSource = Me.DSGaji
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdGaji.DisplayLayout.Appearance = Appearance7
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance8
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaskInput = ""
        UltraGridColumn1.Width = 45
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance9
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn2.MaskInput = "CCCCCC-CCCC"
        UltraGridColumn2.Width = 80
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance10
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 255
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance11
        UltraGridColumn13.Header.VisiblePosition = 3
        UltraGridColumn13.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn13.MaskInput = "{LOC} n,nnn,nnn,nnn,nnn"
        UltraGridColumn13.Width = 106
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn13, UltraGridColumn4, UltraGridColumn5})
        Me.GrdGaji.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdGaji.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdGaji.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdGaji.DisplayLayout.GroupByBox.Appearance = Appearance12
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdGaji.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance13
        Me.GrdGaji.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BackColor2 = System.Drawing.SystemColors.Control
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdGaji.DisplayLayout.GroupByBox.PromptAppearance = Appearance14
        Me.GrdGaji.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdGaji.DisplayLayout.MaxRowScrollRegions = 1
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdGaji.DisplayLayout.Override.ActiveCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance16.BorderColor = System.Drawing.Color.Blue
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdGaji.DisplayLayout.Override.ActiveRowAppearance = Appearance16
        Me.GrdGaji.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdGaji.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdGaji.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.GrdGaji.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.Thistle
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdGaji.DisplayLayout.Override.CellAppearance = Appearance18
        Me.GrdGaji.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdGaji.DisplayLayout.Override.CellPadding = 0
        Appearance19.FontData.BoldAsString = "True"
        Me.GrdGaji.DisplayLayout.Override.EditCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdGaji.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.BlueViolet
        Appearance21.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.BlueViolet
        Appearance21.TextHAlignAsString = "Left"
        Me.GrdGaji.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.GrdGaji.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdGaji.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.GrdGaji.DisplayLayout.Override.RowAppearance = Appearance22
        Me.GrdGaji.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdGaji.DisplayLayout.Override.TemplateAddRowAppearance = Appearance23
        Me.GrdGaji.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdGaji.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdGaji.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdGaji.Location = New System.Drawing.Point(3, 101)
        Me.GrdGaji.Name = "GrdGaji"
        Me.GrdGaji.Size = New System.Drawing.Size(778, 400)
        Me.GrdGaji.TabIndex = 26
        Me.GrdGaji.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'DSGaji
        '
        Me.DSGaji.DataSetName = "DSGaji"
        Me.DSGaji.Tables.AddRange(New System.Data.DataTable() {Me.DtGaji})
        '
        'DtGaji
        '
        Me.DtGaji.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn13, Me.DataColumn4, Me.DataColumn5})
        Me.DtGaji.TableName = "Gaji"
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
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Jumlah"
        Me.DataColumn13.ColumnName = "Jumlah"
        Me.DataColumn13.DataType = GetType(Integer)
        Me.DataColumn13.DefaultValue = 0
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "new"
        Me.DataColumn4.DataType = GetType(Short)
        Me.DataColumn4.DefaultValue = CType(0, Short)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "upd"
        Me.DataColumn5.DataType = GetType(Short)
        Me.DataColumn5.DefaultValue = CType(0, Short)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.GhostWhite
        Appearance24.BackColor2 = System.Drawing.Color.Thistle
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.Gbox1.Appearance = Appearance24
        Me.Gbox1.Controls.Add(Me.CBoGjPeriod)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.CBoGjKd)
        Me.Gbox1.Controls.Add(Me.Label9)
        Appearance25.BackColor = System.Drawing.Color.Plum
        Appearance25.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Times New Roman"
        Appearance25.FontData.SizeInPoints = 16.0!
        Appearance25.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance25
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4Thick
        Me.Gbox1.Location = New System.Drawing.Point(3, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(778, 92)
        Me.Gbox1.TabIndex = 10
        Me.Gbox1.Text = " Informasi Gaji"
        '
        'CBoGjPeriod
        '
        Me.CBoGjPeriod.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGjPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoGjPeriod.FormattingEnabled = True
        Me.CBoGjPeriod.Location = New System.Drawing.Point(249, 36)
        Me.CBoGjPeriod.Name = "CBoGjPeriod"
        Me.CBoGjPeriod.Size = New System.Drawing.Size(224, 21)
        Me.CBoGjPeriod.TabIndex = 105
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(194, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "Periode"
        '
        'CBoGjKd
        '
        Me.CBoGjKd.AlwaysInEditMode = True
        Appearance26.BackColor = System.Drawing.Color.Honeydew
        Me.CBoGjKd.Appearance = Appearance26
        Me.CBoGjKd.CheckedListSettings.CheckStateMember = ""
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoGjKd.DisplayLayout.Appearance = Appearance27
        Me.CBoGjKd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoGjKd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjKd.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjKd.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.CBoGjKd.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Control
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoGjKd.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.CBoGjKd.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoGjKd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoGjKd.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoGjKd.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.CBoGjKd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoGjKd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.CBoGjKd.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoGjKd.DisplayLayout.Override.CellAppearance = Appearance34
        Me.CBoGjKd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoGjKd.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoGjKd.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Left"
        Me.CBoGjKd.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.CBoGjKd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoGjKd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.CBoGjKd.DisplayLayout.Override.RowAppearance = Appearance37
        Me.CBoGjKd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoGjKd.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
        Me.CBoGjKd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoGjKd.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoGjKd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoGjKd.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoGjKd.Location = New System.Drawing.Point(249, 61)
        Me.CBoGjKd.Name = "CBoGjKd"
        Me.CBoGjKd.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CBoGjKd.Size = New System.Drawing.Size(224, 22)
        Me.CBoGjKd.TabIndex = 106
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(152, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Komponen Gaji"
        '
        '_FrmGajiPajak_Toolbars_Dock_Area_Left
        '
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.Name = "_FrmGajiPajak_Toolbars_Dock_Area_Left"
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 503)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmGajiPajak_Toolbars_Dock_Area_Right
        '
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(784, 61)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.Name = "_FrmGajiPajak_Toolbars_Dock_Area_Right"
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 503)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmGajiPajak_Toolbars_Dock_Area_Top
        '
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.Name = "_FrmGajiPajak_Toolbars_Dock_Area_Top"
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(784, 61)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmGajiPajak_Toolbars_Dock_Area_Bottom
        '
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 564)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.Name = "_FrmGajiPajak_Toolbars_Dock_Area_Bottom"
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(784, 0)
        Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmGajiPajak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmGajiPajak_Fill_Panel)
        Me.Controls.Add(Me._FrmGajiPajak_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmGajiPajak_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmGajiPajak_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmGajiPajak_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmGajiPajak"
        Me.Text = "Entri Tambahan Gaji untuk Pajak"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGajiPajak_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdGaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSGaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtGaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CBoGjKd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmGajiPajak_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmGajiPajak_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmGajiPajak_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGajiPajak_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGajiPajak_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CBoGjPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CBoGjKd As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DSGaji As System.Data.DataSet
    Friend WithEvents DtGaji As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents GrdGaji As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
End Class
