Partial Class FrmPjSEVPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBoxNonServer = New System.Windows.Forms.CheckBox()
        Me.CBoxServer = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtnJns1 = New System.Windows.Forms.RadioButton()
        Me.RBtnJns2 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CBSDE1 = New System.Windows.Forms.CheckBox()
        Me.CBTLD = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtnSls2 = New System.Windows.Forms.RadioButton()
        Me.RbtnSls1 = New System.Windows.Forms.RadioButton()
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.RBSDeRekap = New System.Windows.Forms.RadioButton()
        Me.CBSDC1 = New System.Windows.Forms.CheckBox()
        Me.TBoxInvB = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxInvA = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.DTpTglB = New System.Windows.Forms.DateTimePicker()
        Me.DTpTglA = New System.Windows.Forms.DateTimePicker()
        Me.Lbltglke = New System.Windows.Forms.Label()
        Me.Lbltgldr = New System.Windows.Forms.Label()
        Me.CBEU = New System.Windows.Forms.CheckBox()
        Me.CBRSC = New System.Windows.Forms.CheckBox()
        Me.CBRSE = New System.Windows.Forms.CheckBox()
        Me.CBSDC = New System.Windows.Forms.CheckBox()
        Me.CBSDE = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RBTLD = New System.Windows.Forms.RadioButton()
        Me.RBRS = New System.Windows.Forms.RadioButton()
        Me.RBSD = New System.Windows.Forms.RadioButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CBoxOperator = New System.Windows.Forms.CheckBox()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.UltraGroupBox1.Appearance = Appearance1
        Appearance13.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance13
        Me.UltraGroupBox1.Controls.Add(Me.CBoxOperator)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxNonServer)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxServer)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.CBSDE1)
        Me.UltraGroupBox1.Controls.Add(Me.CBTLD)
        Me.UltraGroupBox1.Controls.Add(Me.GroupBox1)
        Me.UltraGroupBox1.Controls.Add(Me.RBSDeRekap)
        Me.UltraGroupBox1.Controls.Add(Me.CBSDC1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvB)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvA)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglB)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglA)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
        Me.UltraGroupBox1.Controls.Add(Me.CBEU)
        Me.UltraGroupBox1.Controls.Add(Me.CBRSC)
        Me.UltraGroupBox1.Controls.Add(Me.CBRSE)
        Me.UltraGroupBox1.Controls.Add(Me.CBSDC)
        Me.UltraGroupBox1.Controls.Add(Me.CBSDE)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.RBTLD)
        Me.UltraGroupBox1.Controls.Add(Me.RBRS)
        Me.UltraGroupBox1.Controls.Add(Me.RBSD)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassRight37
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.None
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance2
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(885, 135)
        Me.UltraGroupBox1.TabIndex = 77
        Me.UltraGroupBox1.Text = "LAPORAN PENJUALAN ELECTRIC"
        '
        'CBoxNonServer
        '
        Me.CBoxNonServer.AutoSize = True
        Me.CBoxNonServer.BackColor = System.Drawing.Color.Transparent
        Me.CBoxNonServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxNonServer.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBoxNonServer.Location = New System.Drawing.Point(182, 60)
        Me.CBoxNonServer.Name = "CBoxNonServer"
        Me.CBoxNonServer.Size = New System.Drawing.Size(90, 17)
        Me.CBoxNonServer.TabIndex = 174
        Me.CBoxNonServer.Text = "Non Server"
        Me.CBoxNonServer.UseVisualStyleBackColor = False
        Me.CBoxNonServer.Visible = False
        '
        'CBoxServer
        '
        Me.CBoxServer.AutoSize = True
        Me.CBoxServer.BackColor = System.Drawing.Color.Transparent
        Me.CBoxServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxServer.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBoxServer.Location = New System.Drawing.Point(271, 60)
        Me.CBoxServer.Name = "CBoxServer"
        Me.CBoxServer.Size = New System.Drawing.Size(63, 17)
        Me.CBoxServer.TabIndex = 173
        Me.CBoxServer.Text = "Server"
        Me.CBoxServer.UseVisualStyleBackColor = False
        Me.CBoxServer.Visible = False
        '
        'UltraGroupBox2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance3
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJns1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJns2)
        Me.UltraGroupBox2.Controls.Add(Me.Label17)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(507, -2)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(291, 26)
        Me.UltraGroupBox2.TabIndex = 172
        '
        'RBtnJns1
        '
        Me.RBtnJns1.AutoSize = True
        Me.RBtnJns1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJns1.Checked = True
        Me.RBtnJns1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnJns1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnJns1.Location = New System.Drawing.Point(70, 5)
        Me.RBtnJns1.Name = "RBtnJns1"
        Me.RBtnJns1.Size = New System.Drawing.Size(105, 17)
        Me.RBtnJns1.TabIndex = 10
        Me.RBtnJns1.TabStop = True
        Me.RBtnJns1.Text = "Electric Walet"
        Me.RBtnJns1.UseVisualStyleBackColor = False
        '
        'RBtnJns2
        '
        Me.RBtnJns2.AutoSize = True
        Me.RBtnJns2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnJns2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnJns2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnJns2.Location = New System.Drawing.Point(181, 5)
        Me.RBtnJns2.Name = "RBtnJns2"
        Me.RBtnJns2.Size = New System.Drawing.Size(95, 17)
        Me.RBtnJns2.TabIndex = 11
        Me.RBtnJns2.Text = "Electric Unit"
        Me.RBtnJns2.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(13, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Jenis :"
        '
        'CBSDE1
        '
        Me.CBSDE1.AutoSize = True
        Me.CBSDE1.BackColor = System.Drawing.Color.Transparent
        Me.CBSDE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSDE1.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBSDE1.Location = New System.Drawing.Point(278, 60)
        Me.CBSDE1.Name = "CBSDE1"
        Me.CBSDE1.Size = New System.Drawing.Size(50, 17)
        Me.CBSDE1.TabIndex = 155
        Me.CBSDE1.Text = "SDe"
        Me.CBSDE1.UseVisualStyleBackColor = False
        Me.CBSDE1.Visible = False
        '
        'CBTLD
        '
        Me.CBTLD.AutoSize = True
        Me.CBTLD.BackColor = System.Drawing.Color.Transparent
        Me.CBTLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTLD.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBTLD.Location = New System.Drawing.Point(222, 60)
        Me.CBTLD.Name = "CBTLD"
        Me.CBTLD.Size = New System.Drawing.Size(50, 17)
        Me.CBTLD.TabIndex = 154
        Me.CBTLD.Text = "TLD"
        Me.CBTLD.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RbtnSls2)
        Me.GroupBox1.Controls.Add(Me.RbtnSls1)
        Me.GroupBox1.Controls.Add(Me.CboSales)
        Me.GroupBox1.Location = New System.Drawing.Point(450, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 65)
        Me.GroupBox1.TabIndex = 153
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Jenis Sales"
        '
        'RbtnSls2
        '
        Me.RbtnSls2.AutoSize = True
        Me.RbtnSls2.BackColor = System.Drawing.Color.Transparent
        Me.RbtnSls2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnSls2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnSls2.Location = New System.Drawing.Point(41, 39)
        Me.RbtnSls2.Name = "RbtnSls2"
        Me.RbtnSls2.Size = New System.Drawing.Size(56, 17)
        Me.RbtnSls2.TabIndex = 152
        Me.RbtnSls2.Text = "Team"
        Me.RbtnSls2.UseVisualStyleBackColor = False
        '
        'RbtnSls1
        '
        Me.RbtnSls1.AutoSize = True
        Me.RbtnSls1.BackColor = System.Drawing.Color.Transparent
        Me.RbtnSls1.Checked = True
        Me.RbtnSls1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnSls1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnSls1.Location = New System.Drawing.Point(41, 14)
        Me.RbtnSls1.Name = "RbtnSls1"
        Me.RbtnSls1.Size = New System.Drawing.Size(56, 17)
        Me.RbtnSls1.TabIndex = 151
        Me.RbtnSls1.TabStop = True
        Me.RbtnSls1.Text = "Sales"
        Me.RbtnSls1.UseVisualStyleBackColor = False
        '
        'CboSales
        '
        Me.CboSales.AlwaysInEditMode = True
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Me.CboSales.Appearance = Appearance4
        Me.CboSales.CheckedListSettings.CheckStateMember = ""
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSales.DisplayLayout.Appearance = Appearance5
        Me.CboSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.CboSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.CboSales.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSales.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSales.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.CboSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSales.DisplayLayout.Override.CellAppearance = Appearance10
        Me.CboSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboSales.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance14.TextHAlignAsString = "Left"
        Me.CboSales.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.CboSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.CboSales.DisplayLayout.Override.RowAppearance = Appearance16
        Me.CboSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.CboSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSales.Location = New System.Drawing.Point(120, 22)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboSales.Size = New System.Drawing.Size(252, 22)
        Me.CboSales.TabIndex = 150
        '
        'RBSDeRekap
        '
        Me.RBSDeRekap.AutoSize = True
        Me.RBSDeRekap.BackColor = System.Drawing.Color.Transparent
        Me.RBSDeRekap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSDeRekap.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBSDeRekap.Location = New System.Drawing.Point(252, 33)
        Me.RBSDeRekap.Name = "RBSDeRekap"
        Me.RBSDeRekap.Size = New System.Drawing.Size(90, 17)
        Me.RBSDeRekap.TabIndex = 152
        Me.RBSDeRekap.Text = "SDe Rekap"
        Me.RBSDeRekap.UseVisualStyleBackColor = False
        '
        'CBSDC1
        '
        Me.CBSDC1.AutoSize = True
        Me.CBSDC1.BackColor = System.Drawing.Color.Transparent
        Me.CBSDC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSDC1.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBSDC1.Location = New System.Drawing.Point(222, 60)
        Me.CBSDC1.Name = "CBSDC1"
        Me.CBSDC1.Size = New System.Drawing.Size(50, 17)
        Me.CBSDC1.TabIndex = 149
        Me.CBSDC1.Text = "SDc"
        Me.CBSDC1.UseVisualStyleBackColor = False
        Me.CBSDC1.Visible = False
        '
        'TBoxInvB
        '
        Me.TBoxInvB.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvB.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvB.Location = New System.Drawing.Point(679, 50)
        Me.TBoxInvB.Mask = ">9999999999"
        Me.TBoxInvB.Name = "TBoxInvB"
        Me.TBoxInvB.Size = New System.Drawing.Size(119, 20)
        Me.TBoxInvB.TabIndex = 148
        '
        'TBoxInvA
        '
        Me.TBoxInvA.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvA.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvA.Location = New System.Drawing.Point(506, 50)
        Me.TBoxInvA.Mask = ">9999999999"
        Me.TBoxInvA.Name = "TBoxInvA"
        Me.TBoxInvA.Size = New System.Drawing.Size(125, 20)
        Me.TBoxInvA.TabIndex = 147
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(419, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "No. Invoice :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(637, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 145
        Me.Label5.Text = "S/d :"
        '
        'Btnexit
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance18
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(146, 94)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 27)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance19
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(35, 94)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 27)
        Me.BtnPreview.TabIndex = 5
        Me.BtnPreview.Text = "Preview"
        '
        'DTpTglB
        '
        Me.DTpTglB.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglB.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglB.Location = New System.Drawing.Point(679, 27)
        Me.DTpTglB.Name = "DTpTglB"
        Me.DTpTglB.Size = New System.Drawing.Size(119, 22)
        Me.DTpTglB.TabIndex = 132
        Me.TTips.SetToolTip(Me.DTpTglB, "Sampai Tanggal")
        '
        'DTpTglA
        '
        Me.DTpTglA.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglA.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglA.Location = New System.Drawing.Point(506, 27)
        Me.DTpTglA.Name = "DTpTglA"
        Me.DTpTglA.Size = New System.Drawing.Size(125, 22)
        Me.DTpTglA.TabIndex = 133
        Me.TTips.SetToolTip(Me.DTpTglA, "Dari tanggal")
        '
        'Lbltglke
        '
        Me.Lbltglke.AutoSize = True
        Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
        Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltglke.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltglke.Location = New System.Drawing.Point(643, 32)
        Me.Lbltglke.Name = "Lbltglke"
        Me.Lbltglke.Size = New System.Drawing.Size(30, 13)
        Me.Lbltglke.TabIndex = 130
        Me.Lbltglke.Text = "Ke :"
        '
        'Lbltgldr
        '
        Me.Lbltgldr.AutoSize = True
        Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
        Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltgldr.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltgldr.Location = New System.Drawing.Point(412, 32)
        Me.Lbltgldr.Name = "Lbltgldr"
        Me.Lbltgldr.Size = New System.Drawing.Size(88, 13)
        Me.Lbltgldr.TabIndex = 131
        Me.Lbltgldr.Text = "Tanggal Dari :"
        '
        'CBEU
        '
        Me.CBEU.AutoSize = True
        Me.CBEU.BackColor = System.Drawing.Color.Transparent
        Me.CBEU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEU.ForeColor = System.Drawing.Color.BlueViolet
        Me.CBEU.Location = New System.Drawing.Point(98, 60)
        Me.CBEU.Name = "CBEU"
        Me.CBEU.Size = New System.Drawing.Size(115, 17)
        Me.CBEU.TabIndex = 125
        Me.CBEU.Text = "End User ( EU )"
        Me.CBEU.UseVisualStyleBackColor = False
        Me.CBEU.Visible = False
        '
        'CBRSC
        '
        Me.CBRSC.AutoSize = True
        Me.CBRSC.BackColor = System.Drawing.Color.Transparent
        Me.CBRSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRSC.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBRSC.Location = New System.Drawing.Point(165, 60)
        Me.CBRSC.Name = "CBRSC"
        Me.CBRSC.Size = New System.Drawing.Size(50, 17)
        Me.CBRSC.TabIndex = 125
        Me.CBRSC.Text = "RSc"
        Me.CBRSC.UseVisualStyleBackColor = False
        Me.CBRSC.Visible = False
        '
        'CBRSE
        '
        Me.CBRSE.AutoSize = True
        Me.CBRSE.BackColor = System.Drawing.Color.Transparent
        Me.CBRSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRSE.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBRSE.Location = New System.Drawing.Point(98, 60)
        Me.CBRSE.Name = "CBRSE"
        Me.CBRSE.Size = New System.Drawing.Size(50, 17)
        Me.CBRSE.TabIndex = 125
        Me.CBRSE.Text = "RSe"
        Me.CBRSE.UseVisualStyleBackColor = False
        Me.CBRSE.Visible = False
        '
        'CBSDC
        '
        Me.CBSDC.AutoSize = True
        Me.CBSDC.BackColor = System.Drawing.Color.Transparent
        Me.CBSDC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSDC.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBSDC.Location = New System.Drawing.Point(165, 60)
        Me.CBSDC.Name = "CBSDC"
        Me.CBSDC.Size = New System.Drawing.Size(50, 17)
        Me.CBSDC.TabIndex = 124
        Me.CBSDC.Text = "SDc"
        Me.CBSDC.UseVisualStyleBackColor = False
        Me.CBSDC.Visible = False
        '
        'CBSDE
        '
        Me.CBSDE.AutoSize = True
        Me.CBSDE.BackColor = System.Drawing.Color.Transparent
        Me.CBSDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSDE.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBSDE.Location = New System.Drawing.Point(98, 60)
        Me.CBSDE.Name = "CBSDE"
        Me.CBSDE.Size = New System.Drawing.Size(50, 17)
        Me.CBSDE.TabIndex = 124
        Me.CBSDE.Text = "SDe"
        Me.CBSDE.UseVisualStyleBackColor = False
        Me.CBSDE.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(62, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Ke :"
        Me.Label3.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(26, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Dari :"
        '
        'RBTLD
        '
        Me.RBTLD.AutoSize = True
        Me.RBTLD.BackColor = System.Drawing.Color.Transparent
        Me.RBTLD.Checked = True
        Me.RBTLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTLD.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBTLD.Location = New System.Drawing.Point(70, 33)
        Me.RBTLD.Name = "RBTLD"
        Me.RBTLD.Size = New System.Drawing.Size(49, 17)
        Me.RBTLD.TabIndex = 122
        Me.RBTLD.TabStop = True
        Me.RBTLD.Text = "TLD"
        Me.RBTLD.UseVisualStyleBackColor = False
        '
        'RBRS
        '
        Me.RBRS.AutoSize = True
        Me.RBRS.BackColor = System.Drawing.Color.Transparent
        Me.RBRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRS.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBRS.Location = New System.Drawing.Point(195, 33)
        Me.RBRS.Name = "RBRS"
        Me.RBRS.Size = New System.Drawing.Size(49, 17)
        Me.RBRS.TabIndex = 120
        Me.RBRS.Text = "RSe"
        Me.RBRS.UseVisualStyleBackColor = False
        '
        'RBSD
        '
        Me.RBSD.AutoSize = True
        Me.RBSD.BackColor = System.Drawing.Color.Transparent
        Me.RBSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSD.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBSD.Location = New System.Drawing.Point(137, 33)
        Me.RBSD.Name = "RBSD"
        Me.RBSD.Size = New System.Drawing.Size(49, 17)
        Me.RBSD.TabIndex = 120
        Me.RBSD.Text = "SDe"
        Me.RBSD.UseVisualStyleBackColor = False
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
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 135, 0, 0)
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
        'CBoxOperator
        '
        Me.CBoxOperator.AutoSize = True
        Me.CBoxOperator.BackColor = System.Drawing.Color.Transparent
        Me.CBoxOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxOperator.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBoxOperator.Location = New System.Drawing.Point(336, 60)
        Me.CBoxOperator.Name = "CBoxOperator"
        Me.CBoxOperator.Size = New System.Drawing.Size(75, 17)
        Me.CBoxOperator.TabIndex = 175
        Me.CBoxOperator.Text = "Operator"
        Me.CBoxOperator.UseVisualStyleBackColor = False
        Me.CBoxOperator.Visible = False
        '
        'FrmPjSEVPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(885, 401)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmPjSEVPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan Penjualan"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
