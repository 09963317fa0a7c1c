Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Pengalaman", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dari")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sampai")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usaha")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan1")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan2")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gaji1")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gaji2")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tugas")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alasan")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Referensi", -1)
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGroupBox2
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.Plum
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGroupBox2.Appearance = Appearance9
        Me.UltraGroupBox2.Controls.Add(Me.GrdExp)
        Appearance11.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance11
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox2.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(769, 322)
        Me.UltraGroupBox2.TabIndex = 6
        '
        'GrdExp
        '
        Me.GrdExp.DataMember = "Pengalaman"
        Me.GrdExp.DataSource = Me.DSKar
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdExp.DisplayLayout.Appearance = Appearance7
        Band1.ColHeaderLines = 2
        Appearance1.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 37
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance16
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.MaxLength = 5
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance15
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.MaxLength = 5
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance19
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.MaxLength = 80
        UltraGridColumn6.TabIndex = 80
        UltraGridColumn6.Width = 160
        Appearance37.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance37
        UltraGridColumn2.Header.VisiblePosition = 4
        UltraGridColumn2.MaxLength = 80
        UltraGridColumn2.Width = 141
        Appearance33.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance33
        UltraGridColumn7.Header.VisiblePosition = 5
        Appearance36.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance36
        UltraGridColumn8.Header.VisiblePosition = 6
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance8
        UltraGridColumn12.Header.VisiblePosition = 7
        UltraGridColumn12.MaxLength = 10
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn14.Header.Appearance = Appearance35
        UltraGridColumn14.Header.VisiblePosition = 8
        UltraGridColumn14.MaxLength = 10
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance17
        UltraGridColumn15.Header.VisiblePosition = 9
        UltraGridColumn15.MaxLength = 80
        UltraGridColumn15.Width = 122
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance14
        UltraGridColumn16.Header.VisiblePosition = 10
        UltraGridColumn16.MaxLength = 200
        UltraGridColumn16.Width = 148
        UltraGridColumn17.Header.VisiblePosition = 11
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 12
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 13
        UltraGridColumn19.Hidden = True
        Band1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn11, UltraGridColumn13, UltraGridColumn6, UltraGridColumn2, UltraGridColumn7, UltraGridColumn8, UltraGridColumn12, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.Silver
        Appearance31.TextHAlignAsString = "Left"
        Band1.Header.Appearance = Appearance31
        Band1.Header.Caption = ""
        Me.GrdExp.DisplayLayout.BandsSerializer.Add(Band1)
        Me.GrdExp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdExp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdExp.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdExp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.GrdExp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdExp.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.GrdExp.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdExp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdExp.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance22.BorderColor = System.Drawing.Color.Blue
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdExp.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.GrdExp.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdExp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdExp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.GrdExp.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.Thistle
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.GrdExp.DisplayLayout.Override.CellAppearance = Appearance24
        Me.GrdExp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdExp.DisplayLayout.Override.CellPadding = 0
        Appearance18.FontData.BoldAsString = "True"
        Me.GrdExp.DisplayLayout.Override.EditCellAppearance = Appearance18
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdExp.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance6.BackColor = System.Drawing.Color.BlueViolet
        Appearance6.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.BlueViolet
        Appearance6.TextHAlignAsString = "Left"
        Me.GrdExp.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.GrdExp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdExp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.GrdExp.DisplayLayout.Override.RowAppearance = Appearance2
        Me.GrdExp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdExp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance5
        Me.GrdExp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdExp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdExp.Location = New System.Drawing.Point(3, 5)
        Me.GrdExp.Name = "GrdExp"
        Me.GrdExp.Size = New System.Drawing.Size(763, 314)
        Me.GrdExp.TabIndex = 28
        Me.GrdExp.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.UltraGroupBox14)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(771, 325)
        '
        'UltraGroupBox14
        '
        Me.UltraGroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColor2 = System.Drawing.Color.Plum
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGroupBox14.Appearance = Appearance54
        Me.UltraGroupBox14.Controls.Add(Me.GrdRef)
        Appearance39.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox14.HeaderAppearance = Appearance39
        Me.UltraGroupBox14.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox14.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox14.Name = "UltraGroupBox14"
        Me.UltraGroupBox14.Size = New System.Drawing.Size(772, 322)
        Me.UltraGroupBox14.TabIndex = 7
        '
        'GrdRef
        '
        Me.GrdRef.DataMember = "Referensi"
        Me.GrdRef.DataSource = Me.DSKar
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdRef.DisplayLayout.Appearance = Appearance40
        Band2.ColHeaderLines = 2
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn20.Header.Appearance = Appearance3
        UltraGridColumn20.Header.VisiblePosition = 0
        UltraGridColumn20.Width = 32
        Appearance38.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance38
        UltraGridColumn21.Header.VisiblePosition = 1
        UltraGridColumn21.MaxLength = 80
        UltraGridColumn21.Width = 156
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn22.Header.Appearance = Appearance27
        UltraGridColumn22.Header.VisiblePosition = 2
        UltraGridColumn22.MaxLength = 200
        UltraGridColumn22.Width = 307
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance29
        UltraGridColumn23.Header.VisiblePosition = 3
        UltraGridColumn23.Width = 178
        UltraGridColumn24.Header.VisiblePosition = 4
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.VisiblePosition = 5
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.VisiblePosition = 6
        UltraGridColumn26.Hidden = True
        Band2.Columns.AddRange(New Object() {UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26})
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.Silver
        Appearance28.TextHAlignAsString = "Left"
        Band2.Header.Appearance = Appearance28
        Band2.Header.Caption = "REFERENSI KERJA"
        Me.GrdRef.DisplayLayout.BandsSerializer.Add(Band2)
        Me.GrdRef.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdRef.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRef.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRef.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance25
        Me.GrdRef.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance34.BackColor2 = System.Drawing.SystemColors.Control
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRef.DisplayLayout.GroupByBox.PromptAppearance = Appearance34
        Me.GrdRef.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdRef.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdRef.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance41.BorderColor = System.Drawing.Color.Blue
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdRef.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.GrdRef.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GrdRef.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdRef.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.GrdRef.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.Thistle
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.GrdRef.DisplayLayout.Override.CellAppearance = Appearance44
        Me.GrdRef.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdRef.DisplayLayout.Override.CellPadding = 0
        Appearance45.FontData.BoldAsString = "True"
        Me.GrdRef.DisplayLayout.Override.EditCellAppearance = Appearance45
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRef.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance46.BackColor = System.Drawing.Color.BlueViolet
        Appearance46.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop75
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.BlueViolet
        Appearance46.TextHAlignAsString = "Left"
        Me.GrdRef.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.GrdRef.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdRef.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.GrdRef.DisplayLayout.Override.RowAppearance = Appearance47
        Me.GrdRef.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdRef.DisplayLayout.Override.TemplateAddRowAppearance = Appearance49
        Me.GrdRef.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdRef.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdRef.Location = New System.Drawing.Point(3, 5)
        Me.GrdRef.Name = "GrdRef"
        Me.GrdRef.Size = New System.Drawing.Size(766, 314)
        Me.GrdRef.TabIndex = 29
        Me.GrdRef.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'UltraTabPageControl30
        '
        Me.UltraTabPageControl30.Controls.Add(Me.UltraGroupBox17)
        Me.UltraTabPageControl30.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl30.Name = "UltraTabPageControl30"
        Me.UltraTabPageControl30.Size = New System.Drawing.Size(771, 325)
        '
        'UltraGroupBox17
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.Plum
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGroupBox17.Appearance = Appearance50
        Me.UltraGroupBox17.Controls.Add(Me.UltraGroupBox18)
        Me.UltraGroupBox17.Controls.Add(Me.Label69)
        Me.UltraGroupBox17.Controls.Add(Me.tboxket)
        Me.UltraGroupBox17.Controls.Add(Me.Cmbjpk)
        Me.UltraGroupBox17.Controls.Add(Me.Label68)
        Me.UltraGroupBox17.Controls.Add(Me.Cmblps)
        Me.UltraGroupBox17.Controls.Add(Me.Label67)
        Me.UltraGroupBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance52.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox17.HeaderAppearance = Appearance52
        Me.UltraGroupBox17.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox17.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox17.Name = "UltraGroupBox17"
        Me.UltraGroupBox17.Size = New System.Drawing.Size(771, 325)
        Me.UltraGroupBox17.TabIndex = 8
        '
        'UltraGroupBox18
        '
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.Plum
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGroupBox18.Appearance = Appearance51
        Me.UltraGroupBox18.Controls.Add(Me.Panel6)
        Me.UltraGroupBox18.Controls.Add(Me.Panel5)
        Me.UltraGroupBox18.Controls.Add(Me.Panel4)
        Me.UltraGroupBox18.Controls.Add(Me.Panel3)
        Me.UltraGroupBox18.Controls.Add(Me.Panel2)
        Me.UltraGroupBox18.Controls.Add(Me.Panel1)
        Me.UltraGroupBox18.Controls.Add(Me.Label80)
        Me.UltraGroupBox18.Controls.Add(Me.Label81)
        Me.UltraGroupBox18.Controls.Add(Me.Label78)
        Me.UltraGroupBox18.Controls.Add(Me.Label79)
        Me.UltraGroupBox18.Controls.Add(Me.Label77)
        Me.UltraGroupBox18.Controls.Add(Me.Label76)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxtempat)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxperjalanan)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxkerjamlm)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxlembur)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxrotasi)
        Me.UltraGroupBox18.Controls.Add(Me.txtboxshift1)
        Me.UltraGroupBox18.Controls.Add(Me.Label75)
        Me.UltraGroupBox18.Controls.Add(Me.Label74)
        Me.UltraGroupBox18.Controls.Add(Me.Label73)
        Me.UltraGroupBox18.Controls.Add(Me.Label72)
        Me.UltraGroupBox18.Controls.Add(Me.Label71)
        Me.UltraGroupBox18.Controls.Add(Me.Label70)
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.FontData.SizeInPoints = 8.25!
        Appearance53.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGroupBox18.HeaderAppearance = Appearance53
        Me.UltraGroupBox18.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox18.Location = New System.Drawing.Point(4, 66)
        Me.UltraGroupBox18.Name = "UltraGroupBox18"
        Me.UltraGroupBox18.Size = New System.Drawing.Size(758, 252)
        Me.UltraGroupBox18.TabIndex = 78
        Me.UltraGroupBox18.Text = "Kondisi Pekerjaan"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Rbtperjalanan1)
        Me.Panel6.Controls.Add(Me.Rbtperjalanan2)
        Me.Panel6.Location = New System.Drawing.Point(244, 137)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(254, 27)
        Me.Panel6.TabIndex = 112
        '
        'Rbtperjalanan1
        '
        Me.Rbtperjalanan1.AutoSize = True
        Me.Rbtperjalanan1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtperjalanan1.Location = New System.Drawing.Point(12, 7)
        Me.Rbtperjalanan1.Name = "Rbtperjalanan1"
        Me.Rbtperjalanan1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtperjalanan1.TabIndex = 0
        Me.Rbtperjalanan1.TabStop = True
        Me.Rbtperjalanan1.Text = "Tidak Keberatan"
        Me.Rbtperjalanan1.UseVisualStyleBackColor = True
        '
        'Rbtperjalanan2
        '
        Me.Rbtperjalanan2.AutoSize = True
        Me.Rbtperjalanan2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtperjalanan2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtperjalanan2.Name = "Rbtperjalanan2"
        Me.Rbtperjalanan2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtperjalanan2.TabIndex = 1
        Me.Rbtperjalanan2.TabStop = True
        Me.Rbtperjalanan2.Text = "Keberatan, alasannya"
        Me.Rbtperjalanan2.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.Rbtditempatkan1)
        Me.Panel5.Controls.Add(Me.Rbtditempatkan2)
        Me.Panel5.Location = New System.Drawing.Point(244, 165)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(254, 27)
        Me.Panel5.TabIndex = 111
        '
        'Rbtditempatkan1
        '
        Me.Rbtditempatkan1.AutoSize = True
        Me.Rbtditempatkan1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtditempatkan1.Location = New System.Drawing.Point(12, 7)
        Me.Rbtditempatkan1.Name = "Rbtditempatkan1"
        Me.Rbtditempatkan1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtditempatkan1.TabIndex = 0
        Me.Rbtditempatkan1.TabStop = True
        Me.Rbtditempatkan1.Text = "Tidak Keberatan"
        Me.Rbtditempatkan1.UseVisualStyleBackColor = True
        '
        'Rbtditempatkan2
        '
        Me.Rbtditempatkan2.AutoSize = True
        Me.Rbtditempatkan2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtditempatkan2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtditempatkan2.Name = "Rbtditempatkan2"
        Me.Rbtditempatkan2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtditempatkan2.TabIndex = 1
        Me.Rbtditempatkan2.TabStop = True
        Me.Rbtditempatkan2.Text = "Keberatan, alasannya"
        Me.Rbtditempatkan2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Rbtkerjamlm1)
        Me.Panel4.Controls.Add(Me.Rbtkerjamlm2)
        Me.Panel4.Location = New System.Drawing.Point(244, 109)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(254, 27)
        Me.Panel4.TabIndex = 110
        '
        'Rbtkerjamlm1
        '
        Me.Rbtkerjamlm1.AutoSize = True
        Me.Rbtkerjamlm1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtkerjamlm1.Location = New System.Drawing.Point(12, 7)
        Me.Rbtkerjamlm1.Name = "Rbtkerjamlm1"
        Me.Rbtkerjamlm1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtkerjamlm1.TabIndex = 0
        Me.Rbtkerjamlm1.TabStop = True
        Me.Rbtkerjamlm1.Text = "Tidak Keberatan"
        Me.Rbtkerjamlm1.UseVisualStyleBackColor = True
        '
        'Rbtkerjamlm2
        '
        Me.Rbtkerjamlm2.AutoSize = True
        Me.Rbtkerjamlm2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtkerjamlm2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtkerjamlm2.Name = "Rbtkerjamlm2"
        Me.Rbtkerjamlm2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtkerjamlm2.TabIndex = 1
        Me.Rbtkerjamlm2.TabStop = True
        Me.Rbtkerjamlm2.Text = "Keberatan, alasannya"
        Me.Rbtkerjamlm2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Rbtlembur1)
        Me.Panel3.Controls.Add(Me.Rbtlembur2)
        Me.Panel3.Location = New System.Drawing.Point(244, 81)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(254, 27)
        Me.Panel3.TabIndex = 109
        '
        'Rbtlembur1
        '
        Me.Rbtlembur1.AutoSize = True
        Me.Rbtlembur1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtlembur1.Location = New System.Drawing.Point(12, 7)
        Me.Rbtlembur1.Name = "Rbtlembur1"
        Me.Rbtlembur1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtlembur1.TabIndex = 0
        Me.Rbtlembur1.TabStop = True
        Me.Rbtlembur1.Text = "Tidak Keberatan"
        Me.Rbtlembur1.UseVisualStyleBackColor = True
        '
        'Rbtlembur2
        '
        Me.Rbtlembur2.AutoSize = True
        Me.Rbtlembur2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtlembur2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtlembur2.Name = "Rbtlembur2"
        Me.Rbtlembur2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtlembur2.TabIndex = 1
        Me.Rbtlembur2.TabStop = True
        Me.Rbtlembur2.Text = "Keberatan, alasannya"
        Me.Rbtlembur2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Rbtrotasi1)
        Me.Panel2.Controls.Add(Me.Rbtrotasi2)
        Me.Panel2.Location = New System.Drawing.Point(244, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(254, 27)
        Me.Panel2.TabIndex = 108
        '
        'Rbtrotasi1
        '
        Me.Rbtrotasi1.AutoSize = True
        Me.Rbtrotasi1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtrotasi1.Location = New System.Drawing.Point(12, 7)
        Me.Rbtrotasi1.Name = "Rbtrotasi1"
        Me.Rbtrotasi1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtrotasi1.TabIndex = 0
        Me.Rbtrotasi1.TabStop = True
        Me.Rbtrotasi1.Text = "Tidak Keberatan"
        Me.Rbtrotasi1.UseVisualStyleBackColor = True
        '
        'Rbtrotasi2
        '
        Me.Rbtrotasi2.AutoSize = True
        Me.Rbtrotasi2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtrotasi2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtrotasi2.Name = "Rbtrotasi2"
        Me.Rbtrotasi2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtrotasi2.TabIndex = 1
        Me.Rbtrotasi2.TabStop = True
        Me.Rbtrotasi2.Text = "Keberatan, alasannya"
        Me.Rbtrotasi2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Rbtshift1)
        Me.Panel1.Controls.Add(Me.Rbtshift2)
        Me.Panel1.Location = New System.Drawing.Point(244, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(254, 27)
        Me.Panel1.TabIndex = 107
        '
        'Rbtshift1
        '
        Me.Rbtshift1.AutoSize = True
        Me.Rbtshift1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtshift1.Location = New System.Drawing.Point(14, 7)
        Me.Rbtshift1.Name = "Rbtshift1"
        Me.Rbtshift1.Size = New System.Drawing.Size(104, 17)
        Me.Rbtshift1.TabIndex = 0
        Me.Rbtshift1.TabStop = True
        Me.Rbtshift1.Text = "Tidak Keberatan"
        Me.Rbtshift1.UseVisualStyleBackColor = True
        '
        'Rbtshift2
        '
        Me.Rbtshift2.AutoSize = True
        Me.Rbtshift2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Rbtshift2.Location = New System.Drawing.Point(127, 5)
        Me.Rbtshift2.Name = "Rbtshift2"
        Me.Rbtshift2.Size = New System.Drawing.Size(128, 17)
        Me.Rbtshift2.TabIndex = 1
        Me.Rbtshift2.TabStop = True
        Me.Rbtshift2.Text = "Keberatan, alasannya"
        Me.Rbtshift2.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label80.Location = New System.Drawing.Point(231, 167)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(11, 13)
        Me.Label80.TabIndex = 106
        Me.Label80.Text = ":"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label81.Location = New System.Drawing.Point(231, 139)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(11, 13)
        Me.Label81.TabIndex = 105
        Me.Label81.Text = ":"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label78.Location = New System.Drawing.Point(231, 111)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(11, 13)
        Me.Label78.TabIndex = 104
        Me.Label78.Text = ":"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label79.Location = New System.Drawing.Point(231, 82)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(11, 13)
        Me.Label79.TabIndex = 103
        Me.Label79.Text = ":"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label77.Location = New System.Drawing.Point(231, 54)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(11, 13)
        Me.Label77.TabIndex = 102
        Me.Label77.Text = ":"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label76.Location = New System.Drawing.Point(231, 26)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(11, 13)
        Me.Label76.TabIndex = 79
        Me.Label76.Text = ":"
        '
        'txtboxtempat
        '
        Me.txtboxtempat.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxtempat.Location = New System.Drawing.Point(510, 170)
        Me.txtboxtempat.MaxLength = 200
        Me.txtboxtempat.Name = "txtboxtempat"
        Me.txtboxtempat.Size = New System.Drawing.Size(225, 20)
        Me.txtboxtempat.TabIndex = 99
        '
        'txtboxperjalanan
        '
        Me.txtboxperjalanan.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxperjalanan.Location = New System.Drawing.Point(510, 141)
        Me.txtboxperjalanan.MaxLength = 200
        Me.txtboxperjalanan.Name = "txtboxperjalanan"
        Me.txtboxperjalanan.Size = New System.Drawing.Size(225, 20)
        Me.txtboxperjalanan.TabIndex = 96
        '
        'txtboxkerjamlm
        '
        Me.txtboxkerjamlm.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxkerjamlm.Location = New System.Drawing.Point(511, 113)
        Me.txtboxkerjamlm.MaxLength = 200
        Me.txtboxkerjamlm.Name = "txtboxkerjamlm"
        Me.txtboxkerjamlm.Size = New System.Drawing.Size(225, 20)
        Me.txtboxkerjamlm.TabIndex = 93
        '
        'txtboxlembur
        '
        Me.txtboxlembur.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxlembur.Location = New System.Drawing.Point(510, 83)
        Me.txtboxlembur.MaxLength = 200
        Me.txtboxlembur.Name = "txtboxlembur"
        Me.txtboxlembur.Size = New System.Drawing.Size(225, 20)
        Me.txtboxlembur.TabIndex = 90
        '
        'txtboxrotasi
        '
        Me.txtboxrotasi.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxrotasi.Location = New System.Drawing.Point(511, 54)
        Me.txtboxrotasi.MaxLength = 200
        Me.txtboxrotasi.Name = "txtboxrotasi"
        Me.txtboxrotasi.Size = New System.Drawing.Size(225, 20)
        Me.txtboxrotasi.TabIndex = 87
        '
        'txtboxshift1
        '
        Me.txtboxshift1.BackColor = System.Drawing.Color.Honeydew
        Me.txtboxshift1.Location = New System.Drawing.Point(511, 23)
        Me.txtboxshift1.MaxLength = 200
        Me.txtboxshift1.Name = "txtboxshift1"
        Me.txtboxshift1.Size = New System.Drawing.Size(225, 20)
        Me.txtboxshift1.TabIndex = 79
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label75.Location = New System.Drawing.Point(9, 165)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(215, 13)
        Me.Label75.TabIndex = 84
        Me.Label75.Text = "6. Ditempatkan di daerah apabila diperlukan"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label74.Location = New System.Drawing.Point(8, 137)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(209, 13)
        Me.Label74.TabIndex = 83
        Me.Label74.Text = "5. Perjalanan ke daerah apabila diperlukan"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label73.Location = New System.Drawing.Point(9, 109)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(166, 13)
        Me.Label73.TabIndex = 82
        Me.Label73.Text = "4. Kerja Malam apabila diperlukan"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label72.Location = New System.Drawing.Point(9, 81)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(143, 13)
        Me.Label72.TabIndex = 81
        Me.Label72.Text = "3. Lembur apabila diperlukan"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label71.Location = New System.Drawing.Point(9, 53)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 13)
        Me.Label71.TabIndex = 80
        Me.Label71.Text = "2. Ganti / Rotasi Pekerjaan"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label70.Location = New System.Drawing.Point(9, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(156, 13)
        Me.Label70.TabIndex = 79
        Me.Label70.Text = "1. Kerja Shift apabila diperlukan"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label69.Location = New System.Drawing.Point(360, 39)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 13)
        Me.Label69.TabIndex = 77
        Me.Label69.Text = "Keterangan"
        '
    End Sub

End Class
