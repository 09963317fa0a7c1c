<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalesTeam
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
		Me.components = New System.ComponentModel.Container
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("History", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leader")
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
		Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
		Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
		Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
		Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
		Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
		Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Team", -1)
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kode")
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("leader")
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("tgl")
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ket")
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
		Me.CBoxSales = New System.Windows.Forms.ComboBox
		Me.DTPtgl = New System.Windows.Forms.DateTimePicker
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.TBoxRem = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.BtnTNew = New System.Windows.Forms.Button
		Me.TBoxNama = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
		Me.TreeUser = New Infragistics.Win.UltraWinTree.UltraTree
		Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.GrdHistory = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.DSHistory = New System.Data.DataSet
		Me.DTHistory = New System.Data.DataTable
		Me.DataColumn8 = New System.Data.DataColumn
		Me.DataColumn10 = New System.Data.DataColumn
		Me.DataColumn11 = New System.Data.DataColumn
		Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me.FrmSalesTeam_Fill_Panel = New System.Windows.Forms.Panel
		Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.GrdTeam = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.DSTeam = New System.Data.DataSet
		Me.DTTeam = New System.Data.DataTable
		Me.DataColumn1 = New System.Data.DataColumn
		Me.DataColumn2 = New System.Data.DataColumn
		Me.DataColumn3 = New System.Data.DataColumn
		Me.DataColumn4 = New System.Data.DataColumn
		Me.DataColumn7 = New System.Data.DataColumn
		Me.DataColumn5 = New System.Data.DataColumn
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.UltraTabPageControl1.SuspendLayout()
		CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Gbox1.SuspendLayout()
		Me.UltraTabPageControl2.SuspendLayout()
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox1.SuspendLayout()
		CType(Me.TreeUser, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl6.SuspendLayout()
		CType(Me.GrdHistory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DSHistory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DTHistory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FrmSalesTeam_Fill_Panel.SuspendLayout()
		CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabCtrl.SuspendLayout()
		CType(Me.GrdTeam, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DSTeam, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DTTeam, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
		Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
		Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
		Me.UltraTabPageControl1.Size = New System.Drawing.Size(754, 195)
		'
		'Gbox1
		'
		Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance1.BackColor2 = System.Drawing.Color.Orange
		Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
		Me.Gbox1.Appearance = Appearance1
		Me.Gbox1.Controls.Add(Me.CBoxSales)
		Me.Gbox1.Controls.Add(Me.DTPtgl)
		Me.Gbox1.Controls.Add(Me.Label5)
		Me.Gbox1.Controls.Add(Me.Label4)
		Me.Gbox1.Controls.Add(Me.TBoxRem)
		Me.Gbox1.Controls.Add(Me.Label12)
		Me.Gbox1.Controls.Add(Me.BtnTNew)
		Me.Gbox1.Controls.Add(Me.TBoxNama)
		Me.Gbox1.Controls.Add(Me.Label10)
		Appearance2.FontData.SizeInPoints = 10.0!
		Me.Gbox1.HeaderAppearance = Appearance2
		Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
		Me.Gbox1.Location = New System.Drawing.Point(3, 3)
		Me.Gbox1.Name = "Gbox1"
		Me.Gbox1.Size = New System.Drawing.Size(745, 189)
		Me.Gbox1.TabIndex = 6
		'
		'CBoxSales
		'
		Me.CBoxSales.BackColor = System.Drawing.Color.Honeydew
		Me.CBoxSales.FormattingEnabled = True
		Me.CBoxSales.Location = New System.Drawing.Point(120, 62)
		Me.CBoxSales.Name = "CBoxSales"
		Me.CBoxSales.Size = New System.Drawing.Size(352, 21)
		Me.CBoxSales.TabIndex = 89
		'
		'DTPtgl
		'
		Me.DTPtgl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPtgl.Location = New System.Drawing.Point(120, 11)
		Me.DTPtgl.Name = "DTPtgl"
		Me.DTPtgl.Size = New System.Drawing.Size(98, 20)
		Me.DTPtgl.TabIndex = 88
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
		Me.Label5.Location = New System.Drawing.Point(34, 13)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(78, 13)
		Me.Label5.TabIndex = 87
		Me.Label5.Text = "Tgl dibentuk"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
		Me.Label4.Location = New System.Drawing.Point(53, 89)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(56, 13)
		Me.Label4.TabIndex = 86
		Me.Label4.Text = "Remarks"
		'
		'TBoxRem
		'
		Me.TBoxRem.BackColor = System.Drawing.Color.Honeydew
		Me.TBoxRem.Location = New System.Drawing.Point(120, 87)
		Me.TBoxRem.Multiline = True
		Me.TBoxRem.Name = "TBoxRem"
		Me.TBoxRem.Size = New System.Drawing.Size(352, 72)
		Me.TBoxRem.TabIndex = 85
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
		Me.Label12.Location = New System.Drawing.Point(63, 65)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(46, 13)
		Me.Label12.TabIndex = 80
		Me.Label12.Text = "Leader"
		'
		'BtnTNew
		'
		Me.BtnTNew.Enabled = False
		Me.BtnTNew.ForeColor = System.Drawing.Color.BlueViolet
		Me.BtnTNew.Location = New System.Drawing.Point(224, 11)
		Me.BtnTNew.Name = "BtnTNew"
		Me.BtnTNew.Size = New System.Drawing.Size(112, 23)
		Me.BtnTNew.TabIndex = 76
		Me.BtnTNew.Text = "Tambah Team Baru"
		Me.BtnTNew.UseVisualStyleBackColor = True
		'
		'TBoxNama
		'
		Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
		Me.TBoxNama.Location = New System.Drawing.Point(120, 37)
		Me.TBoxNama.Name = "TBoxNama"
		Me.TBoxNama.Size = New System.Drawing.Size(352, 20)
		Me.TBoxNama.TabIndex = 22
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
		Me.Label10.Location = New System.Drawing.Point(36, 40)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(74, 13)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "Nama Team"
		'
		'UltraTabPageControl2
		'
		Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
		Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
		Me.UltraTabPageControl2.Size = New System.Drawing.Size(754, 195)
		'
		'UltraGroupBox1
		'
		Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance3.BackColor2 = System.Drawing.Color.Orange
		Appearance3.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
		Me.UltraGroupBox1.Appearance = Appearance3
		Me.UltraGroupBox1.Controls.Add(Me.TreeUser)
		Appearance4.FontData.SizeInPoints = 10.0!
		Me.UltraGroupBox1.HeaderAppearance = Appearance4
		Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
		Me.UltraGroupBox1.Location = New System.Drawing.Point(5, 3)
		Me.UltraGroupBox1.Name = "UltraGroupBox1"
		Me.UltraGroupBox1.Size = New System.Drawing.Size(745, 189)
		Me.UltraGroupBox1.TabIndex = 7
		'
		'TreeUser
		'
		Me.TreeUser.Location = New System.Drawing.Point(6, 8)
		Me.TreeUser.Name = "TreeUser"
		Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
		Override1.NodeStyle = CType(1, Infragistics.Win.UltraWinTree.NodeStyle)
		Me.TreeUser.Override = Override1
		Me.TreeUser.Size = New System.Drawing.Size(733, 176)
		Me.TreeUser.TabIndex = 41
		'
		'UltraTabPageControl6
		'
		Me.UltraTabPageControl6.Controls.Add(Me.GrdHistory)
		Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
		Me.UltraTabPageControl6.Size = New System.Drawing.Size(754, 195)
		'
		'GrdHistory
		'
		Me.GrdHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GrdHistory.DataSource = Me.DSHistory
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.GrdHistory.DisplayLayout.Appearance = Appearance5
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance6.TextHAlignAsString = "Center"
		UltraGridColumn1.Header.Appearance = Appearance6
		UltraGridColumn1.Header.VisiblePosition = 0
		UltraGridColumn1.Width = 54
		UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance7.TextHAlignAsString = "Center"
		UltraGridColumn2.Header.Appearance = Appearance7
		UltraGridColumn2.Header.VisiblePosition = 1
		UltraGridColumn2.Width = 79
		UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance8.TextHAlignAsString = "Center"
		UltraGridColumn3.Header.Appearance = Appearance8
		UltraGridColumn3.Header.VisiblePosition = 2
		UltraGridColumn3.Width = 206
		UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
		Me.GrdHistory.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.GrdHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.GrdHistory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance9.BorderColor = System.Drawing.SystemColors.Window
		Me.GrdHistory.DisplayLayout.GroupByBox.Appearance = Appearance9
		Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GrdHistory.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
		Me.GrdHistory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance11.BackColor2 = System.Drawing.SystemColors.Control
		Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GrdHistory.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
		Me.GrdHistory.DisplayLayout.MaxColScrollRegions = 1
		Me.GrdHistory.DisplayLayout.MaxRowScrollRegions = 1
		Appearance12.BackColor = System.Drawing.SystemColors.Window
		Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GrdHistory.DisplayLayout.Override.ActiveCellAppearance = Appearance12
		Appearance13.BackColor = System.Drawing.Color.White
		Appearance13.BackColor2 = System.Drawing.Color.LightSteelBlue
		Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance13.BorderColor = System.Drawing.Color.Blue
		Appearance13.BorderColor3DBase = System.Drawing.Color.Blue
		Appearance13.FontData.BoldAsString = "True"
		Appearance13.ForeColor = System.Drawing.Color.BlueViolet
		Me.GrdHistory.DisplayLayout.Override.ActiveRowAppearance = Appearance13
		Me.GrdHistory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.GrdHistory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance14.BackColor = System.Drawing.SystemColors.Window
		Me.GrdHistory.DisplayLayout.Override.CardAreaAppearance = Appearance14
		Appearance15.BackColor = System.Drawing.Color.White
		Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance15.BorderColor = System.Drawing.Color.Silver
		Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.GrdHistory.DisplayLayout.Override.CellAppearance = Appearance15
		Me.GrdHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.GrdHistory.DisplayLayout.Override.CellPadding = 0
		Appearance16.FontData.BoldAsString = "True"
		Me.GrdHistory.DisplayLayout.Override.EditCellAppearance = Appearance16
		Appearance17.BackColor = System.Drawing.SystemColors.Control
		Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance17.BorderColor = System.Drawing.SystemColors.Window
		Me.GrdHistory.DisplayLayout.Override.GroupByRowAppearance = Appearance17
		Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance18.FontData.BoldAsString = "True"
		Appearance18.ForeColor = System.Drawing.Color.BlueViolet
		Appearance18.TextHAlignAsString = "Left"
		Me.GrdHistory.DisplayLayout.Override.HeaderAppearance = Appearance18
		Me.GrdHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.GrdHistory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance19.BackColor = System.Drawing.SystemColors.Window
		Appearance19.BorderColor = System.Drawing.Color.Silver
		Me.GrdHistory.DisplayLayout.Override.RowAppearance = Appearance19
		Me.GrdHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
		Me.GrdHistory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
		Me.GrdHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.GrdHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.GrdHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrdHistory.Location = New System.Drawing.Point(3, 2)
		Me.GrdHistory.Name = "GrdHistory"
		Me.GrdHistory.Size = New System.Drawing.Size(749, 191)
		Me.GrdHistory.TabIndex = 16
		'
		'DSHistory
		'
		Me.DSHistory.DataSetName = "DSHistory"
		Me.DSHistory.Tables.AddRange(New System.Data.DataTable() {Me.DTHistory})
		'
		'DTHistory
		'
		Me.DTHistory.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn10, Me.DataColumn11})
		Me.DTHistory.TableName = "History"
		'
		'DataColumn8
		'
		Me.DataColumn8.Caption = "No"
		Me.DataColumn8.ColumnName = "no"
		'
		'DataColumn10
		'
		Me.DataColumn10.Caption = "Tanggal"
		Me.DataColumn10.ColumnName = "tgl"
		Me.DataColumn10.DataType = GetType(Date)
		'
		'DataColumn11
		'
		Me.DataColumn11.ColumnName = "Leader"
		'
		'TBarM
		'
		Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.TBarM.Appearance = Appearance21
		Me.TBarM.DesignerFlags = 0
		Me.TBarM.DockWithinContainer = Me
		Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
		Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
		Me.TBarM.LockToolbars = True
		Me.TBarM.MdiMergeable = False
		Me.TBarM.ShowFullMenusDelay = 500
		Me.TBarM.ShowQuickCustomizeButton = False
		Me.TBarM.ShowShortcutsInToolTips = True
		UltraToolbar1.DockedColumn = 0
		UltraToolbar1.DockedRow = 0
		UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
		UltraToolbar1.Text = "TBar"
		Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
		Appearance22.Image = My.Resources.Resources.gbrnew
		ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
		ButtonTool6.SharedPropsInternal.Caption = "Baru"
		ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
		ButtonTool6.SharedPropsInternal.ToolTipText = "Baru"
		Appearance23.Image = My.Resources.Resources.gbrsave
		ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance23
		ButtonTool7.SharedPropsInternal.Caption = "Simpan"
		ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
		ButtonTool7.SharedPropsInternal.ToolTipText = "Simpan"
		Appearance24.Image = My.Resources.Resources.gbrdelete
		ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance24
		ButtonTool8.SharedPropsInternal.Caption = "Hapus"
		ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
		ButtonTool8.SharedPropsInternal.ToolTipText = "Hapus"
		Appearance25.Image = My.Resources.Resources.gbrPrint
		ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
		ButtonTool9.SharedPropsInternal.Caption = "Cetak"
		ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
		ButtonTool9.SharedPropsInternal.ToolTipText = "Cetak"
		Appearance26.Image = My.Resources.Resources.gbrexit
		ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance26
		ButtonTool10.SharedPropsInternal.Caption = "Keluar"
		ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
		ButtonTool10.SharedPropsInternal.ToolTipText = "Keluar"
		Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
		Me.TBarM.UseLargeImagesOnToolbar = True
		'
		'FrmSalesTeam_Fill_Panel
		'
		Me.FrmSalesTeam_Fill_Panel.Controls.Add(Me.TabCtrl)
		Me.FrmSalesTeam_Fill_Panel.Controls.Add(Me.GrdTeam)
		Me.FrmSalesTeam_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		Me.FrmSalesTeam_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FrmSalesTeam_Fill_Panel.Location = New System.Drawing.Point(0, 61)
		Me.FrmSalesTeam_Fill_Panel.Name = "FrmSalesTeam_Fill_Panel"
		Me.FrmSalesTeam_Fill_Panel.Size = New System.Drawing.Size(764, 399)
		Me.FrmSalesTeam_Fill_Panel.TabIndex = 0
		'
		'TabCtrl
		'
		Appearance27.FontData.BoldAsString = "True"
		Appearance27.ForeColor = System.Drawing.Color.DarkViolet
		Me.TabCtrl.ActiveTabAppearance = Appearance27
		Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Appearance28.ForeColor = System.Drawing.Color.BlueViolet
		Me.TabCtrl.Appearance = Appearance28
		Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
		Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
		Me.TabCtrl.Controls.Add(Me.UltraTabPageControl6)
		Me.TabCtrl.Location = New System.Drawing.Point(3, 180)
		Me.TabCtrl.Name = "TabCtrl"
		Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
		Me.TabCtrl.Size = New System.Drawing.Size(758, 221)
		Me.TabCtrl.TabIndex = 18
		Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
		UltraTab1.Key = "0"
		UltraTab1.TabPage = Me.UltraTabPageControl1
		UltraTab1.Text = "Team"
		UltraTab2.Key = "1"
		UltraTab2.TabPage = Me.UltraTabPageControl2
		UltraTab2.Text = "Anggota"
		UltraTab3.Key = "2"
		UltraTab3.TabPage = Me.UltraTabPageControl6
		UltraTab3.Text = "Histori Team"
		Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
		'
		'UltraTabSharedControlsPage1
		'
		Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
		Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(754, 195)
		'
		'GrdTeam
		'
		Me.GrdTeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GrdTeam.DataSource = Me.DSTeam
		Appearance29.BackColor = System.Drawing.SystemColors.Window
		Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.GrdTeam.DisplayLayout.Appearance = Appearance29
		UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn4.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance30.TextHAlignAsString = "Center"
		UltraGridColumn4.Header.Appearance = Appearance30
		UltraGridColumn4.Header.VisiblePosition = 0
		UltraGridColumn4.Width = 44
		UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn5.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance31.TextHAlignAsString = "Center"
		UltraGridColumn5.Header.Appearance = Appearance31
		UltraGridColumn5.Header.VisiblePosition = 1
		UltraGridColumn5.Hidden = True
		UltraGridColumn5.Width = 56
		UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn6.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance32.TextHAlignAsString = "Center"
		UltraGridColumn6.Header.Appearance = Appearance32
		UltraGridColumn6.Header.VisiblePosition = 2
		UltraGridColumn6.Width = 237
		UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn7.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance33.TextHAlignAsString = "Center"
		UltraGridColumn7.Header.Appearance = Appearance33
		UltraGridColumn7.Header.VisiblePosition = 3
		UltraGridColumn7.Width = 171
		UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn8.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance34.TextHAlignAsString = "Center"
		UltraGridColumn8.Header.Appearance = Appearance34
		UltraGridColumn8.Header.VisiblePosition = 5
		UltraGridColumn8.Width = 83
		UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn9.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		Appearance35.TextHAlignAsString = "Center"
		UltraGridColumn9.Header.Appearance = Appearance35
		UltraGridColumn9.Header.VisiblePosition = 4
		UltraGridColumn9.Width = 216
		UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
		Me.GrdTeam.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
		Me.GrdTeam.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.GrdTeam.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance36.BorderColor = System.Drawing.SystemColors.Window
		Me.GrdTeam.DisplayLayout.GroupByBox.Appearance = Appearance36
		Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GrdTeam.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
		Me.GrdTeam.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance38.BackColor2 = System.Drawing.SystemColors.Control
		Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GrdTeam.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
		Me.GrdTeam.DisplayLayout.MaxColScrollRegions = 1
		Me.GrdTeam.DisplayLayout.MaxRowScrollRegions = 1
		Appearance39.BackColor = System.Drawing.SystemColors.Window
		Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GrdTeam.DisplayLayout.Override.ActiveCellAppearance = Appearance39
		Appearance40.BackColor = System.Drawing.Color.White
		Appearance40.BackColor2 = System.Drawing.Color.LightSteelBlue
		Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance40.BorderColor = System.Drawing.Color.Blue
		Appearance40.BorderColor3DBase = System.Drawing.Color.Blue
		Appearance40.FontData.BoldAsString = "True"
		Appearance40.ForeColor = System.Drawing.Color.BlueViolet
		Me.GrdTeam.DisplayLayout.Override.ActiveRowAppearance = Appearance40
		Me.GrdTeam.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.GrdTeam.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance41.BackColor = System.Drawing.SystemColors.Window
		Me.GrdTeam.DisplayLayout.Override.CardAreaAppearance = Appearance41
		Appearance42.BackColor = System.Drawing.Color.White
		Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance42.BorderColor = System.Drawing.Color.Silver
		Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.GrdTeam.DisplayLayout.Override.CellAppearance = Appearance42
		Me.GrdTeam.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.GrdTeam.DisplayLayout.Override.CellPadding = 0
		Appearance43.FontData.BoldAsString = "True"
		Me.GrdTeam.DisplayLayout.Override.EditCellAppearance = Appearance43
		Appearance44.BackColor = System.Drawing.SystemColors.Control
		Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance44.BorderColor = System.Drawing.SystemColors.Window
		Me.GrdTeam.DisplayLayout.Override.GroupByRowAppearance = Appearance44
		Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
		Appearance45.FontData.BoldAsString = "True"
		Appearance45.ForeColor = System.Drawing.Color.BlueViolet
		Appearance45.TextHAlignAsString = "Left"
		Me.GrdTeam.DisplayLayout.Override.HeaderAppearance = Appearance45
		Me.GrdTeam.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.GrdTeam.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance46.BackColor = System.Drawing.SystemColors.Window
		Appearance46.BorderColor = System.Drawing.Color.Silver
		Me.GrdTeam.DisplayLayout.Override.RowAppearance = Appearance46
		Me.GrdTeam.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
		Me.GrdTeam.DisplayLayout.Override.TemplateAddRowAppearance = Appearance47
		Me.GrdTeam.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.GrdTeam.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.GrdTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrdTeam.Location = New System.Drawing.Point(4, 3)
		Me.GrdTeam.Name = "GrdTeam"
		Me.GrdTeam.Size = New System.Drawing.Size(757, 173)
		Me.GrdTeam.TabIndex = 17
		'
		'DSTeam
		'
		Me.DSTeam.DataSetName = "DSTeam"
		Me.DSTeam.Tables.AddRange(New System.Data.DataTable() {Me.DTTeam})
		'
		'DTTeam
		'
		Me.DTTeam.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn7, Me.DataColumn5})
		Me.DTTeam.TableName = "Team"
		'
		'DataColumn1
		'
		Me.DataColumn1.Caption = "No"
		Me.DataColumn1.ColumnName = "no"
		'
		'DataColumn2
		'
		Me.DataColumn2.Caption = "Kode"
		Me.DataColumn2.ColumnName = "kode"
		'
		'DataColumn3
		'
		Me.DataColumn3.Caption = "Nama Team"
		Me.DataColumn3.ColumnName = "Name"
		'
		'DataColumn4
		'
		Me.DataColumn4.Caption = "Leader"
		Me.DataColumn4.ColumnName = "leader"
		'
		'DataColumn7
		'
		Me.DataColumn7.Caption = "Tgl Dibentuk"
		Me.DataColumn7.ColumnName = "tgl"
		Me.DataColumn7.DataType = GetType(Date)
		'
		'DataColumn5
		'
		Me.DataColumn5.Caption = "Keterangan"
		Me.DataColumn5.ColumnName = "ket"
		'
		'_FrmSalesTeam_Toolbars_Dock_Area_Left
		'
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.Name = "_FrmSalesTeam_Toolbars_Dock_Area_Left"
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
		'
		'_FrmSalesTeam_Toolbars_Dock_Area_Right
		'
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.Name = "_FrmSalesTeam_Toolbars_Dock_Area_Right"
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
		'
		'_FrmSalesTeam_Toolbars_Dock_Area_Top
		'
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.Name = "_FrmSalesTeam_Toolbars_Dock_Area_Top"
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
		'
		'_FrmSalesTeam_Toolbars_Dock_Area_Bottom
		'
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.Name = "_FrmSalesTeam_Toolbars_Dock_Area_Bottom"
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
		Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
		'
		'ErrProv
		'
		Me.ErrProv.ContainerControl = Me
		'
		'FrmSalesTeam
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(764, 460)
		Me.ControlBox = False
		Me.Controls.Add(Me.FrmSalesTeam_Fill_Panel)
		Me.Controls.Add(Me._FrmSalesTeam_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._FrmSalesTeam_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._FrmSalesTeam_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._FrmSalesTeam_Toolbars_Dock_Area_Bottom)
		Me.Name = "FrmSalesTeam"
		Me.Text = "Team Sales"
		Me.UltraTabPageControl1.ResumeLayout(False)
		CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Gbox1.ResumeLayout(False)
		Me.Gbox1.PerformLayout()
		Me.UltraTabPageControl2.ResumeLayout(False)
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraGroupBox1.ResumeLayout(False)
		CType(Me.TreeUser, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl6.ResumeLayout(False)
		CType(Me.GrdHistory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DSHistory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DTHistory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FrmSalesTeam_Fill_Panel.ResumeLayout(False)
		CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabCtrl.ResumeLayout(False)
		CType(Me.GrdTeam, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DSTeam, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DTTeam, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents FrmSalesTeam_Fill_Panel As System.Windows.Forms.Panel
	Friend WithEvents _FrmSalesTeam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmSalesTeam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmSalesTeam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmSalesTeam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
	Friend WithEvents DSTeam As System.Data.DataSet
	Friend WithEvents DTTeam As System.Data.DataTable
	Friend WithEvents DataColumn1 As System.Data.DataColumn
	Friend WithEvents DataColumn2 As System.Data.DataColumn
	Friend WithEvents DataColumn3 As System.Data.DataColumn
	Friend WithEvents DataColumn4 As System.Data.DataColumn
	Friend WithEvents DataColumn7 As System.Data.DataColumn
	Friend WithEvents DataColumn5 As System.Data.DataColumn
	Friend WithEvents DSHistory As System.Data.DataSet
	Friend WithEvents DTHistory As System.Data.DataTable
	Friend WithEvents DataColumn8 As System.Data.DataColumn
	Friend WithEvents DataColumn10 As System.Data.DataColumn
	Friend WithEvents DataColumn11 As System.Data.DataColumn
	Friend WithEvents GrdTeam As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents TabCtrl As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents DTPtgl As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents TBoxRem As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents BtnTNew As System.Windows.Forms.Button
	Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents GrdHistory As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents CBoxSales As System.Windows.Forms.ComboBox
	Friend WithEvents TreeUser As Infragistics.Win.UltraWinTree.UltraTree
End Class
