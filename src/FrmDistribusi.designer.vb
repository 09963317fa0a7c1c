Partial Class FrmDistribusi
   Inherits System.Windows.Forms.Form

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
      Me.Dtp2 = New System.Windows.Forms.DateTimePicker()
      Me.Dtp1 = New System.Windows.Forms.DateTimePicker()
      Me.Lbltgldr = New System.Windows.Forms.Label()
      Me.Lbltglke = New System.Windows.Forms.Label()
      Me.CBoxLaporan = New System.Windows.Forms.ComboBox()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.RBtn2 = New System.Windows.Forms.RadioButton()
      Me.Rbtn1 = New System.Windows.Forms.RadioButton()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.CboBra = New Infragistics.Win.UltraWinGrid.UltraCombo()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
      Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
      Me.Lblmin = New System.Windows.Forms.Label()
      Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
      Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
      Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
      Me.BtnExport = New Infragistics.Win.Misc.UltraButton()
      Me.GrdCLuster = New Infragistics.Win.UltraWinGrid.UltraGrid()
      Me.GrdExcelExp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
      CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraGroupBox1.SuspendLayout()
      CType(Me.CboBra, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.GrdCLuster, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'UltraGroupBox1
      '
      Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
      Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
      Appearance2.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
      Me.UltraGroupBox1.Appearance = Appearance2
      Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
      Appearance13.TextHAlignAsString = "Center"
      Me.UltraGroupBox1.ContentAreaAppearance = Appearance13
      Me.UltraGroupBox1.Controls.Add(Me.BtnExport)
      Me.UltraGroupBox1.Controls.Add(Me.GrdCLuster)
      Me.UltraGroupBox1.Controls.Add(Me.Dtp2)
      Me.UltraGroupBox1.Controls.Add(Me.Dtp1)
      Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
      Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
      Me.UltraGroupBox1.Controls.Add(Me.CBoxLaporan)
      Me.UltraGroupBox1.Controls.Add(Me.Label3)
      Me.UltraGroupBox1.Controls.Add(Me.RBtn2)
      Me.UltraGroupBox1.Controls.Add(Me.Rbtn1)
      Me.UltraGroupBox1.Controls.Add(Me.Label2)
      Me.UltraGroupBox1.Controls.Add(Me.CboBra)
      Me.UltraGroupBox1.Controls.Add(Me.Label1)
      Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
      Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
      Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
      Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
      Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
      Appearance12.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
      Appearance12.FontData.BoldAsString = "True"
      Appearance12.FontData.SizeInPoints = 11.0!
      Appearance12.ForeColor = System.Drawing.SystemColors.InactiveBorder
      Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
      Appearance12.TextHAlignAsString = "Center"
      Appearance12.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
      Appearance12.TextVAlignAsString = "Middle"
      Me.UltraGroupBox1.HeaderAppearance = Appearance12
      Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
      Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
      Me.UltraGroupBox1.Location = New System.Drawing.Point(1, 3)
      Me.UltraGroupBox1.Name = "UltraGroupBox1"
      Me.UltraGroupBox1.Size = New System.Drawing.Size(799, 124)
      Me.UltraGroupBox1.TabIndex = 86
      Me.UltraGroupBox1.Text = "Distribusi SP dan Voucher Fisik"
      '
      'Dtp2
      '
      Me.Dtp2.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Dtp2.CustomFormat = "dd MMM yyyy"
      Me.Dtp2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Dtp2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.Dtp2.Location = New System.Drawing.Point(276, 96)
      Me.Dtp2.Name = "Dtp2"
      Me.Dtp2.Size = New System.Drawing.Size(104, 22)
      Me.Dtp2.TabIndex = 154
      Me.TTips.SetToolTip(Me.Dtp2, "Sampai Tanggal")
      '
      'Dtp1
      '
      Me.Dtp1.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Dtp1.CustomFormat = "dd MMM yyyy"
      Me.Dtp1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.Dtp1.Location = New System.Drawing.Point(120, 96)
      Me.Dtp1.Name = "Dtp1"
      Me.Dtp1.Size = New System.Drawing.Size(114, 22)
      Me.Dtp1.TabIndex = 153
      Me.TTips.SetToolTip(Me.Dtp1, "Dari tanggal")
      '
      'Lbltgldr
      '
      Me.Lbltgldr.AutoSize = True
      Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
      Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Lbltgldr.ForeColor = System.Drawing.Color.SlateBlue
      Me.Lbltgldr.Location = New System.Drawing.Point(27, 101)
      Me.Lbltgldr.Name = "Lbltgldr"
      Me.Lbltgldr.Size = New System.Drawing.Size(84, 13)
      Me.Lbltgldr.TabIndex = 152
      Me.Lbltgldr.Text = "Tanggal Dari "
      '
      'Lbltglke
      '
      Me.Lbltglke.AutoSize = True
      Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
      Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Lbltglke.ForeColor = System.Drawing.Color.SlateBlue
      Me.Lbltglke.Location = New System.Drawing.Point(240, 101)
      Me.Lbltglke.Name = "Lbltglke"
      Me.Lbltglke.Size = New System.Drawing.Size(26, 13)
      Me.Lbltglke.TabIndex = 151
      Me.Lbltglke.Text = "s/d"
      '
      'CBoxLaporan
      '
      Me.CBoxLaporan.FormattingEnabled = True
      Me.CBoxLaporan.Items.AddRange(New Object() {"Isat to Distributor", "Distributor to Sub Distributor", "Sub Distributor to Outlet"})
      Me.CBoxLaporan.Location = New System.Drawing.Point(118, 72)
      Me.CBoxLaporan.Name = "CBoxLaporan"
      Me.CBoxLaporan.Size = New System.Drawing.Size(281, 21)
      Me.CBoxLaporan.TabIndex = 114
      Me.CBoxLaporan.Text = "Isat to Distributor"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.BackColor = System.Drawing.Color.Transparent
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
      Me.Label3.Location = New System.Drawing.Point(20, 77)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(86, 13)
      Me.Label3.TabIndex = 113
      Me.Label3.Text = "Jenis Laporan"
      '
      'RBtn2
      '
      Me.RBtn2.AutoSize = True
      Me.RBtn2.BackColor = System.Drawing.Color.Transparent
      Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.RBtn2.ForeColor = System.Drawing.Color.Yellow
      Me.RBtn2.Location = New System.Drawing.Point(177, 53)
      Me.RBtn2.Name = "RBtn2"
      Me.RBtn2.Size = New System.Drawing.Size(102, 17)
      Me.RBtn2.TabIndex = 112
      Me.RBtn2.Text = "Voucher Fisik"
      Me.RBtn2.UseVisualStyleBackColor = False
      '
      'Rbtn1
      '
      Me.Rbtn1.AutoSize = True
      Me.Rbtn1.BackColor = System.Drawing.Color.Transparent
      Me.Rbtn1.Checked = True
      Me.Rbtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Rbtn1.ForeColor = System.Drawing.Color.Yellow
      Me.Rbtn1.Location = New System.Drawing.Point(118, 52)
      Me.Rbtn1.Name = "Rbtn1"
      Me.Rbtn1.Size = New System.Drawing.Size(41, 17)
      Me.Rbtn1.TabIndex = 111
      Me.Rbtn1.TabStop = True
      Me.Rbtn1.Text = "SP"
      Me.Rbtn1.UseVisualStyleBackColor = False
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.Color.Transparent
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
      Me.Label2.Location = New System.Drawing.Point(26, 53)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(88, 13)
      Me.Label2.TabIndex = 110
      Me.Label2.Text = "Jenis Barang :"
      '
      'CboBra
      '
      Appearance3.BackColor = System.Drawing.Color.Honeydew
      Me.CboBra.Appearance = Appearance3
      Me.CboBra.CheckedListSettings.CheckStateMember = ""
      Appearance4.BackColor = System.Drawing.SystemColors.Window
      Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.CboBra.DisplayLayout.Appearance = Appearance4
      Me.CboBra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.CboBra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance5.BorderColor = System.Drawing.SystemColors.Window
      Me.CboBra.DisplayLayout.GroupByBox.Appearance = Appearance5
      Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
      Me.CboBra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
      Me.CboBra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance7.BackColor2 = System.Drawing.SystemColors.Control
      Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
      Me.CboBra.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
      Me.CboBra.DisplayLayout.MaxColScrollRegions = 1
      Me.CboBra.DisplayLayout.MaxRowScrollRegions = 1
      Appearance8.BackColor = System.Drawing.SystemColors.Window
      Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
      Me.CboBra.DisplayLayout.Override.ActiveCellAppearance = Appearance8
      Appearance10.BackColor = System.Drawing.SystemColors.Highlight
      Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.CboBra.DisplayLayout.Override.ActiveRowAppearance = Appearance10
      Me.CboBra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.CboBra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      Appearance11.BackColor = System.Drawing.SystemColors.Window
      Me.CboBra.DisplayLayout.Override.CardAreaAppearance = Appearance11
      Appearance9.BorderColor = System.Drawing.Color.Silver
      Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.CboBra.DisplayLayout.Override.CellAppearance = Appearance9
      Me.CboBra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.CboBra.DisplayLayout.Override.CellPadding = 0
      Appearance18.BackColor = System.Drawing.SystemColors.Control
      Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance18.BorderColor = System.Drawing.SystemColors.Window
      Me.CboBra.DisplayLayout.Override.GroupByRowAppearance = Appearance18
      Appearance22.TextHAlignAsString = "Left"
      Me.CboBra.DisplayLayout.Override.HeaderAppearance = Appearance22
      Me.CboBra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.CboBra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      Appearance14.BackColor = System.Drawing.SystemColors.Window
      Appearance14.BorderColor = System.Drawing.Color.Silver
      Me.CboBra.DisplayLayout.Override.RowAppearance = Appearance14
      Me.CboBra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
      Me.CboBra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
      Me.CboBra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.CboBra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.CboBra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      Me.CboBra.Location = New System.Drawing.Point(118, 28)
      Me.CboBra.Name = "CboBra"
      Me.CboBra.PreferredDropDownSize = New System.Drawing.Size(0, 0)
      Me.CboBra.Size = New System.Drawing.Size(281, 22)
      Me.CboBra.TabIndex = 109
      Me.CboBra.Visible = False
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Transparent
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
      Me.Label1.Location = New System.Drawing.Point(56, 32)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(50, 13)
      Me.Label1.TabIndex = 108
      Me.Label1.Text = "Cabang"
      Me.Label1.Visible = False
      '
      'Btnexit
      '
      Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Btnexit.Appearance = Appearance16
      Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Btnexit.Location = New System.Drawing.Point(480, 76)
      Me.Btnexit.Name = "Btnexit"
      Me.Btnexit.Size = New System.Drawing.Size(98, 34)
      Me.Btnexit.TabIndex = 6
      Me.Btnexit.Text = "Exit"
      '
      'BtnPreview
      '
      Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.BtnPreview.Appearance = Appearance17
      Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BtnPreview.Location = New System.Drawing.Point(482, 37)
      Me.BtnPreview.Name = "BtnPreview"
      Me.BtnPreview.Size = New System.Drawing.Size(96, 33)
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
      Me.Lblmin.Location = New System.Drawing.Point(774, 0)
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
      Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 130, 0, 0)
      Me.CRptV.SelectionFormula = ""
      Me.CRptV.Size = New System.Drawing.Size(802, 401)
      Me.CRptV.TabIndex = 87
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
      'BtnExport
      '
      Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.BtnExport.Appearance = Appearance25
      Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BtnExport.Location = New System.Drawing.Point(697, 67)
      Me.BtnExport.Name = "BtnExport"
      Me.BtnExport.Size = New System.Drawing.Size(96, 47)
      Me.BtnExport.TabIndex = 156
      Me.BtnExport.Text = "Export To Excel"
      Me.BtnExport.Visible = False
      '
      'GrdCLuster
      '
      Appearance27.BackColor = System.Drawing.SystemColors.Window
      Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
      Me.GrdCLuster.DisplayLayout.Appearance = Appearance27
      Me.GrdCLuster.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.GrdCLuster.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
      Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
      Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance28.BorderColor = System.Drawing.SystemColors.Window
      Me.GrdCLuster.DisplayLayout.GroupByBox.Appearance = Appearance28
      Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
      Me.GrdCLuster.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
      Me.GrdCLuster.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Appearance30.BackColor = System.Drawing.SystemColors.ControlLightLight
      Appearance30.BackColor2 = System.Drawing.SystemColors.Control
      Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
      Me.GrdCLuster.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
      Me.GrdCLuster.DisplayLayout.MaxColScrollRegions = 1
      Me.GrdCLuster.DisplayLayout.MaxRowScrollRegions = 1
      Appearance1.BackColor = System.Drawing.SystemColors.Window
      Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.GrdCLuster.DisplayLayout.Override.ActiveCellAppearance = Appearance1
      Appearance21.BackColor = System.Drawing.SystemColors.Highlight
      Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
      Me.GrdCLuster.DisplayLayout.Override.ActiveRowAppearance = Appearance21
      Me.GrdCLuster.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
      Me.GrdCLuster.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
      Appearance24.BackColor = System.Drawing.SystemColors.Window
      Me.GrdCLuster.DisplayLayout.Override.CardAreaAppearance = Appearance24
      Appearance23.BorderColor = System.Drawing.Color.Silver
      Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
      Me.GrdCLuster.DisplayLayout.Override.CellAppearance = Appearance23
      Me.GrdCLuster.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Me.GrdCLuster.DisplayLayout.Override.CellPadding = 0
      Appearance26.BackColor = System.Drawing.SystemColors.Control
      Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
      Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance26.BorderColor = System.Drawing.SystemColors.Window
      Me.GrdCLuster.DisplayLayout.Override.GroupByRowAppearance = Appearance26
      Appearance31.TextHAlignAsString = "Left"
      Me.GrdCLuster.DisplayLayout.Override.HeaderAppearance = Appearance31
      Me.GrdCLuster.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Me.GrdCLuster.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
      Appearance20.BackColor = System.Drawing.SystemColors.Window
      Appearance20.BorderColor = System.Drawing.Color.Silver
      Me.GrdCLuster.DisplayLayout.Override.RowAppearance = Appearance20
      Me.GrdCLuster.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
      Me.GrdCLuster.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
      Me.GrdCLuster.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.GrdCLuster.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.GrdCLuster.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
      Me.GrdCLuster.Location = New System.Drawing.Point(716, 28)
      Me.GrdCLuster.Name = "GrdCLuster"
      Me.GrdCLuster.Size = New System.Drawing.Size(73, 28)
      Me.GrdCLuster.TabIndex = 155
      Me.GrdCLuster.Text = "UltraGrid1"
      Me.GrdCLuster.Visible = False
      '
      'FrmDistribusi
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Orange
      Me.ClientSize = New System.Drawing.Size(802, 401)
      Me.Controls.Add(Me.UltraGroupBox1)
      Me.Controls.Add(Me.CRptV)
      Me.Name = "FrmDistribusi"
      Me.ShowIcon = False
      Me.Text = "Distribusi SP dan Voucher Fisik"
      CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraGroupBox1.ResumeLayout(False)
      Me.UltraGroupBox1.PerformLayout()
      CType(Me.CboBra, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.GrdCLuster, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
