Partial Class FrmPersonaliaHari
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("kalender", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("year")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Month")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl1")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl2")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl3")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Jam", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hari")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jam1")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jam2")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("hari1")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Libur", -1)
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tgl")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cetak")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cetak")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DTPTgl3 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTPTgl2 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUDBln = New System.Windows.Forms.NumericUpDown()
        Me.NUDThn = New System.Windows.Forms.NumericUpDown()
        Me.GrdPeriode = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSKalender = New System.Data.DataSet()
        Me.DTkalender = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DtJam = New System.Data.DataTable()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DtLibur = New System.Data.DataTable()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.BtnUNew = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxOut1 = New System.Windows.Forms.MaskedTextBox()
        Me.TBoxIn1 = New System.Windows.Forms.MaskedTextBox()
        Me.CBoxHari = New System.Windows.Forms.ComboBox()
        Me.GrdJam = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BtnUNew1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DTPLibur = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrdLibur = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BtnUNew2 = New System.Windows.Forms.Button()
        Me.TBoxKetLibur = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmPersonaliaHari_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TabCtr = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.NUDBln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDThn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSKalender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTkalender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtJam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtLibur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GrdJam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GrdLibur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPersonaliaHari_Fill_Panel.SuspendLayout()
        CType(Me.TabCtr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtr.SuspendLayout()
        Me.SuspendLayout()
        'UltraTabPageControl1
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(745, 368)
        'Gbox1
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.Plum
        Appearance4.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance4
        Me.Gbox1.Controls.Add(Me.DTPTgl3)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.DTPTgl2)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.NUDBln)
        Me.Gbox1.Controls.Add(Me.NUDThn)
        Me.Gbox1.Controls.Add(Me.GrdPeriode)
        Me.Gbox1.Controls.Add(Me.BtnUNew)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance5
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(739, 359)
        Me.Gbox1.TabIndex = 10
        'DTPTgl3
        Me.DTPTgl3.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl3.Location = New System.Drawing.Point(186, 292)
        Me.DTPTgl3.Name = "DTPTgl3"
        Me.DTPTgl3.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl3.TabIndex = 56
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(90, 295)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Tgl Hitung Gaji"
        'DTPTgl2
        Me.DTPTgl2.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl2.Location = New System.Drawing.Point(186, 268)
        Me.DTPTgl2.Name = "DTPTgl2"
        Me.DTPTgl2.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl2.TabIndex = 54
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(131, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "S/d Tgl"
        'DTPTgl
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(186, 245)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 52
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(130, 250)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Dari Tgl"
        'NUDBln
        Me.NUDBln.Location = New System.Drawing.Point(186, 223)
        Me.NUDBln.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NUDBln.Name = "NUDBln"
        Me.NUDBln.Size = New System.Drawing.Size(76, 20)
        Me.NUDBln.TabIndex = 50
        'NUDThn
        Me.NUDThn.Location = New System.Drawing.Point(186, 201)
        Me.NUDThn.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NUDThn.Name = "NUDThn"
        Me.NUDThn.Size = New System.Drawing.Size(76, 20)
        Me.NUDThn.TabIndex = 49
        'GrdPeriode
        Me.GrdPeriode.DataMember = "kalender"
        Me.GrdPeriode.DataSource = Me.DSKalender
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdPeriode.DisplayLayout.Appearance = Appearance6
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn7.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance33.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance33
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.Width = 55
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn8.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance96.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance96
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn9.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance97.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance97
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn10.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance98.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance98
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn10.Width = 71
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn11.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance99.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance99
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridColumn11.Width = 71
        UltraGridColumn112.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn112.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance100.TextHAlignAsString = "Center"
        UltraGridColumn112.Header.Appearance = Appearance100
        UltraGridColumn112.Header.VisiblePosition = 5
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn112})
        Me.GrdPeriode.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdPeriode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdPeriode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance101.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance101.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance101.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPeriode.DisplayLayout.GroupByBox.Appearance = Appearance101
        Appearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPeriode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1
        Me.GrdPeriode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdPeriode.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.GrdPeriode.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdPeriode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdPeriode.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance7.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.Blue
        Appearance7.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdPeriode.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.GrdPeriode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdPeriode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.GrdPeriode.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.Thistle
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdPeriode.DisplayLayout.Override.CellAppearance = Appearance9
        Me.GrdPeriode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdPeriode.DisplayLayout.Override.CellPadding = 0
        Appearance10.FontData.BoldAsString = "True"
        Me.GrdPeriode.DisplayLayout.Override.EditCellAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdPeriode.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.BlueViolet
        Appearance12.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance12.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.BlueViolet
        Appearance12.TextHAlignAsString = "Left"
        Me.GrdPeriode.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.GrdPeriode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdPeriode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.GrdPeriode.DisplayLayout.Override.RowAppearance = Appearance15
        Me.GrdPeriode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdPeriode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.GrdPeriode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdPeriode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdPeriode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPeriode.Location = New System.Drawing.Point(7, 7)
        Me.GrdPeriode.Name = "GrdPeriode"
        Me.GrdPeriode.Size = New System.Drawing.Size(726, 173)
        Me.GrdPeriode.TabIndex = 48
        'DSKalender
        Me.DSKalender.DataSetName = "DSKalender"
        Me.DSKalender.Tables.AddRange(New System.Data.DataTable() {Me.DTkalender, Me.DtJam, Me.DtLibur})
        'DTkalender
        Me.DTkalender.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.DTkalender.TableName = "kalender"
        'DataColumn1
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        'DataColumn2
        Me.DataColumn2.Caption = "Tahun"
        Me.DataColumn2.ColumnName = "year"
        Me.DataColumn2.DataType = GetType(Short)
        Me.DataColumn2.DefaultValue = CType(0, Short)
        'DataColumn3
        Me.DataColumn3.Caption = "Bulan"
        Me.DataColumn3.ColumnName = "Month"
        Me.DataColumn3.DataType = GetType(Short)
        Me.DataColumn3.DefaultValue = CType(0, Short)
        'DataColumn7
        Me.DataColumn7.Caption = "Dari Tgl"
        Me.DataColumn7.ColumnName = "Tgl1"
        Me.DataColumn7.DataType = GetType(Date)
        'DataColumn8
        Me.DataColumn8.Caption = "s/d Tgl"
        Me.DataColumn8.ColumnName = "Tgl2"
        Me.DataColumn8.DataType = GetType(Date)
        'DataColumn9
        Me.DataColumn9.Caption = "Tgl Hitung Gaji"
        Me.DataColumn9.ColumnName = "Tgl3"
        Me.DataColumn9.DataType = GetType(Date)
        'DtJam
        Me.DtJam.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn10, Me.DataColumn11})
        Me.DtJam.TableName = "Jam"
        'DataColumn4
        Me.DataColumn4.Caption = "No."
        Me.DataColumn4.ColumnName = "No"
        Me.DataColumn4.DataType = GetType(Short)
        'DataColumn5
        Me.DataColumn5.Caption = "Hari"
        Me.DataColumn5.ColumnName = "Hari"
        'DataColumn6
        Me.DataColumn6.Caption = "Jam Masuk"
        Me.DataColumn6.ColumnName = "Jam1"
        'DataColumn10
        Me.DataColumn10.Caption = "Jam Keluar"
        Me.DataColumn10.ColumnName = "Jam2"
        'DataColumn11
        Me.DataColumn11.ColumnName = "hari1"
        Me.DataColumn11.DataType = GetType(Short)
        Me.DataColumn11.DefaultValue = CType(0, Short)
        'DtLibur
        Me.DtLibur.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.DtLibur.TableName = "Libur"
        'DataColumn12
        Me.DataColumn12.Caption = "No."
        Me.DataColumn12.ColumnName = "no"
        Me.DataColumn12.DataType = GetType(Short)
        Me.DataColumn12.DefaultValue = CType(0, Short)
        'DataColumn13
        Me.DataColumn13.Caption = "Tgl Libur"
        Me.DataColumn13.ColumnName = "Tgl"
        Me.DataColumn13.DataType = GetType(Date)
        'DataColumn14
        Me.DataColumn14.Caption = "Keterangan"
        Me.DataColumn14.ColumnName = "Ket"
        'BtnUNew
        Me.BtnUNew.Enabled = False
        Me.BtnUNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew.Location = New System.Drawing.Point(268, 198)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew.TabIndex = 47
        Me.BtnUNew.Text = "Tambah Periode Baru"
        Me.BtnUNew.UseVisualStyleBackColor = True
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(139, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Bulan"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(138, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tahun"
        'UltraTabPageControl2
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(745, 368)
        'UltraGroupBox1
        Appearance81.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance81.BackColor2 = System.Drawing.Color.Plum
        Appearance81.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance81
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxOut1)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxIn1)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxHari)
        Me.UltraGroupBox1.Controls.Add(Me.GrdJam)
        Me.UltraGroupBox1.Controls.Add(Me.BtnUNew1)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance13
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 5)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(739, 359)
        Me.UltraGroupBox1.TabIndex = 11
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(128, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Jam Keluar"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(127, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Jam Masuk"
        'TBoxOut1
        Me.TBoxOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxOut1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TBoxOut1.Location = New System.Drawing.Point(204, 253)
        Me.TBoxOut1.Mask = "00:00"
        Me.TBoxOut1.Name = "TBoxOut1"
        Me.TBoxOut1.Size = New System.Drawing.Size(47, 20)
        Me.TBoxOut1.TabIndex = 51
        Me.TBoxOut1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TBoxOut1.ValidatingType = GetType(Date)
        'TBoxIn1
        Me.TBoxIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxIn1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TBoxIn1.Location = New System.Drawing.Point(203, 227)
        Me.TBoxIn1.Mask = "00:00"
        Me.TBoxIn1.Name = "TBoxIn1"
        Me.TBoxIn1.Size = New System.Drawing.Size(48, 20)
        Me.TBoxIn1.TabIndex = 50
        Me.TBoxIn1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TBoxIn1.ValidatingType = GetType(Date)
        'CBoxHari
        Me.CBoxHari.FormattingEnabled = True
        Me.CBoxHari.Location = New System.Drawing.Point(203, 200)
        Me.CBoxHari.Name = "CBoxHari"
        Me.CBoxHari.Size = New System.Drawing.Size(176, 21)
        Me.CBoxHari.TabIndex = 49
        'GrdJam
        Me.GrdJam.DataMember = "Jam"
        Me.GrdJam.DataSource = Me.DSKalender
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdJam.DisplayLayout.Appearance = Appearance14
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn13.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance22
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 183
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn14.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn14.Header.Appearance = Appearance23
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridColumn14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn14.MaskInput = "99:99"
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn15.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance24
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn15.MaskInput = "99:99"
        UltraGridColumn16.Header.VisiblePosition = 4
        UltraGridColumn16.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16})
        Me.GrdJam.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdJam.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdJam.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJam.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJam.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.GrdJam.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJam.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.GrdJam.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdJam.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdJam.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance29.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance29.BorderColor = System.Drawing.Color.Blue
        Appearance29.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdJam.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.GrdJam.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdJam.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.GrdJam.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.Thistle
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdJam.DisplayLayout.Override.CellAppearance = Appearance31
        Me.GrdJam.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdJam.DisplayLayout.Override.CellPadding = 0
        Appearance32.FontData.BoldAsString = "True"
        Me.GrdJam.DisplayLayout.Override.EditCellAppearance = Appearance32
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJam.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.BlueViolet
        Appearance35.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance35.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.BlueViolet
        Appearance35.TextHAlignAsString = "Left"
        Me.GrdJam.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.GrdJam.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdJam.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.GrdJam.DisplayLayout.Override.RowAppearance = Appearance36
        Me.GrdJam.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdJam.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.GrdJam.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdJam.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdJam.Location = New System.Drawing.Point(7, 7)
        Me.GrdJam.Name = "GrdJam"
        Me.GrdJam.Size = New System.Drawing.Size(726, 173)
        Me.GrdJam.TabIndex = 48
        'BtnUNew1
        Me.BtnUNew1.Enabled = False
        Me.BtnUNew1.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew1.Location = New System.Drawing.Point(401, 197)
        Me.BtnUNew1.Name = "BtnUNew1"
        Me.BtnUNew1.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew1.TabIndex = 47
        Me.BtnUNew1.Text = "Tambah Jam Kerja Baru"
        Me.BtnUNew1.UseVisualStyleBackColor = True
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(164, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Hari"
        'UltraTabPageControl3
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(745, 368)
        'UltraGroupBox2
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.BackColor2 = System.Drawing.Color.Plum
        Appearance38.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance38
        Me.UltraGroupBox2.Controls.Add(Me.DTPLibur)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.GrdLibur)
        Me.UltraGroupBox2.Controls.Add(Me.BtnUNew2)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxKetLibur)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Appearance16.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance16
        Me.UltraGroupBox2.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 5)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(739, 359)
        Me.UltraGroupBox2.TabIndex = 12
        'DTPLibur
        Me.DTPLibur.CustomFormat = "MM/dd/yyyy"
        Me.DTPLibur.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPLibur.Location = New System.Drawing.Point(205, 197)
        Me.DTPLibur.Name = "DTPLibur"
        Me.DTPLibur.Size = New System.Drawing.Size(103, 20)
        Me.DTPLibur.TabIndex = 54
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(143, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Tgl Libur"
        'GrdLibur
        Me.GrdLibur.DataMember = "Libur"
        Me.GrdLibur.DataSource = Me.DSKalender
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdLibur.DisplayLayout.Appearance = Appearance39
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn18.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn18.Header.Appearance = Appearance19
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn19.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance20
        UltraGridColumn19.Header.VisiblePosition = 2
        UltraGridColumn19.Width = 359
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        Me.GrdLibur.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdLibur.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdLibur.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdLibur.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdLibur.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.GrdLibur.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdLibur.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.GrdLibur.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdLibur.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdLibur.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance44.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance44.BorderColor = System.Drawing.Color.Blue
        Appearance44.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdLibur.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.GrdLibur.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdLibur.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.GrdLibur.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.Thistle
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdLibur.DisplayLayout.Override.CellAppearance = Appearance46
        Me.GrdLibur.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdLibur.DisplayLayout.Override.CellPadding = 0
        Appearance47.FontData.BoldAsString = "True"
        Me.GrdLibur.DisplayLayout.Override.EditCellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdLibur.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.BlueViolet
        Appearance49.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance49.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.BlueViolet
        Appearance49.TextHAlignAsString = "Left"
        Me.GrdLibur.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.GrdLibur.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdLibur.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.GrdLibur.DisplayLayout.Override.RowAppearance = Appearance21
        Me.GrdLibur.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdLibur.DisplayLayout.Override.TemplateAddRowAppearance = Appearance57
        Me.GrdLibur.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdLibur.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdLibur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdLibur.Location = New System.Drawing.Point(7, 7)
        Me.GrdLibur.Name = "GrdLibur"
        Me.GrdLibur.Size = New System.Drawing.Size(726, 173)
        Me.GrdLibur.TabIndex = 48
        'BtnUNew2
        Me.BtnUNew2.Enabled = False
        Me.BtnUNew2.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnUNew2.Location = New System.Drawing.Point(315, 197)
        Me.BtnUNew2.Name = "BtnUNew2"
        Me.BtnUNew2.Size = New System.Drawing.Size(129, 23)
        Me.BtnUNew2.TabIndex = 47
        Me.BtnUNew2.Text = "Tambah Hari Libur Baru"
        Me.BtnUNew2.UseVisualStyleBackColor = True
        'TBoxKetLibur
        Me.TBoxKetLibur.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKetLibur.Location = New System.Drawing.Point(203, 226)
        Me.TBoxKetLibur.Name = "TBoxKetLibur"
        Me.TBoxKetLibur.Size = New System.Drawing.Size(352, 20)
        Me.TBoxKetLibur.TabIndex = 22
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(127, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Keterangan"
        'ErrProv
        Me.ErrProv.ContainerControl = Me
        'TBarM
        Appearance17.BackColor = System.Drawing.Color.Plum
        Appearance17.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance17.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance17
        Me.TBarM.DesignerFlags = 0
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance50.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance50
        ButtonTool6.SharedProps.Caption = "Baru"
        ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool6.SharedProps.ToolTipText = "Baru"
        Appearance51.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance51
        ButtonTool7.SharedProps.Caption = "Simpan"
        ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool7.SharedProps.ToolTipText = "Simpan"
        Appearance52.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance52
        ButtonTool8.SharedProps.Caption = "Hapus"
        ButtonTool8.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool8.SharedProps.ToolTipText = "Hapus"
        Appearance53.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance53
        ButtonTool9.SharedProps.Caption = "Cetak"
        ButtonTool9.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.SharedProps.ToolTipText = "Cetak"
        Appearance54.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance54
        ButtonTool10.SharedProps.Caption = "Keluar"
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool10.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        'FrmPersonaliaHari_Fill_Panel
        Me.FrmPersonaliaHari_Fill_Panel.Controls.Add(Me.TabCtr)
        Me.FrmPersonaliaHari_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPersonaliaHari_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPersonaliaHari_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmPersonaliaHari_Fill_Panel.Name = "FrmPersonaliaHari_Fill_Panel"
        Me.FrmPersonaliaHari_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmPersonaliaHari_Fill_Panel.TabIndex = 0
        'TabCtr
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr.ActiveTabAppearance = Appearance55
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr.Appearance = Appearance56
        Me.TabCtr.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtr.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtr.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtr.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtr.Location = New System.Drawing.Point(8, 4)
        Me.TabCtr.Name = "TabCtr"
        Me.TabCtr.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtr.Size = New System.Drawing.Size(749, 394)
        Me.TabCtr.TabIndex = 1
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Periode Gaji"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Jam Kerja"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Hari Libur"
        Me.TabCtr.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        'UltraTabSharedControlsPage1
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(745, 368)
        '_FrmPersonaliaHari_Toolbars_Dock_Area_Left
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.Name = "_FrmPersonaliaHari_Toolbars_Dock_Area_Left"
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '_FrmPersonaliaHari_Toolbars_Dock_Area_Right
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.Name = "_FrmPersonaliaHari_Toolbars_Dock_Area_Right"
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '_FrmPersonaliaHari_Toolbars_Dock_Area_Top
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.Name = "_FrmPersonaliaHari_Toolbars_Dock_Area_Top"
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '_FrmPersonaliaHari_Toolbars_Dock_Area_Bottom
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.Name = "_FrmPersonaliaHari_Toolbars_Dock_Area_Bottom"
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        'FrmPersonaliaHari
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmPersonaliaHari_Fill_Panel)
        Me.Controls.Add(Me._FrmPersonaliaHari_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPersonaliaHari_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPersonaliaHari_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPersonaliaHari_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmPersonaliaHari"
        Me.Text = "Setting Kalender Personalia"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.NUDBln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDThn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSKalender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTkalender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtJam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtLibur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.GrdJam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.GrdLibur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPersonaliaHari_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
