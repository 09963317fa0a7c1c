Partial Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkOperator = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBtnSales = New System.Windows.Forms.RadioButton()
        Me.RBtnTeam = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBoxInvA = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxInvB = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CboTampilan = New System.Windows.Forms.ComboBox()
        Me.DTpTglA = New System.Windows.Forms.DateTimePicker()
        Me.Lbltglke = New System.Windows.Forms.Label()
        Me.ChkBoxCntr = New System.Windows.Forms.CheckBox()
        Me.Lbltgldr = New System.Windows.Forms.Label()
        Me.ChkMeminjamkan = New System.Windows.Forms.CheckBox()
        Me.ChkCabang = New System.Windows.Forms.CheckBox()
        Me.ChkMenitipkan = New System.Windows.Forms.CheckBox()
        Me.CBPP = New System.Windows.Forms.CheckBox()
        Me.ChkBoxKgt = New System.Windows.Forms.CheckBox()
        Me.DTpTglB = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboWilayah = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ChkBoxEU = New System.Windows.Forms.CheckBox()
        Me.ChkBoxD1 = New System.Windows.Forms.CheckBox()
        Me.CboTeam = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboWilayah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance15.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance15
        Me.UltraGroupBox1.CaptionAlignment = CType(3, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance16.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance16
        Me.UltraGroupBox1.Controls.Add(Me.ChkOperator)
        Me.UltraGroupBox1.Controls.Add(Me.GroupBox1)
        Me.UltraGroupBox1.Controls.Add(Me.CboSales)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvA)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvB)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.CboTampilan)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglA)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
        Me.UltraGroupBox1.Controls.Add(Me.ChkBoxCntr)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
        Me.UltraGroupBox1.Controls.Add(Me.ChkMeminjamkan)
        Me.UltraGroupBox1.Controls.Add(Me.ChkCabang)
        Me.UltraGroupBox1.Controls.Add(Me.ChkMenitipkan)
        Me.UltraGroupBox1.Controls.Add(Me.CBPP)
        Me.UltraGroupBox1.Controls.Add(Me.ChkBoxKgt)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglB)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.CboWilayah)
        Me.UltraGroupBox1.Controls.Add(Me.ChkBoxEU)
        Me.UltraGroupBox1.Controls.Add(Me.ChkBoxD1)
        Me.UltraGroupBox1.Controls.Add(Me.CboTeam)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance36.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.SizeInPoints = 11.0!
        Appearance36.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance36
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(885, 184)
        Me.UltraGroupBox1.TabIndex = 77
        Me.UltraGroupBox1.Text = "LAPORAN PENJUALAN SALESMAN"
        '
        'ChkOperator
        '
        Me.ChkOperator.AutoSize = True
        Me.ChkOperator.BackColor = System.Drawing.Color.Transparent
        Me.ChkOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOperator.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkOperator.Location = New System.Drawing.Point(420, 159)
        Me.ChkOperator.Name = "ChkOperator"
        Me.ChkOperator.Size = New System.Drawing.Size(75, 17)
        Me.ChkOperator.TabIndex = 153
        Me.ChkOperator.Text = "Operator"
        Me.ChkOperator.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RBtnSales)
        Me.GroupBox1.Controls.Add(Me.RBtnTeam)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(412, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(157, 65)
        Me.GroupBox1.TabIndex = 152
        Me.GroupBox1.TabStop = False
        '
        'RBtnSales
        '
        Me.RBtnSales.AutoSize = True
        Me.RBtnSales.BackColor = System.Drawing.Color.Transparent
        Me.RBtnSales.Checked = True
        Me.RBtnSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnSales.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnSales.Location = New System.Drawing.Point(90, 14)
        Me.RBtnSales.Name = "RBtnSales"
        Me.RBtnSales.Size = New System.Drawing.Size(56, 17)
        Me.RBtnSales.TabIndex = 150
        Me.RBtnSales.TabStop = True
        Me.RBtnSales.Text = "Sales"
        Me.RBtnSales.UseVisualStyleBackColor = False
        '
        'RBtnTeam
        '
        Me.RBtnTeam.AutoSize = True
        Me.RBtnTeam.BackColor = System.Drawing.Color.Transparent
        Me.RBtnTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnTeam.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnTeam.Location = New System.Drawing.Point(90, 36)
        Me.RBtnTeam.Name = "RBtnTeam"
        Me.RBtnTeam.Size = New System.Drawing.Size(56, 17)
        Me.RBtnTeam.TabIndex = 149
        Me.RBtnTeam.Text = "Team"
        Me.RBtnTeam.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Jenis Filter :"
        '
        'CboSales
        '
        Appearance1.BackColor = System.Drawing.Color.Honeydew
        Me.CboSales.Appearance = Appearance1
        Me.CboSales.CheckedListSettings.CheckStateMember = ""
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSales.DisplayLayout.Appearance = Appearance2
        Me.CboSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.CboSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.CboSales.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSales.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSales.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.CboSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSales.DisplayLayout.Override.CellAppearance = Appearance20
        Me.CboSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboSales.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.CboSales.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.CboSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.CboSales.DisplayLayout.Override.RowAppearance = Appearance23
        Me.CboSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.CboSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSales.Location = New System.Drawing.Point(664, 91)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboSales.Size = New System.Drawing.Size(191, 22)
        Me.CboSales.TabIndex = 117
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(576, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Nama Sales :"
        '
        'TBoxInvA
        '
        Me.TBoxInvA.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvA.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvA.Location = New System.Drawing.Point(112, 66)
        Me.TBoxInvA.Mask = ">9999999999"
        Me.TBoxInvA.Name = "TBoxInvA"
        Me.TBoxInvA.Size = New System.Drawing.Size(191, 20)
        Me.TBoxInvA.TabIndex = 143
        '
        'TBoxInvB
        '
        Me.TBoxInvB.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvB.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvB.Location = New System.Drawing.Point(378, 66)
        Me.TBoxInvB.Mask = ">9999999999"
        Me.TBoxInvB.Name = "TBoxInvB"
        Me.TBoxInvB.Size = New System.Drawing.Size(191, 20)
        Me.TBoxInvB.TabIndex = 144
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(25, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "No. Invoice :"
        '
        'CboTampilan
        '
        Me.CboTampilan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTampilan.FormattingEnabled = True
        Me.CboTampilan.Items.AddRange(New Object() {"GLOBAL", "DETAIL"})
        Me.CboTampilan.Location = New System.Drawing.Point(664, 39)
        Me.CboTampilan.Name = "CboTampilan"
        Me.CboTampilan.Size = New System.Drawing.Size(192, 21)
        Me.CboTampilan.TabIndex = 130
        Me.TTips.SetToolTip(Me.CboTampilan, "Menampilkan Laporan Dalam Format Global Atau Detail")
        '
        'DTpTglA
        '
        Me.DTpTglA.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglA.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglA.Location = New System.Drawing.Point(112, 38)
        Me.DTpTglA.Name = "DTpTglA"
        Me.DTpTglA.Size = New System.Drawing.Size(191, 22)
        Me.DTpTglA.TabIndex = 141
        Me.TTips.SetToolTip(Me.DTpTglA, "Dari tanggal")
        '
        'Lbltglke
        '
        Me.Lbltglke.AutoSize = True
        Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
        Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltglke.ForeColor = System.Drawing.Color.BlueViolet
        Me.Lbltglke.Location = New System.Drawing.Point(342, 43)
        Me.Lbltglke.Name = "Lbltglke"
        Me.Lbltglke.Size = New System.Drawing.Size(30, 13)
        Me.Lbltglke.TabIndex = 137
        Me.Lbltglke.Text = "Ke :"
        '
        'ChkBoxCntr
        '
        Me.ChkBoxCntr.AutoSize = True
        Me.ChkBoxCntr.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxCntr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxCntr.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkBoxCntr.Location = New System.Drawing.Point(268, 94)
        Me.ChkBoxCntr.Name = "ChkBoxCntr"
        Me.ChkBoxCntr.Size = New System.Drawing.Size(70, 17)
        Me.ChkBoxCntr.TabIndex = 148
        Me.ChkBoxCntr.Text = "Counter"
        Me.ChkBoxCntr.UseVisualStyleBackColor = False
        '
        'Lbltgldr
        '
        Me.Lbltgldr.AutoSize = True
        Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
        Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltgldr.ForeColor = System.Drawing.Color.BlueViolet
        Me.Lbltgldr.Location = New System.Drawing.Point(18, 43)
        Me.Lbltgldr.Name = "Lbltgldr"
        Me.Lbltgldr.Size = New System.Drawing.Size(88, 13)
        Me.Lbltgldr.TabIndex = 138
        Me.Lbltgldr.Text = "Tanggal Dari :"
        '
        'ChkMeminjamkan
        '
        Me.ChkMeminjamkan.AutoSize = True
        Me.ChkMeminjamkan.BackColor = System.Drawing.Color.Transparent
        Me.ChkMeminjamkan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMeminjamkan.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkMeminjamkan.Location = New System.Drawing.Point(154, 116)
        Me.ChkMeminjamkan.Name = "ChkMeminjamkan"
        Me.ChkMeminjamkan.Size = New System.Drawing.Size(102, 17)
        Me.ChkMeminjamkan.TabIndex = 147
        Me.ChkMeminjamkan.Text = "Meminjamkan"
        Me.ChkMeminjamkan.UseVisualStyleBackColor = False
        '
        'ChkCabang
        '
        Me.ChkCabang.AutoSize = True
        Me.ChkCabang.BackColor = System.Drawing.Color.Transparent
        Me.ChkCabang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCabang.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkCabang.Location = New System.Drawing.Point(268, 138)
        Me.ChkCabang.Name = "ChkCabang"
        Me.ChkCabang.Size = New System.Drawing.Size(69, 17)
        Me.ChkCabang.TabIndex = 147
        Me.ChkCabang.Text = "Cabang"
        Me.ChkCabang.UseVisualStyleBackColor = False
        '
        'ChkMenitipkan
        '
        Me.ChkMenitipkan.AutoSize = True
        Me.ChkMenitipkan.BackColor = System.Drawing.Color.Transparent
        Me.ChkMenitipkan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMenitipkan.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkMenitipkan.Location = New System.Drawing.Point(268, 116)
        Me.ChkMenitipkan.Name = "ChkMenitipkan"
        Me.ChkMenitipkan.Size = New System.Drawing.Size(88, 17)
        Me.ChkMenitipkan.TabIndex = 147
        Me.ChkMenitipkan.Text = "Menitipkan"
        Me.ChkMenitipkan.UseVisualStyleBackColor = False
        '
        'CBPP
        '
        Me.CBPP.AutoSize = True
        Me.CBPP.BackColor = System.Drawing.Color.Transparent
        Me.CBPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBPP.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBPP.Location = New System.Drawing.Point(268, 160)
        Me.CBPP.Name = "CBPP"
        Me.CBPP.Size = New System.Drawing.Size(149, 17)
        Me.CBPP.TabIndex = 147
        Me.CBPP.Text = "Permintaan Penjualan"
        Me.CBPP.UseVisualStyleBackColor = False
        '
        'ChkBoxKgt
        '
        Me.ChkBoxKgt.AutoSize = True
        Me.ChkBoxKgt.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxKgt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxKgt.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkBoxKgt.Location = New System.Drawing.Point(154, 160)
        Me.ChkBoxKgt.Name = "ChkBoxKgt"
        Me.ChkBoxKgt.Size = New System.Drawing.Size(76, 17)
        Me.ChkBoxKgt.TabIndex = 147
        Me.ChkBoxKgt.Text = "Kegiatan"
        Me.ChkBoxKgt.UseVisualStyleBackColor = False
        '
        'DTpTglB
        '
        Me.DTpTglB.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglB.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglB.Location = New System.Drawing.Point(378, 38)
        Me.DTpTglB.Name = "DTpTglB"
        Me.DTpTglB.Size = New System.Drawing.Size(191, 22)
        Me.DTpTglB.TabIndex = 142
        Me.TTips.SetToolTip(Me.DTpTglB, "Sampai Tanggal")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(592, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 129
        Me.Label10.Text = "Tampilan :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(598, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Wilayah :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(576, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Nama Team :"
        Me.Label4.Visible = False
        '
        'CboWilayah
        '
        Appearance34.BackColor = System.Drawing.Color.Honeydew
        Me.CboWilayah.Appearance = Appearance34
        Me.CboWilayah.CheckedListSettings.CheckStateMember = ""
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboWilayah.DisplayLayout.Appearance = Appearance37
        Me.CboWilayah.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboWilayah.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.CboWilayah.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboWilayah.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.CboWilayah.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboWilayah.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.CboWilayah.DisplayLayout.MaxColScrollRegions = 1
        Me.CboWilayah.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboWilayah.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboWilayah.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.CboWilayah.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboWilayah.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.CboWilayah.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboWilayah.DisplayLayout.Override.CellAppearance = Appearance44
        Me.CboWilayah.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboWilayah.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.CboWilayah.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.CboWilayah.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.CboWilayah.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboWilayah.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.CboWilayah.DisplayLayout.Override.RowAppearance = Appearance47
        Me.CboWilayah.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboWilayah.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.CboWilayah.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboWilayah.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboWilayah.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboWilayah.Location = New System.Drawing.Point(664, 65)
        Me.CboWilayah.Name = "CboWilayah"
        Me.CboWilayah.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboWilayah.Size = New System.Drawing.Size(192, 22)
        Me.CboWilayah.TabIndex = 119
        '
        'ChkBoxEU
        '
        Me.ChkBoxEU.AutoSize = True
        Me.ChkBoxEU.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxEU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxEU.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkBoxEU.Location = New System.Drawing.Point(154, 138)
        Me.ChkBoxEU.Name = "ChkBoxEU"
        Me.ChkBoxEU.Size = New System.Drawing.Size(78, 17)
        Me.ChkBoxEU.TabIndex = 147
        Me.ChkBoxEU.Text = "End User"
        Me.ChkBoxEU.UseVisualStyleBackColor = False
        '
        'ChkBoxD1
        '
        Me.ChkBoxD1.AutoSize = True
        Me.ChkBoxD1.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxD1.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkBoxD1.Location = New System.Drawing.Point(154, 94)
        Me.ChkBoxD1.Name = "ChkBoxD1"
        Me.ChkBoxD1.Size = New System.Drawing.Size(89, 17)
        Me.ChkBoxD1.TabIndex = 146
        Me.ChkBoxD1.Text = "D1 / Grosir"
        Me.ChkBoxD1.UseVisualStyleBackColor = False
        '
        'CboTeam
        '
        Appearance25.BackColor = System.Drawing.Color.Honeydew
        Me.CboTeam.Appearance = Appearance25
        Me.CboTeam.CheckedListSettings.CheckStateMember = ""
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboTeam.DisplayLayout.Appearance = Appearance26
        Me.CboTeam.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTeam.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.CboTeam.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboTeam.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.CboTeam.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboTeam.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.CboTeam.DisplayLayout.MaxColScrollRegions = 1
        Me.CboTeam.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboTeam.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboTeam.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.CboTeam.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboTeam.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.CboTeam.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboTeam.DisplayLayout.Override.CellAppearance = Appearance33
        Me.CboTeam.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboTeam.DisplayLayout.Override.CellPadding = 0
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.CboTeam.DisplayLayout.Override.GroupByRowAppearance = Appearance6
        Appearance7.TextHAlignAsString = "Left"
        Me.CboTeam.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.CboTeam.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboTeam.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.CboTeam.DisplayLayout.Override.RowAppearance = Appearance8
        Me.CboTeam.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboTeam.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.CboTeam.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboTeam.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboTeam.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboTeam.Location = New System.Drawing.Point(664, 91)
        Me.CboTeam.Name = "CboTeam"
        Me.CboTeam.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboTeam.Size = New System.Drawing.Size(191, 22)
        Me.CboTeam.TabIndex = 118
        Me.CboTeam.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(22, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "Kategori Pelanggan :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(336, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "S/d :"
        '
        'Btnexit
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance35
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(757, 150)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 27)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance10
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(644, 150)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 27)
        Me.BtnPreview.TabIndex = 5
        Me.BtnPreview.Text = "Preview"
        '
        'Lblmin
        '
        Me.Lblmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblmin.BackColor = System.Drawing.Color.Transparent
        Me.Lblmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmin.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lblmin.Location = New System.Drawing.Point(860, 0)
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
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 185, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(885, 401)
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
        'FrmPjKgtPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(885, 401)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmPjKgtPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan Penjualan"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboWilayah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
