Partial Class FrmEK
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Keahlian", -1)
        Dim UltraGridColumn280 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn281 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn282 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Bahasa", -1)
        Dim UltraGridColumn283 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn284 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn285 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Membaca")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn286 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Berbicara")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn287 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Menulis")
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
        Me.Label82.Size = New System.Drawing.Size(105, 13)
        Me.Label82.TabIndex = 91
        Me.Label82.Text = "Bagian / Jabatan"
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(395, 34)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 13)
        Me.Label86.TabIndex = 92
        Me.Label86.Text = "Departemen"
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(116, 27)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 44
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(8, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Tanggal Evaluasi"
        Me.TBoxNama.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxNama.Location = New System.Drawing.Point(115, 70)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.ReadOnly = True
        Me.TBoxNama.Size = New System.Drawing.Size(243, 20)
        Me.TBoxNama.TabIndex = 42
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(115, 49)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 41
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(71, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Nama"
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(73, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "N I K "
        Me._FrmEK_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEK_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmEK_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmEK_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEK_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmEK_Toolbars_Dock_Area_Left.Name = "_FrmEK_Toolbars_Dock_Area_Left"
        Me._FrmEK_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmEK_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        Me._FrmEK_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEK_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmEK_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmEK_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEK_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmEK_Toolbars_Dock_Area_Right.Name = "_FrmEK_Toolbars_Dock_Area_Right"
        Me._FrmEK_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmEK_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        Me._FrmEK_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEK_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmEK_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmEK_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEK_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmEK_Toolbars_Dock_Area_Top.Name = "_FrmEK_Toolbars_Dock_Area_Top"
        Me._FrmEK_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmEK_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        Me._FrmEK_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmEK_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmEK_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmEK_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmEK_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmEK_Toolbars_Dock_Area_Bottom.Name = "_FrmEK_Toolbars_Dock_Area_Bottom"
        Me._FrmEK_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmEK_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(506, 154)
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.Plum
        Appearance13.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance13
        Me.UltraGroupBox3.Controls.Add(Me.UltraGrid2)
        Me.UltraGroupBox3.Controls.Add(Me.UltraGrid3)
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance7
        Me.UltraGroupBox3.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(503, 274)
        Me.UltraGroupBox3.TabIndex = 8
        Me.UltraGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "Keahlian"
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance15
        Appearance131.TextHAlignAsString = "Center"
        UltraGridColumn280.Header.Appearance = Appearance131
        UltraGridColumn280.Header.VisiblePosition = 0
        UltraGridColumn280.Width = 40
        Appearance132.TextHAlignAsString = "Center"
        UltraGridColumn281.Header.Appearance = Appearance132
        UltraGridColumn281.Header.VisiblePosition = 1
        UltraGridColumn281.Width = 215
        Appearance133.TextHAlignAsString = "Center"
        UltraGridColumn282.Header.Appearance = Appearance133
        UltraGridColumn282.Header.VisiblePosition = 2
        UltraGridColumn282.Width = 449
        UltraGridBand10.Columns.AddRange(New Object() {UltraGridColumn280, UltraGridColumn281, UltraGridColumn282})
        Appearance140.BackColor = System.Drawing.Color.White
        Appearance140.BackColor2 = System.Drawing.Color.Silver
        Appearance140.TextHAlignAsString = "Left"
        UltraGridBand10.Header.Appearance = Appearance140
        UltraGridBand10.Header.Caption = "KEAHLIAN"
        UltraGridBand10.Header.ToolTipText = "KEAHLIAN"
        UltraGridBand10.HeaderVisible = True
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance146.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance146.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance146.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance146
        Appearance154.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance154
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance157.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance157.BackColor2 = System.Drawing.SystemColors.Control
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance157.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance157
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Appearance164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance164
        Appearance168.BackColor = System.Drawing.Color.White
        Appearance168.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance168.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance168.BorderColor = System.Drawing.Color.Blue
        Appearance168.FontData.BoldAsString = "True"
        Appearance168.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance168
        Me.UltraGrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance176.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance176
        Appearance180.BackColor = System.Drawing.Color.White
        Appearance180.BackColor2 = System.Drawing.Color.Thistle
        Appearance180.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance180.BorderColor = System.Drawing.Color.Silver
        Appearance180.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance180
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance184.FontData.BoldAsString = "True"
        Me.UltraGrid2.DisplayLayout.Override.EditCellAppearance = Appearance184
        Appearance187.BackColor = System.Drawing.SystemColors.Control
        Appearance187.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance187.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance187.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance187.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance187
        Appearance193.BackColor = System.Drawing.Color.BlueViolet
        Appearance193.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance193.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance193.FontData.BoldAsString = "True"
        Appearance193.ForeColor = System.Drawing.Color.BlueViolet
        Appearance193.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance193
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance10
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(6, 123)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(491, 118)
        Me.UltraGrid2.TabIndex = 27
        Me.UltraGrid2.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        Me.UltraGrid3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid3.DataMember = "Bahasa"
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance4
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn283.Header.Appearance = Appearance9
        UltraGridColumn283.Header.VisiblePosition = 0
        UltraGridColumn283.Width = 32
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn284.Header.Appearance = Appearance12
        UltraGridColumn284.Header.VisiblePosition = 1
        UltraGridColumn284.Width = 193
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn285.Header.Appearance = Appearance16
        UltraGridColumn285.Header.VisiblePosition = 2
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn286.Header.Appearance = Appearance17
        UltraGridColumn286.Header.VisiblePosition = 3
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn287.Header.Appearance = Appearance18
        UltraGridColumn287.Header.VisiblePosition = 4
        UltraGridBand11.Columns.AddRange(New Object() {UltraGridColumn283, UltraGridColumn284, UltraGridColumn285, UltraGridColumn286, UltraGridColumn287})
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.Silver
        Appearance19.TextHAlignAsString = "Left"
        UltraGridBand11.Header.Appearance = Appearance19
        UltraGridBand11.Header.Caption = "BAHASA"
        UltraGridBand11.HeaderVisible = True
        Me.UltraGrid3.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.UltraGrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid3.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.UltraGrid3.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid3.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.UltraGrid3.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid3.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid3.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance24.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.Blue
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid3.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.UltraGrid3.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid3.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid3.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.Thistle
        Appearance26.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid3.DisplayLayout.Override.CellAppearance = Appearance26
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid3.DisplayLayout.Override.CellPadding = 0
        Appearance27.FontData.BoldAsString = "True"
        Me.UltraGrid3.DisplayLayout.Override.EditCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid3.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.BlueViolet
        Appearance29.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance29.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Appearance29.TextHAlignAsString = "Left"
        Me.UltraGrid3.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid3.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid3.DisplayLayout.Override.RowAppearance = Appearance30
        Me.UltraGrid3.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid3.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.UltraGrid3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid3.Location = New System.Drawing.Point(6, 9)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(322, 111)
        Me.UltraGrid3.TabIndex = 26
        Me.UltraGrid3.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(506, 154)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(506, 154)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmEK_Fill_Panel)
        Me.Controls.Add(Me._FrmEK_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmEK_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmEK_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmEK_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmEK"
        Me.Text = "Evaluasi Kinerja"
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TBoxKT6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKR5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.TBoxKSN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKSN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKSN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKSN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxKSN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.TBoxPS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.TBoxPN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxPN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl22.ResumeLayout(False)
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox13.ResumeLayout(False)
        CType(Me.TabKinerja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabKinerja.ResumeLayout(False)
        Me.UltraTabPageControl23.ResumeLayout(False)
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox15.ResumeLayout(False)
        Me.UltraGroupBox15.PerformLayout()
        CType(Me.TBoxT7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl24.ResumeLayout(False)
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox16.ResumeLayout(False)
        Me.UltraGroupBox16.PerformLayout()
        CType(Me.TBoxI6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxI4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxI5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxI3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxI1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TabPribadi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPribadi.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.TBoxR0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmEK_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TBoxGTerakhir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
