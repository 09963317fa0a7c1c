Partial Class FrmGroup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim GridAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Group", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("group")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fullaccess")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblOBlock = New System.Windows.Forms.Label()
        Me.ChkBoxGAccess = New System.Windows.Forms.CheckBox()
        Me.BtnGNew = New System.Windows.Forms.Button()
        Me.TBoxGGroup = New System.Windows.Forms.TextBox()
        Me.TBoxGnm = New System.Windows.Forms.TextBox()
        Me.LblGGrp = New System.Windows.Forms.Label()
        Me.LblGCode = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblARSelected = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkBoxApproved = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSpecial = New System.Windows.Forms.CheckBox()
        Me.ChkBoxPreview = New System.Windows.Forms.CheckBox()
        Me.ChkBoxPrint = New System.Windows.Forms.CheckBox()
        Me.ChkBoxDelete = New System.Windows.Forms.CheckBox()
        Me.ChkBoxEdit = New System.Windows.Forms.CheckBox()
        Me.ChkBoxCreate = New System.Windows.Forms.CheckBox()
        Me.TreeHGroup = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ChkBoxCDefault = New System.Windows.Forms.CheckBox()
        Me.LblCCabang = New System.Windows.Forms.Label()
        Me.TreeCGroup = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TreePGroup = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmGroup_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TabSCtl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.GrdGroup = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DSGroup = New System.Data.DataSet()
        Me.DTGroup = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me._FrmGroup_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGroup_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGroup_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGroup_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TreeHGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TreeCGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TreePGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGroup_Fill_Panel.SuspendLayout()
        CType(Me.TabSCtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSCtl.SuspendLayout()
        CType(Me.GrdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LblOBlock)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkBoxGAccess)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnGNew)
        Me.UltraTabPageControl1.Controls.Add(Me.TBoxGGroup)
        Me.UltraTabPageControl1.Controls.Add(Me.TBoxGnm)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGGrp)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGCode)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(778, 214)
        '
        'LblOBlock
        '
        Me.LblOBlock.AutoSize = True
        Me.LblOBlock.BackColor = System.Drawing.Color.Transparent
        Me.LblOBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBlock.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblOBlock.Location = New System.Drawing.Point(288, 99)
        Me.LblOBlock.Name = "LblOBlock"
        Me.LblOBlock.Size = New System.Drawing.Size(367, 13)
        Me.LblOBlock.TabIndex = 47
        Me.LblOBlock.Text = "( Full Access = Group tidak di cek lagi hak-nya, punya akses penuh ke sistem)"
        '
        'ChkBoxGAccess
        '
        Me.ChkBoxGAccess.AutoSize = True
        Me.ChkBoxGAccess.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxGAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxGAccess.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxGAccess.Location = New System.Drawing.Point(292, 79)
        Me.ChkBoxGAccess.Name = "ChkBoxGAccess"
        Me.ChkBoxGAccess.Size = New System.Drawing.Size(91, 17)
        Me.ChkBoxGAccess.TabIndex = 32
        Me.ChkBoxGAccess.Text = "Full Access"
        Me.ChkBoxGAccess.UseVisualStyleBackColor = False
        '
        'BtnGNew
        '
        Me.BtnGNew.Enabled = False
        Me.BtnGNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnGNew.Location = New System.Drawing.Point(483, 14)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnGNew.TabIndex = 31
        Me.BtnGNew.Text = "Tambah Group Baru"
        Me.BtnGNew.UseVisualStyleBackColor = True
        '
        'TBoxGGroup
        '
        Me.TBoxGGroup.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxGGroup.Location = New System.Drawing.Point(292, 17)
        Me.TBoxGGroup.MaxLength = 20
        Me.TBoxGGroup.Name = "TBoxGGroup"
        Me.TBoxGGroup.Size = New System.Drawing.Size(181, 20)
        Me.TBoxGGroup.TabIndex = 30
        '
        'TBoxGnm
        '
        Me.TBoxGnm.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGnm.Location = New System.Drawing.Point(291, 43)
        Me.TBoxGnm.MaxLength = 80
        Me.TBoxGnm.Name = "TBoxGnm"
        Me.TBoxGnm.Size = New System.Drawing.Size(322, 20)
        Me.TBoxGnm.TabIndex = 29
        '
        'LblGGrp
        '
        Me.LblGGrp.AutoSize = True
        Me.LblGGrp.BackColor = System.Drawing.Color.Transparent
        Me.LblGGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGGrp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblGGrp.Location = New System.Drawing.Point(228, 47)
        Me.LblGGrp.Name = "LblGGrp"
        Me.LblGGrp.Size = New System.Drawing.Size(43, 13)
        Me.LblGGrp.TabIndex = 1
        Me.LblGGrp.Text = "Nama "
        '
        'LblGCode
        '
        Me.LblGCode.AutoSize = True
        Me.LblGCode.BackColor = System.Drawing.Color.Transparent
        Me.LblGCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGCode.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblGCode.Location = New System.Drawing.Point(228, 20)
        Me.LblGCode.Name = "LblGCode"
        Me.LblGCode.Size = New System.Drawing.Size(41, 13)
        Me.LblGCode.TabIndex = 0
        Me.LblGCode.Text = "Group"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LblARSelected)
        Me.UltraTabPageControl2.Controls.Add(Me.Label1)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxApproved)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxSpecial)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxPreview)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxPrint)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxDelete)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxEdit)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkBoxCreate)
        Me.UltraTabPageControl2.Controls.Add(Me.TreeHGroup)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(778, 214)
        '
        'LblARSelected
        '
        Me.LblARSelected.AutoSize = True
        Me.LblARSelected.BackColor = System.Drawing.Color.Transparent
        Me.LblARSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblARSelected.Location = New System.Drawing.Point(6, 11)
        Me.LblARSelected.Name = "LblARSelected"
        Me.LblARSelected.Size = New System.Drawing.Size(60, 17)
        Me.LblARSelected.TabIndex = 47
        Me.LblARSelected.Text = "Module"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(638, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Hak yang ada"
        '
        'ChkBoxApproved
        '
        Me.ChkBoxApproved.AutoSize = True
        Me.ChkBoxApproved.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxApproved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxApproved.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxApproved.Location = New System.Drawing.Point(597, 171)
        Me.ChkBoxApproved.Name = "ChkBoxApproved"
        Me.ChkBoxApproved.Size = New System.Drawing.Size(146, 17)
        Me.ChkBoxApproved.TabIndex = 45
        Me.ChkBoxApproved.Text = "Menyetujui Transaksi"
        Me.ChkBoxApproved.UseVisualStyleBackColor = False
        '
        'ChkBoxSpecial
        '
        Me.ChkBoxSpecial.AutoSize = True
        Me.ChkBoxSpecial.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxSpecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxSpecial.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxSpecial.Location = New System.Drawing.Point(597, 148)
        Me.ChkBoxSpecial.Name = "ChkBoxSpecial"
        Me.ChkBoxSpecial.Size = New System.Drawing.Size(100, 17)
        Me.ChkBoxSpecial.TabIndex = 44
        Me.ChkBoxSpecial.Text = "Akses Penuh"
        Me.ChkBoxSpecial.UseVisualStyleBackColor = False
        '
        'ChkBoxPreview
        '
        Me.ChkBoxPreview.AutoSize = True
        Me.ChkBoxPreview.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxPreview.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxPreview.Location = New System.Drawing.Point(597, 125)
        Me.ChkBoxPreview.Name = "ChkBoxPreview"
        Me.ChkBoxPreview.Size = New System.Drawing.Size(162, 17)
        Me.ChkBoxPreview.TabIndex = 43
        Me.ChkBoxPreview.Text = "Cetak Laporan ke Layar"
        Me.ChkBoxPreview.UseVisualStyleBackColor = False
        '
        'ChkBoxPrint
        '
        Me.ChkBoxPrint.AutoSize = True
        Me.ChkBoxPrint.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxPrint.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxPrint.Location = New System.Drawing.Point(597, 102)
        Me.ChkBoxPrint.Name = "ChkBoxPrint"
        Me.ChkBoxPrint.Size = New System.Drawing.Size(168, 17)
        Me.ChkBoxPrint.TabIndex = 42
        Me.ChkBoxPrint.Text = "Cetak Laporan ke Printer"
        Me.ChkBoxPrint.UseVisualStyleBackColor = False
        '
        'ChkBoxDelete
        '
        Me.ChkBoxDelete.AutoSize = True
        Me.ChkBoxDelete.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxDelete.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxDelete.Location = New System.Drawing.Point(597, 79)
        Me.ChkBoxDelete.Name = "ChkBoxDelete"
        Me.ChkBoxDelete.Size = New System.Drawing.Size(62, 17)
        Me.ChkBoxDelete.TabIndex = 41
        Me.ChkBoxDelete.Text = "Hapus"
        Me.ChkBoxDelete.UseVisualStyleBackColor = False
        '
        'ChkBoxEdit
        '
        Me.ChkBoxEdit.AutoSize = True
        Me.ChkBoxEdit.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxEdit.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxEdit.Location = New System.Drawing.Point(597, 56)
        Me.ChkBoxEdit.Name = "ChkBoxEdit"
        Me.ChkBoxEdit.Size = New System.Drawing.Size(158, 17)
        Me.ChkBoxEdit.TabIndex = 40
        Me.ChkBoxEdit.Text = "Koreksi Data Transaksi"
        Me.ChkBoxEdit.UseVisualStyleBackColor = False
        '
        'ChkBoxCreate
        '
        Me.ChkBoxCreate.AutoSize = True
        Me.ChkBoxCreate.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxCreate.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxCreate.Location = New System.Drawing.Point(597, 33)
        Me.ChkBoxCreate.Name = "ChkBoxCreate"
        Me.ChkBoxCreate.Size = New System.Drawing.Size(143, 17)
        Me.ChkBoxCreate.TabIndex = 39
        Me.ChkBoxCreate.Text = "Bikin Transaksi Baru"
        Me.ChkBoxCreate.UseVisualStyleBackColor = False
        '
        'TreeHGroup
        '
        Me.TreeHGroup.Location = New System.Drawing.Point(5, 33)
        Me.TreeHGroup.Name = "TreeHGroup"
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override1.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.Standard
        Me.TreeHGroup.Override = Override1
        Me.TreeHGroup.Size = New System.Drawing.Size(583, 178)
        Me.TreeHGroup.TabIndex = 38
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ChkBoxCDefault)
        Me.UltraTabPageControl4.Controls.Add(Me.LblCCabang)
        Me.UltraTabPageControl4.Controls.Add(Me.TreeCGroup)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(778, 214)
        '
        'ChkBoxCDefault
        '
        Me.ChkBoxCDefault.AutoSize = True
        Me.ChkBoxCDefault.BackColor = System.Drawing.Color.Transparent
        Me.ChkBoxCDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoxCDefault.ForeColor = System.Drawing.Color.BlueViolet
        Me.ChkBoxCDefault.Location = New System.Drawing.Point(6, 8)
        Me.ChkBoxCDefault.Name = "ChkBoxCDefault"
        Me.ChkBoxCDefault.Size = New System.Drawing.Size(67, 17)
        Me.ChkBoxCDefault.TabIndex = 49
        Me.ChkBoxCDefault.Text = "Default"
        Me.ChkBoxCDefault.UseVisualStyleBackColor = False
        '
        'LblCCabang
        '
        Me.LblCCabang.AutoSize = True
        Me.LblCCabang.BackColor = System.Drawing.Color.Transparent
        Me.LblCCabang.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCCabang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblCCabang.Location = New System.Drawing.Point(77, 7)
        Me.LblCCabang.Name = "LblCCabang"
        Me.LblCCabang.Size = New System.Drawing.Size(63, 17)
        Me.LblCCabang.TabIndex = 48
        Me.LblCCabang.Text = "Cabang"
        '
        'TreeCGroup
        '
        Me.TreeCGroup.Location = New System.Drawing.Point(6, 29)
        Me.TreeCGroup.Name = "TreeCGroup"
        Override2.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override2.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.Standard
        Me.TreeCGroup.Override = Override2
        Me.TreeCGroup.Size = New System.Drawing.Size(768, 179)
        Me.TreeCGroup.TabIndex = 39
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TreePGroup)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(778, 214)
        '
        'TreePGroup
        '
        Me.TreePGroup.Location = New System.Drawing.Point(5, 8)
        Me.TreePGroup.Name = "TreePGroup"
        Override3.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override3.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.Standard
        Me.TreePGroup.Override = Override3
        Me.TreePGroup.Size = New System.Drawing.Size(768, 199)
        Me.TreePGroup.TabIndex = 40
        '
        'TBarM
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance1
        Me.TBarM.DesignerFlags = 1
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance8.Image = My.Resources.Resources.gbrnew
        ButtonTool7.SharedProps.AppearancesLarge.Appearance = Appearance8
        ButtonTool7.SharedProps.Caption = "Baru"
        ButtonTool7.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool7.SharedProps.ToolTipText = "Baru"
        Appearance9.Image = My.Resources.Resources.gbrsave
        ButtonTool8.SharedProps.AppearancesLarge.Appearance = Appearance9
        ButtonTool8.SharedProps.Caption = "Simpan"
        ButtonTool8.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool8.SharedProps.ToolTipText = "Simpan"
        Appearance10.Image = My.Resources.Resources.gbrdelete
        ButtonTool9.SharedProps.AppearancesLarge.Appearance = Appearance10
        ButtonTool9.SharedProps.Caption = "Hapus"
        ButtonTool9.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool9.SharedProps.ToolTipText = "Hapus"
        Appearance11.Image = My.Resources.Resources.gbrPrint
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance11
        ButtonTool10.SharedProps.Caption = "Cetak"
        ButtonTool10.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool10.SharedProps.ToolTipText = "Cetak"
        Appearance12.Image = My.Resources.Resources.gbrexit
        ButtonTool2.SharedProps.AppearancesLarge.Appearance = Appearance12
        ButtonTool2.SharedProps.Caption = "Keluar"
        ButtonTool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool2.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool2})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmGroup_Fill_Panel
        '
        Me.FrmGroup_Fill_Panel.Controls.Add(Me.TabSCtl)
        Me.FrmGroup_Fill_Panel.Controls.Add(Me.GrdGroup)
        Me.FrmGroup_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGroup_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGroup_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmGroup_Fill_Panel.Name = "FrmGroup_Fill_Panel"
        Me.FrmGroup_Fill_Panel.Size = New System.Drawing.Size(792, 407)
        Me.FrmGroup_Fill_Panel.TabIndex = 0
        '
        'TabSCtl
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabSCtl.ActiveTabAppearance = Appearance2
        Appearance3.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.TabSCtl.Appearance = Appearance3
        Me.TabSCtl.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabSCtl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabSCtl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabSCtl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabSCtl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabSCtl.Location = New System.Drawing.Point(5, 161)
        Me.TabSCtl.Name = "TabSCtl"
        Me.TabSCtl.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabSCtl.Size = New System.Drawing.Size(782, 240)
        Me.TabSCtl.TabIndex = 23
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Group"
        UltraTab2.Key = "2"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Hak"
        UltraTab3.Key = "3"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Cabang"
        UltraTab4.Key = "4"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Pemakai"
        Me.TabSCtl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(778, 214)
        '
        'GrdGroup
        '
        Me.GrdGroup.DataSource = Me.DSGroup
        GridAppearance.BackColor = System.Drawing.SystemColors.Window
        GridAppearance.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdGroup.DisplayLayout.Appearance = GridAppearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance4
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Width = 38
        UltraGridColumn32.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance5
        UltraGridColumn32.Header.VisiblePosition = 1
        UltraGridColumn32.Width = 79
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn33.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn33.Header.Appearance = Appearance6
        UltraGridColumn33.Header.VisiblePosition = 2
        UltraGridColumn33.Width = 356
        UltraGridColumn34.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance7
        UltraGridColumn34.Header.VisiblePosition = 3
        UltraGridColumn1.Header.VisiblePosition = 4
        UltraGridColumn1.Hidden = True
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn1})
        Me.GrdGroup.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.GrdGroup.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdGroup.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdGroup.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdGroup.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.GrdGroup.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdGroup.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.GrdGroup.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdGroup.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdGroup.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance17.BorderColor = System.Drawing.Color.Blue
        Appearance17.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdGroup.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.GrdGroup.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdGroup.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.GrdGroup.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdGroup.DisplayLayout.Override.CellAppearance = Appearance19
        Me.GrdGroup.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdGroup.DisplayLayout.Override.CellPadding = 0
        Appearance20.FontData.BoldAsString = "True"
        Me.GrdGroup.DisplayLayout.Override.EditCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdGroup.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Appearance22.TextHAlignAsString = "Left"
        Me.GrdGroup.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.GrdGroup.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdGroup.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.GrdGroup.DisplayLayout.Override.RowAppearance = Appearance23
        Me.GrdGroup.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdGroup.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.GrdGroup.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdGroup.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdGroup.Location = New System.Drawing.Point(3, 6)
        Me.GrdGroup.Name = "GrdGroup"
        Me.GrdGroup.Size = New System.Drawing.Size(781, 150)
        Me.GrdGroup.TabIndex = 7
        '
        'DSGroup
        '
        Me.DSGroup.DataSetName = "DSGroup"
        Me.DSGroup.Tables.AddRange(New System.Data.DataTable() {Me.DTGroup})
        '
        'DTGroup
        '
        Me.DTGroup.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn6, Me.DataColumn7})
        Me.DTGroup.TableName = "Group"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Group"
        Me.DataColumn2.ColumnName = "group"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nama"
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Full Access"
        Me.DataColumn6.ColumnName = "Fullaccess"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "line"
        Me.DataColumn7.DataType = GetType(Long)
        Me.DataColumn7.DefaultValue = CType(0, Long)
        '
        '_FrmGroup_Toolbars_Dock_Area_Left
        '
        Me._FrmGroup_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGroup_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmGroup_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmGroup_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGroup_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmGroup_Toolbars_Dock_Area_Left.Name = "_FrmGroup_Toolbars_Dock_Area_Left"
        Me._FrmGroup_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 407)
        Me._FrmGroup_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmGroup_Toolbars_Dock_Area_Right
        '
        Me._FrmGroup_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGroup_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmGroup_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmGroup_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGroup_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 57)
        Me._FrmGroup_Toolbars_Dock_Area_Right.Name = "_FrmGroup_Toolbars_Dock_Area_Right"
        Me._FrmGroup_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 407)
        Me._FrmGroup_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmGroup_Toolbars_Dock_Area_Top
        '
        Me._FrmGroup_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGroup_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmGroup_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGroup_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGroup_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGroup_Toolbars_Dock_Area_Top.Name = "_FrmGroup_Toolbars_Dock_Area_Top"
        Me._FrmGroup_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(792, 57)
        Me._FrmGroup_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmGroup_Toolbars_Dock_Area_Bottom
        '
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 464)
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.Name = "_FrmGroup_Toolbars_Dock_Area_Bottom"
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(792, 0)
        Me._FrmGroup_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmGroup_Fill_Panel)
        Me.Controls.Add(Me._FrmGroup_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmGroup_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmGroup_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmGroup_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmGroup"
        Me.Text = "Group"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.TreeHGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TreeCGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.TreePGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGroup_Fill_Panel.ResumeLayout(False)
        CType(Me.TabSCtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSCtl.ResumeLayout(False)
        CType(Me.GrdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
