<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCheckSEV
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Data dari File Excell( pilihan diatas tidak mempengaruhi data ini)", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Indosat", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tanggal")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jam")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn1")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn2")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("denom")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jumlah")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("chk")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Level", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdnpos")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdnindosat")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pilih")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnCheck = New System.Windows.Forms.Button()
        Me.RTBox = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnExell = New System.Windows.Forms.Button()
        Me.GridHdr = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSSEV = New System.Data.DataSet()
        Me.DTIndosat = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.Dtlevel = New System.Data.DataTable()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBtnOp2 = New System.Windows.Forms.RadioButton()
        Me.RBtnOp1 = New System.Windows.Forms.RadioButton()
        Me.Grdlevel = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TTips = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CariNoRefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariKeMsisdnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariNamaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dtlevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grdlevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        Me.CMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(950, 301)
        '
        'UltraGroupBox1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.Orange
        Appearance3.BackGradientStyle = CType(12, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance3
        Me.UltraGroupBox1.Controls.Add(Me.BtnCheck)
        Me.UltraGroupBox1.Controls.Add(Me.RTBox)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.BtnExell)
        Me.UltraGroupBox1.Controls.Add(Me.GridHdr)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(950, 301)
        Me.UltraGroupBox1.TabIndex = 25
        '
        'BtnCheck
        '
        Me.BtnCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCheck.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnCheck.Location = New System.Drawing.Point(599, 263)
        Me.BtnCheck.Name = "BtnCheck"
        Me.BtnCheck.Size = New System.Drawing.Size(147, 33)
        Me.BtnCheck.TabIndex = 28
        Me.BtnCheck.Text = "Cross Chek with POS"
        Me.BtnCheck.UseVisualStyleBackColor = True
        '
        'RTBox
        '
        Me.RTBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTBox.Location = New System.Drawing.Point(600, 71)
        Me.RTBox.Name = "RTBox"
        Me.RTBox.Size = New System.Drawing.Size(347, 187)
        Me.RTBox.TabIndex = 27
        Me.RTBox.Text = ""
        UltraToolTipInfo2.ToolTipText = "Data dari File Excell( pilihan diatas tidak mempengaruhi data ini)"
        Me.TTips.SetUltraToolTip(Me.RTBox, UltraToolTipInfo2)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(755, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 52)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "NOTE :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. File harus Excel 2003" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Data" & _
            " harus di SHEET1 (tidak boleh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ganti nama sheet)"
        '
        'BtnExell
        '
        Me.BtnExell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExell.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnExell.Location = New System.Drawing.Point(600, 5)
        Me.BtnExell.Name = "BtnExell"
        Me.BtnExell.Size = New System.Drawing.Size(147, 33)
        Me.BtnExell.TabIndex = 25
        Me.BtnExell.Text = "Load From Excell"
        Me.BtnExell.UseVisualStyleBackColor = True
        '
        'GridHdr
        '
        Me.GridHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridHdr.ContextMenuStrip = Me.CMenu
        Me.GridHdr.DataMember = "Indosat"
        Me.GridHdr.DataSource = Me.DSSEV
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridHdr.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 43
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance7
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 74
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance8
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
        UltraGridColumn3.Width = 112
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance9
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.MaskInput = ""
        UltraGridColumn4.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
        UltraGridColumn4.Width = 54
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.Header.VisiblePosition = 5
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance10
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 51
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance11
        UltraGridColumn8.Header.VisiblePosition = 8
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.Width = 43
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance12
        UltraGridColumn9.Header.VisiblePosition = 9
        UltraGridColumn10.Header.VisiblePosition = 10
        UltraGridColumn10.Hidden = True
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance13
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridColumn11.Width = 140
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.GridHdr.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridHdr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.GridHdr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.GridHdr.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHdr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHdr.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHdr.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.GridHdr.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridHdr.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridHdr.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridHdr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHdr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHdr.DisplayLayout.Override.CellAppearance = Appearance20
        Me.GridHdr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GridHdr.DisplayLayout.Override.CellPadding = 0
        Appearance21.FontData.BoldAsString = "True"
        Me.GridHdr.DisplayLayout.Override.EditCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.BlueViolet
        Appearance23.TextHAlignAsString = "Left"
        Me.GridHdr.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GridHdr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHdr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.GridHdr.DisplayLayout.Override.RowAppearance = Appearance4
        Me.GridHdr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHdr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.GridHdr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridHdr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridHdr.Location = New System.Drawing.Point(5, 5)
        Me.GridHdr.Name = "GridHdr"
        Me.GridHdr.Size = New System.Drawing.Size(586, 290)
        Me.GridHdr.TabIndex = 24
        '
        'DSSEV
        '
        Me.DSSEV.DataSetName = "DSSEV"
        Me.DSSEV.Tables.AddRange(New System.Data.DataTable() {Me.DTIndosat, Me.Dtlevel})
        '
        'DTIndosat
        '
        Me.DTIndosat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn3, Me.DataColumn15})
        Me.DTIndosat.TableName = "Indosat"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "No. Ref."
        Me.DataColumn2.ColumnName = "noref"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Tanggal"
        Me.DataColumn4.DataType = GetType(Date)
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Jam"
        Me.DataColumn5.ColumnName = "Jam"
        Me.DataColumn5.DataType = GetType(Date)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Dari MSISDN "
        Me.DataColumn6.ColumnName = "msisdn1"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Ke MSISDN "
        Me.DataColumn7.ColumnName = "msisdn2"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Nom"
        Me.DataColumn8.ColumnName = "denom"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Jenis"
        Me.DataColumn9.ColumnName = "Jenis"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "jumlah"
        Me.DataColumn10.DataType = GetType(Integer)
        Me.DataColumn10.DefaultValue = 0
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Chk"
        Me.DataColumn3.ColumnName = "chk"
        Me.DataColumn3.DataType = GetType(Short)
        Me.DataColumn3.DefaultValue = CType(0, Short)
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Nama "
        Me.DataColumn15.ColumnName = "Nama"
        '
        'Dtlevel
        '
        Me.Dtlevel.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.Dtlevel.TableName = "Level"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "MSISDN POS"
        Me.DataColumn11.ColumnName = "msisdnpos"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "MSISDN OPERATOR"
        Me.DataColumn12.ColumnName = "msisdnindosat"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Nama"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Pilih"
        Me.DataColumn14.DataType = GetType(Short)
        Me.DataColumn14.DefaultValue = CType(1, Short)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CRptV)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(950, 301)
        '
        'CRptV
        '
        Me.CRptV.ActiveViewIndex = -1
        Me.CRptV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRptV.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRptV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRptV.Location = New System.Drawing.Point(0, 0)
        Me.CRptV.Name = "CRptV"
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(950, 301)
        Me.CRptV.TabIndex = 82
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.Orange
        Appearance6.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance6
        Me.Gbox1.Controls.Add(Me.GroupBox1)
        Me.Gbox1.Controls.Add(Me.Grdlevel)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.BtnExit)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.Label10)
        Appearance25.BackColor = System.Drawing.Color.Orange
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance25
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(2, 11)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(953, 120)
        Me.Gbox1.TabIndex = 3
        Me.Gbox1.Text = " "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RBtnOp2)
        Me.GroupBox1.Controls.Add(Me.RBtnOp1)
        Me.GroupBox1.Location = New System.Drawing.Point(649, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 47)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'RBtnOp2
        '
        Me.RBtnOp2.AutoSize = True
        Me.RBtnOp2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnOp2.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtnOp2.Location = New System.Drawing.Point(98, 19)
        Me.RBtnOp2.Name = "RBtnOp2"
        Me.RBtnOp2.Size = New System.Drawing.Size(38, 17)
        Me.RBtnOp2.TabIndex = 60
        Me.RBtnOp2.Text = "XL"
        Me.RBtnOp2.UseVisualStyleBackColor = False
        '
        'RBtnOp1
        '
        Me.RBtnOp1.AutoSize = True
        Me.RBtnOp1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnOp1.Checked = True
        Me.RBtnOp1.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtnOp1.Location = New System.Drawing.Point(16, 19)
        Me.RBtnOp1.Name = "RBtnOp1"
        Me.RBtnOp1.Size = New System.Drawing.Size(60, 17)
        Me.RBtnOp1.TabIndex = 59
        Me.RBtnOp1.TabStop = True
        Me.RBtnOp1.Text = "Indosat"
        Me.RBtnOp1.UseVisualStyleBackColor = False
        '
        'Grdlevel
        '
        Me.Grdlevel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grdlevel.DataMember = "Level"
        Me.Grdlevel.DataSource = Me.DSSEV
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Grdlevel.DisplayLayout.Appearance = Appearance26
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance27
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.Width = 132
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance28
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn14.Header.Appearance = Appearance29
        UltraGridColumn14.Header.VisiblePosition = 3
        UltraGridColumn14.Width = 189
        UltraGridColumn15.Header.VisiblePosition = 0
        UltraGridColumn15.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn15.Width = 51
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15})
        Me.Grdlevel.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grdlevel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grdlevel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.Grdlevel.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grdlevel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.Grdlevel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Grdlevel.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.Grdlevel.DisplayLayout.MaxColScrollRegions = 1
        Me.Grdlevel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grdlevel.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.ForeColor = System.Drawing.Color.BlueViolet
        Me.Grdlevel.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.Grdlevel.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grdlevel.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grdlevel.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grdlevel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grdlevel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.Grdlevel.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Grdlevel.DisplayLayout.Override.CellAppearance = Appearance36
        Me.Grdlevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grdlevel.DisplayLayout.Override.CellPadding = 0
        Appearance37.FontData.BoldAsString = "True"
        Me.Grdlevel.DisplayLayout.Override.EditCellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.Grdlevel.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.BlueViolet
        Appearance39.TextHAlignAsString = "Left"
        Me.Grdlevel.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.Grdlevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grdlevel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.Grdlevel.DisplayLayout.Override.RowAppearance = Appearance40
        Me.Grdlevel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Grdlevel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.Grdlevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grdlevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Grdlevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grdlevel.Location = New System.Drawing.Point(79, 22)
        Me.Grdlevel.Name = "Grdlevel"
        Me.Grdlevel.Size = New System.Drawing.Size(551, 91)
        Me.Grdlevel.TabIndex = 58
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(310, 3)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 57
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(228, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Tanggal Trx "
        '
        'BtnExit
        '
        Me.BtnExit.BackgroundImage = Global.NorneMex.My.Resources.Resources.gbrexit
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.Location = New System.Drawing.Point(883, 34)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(57, 58)
        Me.BtnExit.TabIndex = 55
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(18, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Data SD "
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(80, 3)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(49, 17)
        Me.RBtn1.TabIndex = 13
        Me.RBtn1.Text = "TLD"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Checked = True
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(147, 3)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(42, 17)
        Me.RBtn2.TabIndex = 14
        Me.RBtn2.TabStop = True
        Me.RBtn2.Text = "SD"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(21, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Level :"
        '
        'TabCtrl
        '
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance60
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance59
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Location = New System.Drawing.Point(1, 134)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(954, 327)
        Me.TabCtrl.TabIndex = 52
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Check Pulsa Elektrik"
        UltraTab2.Key = "2"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Result"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(950, 301)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Exel files (*.xls)|*.xls"
        '
        'TTips
        '
        Me.TTips.ContainingControl = Me
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CariNoRefToolStripMenuItem, Me.CariKeMsisdnToolStripMenuItem, Me.CariNamaToolStripMenuItem})
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(153, 92)
        '
        'CariNoRefToolStripMenuItem
        '
        Me.CariNoRefToolStripMenuItem.Name = "CariNoRefToolStripMenuItem"
        Me.CariNoRefToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CariNoRefToolStripMenuItem.Text = "Cari No Ref"
        '
        'CariKeMsisdnToolStripMenuItem
        '
        Me.CariKeMsisdnToolStripMenuItem.Name = "CariKeMsisdnToolStripMenuItem"
        Me.CariKeMsisdnToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CariKeMsisdnToolStripMenuItem.Text = "Cari Ke Msisdn"
        '
        'CariNamaToolStripMenuItem
        '
        Me.CariNamaToolStripMenuItem.Name = "CariNamaToolStripMenuItem"
        Me.CariNamaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CariNamaToolStripMenuItem.Text = "Cari Nama"
        '
        'FrmCheckSEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(964, 462)
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.Gbox1)
        Me.Name = "FrmCheckSEV"
        Me.Text = "Check SEV PO dan Indosat"
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dtlevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grdlevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        Me.CMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TabCtrl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridHdr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DSSEV As System.Data.DataSet
    Friend WithEvents DTIndosat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents BtnExell As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RTBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnCheck As System.Windows.Forms.Button
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents TTips As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtlevel As System.Data.DataTable
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents Grdlevel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnOp2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnOp1 As System.Windows.Forms.RadioButton
    Friend WithEvents CMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CariNoRefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariKeMsisdnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CariNamaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
