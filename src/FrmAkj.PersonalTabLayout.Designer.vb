Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports Infragistics.Documents.Excel

Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()


        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Kenalan", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pekerjaan")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hubungan")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Me.grdsk.DisplayLayout.MaxRowScrollRegions = 1
        appearance27.BackColor = System.Drawing.SystemColors.Window
        appearance27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdsk.DisplayLayout.Override.ActiveCellAppearance = appearance27
        appearance29.BackColor = System.Drawing.Color.White
        appearance29.BackColor2 = System.Drawing.Color.LightSteelBlue
        appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance29.BorderColor = System.Drawing.Color.Blue
        appearance29.FontData.BoldAsString = "True"
        appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Me.grdsk.DisplayLayout.Override.ActiveRowAppearance = appearance29
        Me.grdsk.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdsk.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdsk.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.grdsk.DisplayLayout.Override.CardAreaAppearance = appearance30
        appearance31.BackColor = System.Drawing.Color.White
        appearance31.BackColor2 = System.Drawing.Color.Thistle
        appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance31.BorderColor = System.Drawing.Color.Silver
        appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdsk.DisplayLayout.Override.CellAppearance = appearance31
        Me.grdsk.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdsk.DisplayLayout.Override.CellPadding = 0
        appearance32.FontData.BoldAsString = "True"
        Me.grdsk.DisplayLayout.Override.EditCellAppearance = appearance32
        appearance33.BackColor = System.Drawing.SystemColors.Control
        appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.grdsk.DisplayLayout.Override.GroupByRowAppearance = appearance33
        appearance34.BackColor = System.Drawing.Color.BlueViolet
        appearance34.BackColor2 = System.Drawing.Color.LavenderBlush
        appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance34.FontData.BoldAsString = "True"
        appearance34.ForeColor = System.Drawing.Color.BlueViolet
        appearance34.TextHAlignAsString = "Left"
        Me.grdsk.DisplayLayout.Override.HeaderAppearance = appearance34
        Me.grdsk.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdsk.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance35.BackColor = System.Drawing.SystemColors.Window
        appearance35.BorderColor = System.Drawing.Color.Silver
        Me.grdsk.DisplayLayout.Override.RowAppearance = appearance35
        Me.grdsk.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdsk.DisplayLayout.Override.TemplateAddRowAppearance = appearance36
        Me.grdsk.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdsk.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdsk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdsk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdsk.Location = New System.Drawing.Point(3, 5)
        Me.grdsk.Name = "grdsk"
        Me.grdsk.Size = New System.Drawing.Size(755, 302)
        Me.grdsk.TabIndex = 29
        Me.grdsk.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'UltraTabPageControl33
        '
        Me.UltraTabPageControl33.Controls.Add(Me.UltraGroupBox21)
        Me.UltraTabPageControl33.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl33.Name = "UltraTabPageControl33"
        Me.UltraTabPageControl33.Size = New System.Drawing.Size(765, 316)
        '
        'UltraGroupBox21
        '
        Me.UltraGroupBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance37.BackColor = System.Drawing.Color.White
        appearance37.BackColor2 = System.Drawing.Color.Plum
        appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox21.Appearance = appearance37
        Me.UltraGroupBox21.Controls.Add(Me.grdkenalan)
        appearance91.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox21.HeaderAppearance = appearance91
        Me.UltraGroupBox21.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox21.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox21.Name = "UltraGroupBox21"
        Me.UltraGroupBox21.Size = New System.Drawing.Size(762, 315)
        Me.UltraGroupBox21.TabIndex = 8
        '
        'grdkenalan
        '
        Me.grdkenalan.DataMember = "Kenalan"
        Me.grdkenalan.DataSource = Me.DSKar
        appearance38.BackColor = System.Drawing.SystemColors.Window
        appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdkenalan.DisplayLayout.Appearance = appearance38
        UltraGridBand1.ColHeaderLines = 2
        Appearance45.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance45
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 32
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance46
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaxLength = 80
        UltraGridColumn2.Width = 140
        Appearance47.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance47
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaxLength = 12
        UltraGridColumn3.Width = 140
        Appearance48.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance48
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 115
        Appearance49.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance49
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.MaxLength = 12
        UltraGridColumn5.Width = 181
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        appearance50.BackColor = System.Drawing.Color.White
        appearance50.BackColor2 = System.Drawing.Color.Silver
        appearance50.TextHAlignAsString = "Left"
        UltraGridBand1.Header.Appearance = appearance50
        UltraGridBand1.Header.Caption = "REFERENSI KERJA"
        Me.grdkenalan.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdkenalan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdkenalan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance51.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.grdkenalan.DisplayLayout.GroupByBox.Appearance = appearance51
        appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdkenalan.DisplayLayout.GroupByBox.BandLabelAppearance = appearance52
        Me.grdkenalan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance53.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance53.BackColor2 = System.Drawing.SystemColors.Control
        appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdkenalan.DisplayLayout.GroupByBox.PromptAppearance = appearance53
        Me.grdkenalan.DisplayLayout.MaxColScrollRegions = 1
        Me.grdkenalan.DisplayLayout.MaxRowScrollRegions = 1
        appearance54.BackColor = System.Drawing.SystemColors.Window
        appearance54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdkenalan.DisplayLayout.Override.ActiveCellAppearance = appearance54
        appearance55.BackColor = System.Drawing.Color.White
        appearance55.BackColor2 = System.Drawing.Color.LightSteelBlue
        appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance55.BorderColor = System.Drawing.Color.Blue
        appearance55.FontData.BoldAsString = "True"
        appearance55.ForeColor = System.Drawing.Color.BlueViolet
        Me.grdkenalan.DisplayLayout.Override.ActiveRowAppearance = appearance55
        Me.grdkenalan.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdkenalan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdkenalan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance56.BackColor = System.Drawing.SystemColors.Window
        Me.grdkenalan.DisplayLayout.Override.CardAreaAppearance = appearance56
        appearance57.BackColor = System.Drawing.Color.White
        appearance57.BackColor2 = System.Drawing.Color.Thistle
        appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance57.BorderColor = System.Drawing.Color.Silver
        appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdkenalan.DisplayLayout.Override.CellAppearance = appearance57
        Me.grdkenalan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdkenalan.DisplayLayout.Override.CellPadding = 0
        appearance58.FontData.BoldAsString = "True"
        Me.grdkenalan.DisplayLayout.Override.EditCellAppearance = appearance58
        appearance59.BackColor = System.Drawing.SystemColors.Control
        appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.grdkenalan.DisplayLayout.Override.GroupByRowAppearance = appearance59
        appearance60.BackColor = System.Drawing.Color.BlueViolet
        appearance60.BackColor2 = System.Drawing.Color.LavenderBlush
        appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        appearance60.FontData.BoldAsString = "True"
        appearance60.ForeColor = System.Drawing.Color.BlueViolet
        appearance60.TextHAlignAsString = "Left"
        Me.grdkenalan.DisplayLayout.Override.HeaderAppearance = appearance60
        Me.grdkenalan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdkenalan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance61.BackColor = System.Drawing.SystemColors.Window
        appearance61.BorderColor = System.Drawing.Color.Silver
        Me.grdkenalan.DisplayLayout.Override.RowAppearance = appearance61
        Me.grdkenalan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance62.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdkenalan.DisplayLayout.Override.TemplateAddRowAppearance = appearance62
        Me.grdkenalan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdkenalan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdkenalan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdkenalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdkenalan.Location = New System.Drawing.Point(3, 5)
        Me.grdkenalan.Name = "grdkenalan"
        Me.grdkenalan.Size = New System.Drawing.Size(756, 307)
        Me.grdkenalan.TabIndex = 30
        Me.grdkenalan.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(782, 354)
        '
        'UltraGroupBox1
        '
        appearance63.BackColor = System.Drawing.Color.White
        appearance63.BackColor2 = System.Drawing.Color.Plum
        appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox1.Appearance = appearance63
        Me.UltraGroupBox1.Controls.Add(Me.Label123)
        Me.UltraGroupBox1.Controls.Add(Me.TboxKaos)
        Me.UltraGroupBox1.Controls.Add(Me.Label122)
        Me.UltraGroupBox1.Controls.Add(Me.CBoKawin)
        Me.UltraGroupBox1.Controls.Add(Me.cbopend)
        Me.UltraGroupBox1.Controls.Add(Me.Panel7)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnjk2)
        Me.UltraGroupBox1.Controls.Add(Me.rbtnjk1)
        Me.UltraGroupBox1.Controls.Add(Me.TboxSaran)
        Me.UltraGroupBox1.Controls.Add(Me.Label24)
        Me.UltraGroupBox1.Controls.Add(Me.TboxGelar)
        Me.UltraGroupBox1.Controls.Add(Me.Label23)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.TboxHobby)
        Me.UltraGroupBox1.Controls.Add(Me.Label21)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox1.Controls.Add(Me.cborumah)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxTelp)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxAlmt)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxAgama)
        Me.UltraGroupBox1.Controls.Add(Me.TboxKeturunan)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.tboxsim)
        Me.UltraGroupBox1.Controls.Add(Me.TboxKTP)
        Me.UltraGroupBox1.Controls.Add(Me.DTPTgl)
        Me.UltraGroupBox1.Controls.Add(Me.Tboxtmplhr)
        Me.UltraGroupBox1.Controls.Add(Me.Label14)
        Me.UltraGroupBox1.Controls.Add(Me.Label13)
        Me.UltraGroupBox1.Controls.Add(Me.Label12)
        Me.UltraGroupBox1.Controls.Add(Me.Label11)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        appearance64.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = appearance64
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(782, 354)
        Me.UltraGroupBox1.TabIndex = 6
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label123.Location = New System.Drawing.Point(240, 155)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(86, 13)
        Me.Label123.TabIndex = 99
        Me.Label123.Text = "S, M, L, XL ,XXL"
        '
        'TboxKaos
        '
        Me.TboxKaos.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKaos.Location = New System.Drawing.Point(134, 151)
        Me.TboxKaos.MaxLength = 10
        Me.TboxKaos.Name = "TboxKaos"
        Me.TboxKaos.Size = New System.Drawing.Size(103, 20)
        Me.TboxKaos.TabIndex = 98
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label122.Location = New System.Drawing.Point(18, 154)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(115, 13)
        Me.Label122.TabIndex = 97
        Me.Label122.Text = "Ukuran Kemeja / Kaos"
        '
        'CBoKawin
        '
        Me.CBoKawin.BackColor = System.Drawing.Color.Honeydew
        Me.CBoKawin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoKawin.FormattingEnabled = True
        Me.CBoKawin.Location = New System.Drawing.Point(623, 59)
        Me.CBoKawin.MaxLength = 12
        Me.CBoKawin.Name = "CBoKawin"
        Me.CBoKawin.Size = New System.Drawing.Size(141, 21)
        Me.CBoKawin.TabIndex = 96
        '
        'cbopend
        '
        Me.cbopend.AlwaysInEditMode = True
        appearance65.BackColor = System.Drawing.Color.Honeydew
        Me.cbopend.Appearance = appearance65
        appearance66.BackColor = System.Drawing.SystemColors.Window
        appearance66.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbopend.DisplayLayout.Appearance = appearance66
        Me.cbopend.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbopend.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance67.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance67.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance67.BorderColor = System.Drawing.SystemColors.Window
        Me.cbopend.DisplayLayout.GroupByBox.Appearance = appearance67
        appearance68.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbopend.DisplayLayout.GroupByBox.BandLabelAppearance = appearance68
        Me.cbopend.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance69.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance69.BackColor2 = System.Drawing.SystemColors.Control
        appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbopend.DisplayLayout.GroupByBox.PromptAppearance = appearance69
        Me.cbopend.DisplayLayout.MaxColScrollRegions = 1
        Me.cbopend.DisplayLayout.MaxRowScrollRegions = 1
        appearance70.BackColor = System.Drawing.SystemColors.Window
        appearance70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbopend.DisplayLayout.Override.ActiveCellAppearance = appearance70
        appearance71.BackColor = System.Drawing.SystemColors.Highlight
        appearance71.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbopend.DisplayLayout.Override.ActiveRowAppearance = appearance71
        Me.cbopend.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbopend.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance72.BackColor = System.Drawing.SystemColors.Window
        Me.cbopend.DisplayLayout.Override.CardAreaAppearance = appearance72
        appearance73.BorderColor = System.Drawing.Color.Silver
        appearance73.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbopend.DisplayLayout.Override.CellAppearance = appearance73
        Me.cbopend.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbopend.DisplayLayout.Override.CellPadding = 0
        appearance74.BackColor = System.Drawing.SystemColors.Control
        appearance74.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance74.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance74.BorderColor = System.Drawing.SystemColors.Window
        Me.cbopend.DisplayLayout.Override.GroupByRowAppearance = appearance74
        appearance75.TextHAlignAsString = "Left"
        Me.cbopend.DisplayLayout.Override.HeaderAppearance = appearance75
        Me.cbopend.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbopend.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance76.BackColor = System.Drawing.SystemColors.Window
        appearance76.BorderColor = System.Drawing.Color.Silver
        Me.cbopend.DisplayLayout.Override.RowAppearance = appearance76
        Me.cbopend.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        appearance79.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbopend.DisplayLayout.Override.TemplateAddRowAppearance = appearance79
        Me.cbopend.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbopend.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbopend.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbopend.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cbopend.Location = New System.Drawing.Point(408, 129)
        Me.cbopend.MaxLength = 10
        Me.cbopend.Name = "cbopend"
        Me.cbopend.Size = New System.Drawing.Size(181, 22)
        Me.cbopend.TabIndex = 95
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RBtnKw2)
        Me.Panel7.Controls.Add(Me.RBtnKw1)
        Me.Panel7.Location = New System.Drawing.Point(386, 24)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(149, 26)
        Me.Panel7.TabIndex = 7
        '
        'RBtnKw2
        '
        Me.RBtnKw2.AutoSize = True
        Me.RBtnKw2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKw2.Location = New System.Drawing.Point(68, 3)
        Me.RBtnKw2.Name = "RBtnKw2"
        Me.RBtnKw2.Size = New System.Drawing.Size(51, 17)
        Me.RBtnKw2.TabIndex = 86
        Me.RBtnKw2.Text = "WNA"
        Me.RBtnKw2.UseVisualStyleBackColor = True
        '
        'RBtnKw1
        '
        Me.RBtnKw1.AutoSize = True
        Me.RBtnKw1.Checked = True
        Me.RBtnKw1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKw1.Location = New System.Drawing.Point(3, 3)
        Me.RBtnKw1.Name = "RBtnKw1"
        Me.RBtnKw1.Size = New System.Drawing.Size(47, 17)
        Me.RBtnKw1.TabIndex = 85
        Me.RBtnKw1.TabStop = True
        Me.RBtnKw1.Text = "WNI"
        Me.RBtnKw1.UseVisualStyleBackColor = True
        '
        'rbtnjk2
        '
        Me.rbtnjk2.AutoSize = True
        Me.rbtnjk2.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnjk2.Location = New System.Drawing.Point(453, 7)
        Me.rbtnjk2.Name = "rbtnjk2"
        Me.rbtnjk2.Size = New System.Drawing.Size(79, 17)
        Me.rbtnjk2.TabIndex = 83
        Me.rbtnjk2.Text = "Perempuan"
        Me.rbtnjk2.UseVisualStyleBackColor = True
        '
        'rbtnjk1
        '
        Me.rbtnjk1.AutoSize = True
        Me.rbtnjk1.Checked = True
        Me.rbtnjk1.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnjk1.Location = New System.Drawing.Point(388, 8)
        Me.rbtnjk1.Name = "rbtnjk1"
        Me.rbtnjk1.Size = New System.Drawing.Size(64, 17)
        Me.rbtnjk1.TabIndex = 82
        Me.rbtnjk1.TabStop = True
        Me.rbtnjk1.Text = "Laki-laki"
        Me.rbtnjk1.UseVisualStyleBackColor = True
        '
        'TboxSaran
        '
        Me.TboxSaran.BackColor = System.Drawing.Color.Honeydew
        Me.TboxSaran.Location = New System.Drawing.Point(337, 171)
        Me.TboxSaran.MaxLength = 80
        Me.TboxSaran.Name = "TboxSaran"
        Me.TboxSaran.Size = New System.Drawing.Size(427, 20)
        Me.TboxSaran.TabIndex = 81
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label24.Location = New System.Drawing.Point(16, 174)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(314, 13)
        Me.Label24.TabIndex = 80
        Me.Label24.Text = "Siapa yang menyarankan Anda untuk melamar di Perusahaan ini "
        '
        'TboxGelar
        '
        Me.TboxGelar.BackColor = System.Drawing.Color.Honeydew
        Me.TboxGelar.Location = New System.Drawing.Point(639, 129)
        Me.TboxGelar.MaxLength = 10
        Me.TboxGelar.Name = "TboxGelar"
        Me.TboxGelar.Size = New System.Drawing.Size(125, 20)
        Me.TboxGelar.TabIndex = 79
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label23.Location = New System.Drawing.Point(607, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 13)
        Me.Label23.TabIndex = 78
        Me.Label23.Text = "Gelar"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label22.Location = New System.Drawing.Point(308, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 13)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Pendidikan Terakhir"
        '
        'TboxHobby
        '
        Me.TboxHobby.BackColor = System.Drawing.Color.Honeydew
        Me.TboxHobby.Location = New System.Drawing.Point(134, 129)
        Me.TboxHobby.MaxLength = 200
        Me.TboxHobby.Name = "TboxHobby"
        Me.TboxHobby.Size = New System.Drawing.Size(172, 20)
        Me.TboxHobby.TabIndex = 75
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label21.Location = New System.Drawing.Point(18, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 13)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "Hobby / Minat / Bakat"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance77.BackColor = System.Drawing.Color.White
        appearance77.BackColor2 = System.Drawing.Color.Plum
        appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.UltraGroupBox4.Appearance = appearance77
        Me.UltraGroupBox4.Controls.Add(Me.Label20)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxAlamat2)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxHubungan2)
        Me.UltraGroupBox4.Controls.Add(Me.TboxNama2)
        Me.UltraGroupBox4.Controls.Add(Me.Label19)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxAlamat1)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxHubungan1)
        Me.UltraGroupBox4.Controls.Add(Me.TBoxNama1)
        Me.UltraGroupBox4.Controls.Add(Me.Label18)
        Me.UltraGroupBox4.Controls.Add(Me.Label16)
        Me.UltraGroupBox4.Controls.Add(Me.Label17)
        appearance78.FontData.BoldAsString = "True"
        appearance78.FontData.SizeInPoints = 8.25!
        appearance78.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGroupBox4.HeaderAppearance = appearance78
        Me.UltraGroupBox4.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox4.Location = New System.Drawing.Point(6, 196)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(771, 90)
        Me.UltraGroupBox4.TabIndex = 73
        Me.UltraGroupBox4.Text = "Alamat yang mudah dihubungin dalam keadaan DARURAT"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label20.Location = New System.Drawing.Point(3, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 13)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "2."
        '
        'TBoxAlamat2
        '
        Me.TBoxAlamat2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAlamat2.Location = New System.Drawing.Point(381, 62)
        Me.TBoxAlamat2.MaxLength = 200
        Me.TBoxAlamat2.Name = "TBoxAlamat2"
        Me.TBoxAlamat2.Size = New System.Drawing.Size(353, 20)
        Me.TBoxAlamat2.TabIndex = 82
        '
        'TBoxHubungan2
        '
        Me.TBoxHubungan2.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxHubungan2.Location = New System.Drawing.Point(202, 62)
        Me.TBoxHubungan2.MaxLength = 80
        Me.TBoxHubungan2.Name = "TBoxHubungan2"
        Me.TBoxHubungan2.Size = New System.Drawing.Size(172, 20)
        Me.TBoxHubungan2.TabIndex = 81
        '
        'TboxNama2
        '
        Me.TboxNama2.BackColor = System.Drawing.Color.Honeydew
        Me.TboxNama2.Location = New System.Drawing.Point(22, 62)
        Me.TboxNama2.MaxLength = 80
        Me.TboxNama2.Name = "TboxNama2"
        Me.TboxNama2.Size = New System.Drawing.Size(172, 20)
        Me.TboxNama2.TabIndex = 80
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label19.Location = New System.Drawing.Point(3, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 13)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "1."
        '
        'TBoxAlamat1
        '
        Me.TBoxAlamat1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAlamat1.Location = New System.Drawing.Point(381, 39)
        Me.TBoxAlamat1.MaxLength = 200
        Me.TBoxAlamat1.Name = "TBoxAlamat1"
        Me.TBoxAlamat1.Size = New System.Drawing.Size(353, 20)
        Me.TBoxAlamat1.TabIndex = 78
        '
        'TBoxHubungan1
        '
        Me.TBoxHubungan1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxHubungan1.Location = New System.Drawing.Point(202, 39)
        Me.TBoxHubungan1.MaxLength = 80
        Me.TBoxHubungan1.Name = "TBoxHubungan1"
        Me.TBoxHubungan1.Size = New System.Drawing.Size(172, 20)
        Me.TBoxHubungan1.TabIndex = 77
        '
        'TBoxNama1
        '
        Me.TBoxNama1.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama1.Location = New System.Drawing.Point(22, 39)
        Me.TBoxNama1.MaxLength = 80
        Me.TBoxNama1.Name = "TBoxNama1"
        Me.TBoxNama1.Size = New System.Drawing.Size(172, 20)
        Me.TBoxNama1.TabIndex = 74
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label18.Location = New System.Drawing.Point(520, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 13)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "Alamat"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label16.Location = New System.Drawing.Point(91, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "Nama"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label17.Location = New System.Drawing.Point(260, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Hubungan"
        '
        'cborumah
        '
        Me.cborumah.BackColor = System.Drawing.Color.Honeydew
        Me.cborumah.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cborumah.FormattingEnabled = True
        Me.cborumah.Location = New System.Drawing.Point(623, 104)
        Me.cborumah.MaxLength = 18
        Me.cborumah.Name = "cborumah"
        Me.cborumah.Size = New System.Drawing.Size(141, 21)
        Me.cborumah.TabIndex = 72
        '
        'TBoxTelp
        '
        Me.TBoxTelp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTelp.Location = New System.Drawing.Point(623, 82)
        Me.TBoxTelp.MaxLength = 20
        Me.TBoxTelp.Name = "TBoxTelp"
        Me.TBoxTelp.Size = New System.Drawing.Size(141, 20)
        Me.TBoxTelp.TabIndex = 71
        '
        'TBoxAlmt
        '
        Me.TBoxAlmt.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxAlmt.Location = New System.Drawing.Point(91, 81)
        Me.TBoxAlmt.MaxLength = 200
        Me.TBoxAlmt.Multiline = True
        Me.TBoxAlmt.Name = "TBoxAlmt"
        Me.TBoxAlmt.Size = New System.Drawing.Size(419, 43)
        Me.TBoxAlmt.TabIndex = 69
        '
        'CBoxAgama
        '
        Me.CBoxAgama.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxAgama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxAgama.FormattingEnabled = True
        Me.CBoxAgama.Location = New System.Drawing.Point(623, 33)
        Me.CBoxAgama.MaxLength = 10
        Me.CBoxAgama.Name = "CBoxAgama"
        Me.CBoxAgama.Size = New System.Drawing.Size(141, 21)
        Me.CBoxAgama.TabIndex = 68
        '
        'TboxKeturunan
        '
        Me.TboxKeturunan.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKeturunan.Location = New System.Drawing.Point(623, 9)
        Me.TboxKeturunan.MaxLength = 20
        Me.TboxKeturunan.Name = "TboxKeturunan"
        Me.TboxKeturunan.Size = New System.Drawing.Size(139, 20)
        Me.TboxKeturunan.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label15.Location = New System.Drawing.Point(286, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Jenis Kelamin         :"
        '
        'tboxsim
        '
        Me.tboxsim.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsim.Location = New System.Drawing.Point(338, 56)
        Me.tboxsim.MaxLength = 20
        Me.tboxsim.Name = "tboxsim"
        Me.tboxsim.Size = New System.Drawing.Size(172, 20)
        Me.tboxsim.TabIndex = 29
        '
        'TboxKTP
        '
        Me.TboxKTP.BackColor = System.Drawing.Color.Honeydew
        Me.TboxKTP.Location = New System.Drawing.Point(93, 56)
        Me.TboxKTP.MaxLength = 20
        Me.TboxKTP.Name = "TboxKTP"
        Me.TboxKTP.Size = New System.Drawing.Size(172, 20)
        Me.TboxKTP.TabIndex = 28
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(93, 32)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 27
        '
        'Tboxtmplhr
        '
        Me.Tboxtmplhr.BackColor = System.Drawing.Color.Honeydew
        Me.Tboxtmplhr.Location = New System.Drawing.Point(93, 8)
        Me.Tboxtmplhr.MaxLength = 40
        Me.Tboxtmplhr.Name = "Tboxtmplhr"
        Me.Tboxtmplhr.Size = New System.Drawing.Size(191, 20)
        Me.Tboxtmplhr.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label14.Location = New System.Drawing.Point(573, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Tlp / Hp"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(547, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Status Rumah"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label12.Location = New System.Drawing.Point(21, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Alamat"


    End Sub


End Class
