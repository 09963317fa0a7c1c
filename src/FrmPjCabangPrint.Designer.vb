Partial Class FrmPjCabangPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChkLPlg = New System.Windows.Forms.CheckedListBox
        Me.ChkSev = New System.Windows.Forms.CheckBox
        Me.ChkFisik = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.RBtnCab = New System.Windows.Forms.RadioButton
        Me.RBtnSupp = New System.Windows.Forms.RadioButton
        Me.RBtnCust = New System.Windows.Forms.RadioButton
        Me.CboPlg = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DTpTglB = New System.Windows.Forms.DateTimePicker
        Me.DTpTglA = New System.Windows.Forms.DateTimePicker
        Me.CboTampilan = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TBoxInvB = New System.Windows.Forms.MaskedTextBox
        Me.TBoxInvA = New System.Windows.Forms.MaskedTextBox
        Me.Lbltgldr = New System.Windows.Forms.Label
        Me.Lbltglke = New System.Windows.Forms.Label
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton
        Me.Lblmin = New System.Windows.Forms.Label
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboPlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance34.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance34
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance4
        Me.UltraGroupBox1.Controls.Add(Me.ChkLPlg)
        Me.UltraGroupBox1.Controls.Add(Me.ChkSev)
        Me.UltraGroupBox1.Controls.Add(Me.ChkFisik)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnCab)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnSupp)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnCust)
        Me.UltraGroupBox1.Controls.Add(Me.CboPlg)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglB)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglA)
        Me.UltraGroupBox1.Controls.Add(Me.CboTampilan)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvB)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvA)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.ForeColor = System.Drawing.Color.SlateBlue
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance35.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.SizeInPoints = 11.0!
        Appearance35.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Me.UltraGroupBox1.HeaderAppearance = Appearance35
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(906, 140)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "LAPORAN PENJUALAN PELANGGAN"
        '
        'ChkLPlg
        '
        Me.ChkLPlg.FormattingEnabled = True
        Me.ChkLPlg.Location = New System.Drawing.Point(427, 28)
        Me.ChkLPlg.Name = "ChkLPlg"
        Me.ChkLPlg.Size = New System.Drawing.Size(234, 109)
        Me.ChkLPlg.TabIndex = 137
        '
        'ChkSev
        '
        Me.ChkSev.AutoSize = True
        Me.ChkSev.BackColor = System.Drawing.Color.Transparent
        Me.ChkSev.Checked = True
        Me.ChkSev.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSev.Location = New System.Drawing.Point(811, 63)
        Me.ChkSev.Name = "ChkSev"
        Me.ChkSev.Size = New System.Drawing.Size(61, 17)
        Me.ChkSev.TabIndex = 136
        Me.ChkSev.Text = "Elektrik"
        Me.ChkSev.UseVisualStyleBackColor = False
        '
        'ChkFisik
        '
        Me.ChkFisik.AutoSize = True
        Me.ChkFisik.BackColor = System.Drawing.Color.Transparent
        Me.ChkFisik.Checked = True
        Me.ChkFisik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFisik.Location = New System.Drawing.Point(758, 63)
        Me.ChkFisik.Name = "ChkFisik"
        Me.ChkFisik.Size = New System.Drawing.Size(47, 17)
        Me.ChkFisik.TabIndex = 135
        Me.ChkFisik.Text = "Fisik"
        Me.ChkFisik.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(647, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Jenis Barang :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(11, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "Jenis Pelanggan :"
        '
        'RBtnCab
        '
        Me.RBtnCab.AutoSize = True
        Me.RBtnCab.BackColor = System.Drawing.Color.Transparent
        Me.RBtnCab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCab.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnCab.Location = New System.Drawing.Point(125, 111)
        Me.RBtnCab.Name = "RBtnCab"
        Me.RBtnCab.Size = New System.Drawing.Size(68, 17)
        Me.RBtnCab.TabIndex = 5
        Me.RBtnCab.Text = "Cabang"
        Me.RBtnCab.UseVisualStyleBackColor = False
        '
        'RBtnSupp
        '
        Me.RBtnSupp.AutoSize = True
        Me.RBtnSupp.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSupp.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSupp.Location = New System.Drawing.Point(125, 88)
        Me.RBtnSupp.Name = "RBtnSupp"
        Me.RBtnSupp.Size = New System.Drawing.Size(71, 17)
        Me.RBtnSupp.TabIndex = 4
        Me.RBtnSupp.Text = "Supplier"
        Me.RBtnSupp.UseVisualStyleBackColor = False
        '
        'RBtnCust
        '
        Me.RBtnCust.AutoSize = True
        Me.RBtnCust.BackColor = System.Drawing.Color.Transparent
        Me.RBtnCust.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCust.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnCust.Location = New System.Drawing.Point(216, 88)
        Me.RBtnCust.Name = "RBtnCust"
        Me.RBtnCust.Size = New System.Drawing.Size(77, 17)
        Me.RBtnCust.TabIndex = 6
        Me.RBtnCust.Text = "Customer"
        Me.RBtnCust.UseVisualStyleBackColor = False
        '
        'CboPlg
        '
        Appearance52.BackColor = System.Drawing.Color.Honeydew
        Me.CboPlg.Appearance = Appearance52
        Me.CboPlg.CheckedListSettings.CheckStateMember = ""
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboPlg.DisplayLayout.Appearance = Appearance29
        Me.CboPlg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPlg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPlg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.CboPlg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPlg.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.CboPlg.DisplayLayout.MaxColScrollRegions = 1
        Me.CboPlg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboPlg.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboPlg.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.CboPlg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboPlg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.CboPlg.DisplayLayout.Override.CellAppearance = Appearance1
        Me.CboPlg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboPlg.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance41.TextHAlignAsString = "Left"
        Me.CboPlg.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.CboPlg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboPlg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.CboPlg.DisplayLayout.Override.RowAppearance = Appearance43
        Me.CboPlg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboPlg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance49
        Me.CboPlg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboPlg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboPlg.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboPlg.Location = New System.Drawing.Point(410, 88)
        Me.CboPlg.Name = "CboPlg"
        Me.CboPlg.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboPlg.Size = New System.Drawing.Size(191, 22)
        Me.CboPlg.TabIndex = 7
        Me.CboPlg.Visible = False
        '
        'DTpTglB
        '
        Me.DTpTglB.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.CustomFormat = "dd-MM-yyyy"
        Me.DTpTglB.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglB.Location = New System.Drawing.Point(269, 34)
        Me.DTpTglB.Name = "DTpTglB"
        Me.DTpTglB.Size = New System.Drawing.Size(100, 22)
        Me.DTpTglB.TabIndex = 1
        Me.TTips.SetToolTip(Me.DTpTglB, "Sampai Tanggal")
        '
        'DTpTglA
        '
        Me.DTpTglA.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.CustomFormat = "dd-MM-yyyy"
        Me.DTpTglA.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglA.Location = New System.Drawing.Point(125, 33)
        Me.DTpTglA.Name = "DTpTglA"
        Me.DTpTglA.Size = New System.Drawing.Size(98, 22)
        Me.DTpTglA.TabIndex = 0
        Me.TTips.SetToolTip(Me.DTpTglA, "Dari tanggal")
        '
        'CboTampilan
        '
        Me.CboTampilan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTampilan.FormattingEnabled = True
        Me.CboTampilan.Items.AddRange(New Object() {"GLOBAL", "DETAIL"})
        Me.CboTampilan.Location = New System.Drawing.Point(739, 34)
        Me.CboTampilan.Name = "CboTampilan"
        Me.CboTampilan.Size = New System.Drawing.Size(120, 21)
        Me.CboTampilan.TabIndex = 128
        Me.TTips.SetToolTip(Me.CboTampilan, "Menampilkan Laporan Dalam Format Global Atau Detail")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(299, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = "Nama Customer :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(38, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "No. Invoice :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(667, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 111
        Me.Label10.Text = "Tampilan :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(232, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 106
        Me.Label5.Text = "s/d "
        '
        'TBoxInvB
        '
        Me.TBoxInvB.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvB.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvB.Location = New System.Drawing.Point(269, 61)
        Me.TBoxInvB.Mask = ">9999999999"
        Me.TBoxInvB.Name = "TBoxInvB"
        Me.TBoxInvB.Size = New System.Drawing.Size(100, 20)
        Me.TBoxInvB.TabIndex = 3
        '
        'TBoxInvA
        '
        Me.TBoxInvA.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvA.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvA.Location = New System.Drawing.Point(125, 60)
        Me.TBoxInvA.Mask = ">9999999999"
        Me.TBoxInvA.Name = "TBoxInvA"
        Me.TBoxInvA.Size = New System.Drawing.Size(98, 20)
        Me.TBoxInvA.TabIndex = 2
        '
        'Lbltgldr
        '
        Me.Lbltgldr.AutoSize = True
        Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
        Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltgldr.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltgldr.Location = New System.Drawing.Point(31, 38)
        Me.Lbltgldr.Name = "Lbltgldr"
        Me.Lbltgldr.Size = New System.Drawing.Size(88, 13)
        Me.Lbltgldr.TabIndex = 103
        Me.Lbltgldr.Text = "Tanggal Dari :"
        '
        'Lbltglke
        '
        Me.Lbltglke.AutoSize = True
        Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
        Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltglke.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltglke.Location = New System.Drawing.Point(233, 39)
        Me.Lbltglke.Name = "Lbltglke"
        Me.Lbltglke.Size = New System.Drawing.Size(26, 13)
        Me.Lbltglke.TabIndex = 87
        Me.Lbltglke.Text = "s/d"
        '
        'Btnexit
        '
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance44
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(782, 106)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 27)
        Me.Btnexit.TabIndex = 9
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance51
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(671, 106)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 27)
        Me.BtnPreview.TabIndex = 8
        Me.BtnPreview.Text = "Preview"
        '
        'Lblmin
        '
        Me.Lblmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblmin.BackColor = System.Drawing.Color.Transparent
        Me.Lblmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmin.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lblmin.Location = New System.Drawing.Point(881, 0)
        Me.Lblmin.Name = "Lblmin"
        Me.Lblmin.Size = New System.Drawing.Size(16, 16)
        Me.Lblmin.TabIndex = 65
        Me.Lblmin.Text = "-"
        Me.Lblmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CRptV
        '
        Me.CRptV.ActiveViewIndex = -1
        Me.CRptV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRptV.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRptV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRptV.Location = New System.Drawing.Point(0, 0)
        Me.CRptV.Name = "CRptV"
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 142, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(906, 469)
        Me.CRptV.TabIndex = 78
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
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
        'FrmPjCabangPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 469)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmPjCabangPrint"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan Penjualan"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboPlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
