Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'rbtnpelamar1
        '
        Me.rbtnpelamar1.AutoSize = True
        Me.rbtnpelamar1.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpelamar1.Location = New System.Drawing.Point(14, 5)
        Me.rbtnpelamar1.Name = "rbtnpelamar1"
        Me.rbtnpelamar1.Size = New System.Drawing.Size(63, 17)
        Me.rbtnpelamar1.TabIndex = 0
        Me.rbtnpelamar1.Text = "Diterima"
        Me.rbtnpelamar1.UseVisualStyleBackColor = True
        '
        'rbtnpelamar2
        '
        Me.rbtnpelamar2.AutoSize = True
        Me.rbtnpelamar2.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpelamar2.Location = New System.Drawing.Point(88, 5)
        Me.rbtnpelamar2.Name = "rbtnpelamar2"
        Me.rbtnpelamar2.Size = New System.Drawing.Size(93, 17)
        Me.rbtnpelamar2.TabIndex = 1
        Me.rbtnpelamar2.Text = "Tidak Diterima"
        Me.rbtnpelamar2.UseVisualStyleBackColor = True
        '
        'tboxketkeputusan
        '
        Me.tboxketkeputusan.BackColor = System.Drawing.Color.Honeydew
        Me.tboxketkeputusan.Location = New System.Drawing.Point(419, 269)
        Me.tboxketkeputusan.MaxLength = 200
        Me.tboxketkeputusan.Name = "tboxketkeputusan"
        Me.tboxketkeputusan.Size = New System.Drawing.Size(326, 20)
        Me.tboxketkeputusan.TabIndex = 77
        '
        'tboxketerangan
        '
        Me.tboxketerangan.BackColor = System.Drawing.Color.Honeydew
        Me.tboxketerangan.Location = New System.Drawing.Point(419, 242)
        Me.tboxketerangan.MaxLength = 200
        Me.tboxketerangan.Name = "tboxketerangan"
        Me.tboxketerangan.Size = New System.Drawing.Size(326, 20)
        Me.tboxketerangan.TabIndex = 76
        '
        'tboxkeputusan
        '
        Me.tboxkeputusan.BackColor = System.Drawing.Color.Honeydew
        Me.tboxkeputusan.Location = New System.Drawing.Point(157, 269)
        Me.tboxkeputusan.MaxLength = 15
        Me.tboxkeputusan.Name = "tboxkeputusan"
        Me.tboxkeputusan.Size = New System.Drawing.Size(188, 20)
        Me.tboxkeputusan.TabIndex = 75
        '
        'tboxwawancara
        '
        Me.tboxwawancara.BackColor = System.Drawing.Color.Honeydew
        Me.tboxwawancara.Location = New System.Drawing.Point(158, 242)
        Me.tboxwawancara.MaxLength = 20
        Me.tboxwawancara.Name = "tboxwawancara"
        Me.tboxwawancara.Size = New System.Drawing.Size(188, 20)
        Me.tboxwawancara.TabIndex = 19
        '
        'UltraGroupBox26
        '
        Me.UltraGroupBox26.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BackColor2 = System.Drawing.Color.Plum
        Appearance37.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox26.Appearance = Appearance37
        Me.UltraGroupBox26.Controls.Add(Me.CBoBag)
        Me.UltraGroupBox26.Controls.Add(Me.cbojab)
        Me.UltraGroupBox26.Controls.Add(Me.cbolevel)
        Me.UltraGroupBox26.Controls.Add(Me.CboDep)
        Me.UltraGroupBox26.Controls.Add(Me.CboCab)
        Me.UltraGroupBox26.Controls.Add(Me.dtglmskkerja)
        Me.UltraGroupBox26.Controls.Add(Me.Label90)
        Me.UltraGroupBox26.Controls.Add(Me.Label86)
        Me.UltraGroupBox26.Controls.Add(Me.Label82)
        Me.UltraGroupBox26.Controls.Add(Me.Label87)
        Me.UltraGroupBox26.Controls.Add(Me.Label88)
        Me.UltraGroupBox26.Controls.Add(Me.Label89)
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.SizeInPoints = 8.25!
        Appearance38.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGroupBox26.HeaderAppearance = Appearance38
        Me.UltraGroupBox26.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox26.Location = New System.Drawing.Point(6, 112)
        Me.UltraGroupBox26.Name = "UltraGroupBox26"
        Me.UltraGroupBox26.Size = New System.Drawing.Size(771, 108)
        Me.UltraGroupBox26.TabIndex = 74
        Me.UltraGroupBox26.Text = "Penempatan"
        '
        'CBoBag
        '
        Me.CBoBag.AlwaysInEditMode = True
        Appearance39.BackColor = System.Drawing.Color.Honeydew
        Me.CBoBag.Appearance = Appearance39
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CBoBag.DisplayLayout.Appearance = Appearance16
        Me.CBoBag.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CBoBag.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoBag.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoBag.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.CBoBag.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CBoBag.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.CBoBag.DisplayLayout.MaxColScrollRegions = 1
        Me.CBoBag.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoBag.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CBoBag.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.CBoBag.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CBoBag.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.CBoBag.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CBoBag.DisplayLayout.Override.CellAppearance = Appearance9
        Me.CBoBag.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CBoBag.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.CBoBag.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.CBoBag.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.CBoBag.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CBoBag.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.CBoBag.DisplayLayout.Override.RowAppearance = Appearance13
        Me.CBoBag.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CBoBag.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.CBoBag.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CBoBag.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CBoBag.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CBoBag.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CBoBag.Location = New System.Drawing.Point(108, 79)
        Me.CBoBag.Name = "CBoBag"
        Me.CBoBag.Size = New System.Drawing.Size(238, 22)
        Me.CBoBag.TabIndex = 94
        '
        'cbojab
        '
        Me.cbojab.AlwaysInEditMode = True
        Appearance40.BackColor = System.Drawing.Color.Honeydew
        Me.cbojab.Appearance = Appearance40
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbojab.DisplayLayout.Appearance = Appearance54
        Me.cbojab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbojab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.cbojab.DisplayLayout.GroupByBox.Appearance = Appearance56
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbojab.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance55
        Me.cbojab.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance41.BackColor2 = System.Drawing.SystemColors.Control
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbojab.DisplayLayout.GroupByBox.PromptAppearance = Appearance41
        Me.cbojab.DisplayLayout.MaxColScrollRegions = 1
        Me.cbojab.DisplayLayout.MaxRowScrollRegions = 1
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbojab.DisplayLayout.Override.ActiveCellAppearance = Appearance42
        Appearance57.BackColor = System.Drawing.SystemColors.Highlight
        Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbojab.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.cbojab.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbojab.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cbojab.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbojab.DisplayLayout.Override.CellAppearance = Appearance58
        Me.cbojab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbojab.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.cbojab.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance45.TextHAlignAsString = "Left"
        Me.cbojab.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.cbojab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbojab.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.cbojab.DisplayLayout.Override.RowAppearance = Appearance46
        Me.cbojab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbojab.DisplayLayout.Override.TemplateAddRowAppearance = Appearance47
        Me.cbojab.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbojab.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbojab.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbojab.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbojab.Location = New System.Drawing.Point(522, 25)
        Me.cbojab.Name = "cbojab"
        Me.cbojab.Size = New System.Drawing.Size(191, 22)
        Me.cbojab.TabIndex = 93
        '
        'cbolevel
        '
        Me.cbolevel.AlwaysInEditMode = True
        Appearance48.BackColor = System.Drawing.Color.Honeydew
        Me.cbolevel.Appearance = Appearance48
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbolevel.DisplayLayout.Appearance = Appearance2
        Me.cbolevel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbolevel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.cbolevel.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbolevel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.cbolevel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbolevel.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cbolevel.DisplayLayout.MaxColScrollRegions = 1
        Me.cbolevel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbolevel.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbolevel.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cbolevel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbolevel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.cbolevel.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbolevel.DisplayLayout.Override.CellAppearance = Appearance24
        Me.cbolevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbolevel.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cbolevel.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.TextHAlignAsString = "Left"
        Me.cbolevel.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.cbolevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbolevel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.cbolevel.DisplayLayout.Override.RowAppearance = Appearance28
        Me.cbolevel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbolevel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.cbolevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbolevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbolevel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbolevel.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbolevel.Location = New System.Drawing.Point(522, 49)
        Me.cbolevel.Name = "cbolevel"
        Me.cbolevel.Size = New System.Drawing.Size(191, 22)
        Me.cbolevel.TabIndex = 92
        '
        'CboDep
        '
        Me.CboDep.AlwaysInEditMode = True
        Appearance49.BackColor = System.Drawing.Color.Honeydew
        Me.CboDep.Appearance = Appearance49
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboDep.DisplayLayout.Appearance = Appearance31
        Me.CboDep.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDep.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDep.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance32
        Me.CboDep.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance34.BackColor2 = System.Drawing.SystemColors.Control
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboDep.DisplayLayout.GroupByBox.PromptAppearance = Appearance34
        Me.CboDep.DisplayLayout.MaxColScrollRegions = 1
        Me.CboDep.DisplayLayout.MaxRowScrollRegions = 1
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboDep.DisplayLayout.Override.ActiveCellAppearance = Appearance52
        Appearance65.BackColor = System.Drawing.SystemColors.Highlight
        Appearance65.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboDep.DisplayLayout.Override.ActiveRowAppearance = Appearance65
        Me.CboDep.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboDep.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Appearance67.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboDep.DisplayLayout.Override.CellAppearance = Appearance67
        Me.CboDep.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboDep.DisplayLayout.Override.CellPadding = 0
        Appearance68.BackColor = System.Drawing.SystemColors.Control
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.CboDep.DisplayLayout.Override.GroupByRowAppearance = Appearance68
        Appearance69.TextHAlignAsString = "Left"
        Me.CboDep.DisplayLayout.Override.HeaderAppearance = Appearance69
        Me.CboDep.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboDep.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.BorderColor = System.Drawing.Color.Silver
        Me.CboDep.DisplayLayout.Override.RowAppearance = Appearance70
        Me.CboDep.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboDep.DisplayLayout.Override.TemplateAddRowAppearance = Appearance71
        Me.CboDep.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboDep.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboDep.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboDep.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CboDep.Location = New System.Drawing.Point(108, 54)
        Me.CboDep.Name = "CboDep"
        Me.CboDep.Size = New System.Drawing.Size(238, 22)
        Me.CboDep.TabIndex = 91
        '
        'CboCab
        '
        Me.CboCab.AlwaysInEditMode = True
        Appearance50.BackColor = System.Drawing.Color.Honeydew
        Me.CboCab.Appearance = Appearance50
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboCab.DisplayLayout.Appearance = Appearance30
        Me.CboCab.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCab.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.GroupByBox.Appearance = Appearance35
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCab.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.CboCab.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BackColor2 = System.Drawing.SystemColors.Control
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboCab.DisplayLayout.GroupByBox.PromptAppearance = Appearance14
        Me.CboCab.DisplayLayout.MaxColScrollRegions = 1
        Me.CboCab.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboCab.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance59.BackColor = System.Drawing.SystemColors.Highlight
        Appearance59.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboCab.DisplayLayout.Override.ActiveRowAppearance = Appearance59
        Me.CboCab.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboCab.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.Override.CardAreaAppearance = Appearance60
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboCab.DisplayLayout.Override.CellAppearance = Appearance61
        Me.CboCab.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboCab.DisplayLayout.Override.CellPadding = 0
        Appearance62.BackColor = System.Drawing.SystemColors.Control
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.CboCab.DisplayLayout.Override.GroupByRowAppearance = Appearance62
        Appearance63.TextHAlignAsString = "Left"
        Me.CboCab.DisplayLayout.Override.HeaderAppearance = Appearance63
        Me.CboCab.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboCab.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.CboCab.DisplayLayout.Override.RowAppearance = Appearance64
        Me.CboCab.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboCab.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.CboCab.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboCab.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboCab.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboCab.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.CboCab.Location = New System.Drawing.Point(108, 28)
        Me.CboCab.Name = "CboCab"
        Me.CboCab.Size = New System.Drawing.Size(238, 22)
        Me.CboCab.TabIndex = 90
        '
        'dtglmskkerja
        '
        Me.dtglmskkerja.CustomFormat = "MM/dd/yyyy"
        Me.dtglmskkerja.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglmskkerja.Location = New System.Drawing.Point(522, 75)
        Me.dtglmskkerja.Name = "dtglmskkerja"
        Me.dtglmskkerja.Size = New System.Drawing.Size(103, 20)
        Me.dtglmskkerja.TabIndex = 75
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label90.Location = New System.Drawing.Point(16, 32)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(86, 13)
        Me.Label90.TabIndex = 23
        Me.Label90.Text = "Kantor / Cabang"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(14, 58)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(65, 13)
        Me.Label86.TabIndex = 19
        Me.Label86.Text = "Departemen"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label82.Location = New System.Drawing.Point(14, 83)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 13)
        Me.Label82.TabIndex = 18
        Me.Label82.Text = "Bagian"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label87.Location = New System.Drawing.Point(433, 28)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(45, 13)
        Me.Label87.TabIndex = 20
        Me.Label87.Text = "Jabatan"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label88.Location = New System.Drawing.Point(434, 54)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(33, 13)
        Me.Label88.TabIndex = 21
        Me.Label88.Text = "Level"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label89.Location = New System.Drawing.Point(434, 79)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(84, 13)
        Me.Label89.TabIndex = 22
        Me.Label89.Text = "Tgl Masuk Kerja"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label95.Location = New System.Drawing.Point(351, 274)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 13)
        Me.Label95.TabIndex = 27
        Me.Label95.Text = "Keterangan"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label93.Location = New System.Drawing.Point(351, 247)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(62, 13)
        Me.Label93.TabIndex = 26
        Me.Label93.Text = "Keterangan"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label92.Location = New System.Drawing.Point(16, 272)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(139, 13)
        Me.Label92.TabIndex = 25
        Me.Label92.Text = "Keputusan penerimaan oleh"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label91.Location = New System.Drawing.Point(18, 245)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(95, 13)
        Me.Label91.TabIndex = 24
        Me.Label91.Text = "Diwawancara oleh"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label83.Location = New System.Drawing.Point(13, 76)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(88, 13)
        Me.Label83.TabIndex = 17
        Me.Label83.Text = "Masa Percobaan"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label84.Location = New System.Drawing.Point(12, 39)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(87, 13)
        Me.Label84.TabIndex = 16
        Me.Label84.Text = "Status Karyawan"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label85.Location = New System.Drawing.Point(14, 10)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 13)
        Me.Label85.TabIndex = 15
        Me.Label85.Text = "Pelamar"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Kursus/Lokakarya/Seminar"
        Me.DataColumn10.ColumnName = "Pendidikan"
        Me.DataColumn10.DefaultValue = ""
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Dari"
        Me.DataColumn11.DataType = GetType(Integer)
        Me.DataColumn11.DefaultValue = 0
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Sampai"
        Me.DataColumn12.DataType = GetType(Integer)
        Me.DataColumn12.DefaultValue = 0
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Nama Lembaga Pendidikan"
        Me.DataColumn13.ColumnName = "Nama"
        Me.DataColumn13.DefaultValue = ""
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Jurusan"
        Me.DataColumn14.DefaultValue = ""
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Keterangan"
        Me.DataColumn15.DefaultValue = ""
        '
        'DataColumn62
        '
        Me.DataColumn62.ColumnName = "new"
        Me.DataColumn62.DataType = GetType(Short)
        Me.DataColumn62.DefaultValue = CType(0, Short)
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "upd"
        Me.DataColumn63.DataType = GetType(Short)
        Me.DataColumn63.DefaultValue = CType(0, Short)
        '
        'DataColumn64
        '
        Me.DataColumn64.ColumnName = "line"
        Me.DataColumn64.DataType = GetType(Short)
        Me.DataColumn64.DefaultValue = CType(0, Short)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Bahasa"
        Me.DataColumn17.ColumnName = "Nama"
        Me.DataColumn17.DefaultValue = ""
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Membaca"
        Me.DataColumn18.DefaultValue = ""
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "Berbicara"
        Me.DataColumn19.DefaultValue = ""
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "Menulis"
        Me.DataColumn20.DefaultValue = ""
        '
        'DataColumn68
        '
        Me.DataColumn68.ColumnName = "new"
        Me.DataColumn68.DataType = GetType(Short)
        Me.DataColumn68.DefaultValue = CType(0, Short)
        '
        'DataColumn69
        '
        Me.DataColumn69.ColumnName = "upd"
        Me.DataColumn69.DataType = GetType(Short)
        Me.DataColumn69.DefaultValue = CType(0, Short)
        '
        'DataColumn70
        '
        Me.DataColumn70.ColumnName = "line"
        Me.DataColumn70.DataType = GetType(Short)
        Me.DataColumn70.DefaultValue = CType(0, Short)
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Nama Keahlian / Skill"
        Me.DataColumn22.ColumnName = "Nama"
        Me.DataColumn22.DefaultValue = ""
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Keterangan"
        Me.DataColumn23.DefaultValue = ""
        '
        'DataColumn65
        '
        Me.DataColumn65.ColumnName = "new"
        Me.DataColumn65.DataType = GetType(Short)
        Me.DataColumn65.DefaultValue = CType(0, Short)
        '
        'DataColumn66
        '
        Me.DataColumn66.ColumnName = "upd"
        Me.DataColumn66.DataType = GetType(Short)
        Me.DataColumn66.DefaultValue = CType(0, Short)
        '
        'DataColumn67
        '
        Me.DataColumn67.ColumnName = "line"
        Me.DataColumn67.DataType = GetType(Short)
        Me.DataColumn67.DefaultValue = CType(0, Short)
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "Dari"
        Me.DataColumn25.DataType = GetType(Integer)
        Me.DataColumn25.DefaultValue = 0
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "Sampai"
        Me.DataColumn26.DataType = GetType(Integer)
        Me.DataColumn26.DefaultValue = 0
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Nama Perusahaan"
        Me.DataColumn27.ColumnName = "Nama"
        Me.DataColumn27.DefaultValue = ""
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "Usaha"
        Me.DataColumn28.DefaultValue = ""
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Jabatan Permulaan"
        Me.DataColumn29.ColumnName = "Jabatan1"
        Me.DataColumn29.DefaultValue = ""
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Jabatan Terakhir"
        Me.DataColumn30.ColumnName = "Jabatan2"
        Me.DataColumn30.DefaultValue = ""
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Gaji Permulaan"
        Me.DataColumn31.ColumnName = "Gaji1"
        Me.DataColumn31.DataType = GetType(Long)
        Me.DataColumn31.DefaultValue = CType(0, Long)
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Gaji Terakhir"
        Me.DataColumn32.ColumnName = "Gaji2"
        Me.DataColumn32.DataType = GetType(Long)
        Me.DataColumn32.DefaultValue = CType(0, Long)
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Tugas Terakhir"
        Me.DataColumn33.ColumnName = "Tugas"
        Me.DataColumn33.DefaultValue = ""
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Alasan Keluar"
        Me.DataColumn34.ColumnName = "Alasan"
        Me.DataColumn34.DefaultValue = ""
        '
        'DataColumn71
        '
        Me.DataColumn71.ColumnName = "new"
        Me.DataColumn71.DataType = GetType(Short)
        Me.DataColumn71.DefaultValue = CType(0, Short)
        '
        'DataColumn72
        '
        Me.DataColumn72.ColumnName = "upd"
        Me.DataColumn72.DataType = GetType(Short)
        Me.DataColumn72.DefaultValue = CType(0, Short)
        '
        'DataColumn73
        '
        Me.DataColumn73.ColumnName = "line"
        Me.DataColumn73.DataType = GetType(Short)
        Me.DataColumn73.DefaultValue = CType(0, Short)
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "Nama"
        Me.DataColumn36.DefaultValue = ""
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "Alamat"
        Me.DataColumn37.DefaultValue = ""
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "Jabatan"
        Me.DataColumn38.DefaultValue = ""
        '
        'DataColumn74
        '
        Me.DataColumn74.ColumnName = "new"
        Me.DataColumn74.DataType = GetType(Short)
        Me.DataColumn74.DefaultValue = CType(0, Short)
        '
        'DataColumn75
        '
        Me.DataColumn75.ColumnName = "upd"
        Me.DataColumn75.DataType = GetType(Short)
        Me.DataColumn75.DefaultValue = CType(0, Short)
        '
        'DataColumn76
        '
        Me.DataColumn76.ColumnName = "line"
        Me.DataColumn76.DataType = GetType(Short)
        Me.DataColumn76.DefaultValue = CType(0, Short)
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "Nama"
        Me.DataColumn40.DefaultValue = ""
        '
        'DataColumn41
        '
        Me.DataColumn41.Caption = "Jenis Kelamin"
        Me.DataColumn41.ColumnName = "JK"
        Me.DataColumn41.DefaultValue = ""
        '
        'DataColumn42
        '
        Me.DataColumn42.Caption = "Tahun Lahir"
        Me.DataColumn42.ColumnName = "ThnLhr"
        Me.DataColumn42.DataType = GetType(Integer)
        Me.DataColumn42.DefaultValue = 0
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "Pendidikan"
        Me.DataColumn43.DefaultValue = ""
        '
        'DataColumn44
        '
        Me.DataColumn44.ColumnName = "Pekerjaan"
        Me.DataColumn44.DefaultValue = ""
        '
        'DataColumn45
        '
        Me.DataColumn45.ColumnName = "Jabatan"
        Me.DataColumn45.DefaultValue = ""
        '
        'DataColumn77
        '
        Me.DataColumn77.ColumnName = "new"
        Me.DataColumn77.DataType = GetType(Short)
        Me.DataColumn77.DefaultValue = CType(0, Short)
        '
        'DataColumn78
        '
        Me.DataColumn78.ColumnName = "upd"
        Me.DataColumn78.DataType = GetType(Short)
        Me.DataColumn78.DefaultValue = CType(0, Short)
        '
        'DataColumn79
        '
        Me.DataColumn79.ColumnName = "line"
        Me.DataColumn79.DataType = GetType(Short)
        Me.DataColumn79.DefaultValue = CType(0, Short)
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "Nama"
        Me.DataColumn47.DefaultValue = ""
        '
        'DataColumn48
        '
        Me.DataColumn48.ColumnName = "Pekerjaan"
        Me.DataColumn48.DefaultValue = ""
        '
        'DataColumn49
        '
        Me.DataColumn49.ColumnName = "Jabatan"
        Me.DataColumn49.DefaultValue = ""
        '
        'DataColumn50
        '
        Me.DataColumn50.ColumnName = "Hubungan"
        Me.DataColumn50.DefaultValue = ""
        '
        'DataColumn80
        '
        Me.DataColumn80.ColumnName = "new"
        Me.DataColumn80.DataType = GetType(Short)
        Me.DataColumn80.DefaultValue = CType(0, Short)
        '
        'DataColumn81
        '
        Me.DataColumn81.ColumnName = "upd"
        Me.DataColumn81.DataType = GetType(Short)
        Me.DataColumn81.DefaultValue = CType(0, Short)
        '
        'DataColumn82
        '
        Me.DataColumn82.ColumnName = "line"
        Me.DataColumn82.DataType = GetType(Short)
    End Sub

End Class
