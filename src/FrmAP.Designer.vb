<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAP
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        TTips = New System.Windows.Forms.ToolTip(Me.components)
        UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RbtnJenis2 = New System.Windows.Forms.RadioButton()
        Me.RbtnJenis1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboBra1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboBra = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPTgl2 = New System.Windows.Forms.DateTimePicker()
        Me.DTPTgl1 = New System.Windows.Forms.DateTimePicker()
        Me.LblLKNo = New System.Windows.Forms.Label()
        Me.LblLKNo1 = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.CboBra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox1.Appearance = Appearance47
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Appearance9.TextHAlignAsString = "Center"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance9
        Me.UltraGroupBox1.Controls.Add(Me.RbtnJenis2)
        Me.UltraGroupBox1.Controls.Add(Me.RbtnJenis1)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.CboBra1)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.CboBra)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.DTPTgl2)
        Me.UltraGroupBox1.Controls.Add(Me.DTPTgl1)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKNo)
        Me.UltraGroupBox1.Controls.Add(Me.LblLKNo1)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 11.0!
        Appearance10.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.Character
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraGroupBox1.HeaderAppearance = Appearance10
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(787, 100)
        Me.UltraGroupBox1.TabIndex = 89
        Me.UltraGroupBox1.Text = " "
        '
        'RbtnJenis2
        '
        Me.RbtnJenis2.AutoSize = True
        Me.RbtnJenis2.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJenis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJenis2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJenis2.Location = New System.Drawing.Point(476, 3)
        Me.RbtnJenis2.Name = "RbtnJenis2"
        Me.RbtnJenis2.Size = New System.Drawing.Size(68, 17)
        Me.RbtnJenis2.TabIndex = 172
        Me.RbtnJenis2.Text = "Cabang"
        Me.RbtnJenis2.UseVisualStyleBackColor = False
        '
        'RbtnJenis1
        '
        Me.RbtnJenis1.AutoSize = True
        Me.RbtnJenis1.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJenis1.Checked = True
        Me.RbtnJenis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJenis1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJenis1.Location = New System.Drawing.Point(352, 3)
        Me.RbtnJenis1.Name = "RbtnJenis1"
        Me.RbtnJenis1.Size = New System.Drawing.Size(95, 17)
        Me.RbtnJenis1.TabIndex = 171
        Me.RbtnJenis1.TabStop = True
        Me.RbtnJenis1.Text = "Non Cabang"
        Me.RbtnJenis1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(242, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "Jenis Supplier :"
        '
        'CboBra1
        '
        Appearance51.BackColor = System.Drawing.Color.Honeydew
        Me.CboBra1.Appearance = Appearance51
        Me.CboBra1.CheckedListSettings.CheckStateMember = ""
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboBra1.DisplayLayout.Appearance = Appearance61
        Me.CboBra1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBra1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra1.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.CboBra1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra1.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.CboBra1.DisplayLayout.MaxColScrollRegions = 1
        Me.CboBra1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboBra1.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.SystemColors.Highlight
        Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboBra1.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.CboBra1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboBra1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Me.CboBra1.DisplayLayout.Override.CardAreaAppearance = Appearance60
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboBra1.DisplayLayout.Override.CellAppearance = Appearance3
        Me.CboBra1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboBra1.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra1.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance5.TextHAlignAsString = "Left"
        Me.CboBra1.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.CboBra1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboBra1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboBra1.DisplayLayout.Override.RowAppearance = Appearance6
        Me.CboBra1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboBra1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.CboBra1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboBra1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboBra1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboBra1.Location = New System.Drawing.Point(61, 71)
        Me.CboBra1.Name = "CboBra1"
        Me.CboBra1.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboBra1.Size = New System.Drawing.Size(267, 22)
        Me.CboBra1.TabIndex = 169
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(59, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 13)
        Me.Label4.TabIndex = 168
        Me.Label4.Text = "Khusus Hutang Dagang Cabang "
        '
        'CboBra
        '
        Appearance58.BackColor = System.Drawing.Color.Honeydew
        Me.CboBra.Appearance = Appearance58
        Me.CboBra.CheckedListSettings.CheckStateMember = ""
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboBra.DisplayLayout.Appearance = Appearance8
        Me.CboBra.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBra.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
        Me.CboBra.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboBra.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.CboBra.DisplayLayout.MaxColScrollRegions = 1
        Me.CboBra.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboBra.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboBra.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.CboBra.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboBra.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboBra.DisplayLayout.Override.CellAppearance = Appearance17
        Me.CboBra.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboBra.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.CboBra.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance59.TextHAlignAsString = "Left"
        Me.CboBra.DisplayLayout.Override.HeaderAppearance = Appearance59
        Me.CboBra.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboBra.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.CboBra.DisplayLayout.Override.RowAppearance = Appearance63
        Me.CboBra.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboBra.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.CboBra.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboBra.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboBra.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboBra.Location = New System.Drawing.Point(414, 28)
        Me.CboBra.Name = "CboBra"
        Me.CboBra.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.CboBra.Size = New System.Drawing.Size(267, 22)
        Me.CboBra.TabIndex = 109
        Me.CboBra.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(357, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Cabang"
        Me.Label1.Visible = False
        '
        'DTPTgl2
        '
        Me.DTPTgl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.DTPTgl2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPTgl2.Location = New System.Drawing.Point(240, 30)
        Me.DTPTgl2.Name = "DTPTgl2"
        Me.DTPTgl2.Size = New System.Drawing.Size(95, 20)
        Me.DTPTgl2.TabIndex = 107
        '
        'DTPTgl1
        '
        Me.DTPTgl1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPTgl1.Location = New System.Drawing.Point(61, 28)
        Me.DTPTgl1.Name = "DTPTgl1"
        Me.DTPTgl1.Size = New System.Drawing.Size(101, 20)
        Me.DTPTgl1.TabIndex = 106
        '
        'LblLKNo
        '
        Me.LblLKNo.AutoSize = True
        Me.LblLKNo.BackColor = System.Drawing.Color.Transparent
        Me.LblLKNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKNo.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblLKNo.Location = New System.Drawing.Point(7, 32)
        Me.LblLKNo.Name = "LblLKNo"
        Me.LblLKNo.Size = New System.Drawing.Size(52, 13)
        Me.LblLKNo.TabIndex = 103
        Me.LblLKNo.Text = "Dari Tgl"
        '
        'LblLKNo1
        '
        Me.LblLKNo1.AutoSize = True
        Me.LblLKNo1.BackColor = System.Drawing.Color.Transparent
        Me.LblLKNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLKNo1.ForeColor = System.Drawing.Color.BlueViolet
        Me.LblLKNo1.Location = New System.Drawing.Point(183, 33)
        Me.LblLKNo1.Name = "LblLKNo1"
        Me.LblLKNo1.Size = New System.Drawing.Size(44, 13)
        Me.LblLKNo1.TabIndex = 87
        Me.LblLKNo1.Text = "s/d tgl"
        '
        'Btnexit
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance1
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(687, 65)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(96, 28)
        Me.Btnexit.TabIndex = 6
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance2
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(687, 30)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 29)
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
        Me.Lblmin.Location = New System.Drawing.Point(762, 0)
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
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 110, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(802, 401)
        Me.CRptV.TabIndex = 90
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
        '
        'FrmAP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(802, 401)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmAP"
        Me.Text = "LAPORAN HUTANG DAGANG"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CboBra1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboBra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboBra1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CboBra As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTgl1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblLKNo As System.Windows.Forms.Label
    Friend WithEvents LblLKNo1 As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents RbtnJenis2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnJenis1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
