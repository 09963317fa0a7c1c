<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompany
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim new2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim save As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim exit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim new1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim print1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim exit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmCompany_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TreeComp = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBoxEmail = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBoxWeb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBoxFax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBoxTlp = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBoxPos = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxalamat = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBoxKota = New System.Windows.Forms.TextBox()
        Me.DTPpkp = New System.Windows.Forms.DateTimePicker()
        Me.TBoxPKP = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxNpwp = New System.Windows.Forms.TextBox()
        Me.DTPtgl = New System.Windows.Forms.DateTimePicker()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxkode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._FrmCompany_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompany_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompany_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompany_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmCompany_Fill_Panel.SuspendLayout()
        CType(Me.TreeComp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBarM
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance2
        Me.TBarM.DesignerFlags = 1
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        Tbar.DockedColumn = 0
        Tbar.DockedRow = 0
        Tbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {new2, save, delete, print, exit2})
        Tbar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tbar})
        Appearance3.Image = My.Resources.Resources.gbrnew
        new1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        new1.SharedPropsInternal.Caption = "Baru"
        new1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        new1.SharedPropsInternal.ToolTipText = "Baru"
        Appearance4.Image = My.Resources.Resources.gbrsave
        save1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        save1.SharedPropsInternal.Caption = "Simpan"
        save1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        save1.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance5.Image = My.Resources.Resources.gbrdelete
        delete1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        delete1.SharedPropsInternal.Caption = "Hapus"
        delete1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        delete1.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance6.Image = My.Resources.Resources.gbrPrint
        print1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        print1.SharedPropsInternal.Caption = "Cetak"
        print1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        print1.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance7.Image = My.Resources.Resources.gbrexit
        exit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        exit1.SharedPropsInternal.Caption = "Keluar"
        exit1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        exit1.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {new1, save1, delete1, print1, exit1})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmCompany_Fill_Panel
        '
        Me.FrmCompany_Fill_Panel.Controls.Add(Me.TreeComp)
        Me.FrmCompany_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmCompany_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmCompany_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmCompany_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmCompany_Fill_Panel.Name = "FrmCompany_Fill_Panel"
        Me.FrmCompany_Fill_Panel.Size = New System.Drawing.Size(764, 399)
        Me.FrmCompany_Fill_Panel.TabIndex = 0
        '
        'TreeComp
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeComp.Appearance = Appearance8
        Me.TreeComp.Location = New System.Drawing.Point(5, 5)
        Me.TreeComp.Name = "TreeComp"
        Me.TreeComp.Size = New System.Drawing.Size(208, 394)
        Me.TreeComp.TabIndex = 6
        '
        'Gbox1
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.Orange
        Appearance9.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance9
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.TBoxEmail)
        Me.Gbox1.Controls.Add(Me.Label13)
        Me.Gbox1.Controls.Add(Me.TBoxWeb)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.TBoxFax)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.TBoxTlp)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.TBoxPos)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxalamat)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.TBoxKota)
        Me.Gbox1.Controls.Add(Me.DTPpkp)
        Me.Gbox1.Controls.Add(Me.TBoxPKP)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxNpwp)
        Me.Gbox1.Controls.Add(Me.DTPtgl)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.TBoxkode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label3)
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance10
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(220, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(538, 385)
        Me.Gbox1.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(129, 314)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Email"
        '
        'TBoxEmail
        '
        Me.TBoxEmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxEmail.Location = New System.Drawing.Point(176, 309)
        Me.TBoxEmail.Name = "TBoxEmail"
        Me.TBoxEmail.Size = New System.Drawing.Size(352, 20)
        Me.TBoxEmail.TabIndex = 43
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(114, 288)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Website"
        '
        'TBoxWeb
        '
        Me.TBoxWeb.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxWeb.Location = New System.Drawing.Point(176, 283)
        Me.TBoxWeb.Name = "TBoxWeb"
        Me.TBoxWeb.Size = New System.Drawing.Size(352, 20)
        Me.TBoxWeb.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(323, 262)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Fax"
        '
        'TBoxFax
        '
        Me.TBoxFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxFax.Location = New System.Drawing.Point(384, 257)
        Me.TBoxFax.Name = "TBoxFax"
        Me.TBoxFax.Size = New System.Drawing.Size(144, 20)
        Me.TBoxFax.TabIndex = 39
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(114, 262)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Telepon"
        '
        'TBoxTlp
        '
        Me.TBoxTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTlp.Location = New System.Drawing.Point(176, 257)
        Me.TBoxTlp.Name = "TBoxTlp"
        Me.TBoxTlp.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTlp.TabIndex = 37
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(322, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Kode Pos"
        '
        'TBoxPos
        '
        Me.TBoxPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPos.Location = New System.Drawing.Point(384, 231)
        Me.TBoxPos.Name = "TBoxPos"
        Me.TBoxPos.Size = New System.Drawing.Size(144, 20)
        Me.TBoxPos.TabIndex = 35
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(131, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Kota"
        '
        'TBoxalamat
        '
        Me.TBoxalamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxalamat.Location = New System.Drawing.Point(176, 165)
        Me.TBoxalamat.Multiline = True
        Me.TBoxalamat.Name = "TBoxalamat"
        Me.TBoxalamat.Size = New System.Drawing.Size(352, 60)
        Me.TBoxalamat.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(9, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Tanggal Pengukuhan PKP"
        '
        'TBoxKota
        '
        Me.TBoxKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKota.Location = New System.Drawing.Point(176, 231)
        Me.TBoxKota.Name = "TBoxKota"
        Me.TBoxKota.Size = New System.Drawing.Size(144, 20)
        Me.TBoxKota.TabIndex = 23
        '
        'DTPpkp
        '
        Me.DTPpkp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPpkp.Location = New System.Drawing.Point(176, 140)
        Me.DTPpkp.Name = "DTPpkp"
        Me.DTPpkp.Size = New System.Drawing.Size(130, 20)
        Me.DTPpkp.TabIndex = 31
        '
        'TBoxPKP
        '
        Me.TBoxPKP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPKP.Location = New System.Drawing.Point(176, 114)
        Me.TBoxPKP.Name = "TBoxPKP"
        Me.TBoxPKP.Size = New System.Drawing.Size(352, 20)
        Me.TBoxPKP.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(33, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "No. Pengukuhan PKP"
        '
        'TBoxNpwp
        '
        Me.TBoxNpwp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNpwp.Location = New System.Drawing.Point(176, 88)
        Me.TBoxNpwp.Name = "TBoxNpwp"
        Me.TBoxNpwp.Size = New System.Drawing.Size(352, 20)
        Me.TBoxNpwp.TabIndex = 28
        '
        'DTPtgl
        '
        Me.DTPtgl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPtgl.Location = New System.Drawing.Point(176, 62)
        Me.DTPtgl.Name = "DTPtgl"
        Me.DTPtgl.Size = New System.Drawing.Size(130, 20)
        Me.DTPtgl.TabIndex = 27
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(176, 37)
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
        Me.Label10.Location = New System.Drawing.Point(53, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama Perusahaan"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(69, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Tanggal Berdiri"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(120, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "NPWP"
        '
        'TBoxkode
        '
        Me.TBoxkode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxkode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxkode.Location = New System.Drawing.Point(176, 11)
        Me.TBoxkode.MaxLength = 2
        Me.TBoxkode.Name = "TBoxkode"
        Me.TBoxkode.Size = New System.Drawing.Size(59, 20)
        Me.TBoxkode.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(56, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kode Perusahaan"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(119, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Alamat"
        '
        '_FrmCompany_Toolbars_Dock_Area_Left
        '
        Me._FrmCompany_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompany_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompany_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompany_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompany_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmCompany_Toolbars_Dock_Area_Left.Name = "_FrmCompany_Toolbars_Dock_Area_Left"
        Me._FrmCompany_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompany_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmCompany_Toolbars_Dock_Area_Right
        '
        Me._FrmCompany_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompany_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompany_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompany_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompany_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmCompany_Toolbars_Dock_Area_Right.Name = "_FrmCompany_Toolbars_Dock_Area_Right"
        Me._FrmCompany_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 399)
        Me._FrmCompany_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmCompany_Toolbars_Dock_Area_Top
        '
        Me._FrmCompany_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompany_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompany_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompany_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompany_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompany_Toolbars_Dock_Area_Top.Name = "_FrmCompany_Toolbars_Dock_Area_Top"
        Me._FrmCompany_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmCompany_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmCompany_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.Name = "_FrmCompany_Toolbars_Dock_Area_Bottom"
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmCompany_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmCompany_Fill_Panel)
        Me.Controls.Add(Me._FrmCompany_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompany_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompany_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmCompany_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmCompany"
        Me.Text = "Perusahaan"
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmCompany_Fill_Panel.ResumeLayout(False)
        CType(Me.TreeComp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FrmCompany_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmCompany_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompany_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompany_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmCompany_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TBoxKota As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxkode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBoxalamat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTPpkp As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBoxPKP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxNpwp As System.Windows.Forms.TextBox
    Friend WithEvents DTPtgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBoxWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBoxTlp As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBoxPos As System.Windows.Forms.TextBox
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TreeComp As Infragistics.Win.UltraWinTree.UltraTree
End Class
