Partial Class FrmSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("HargaRs", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Topup")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Harga")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Denom")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSEV))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.CEdtRSTopUp.Size = New System.Drawing.Size(187, 21)
        Me.CEdtRSTopUp.TabIndex = 132
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label47.Location = New System.Drawing.Point(233, 228)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 13)
        Me.Label47.TabIndex = 140
        Me.Label47.Text = "Top Up"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label49.Location = New System.Drawing.Point(294, 166)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(160, 13)
        Me.Label49.TabIndex = 131
        Me.Label49.Text = "Harga Jual RS -> End User"
        '
        'GridRSJual
        '
        Me.GridRSJual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridRSJual.DataMember = "HargaRs"
        Me.GridRSJual.DataSource = Me.DSSEV
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridRSJual.DisplayLayout.Appearance = Appearance18
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.Width = 55
        UltraGridColumn18.Header.VisiblePosition = 2
        UltraGridColumn18.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn18.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn18.Width = 164
        UltraGridColumn19.Header.VisiblePosition = 3
        UltraGridColumn19.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn19.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn19.Width = 216
        UltraGridColumn20.Header.VisiblePosition = 4
        UltraGridColumn20.Hidden = True
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn21.Header.Appearance = Appearance17
        UltraGridColumn21.Header.VisiblePosition = 1
        UltraGridColumn21.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn21.MaskInput = "{LOC} RP. n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn21.Width = 171
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        Me.GridRSJual.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GridRSJual.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridRSJual.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.GridRSJual.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridRSJual.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.GridRSJual.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridRSJual.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.GridRSJual.DisplayLayout.MaxColScrollRegions = 1
        Me.GridRSJual.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridRSJual.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance20.BorderColor = System.Drawing.Color.Blue
        Appearance20.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridRSJual.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.GridRSJual.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridRSJual.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.GridRSJual.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.GridRSJual.DisplayLayout.Override.CellAppearance = Appearance19
        Me.GridRSJual.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridRSJual.DisplayLayout.Override.CellPadding = 0
        Appearance16.FontData.BoldAsString = "True"
        Me.GridRSJual.DisplayLayout.Override.EditCellAppearance = Appearance16
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.GridRSJual.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.BlueViolet
        Appearance13.TextHAlignAsString = "Left"
        Me.GridRSJual.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.GridRSJual.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridRSJual.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.GridRSJual.DisplayLayout.Override.RowAppearance = Appearance6
        Me.GridRSJual.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridRSJual.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.GridRSJual.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridRSJual.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridRSJual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridRSJual.Location = New System.Drawing.Point(5, 7)
        Me.GridRSJual.Name = "GridRSJual"
        Me.GridRSJual.Size = New System.Drawing.Size(742, 144)
        Me.GridRSJual.TabIndex = 130
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.RTBox)
        Me.UltraTabPageControl8.Controls.Add(Me.Label55)
        Me.UltraTabPageControl8.Controls.Add(Me.BtnGProcess)
        Me.UltraTabPageControl8.Controls.Add(Me.CBoxGSD)
        Me.UltraTabPageControl8.Controls.Add(Me.Label44)
        Me.UltraTabPageControl8.Controls.Add(Me.TBoxGKode)
        Me.UltraTabPageControl8.Controls.Add(Me.Label45)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(754, 368)
        '
        'RTBox
        '
        Me.RTBox.Location = New System.Drawing.Point(675, 351)
        Me.RTBox.Name = "RTBox"
        Me.RTBox.Size = New System.Drawing.Size(76, 17)
        Me.RTBox.TabIndex = 139
        Me.RTBox.Text = ""
        Me.RTBox.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label55.Location = New System.Drawing.Point(18, 169)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(434, 65)
        Me.Label55.TabIndex = 138
        Me.Label55.Text = "NOTE :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. " & _
            "Pastikan MSISDN yang akan diganti sudah benar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2." & _
            " Selama Proses Replacement tidak boleh ada yang menggunakan POS karna akan error" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BtnGProcess
        '
        Me.BtnGProcess.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnGProcess.Location = New System.Drawing.Point(133, 107)
        Me.BtnGProcess.Name = "BtnGProcess"
        Me.BtnGProcess.Size = New System.Drawing.Size(127, 27)
        Me.BtnGProcess.TabIndex = 137
        Me.BtnGProcess.Text = "Proses Replacement"
        Me.BtnGProcess.UseVisualStyleBackColor = True
        '
        'CBoxGSD
        '
        Me.CBoxGSD.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxGSD.ForeColor = System.Drawing.Color.DarkGreen
        Me.CBoxGSD.FormattingEnabled = True
        Me.CBoxGSD.Location = New System.Drawing.Point(134, 43)
        Me.CBoxGSD.Name = "CBoxGSD"
        Me.CBoxGSD.Size = New System.Drawing.Size(354, 21)
        Me.CBoxGSD.TabIndex = 136
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label44.Location = New System.Drawing.Point(64, 47)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 135
        Me.Label44.Text = "SD Lama"
        '
        'TBoxGKode
        '
        Me.TBoxGKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxGKode.Location = New System.Drawing.Point(133, 68)
        Me.TBoxGKode.MaxLength = 15
        Me.TBoxGKode.Name = "TBoxGKode"
        Me.TBoxGKode.Size = New System.Drawing.Size(181, 20)
        Me.TBoxGKode.TabIndex = 134
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label45.Location = New System.Drawing.Point(18, 71)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(106, 13)
        Me.Label45.TabIndex = 133
        Me.Label45.Text = "MSISDN SD Baru"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Label58)
        Me.UltraTabPageControl9.Controls.Add(Me.ChkLBoxSDE)
        Me.UltraTabPageControl9.Controls.Add(Me.BtnGabung)
        Me.UltraTabPageControl9.Controls.Add(Me.CBoxkeSDe)
        Me.UltraTabPageControl9.Controls.Add(Me.Label57)
        Me.UltraTabPageControl9.Controls.Add(Me.Label56)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(754, 368)
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label58.Location = New System.Drawing.Point(32, 13)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(154, 13)
        Me.Label58.TabIndex = 144
        Me.Label58.Text = "SDe yang akan di gabung"
        '
        'ChkLBoxSDE
        '
        Me.ChkLBoxSDE.FormattingEnabled = True
        Me.ChkLBoxSDE.Location = New System.Drawing.Point(192, 13)
        Me.ChkLBoxSDE.Name = "ChkLBoxSDE"
        Me.ChkLBoxSDE.Size = New System.Drawing.Size(354, 94)
        Me.ChkLBoxSDE.TabIndex = 143
        '
        'BtnGabung
        '
        Me.BtnGabung.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnGabung.Location = New System.Drawing.Point(247, 143)
        Me.BtnGabung.Name = "BtnGabung"
        Me.BtnGabung.Size = New System.Drawing.Size(141, 40)
        Me.BtnGabung.TabIndex = 142
        Me.BtnGabung.Text = "Proses Gabung"
        Me.BtnGabung.UseVisualStyleBackColor = True
        '
        'CBoxkeSDe
        '
        Me.CBoxkeSDe.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxkeSDe.ForeColor = System.Drawing.Color.DarkGreen
        Me.CBoxkeSDe.FormattingEnabled = True
        Me.CBoxkeSDe.Location = New System.Drawing.Point(192, 113)
        Me.CBoxkeSDe.Name = "CBoxkeSDe"
        Me.CBoxkeSDe.Size = New System.Drawing.Size(354, 21)
        Me.CBoxkeSDe.TabIndex = 141
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label57.Location = New System.Drawing.Point(69, 116)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(98, 13)
        Me.Label57.TabIndex = 140
        Me.Label57.Text = "Gabung Ke SDe"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label56.Location = New System.Drawing.Point(32, 212)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(521, 130)
        Me.Label56.TabIndex = 139
        Me.Label56.Text = resources.GetString("Label56.Text")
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
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        UltraToolbar3.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Appearance10.Image = My.Resources.Resources.gbrnew
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance10
        ButtonTool1.SharedPropsInternal.Caption = "Baru"
        ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool1.SharedPropsInternal.ToolTipText = "Baru"
        Appearance7.Image = My.Resources.Resources.gbrsave
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        ButtonTool4.SharedPropsInternal.Caption = "Simpan"
        ButtonTool4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool4.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance8.Image = My.Resources.Resources.gbrdelete
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance8
        ButtonTool5.SharedPropsInternal.Caption = "Hapus"
        ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool5.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance9.Image = My.Resources.Resources.gbrPrint
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        ButtonTool6.SharedPropsInternal.Caption = "Cetak"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool6.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance5.Image = My.Resources.Resources.gbrexit
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool7.SharedPropsInternal.Caption = "Keluar"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool7.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmSEV_Fill_Panel
        '
        Me.FrmSEV_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmSEV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSEV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSEV_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmSEV_Fill_Panel.Name = "FrmSEV_Fill_Panel"
        Me.FrmSEV_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmSEV_Fill_Panel.TabIndex = 0
        '
        'TabCtrl
        '
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance26
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance29
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl8)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl9)
        Me.TabCtrl.Location = New System.Drawing.Point(3, 6)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(758, 394)
        Me.TabCtrl.TabIndex = 15
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab7.Key = "0"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Top Leader Delear ePoint"
        UltraTab8.Key = "1"
        UltraTab8.TabPage = Me.UltraTabPageControl2
        UltraTab8.Text = "Sub Delear ePoint"
        UltraTab9.Key = "2"
        UltraTab9.TabPage = Me.UltraTabPageControl3
        UltraTab9.Text = "Reseller ePoint"
        UltraTab12.Key = "3"
        UltraTab12.TabPage = Me.UltraTabPageControl7
        UltraTab12.Text = "Harga Jual"
        UltraTab13.Key = "4"
        UltraTab13.TabPage = Me.UltraTabPageControl8
        UltraTab13.Text = "Ganti No SDe"
        UltraTab14.Key = "5"
        UltraTab14.TabPage = Me.UltraTabPageControl9
        UltraTab14.Text = "Gabung No SDe"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab9, UltraTab12, UltraTab13, UltraTab14})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(754, 368)
        '
        '_FrmSEV_Toolbars_Dock_Area_Left
        '
        Me._FrmSEV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSEV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSEV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSEV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSEV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmSEV_Toolbars_Dock_Area_Left.Name = "_FrmSEV_Toolbars_Dock_Area_Left"
        Me._FrmSEV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmSEV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmSEV_Toolbars_Dock_Area_Right
        '
        Me._FrmSEV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSEV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSEV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSEV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSEV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmSEV_Toolbars_Dock_Area_Right.Name = "_FrmSEV_Toolbars_Dock_Area_Right"
        Me._FrmSEV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmSEV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmSEV_Toolbars_Dock_Area_Top
        '
        Me._FrmSEV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSEV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSEV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSEV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSEV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSEV_Toolbars_Dock_Area_Top.Name = "_FrmSEV_Toolbars_Dock_Area_Top"
        Me._FrmSEV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmSEV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmSEV_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.Name = "_FrmSEV_Toolbars_Dock_Area_Bottom"
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmSEV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(754, 359)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(754, 359)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(754, 359)
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'TBoxCari
        '
        Me.TBoxCari.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCari.Location = New System.Drawing.Point(437, 31)
        Me.TBoxCari.Name = "TBoxCari"
        Me.TBoxCari.Size = New System.Drawing.Size(318, 20)
        Me.TBoxCari.TabIndex = 26
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label50.Location = New System.Drawing.Point(438, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(102, 13)
        Me.Label50.TabIndex = 25
        Me.Label50.Text = "Cari MSISDN RS"
        '
        'FrmSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.TBoxCari)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.FrmSEV_Fill_Panel)
        Me.Controls.Add(Me._FrmSEV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSEV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSEV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmSEV_Toolbars_Dock_Area_Top)
        Me.Name = "FrmSEV"
        Me.Text = "Sistem Elektronik Voucher"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TBoxTSAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxTSAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxTModal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxTSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTLD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTHargaRs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtPricePlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.TBoxSSar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxSSap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxSModal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxSSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdSSD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.TBoxRSar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxRSap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxRModal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxRSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdRRs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.CEdtRSDenom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtRSHarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtRSTopUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRSJual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSEV_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
