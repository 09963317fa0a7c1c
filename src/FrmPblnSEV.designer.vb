<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPblnSEV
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBoxInvB = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxInvA = New System.Windows.Forms.MaskedTextBox()
        Me.DTpTglB = New System.Windows.Forms.DateTimePicker()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DTpTglA = New System.Windows.Forms.DateTimePicker()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RBtnJns1 = New System.Windows.Forms.RadioButton()
        Me.RBtnJns2 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CBRSE = New System.Windows.Forms.CheckBox()
        Me.CBTLD = New System.Windows.Forms.CheckBox()
        Me.CBSDE = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RBTLD = New System.Windows.Forms.RadioButton()
        Me.RBSD = New System.Windows.Forms.RadioButton()
        Me.CboPlg = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbltgldr = New System.Windows.Forms.Label()
        Me.Lbltglke = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.CboPlg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBoxInvB
        '
        Me.TBoxInvB.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvB.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvB.Location = New System.Drawing.Point(384, 63)
        Me.TBoxInvB.Mask = ">9999999999"
        Me.TBoxInvB.Name = "TBoxInvB"
        Me.TBoxInvB.Size = New System.Drawing.Size(195, 20)
        Me.TBoxInvB.TabIndex = 152
        '
        'TBoxInvA
        '
        Me.TBoxInvA.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxInvA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxInvA.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxInvA.Location = New System.Drawing.Point(116, 63)
        Me.TBoxInvA.Mask = ">9999999999"
        Me.TBoxInvA.Name = "TBoxInvA"
        Me.TBoxInvA.Size = New System.Drawing.Size(195, 20)
        Me.TBoxInvA.TabIndex = 151
        '
        'DTpTglB
        '
        Me.DTpTglB.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglB.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglB.Location = New System.Drawing.Point(384, 36)
        Me.DTpTglB.Name = "DTpTglB"
        Me.DTpTglB.Size = New System.Drawing.Size(195, 22)
        Me.DTpTglB.TabIndex = 150
        Me.TTips.SetToolTip(Me.DTpTglB, "Sampai Tanggal")
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'DTpTglA
        '
        Me.DTpTglA.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglA.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglA.Location = New System.Drawing.Point(116, 36)
        Me.DTpTglA.Name = "DTpTglA"
        Me.DTpTglA.Size = New System.Drawing.Size(195, 22)
        Me.DTpTglA.TabIndex = 149
        Me.TTips.SetToolTip(Me.DTpTglA, "Dari tanggal")
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.CBRSE)
        Me.UltraGroupBox1.Controls.Add(Me.CBTLD)
        Me.UltraGroupBox1.Controls.Add(Me.CBSDE)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.RBTLD)
        Me.UltraGroupBox1.Controls.Add(Me.RBSD)
        Me.UltraGroupBox1.Controls.Add(Me.CboPlg)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvB)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxInvA)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglB)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglA)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance3.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance3
        Me.UltraGroupBox1.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(925, 121)
        Me.UltraGroupBox1.TabIndex = 79
        Me.UltraGroupBox1.Text = "LAPORAN PEMBELIAN ELECTRIC"
        '
        'UltraGroupBox2
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance4
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJns1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnJns2)
        Me.UltraGroupBox2.Controls.Add(Me.Label17)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(518, -3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(295, 26)
        Me.UltraGroupBox2.TabIndex = 171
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
        'CBRSE
        '
        Me.CBRSE.AutoSize = True
        Me.CBRSE.BackColor = System.Drawing.Color.Transparent
        Me.CBRSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRSE.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBRSE.Location = New System.Drawing.Point(518, 89)
        Me.CBRSE.Name = "CBRSE"
        Me.CBRSE.Size = New System.Drawing.Size(51, 17)
        Me.CBRSE.TabIndex = 170
        Me.CBRSE.Text = "RSE"
        Me.CBRSE.UseVisualStyleBackColor = False
        Me.CBRSE.Visible = False
        '
        'CBTLD
        '
        Me.CBTLD.AutoSize = True
        Me.CBTLD.BackColor = System.Drawing.Color.Transparent
        Me.CBTLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTLD.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBTLD.Location = New System.Drawing.Point(384, 89)
        Me.CBTLD.Name = "CBTLD"
        Me.CBTLD.Size = New System.Drawing.Size(50, 17)
        Me.CBTLD.TabIndex = 167
        Me.CBTLD.Text = "TLD"
        Me.CBTLD.UseVisualStyleBackColor = False
        Me.CBTLD.Visible = False
        '
        'CBSDE
        '
        Me.CBSDE.AutoSize = True
        Me.CBSDE.BackColor = System.Drawing.Color.Transparent
        Me.CBSDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSDE.ForeColor = System.Drawing.Color.SlateBlue
        Me.CBSDE.Location = New System.Drawing.Point(451, 89)
        Me.CBSDE.Name = "CBSDE"
        Me.CBSDE.Size = New System.Drawing.Size(51, 17)
        Me.CBSDE.TabIndex = 166
        Me.CBSDE.Text = "SDE"
        Me.CBSDE.UseVisualStyleBackColor = False
        Me.CBSDE.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(348, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 165
        Me.Label3.Text = "Ke :"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(72, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "Dari :"
        '
        'RBTLD
        '
        Me.RBTLD.AutoSize = True
        Me.RBTLD.BackColor = System.Drawing.Color.Transparent
        Me.RBTLD.Checked = True
        Me.RBTLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTLD.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBTLD.Location = New System.Drawing.Point(116, 89)
        Me.RBTLD.Name = "RBTLD"
        Me.RBTLD.Size = New System.Drawing.Size(49, 17)
        Me.RBTLD.TabIndex = 164
        Me.RBTLD.TabStop = True
        Me.RBTLD.Text = "TLD"
        Me.RBTLD.UseVisualStyleBackColor = False
        '
        'RBSD
        '
        Me.RBSD.AutoSize = True
        Me.RBSD.BackColor = System.Drawing.Color.Transparent
        Me.RBSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSD.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBSD.Location = New System.Drawing.Point(176, 89)
        Me.RBSD.Name = "RBSD"
        Me.RBSD.Size = New System.Drawing.Size(42, 17)
        Me.RBSD.TabIndex = 162
        Me.RBSD.Text = "SD"
        Me.RBSD.UseVisualStyleBackColor = False
        '
        'CboPlg
        '
        Appearance5.BackColor = System.Drawing.Color.Honeydew
        Me.CboPlg.Appearance = Appearance5
        Me.CboPlg.CheckedListSettings.CheckStateMember = ""
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboPlg.DisplayLayout.Appearance = Appearance6
        Me.CboPlg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPlg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.GroupByBox.Appearance = Appearance7
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPlg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.CboPlg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.BackColor2 = System.Drawing.SystemColors.Control
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboPlg.DisplayLayout.GroupByBox.PromptAppearance = Appearance9
        Me.CboPlg.DisplayLayout.MaxColScrollRegions = 1
        Me.CboPlg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboPlg.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboPlg.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.CboPlg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboPlg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboPlg.DisplayLayout.Override.CellAppearance = Appearance13
        Me.CboPlg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboPlg.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.CboPlg.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance15.TextHAlignAsString = "Left"
        Me.CboPlg.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.CboPlg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboPlg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.CboPlg.DisplayLayout.Override.RowAppearance = Appearance16
        Me.CboPlg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboPlg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.CboPlg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboPlg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboPlg.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboPlg.Location = New System.Drawing.Point(707, 36)
        Me.CboPlg.Name = "CboPlg"
        Me.CboPlg.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboPlg.Size = New System.Drawing.Size(195, 22)
        Me.CboPlg.TabIndex = 160
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(34, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "No. Masuk :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(342, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "S/d :"
        '
        'Lbltgldr
        '
        Me.Lbltgldr.AutoSize = True
        Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
        Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltgldr.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltgldr.Location = New System.Drawing.Point(22, 41)
        Me.Lbltgldr.Name = "Lbltgldr"
        Me.Lbltgldr.Size = New System.Drawing.Size(88, 13)
        Me.Lbltgldr.TabIndex = 146
        Me.Lbltgldr.Text = "Tanggal Dari :"
        '
        'Lbltglke
        '
        Me.Lbltglke.AutoSize = True
        Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
        Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltglke.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltglke.Location = New System.Drawing.Point(348, 41)
        Me.Lbltglke.Name = "Lbltglke"
        Me.Lbltglke.Size = New System.Drawing.Size(30, 13)
        Me.Lbltglke.TabIndex = 145
        Me.Lbltglke.Text = "Ke :"
        '
        'Btnexit
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance18
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(804, 84)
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
        Me.BtnPreview.Location = New System.Drawing.Point(693, 84)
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
        Me.Lblmin.Location = New System.Drawing.Point(900, 0)
        Me.Lblmin.Name = "Lblmin"
        Me.Lblmin.Size = New System.Drawing.Size(16, 16)
        Me.Lblmin.TabIndex = 65
        Me.Lblmin.Text = "-"
        Me.Lblmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(588, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "Nama Supplier :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'CRptV
        '
        Me.CRptV.ActiveViewIndex = -1
        Me.CRptV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRptV.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRptV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRptV.Location = New System.Drawing.Point(0, 0)
        Me.CRptV.Name = "CRptV"
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 120, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(925, 371)
        Me.CRptV.TabIndex = 80
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
        '
        'FrmPblnSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(925, 371)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmPblnSEV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan Pembelian Electric"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CboPlg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBoxInvB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TBoxInvA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DTpTglB As System.Windows.Forms.DateTimePicker
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DTpTglA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CboPlg As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBRSE As System.Windows.Forms.CheckBox
    Friend WithEvents CBTLD As System.Windows.Forms.CheckBox
    Friend WithEvents CBSDE As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBTLD As System.Windows.Forms.RadioButton
    Friend WithEvents RBSD As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtnJns1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJns2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
