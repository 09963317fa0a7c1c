<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSP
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmSP_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.tglakhir = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tglmulai = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.rbtn2 = New System.Windows.Forms.RadioButton()
        Me.rbtn1 = New System.Windows.Forms.RadioButton()
        Me.tglSp = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tglKesalahan = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxPeringatan = New System.Windows.Forms.TextBox()
        Me.CMBSP = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxnama = New System.Windows.Forms.TextBox()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MTBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me._FrmSP_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSP_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSP_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSP_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSP_Fill_Panel.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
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
        'TBarM
        '
        Appearance7.BackColor = System.Drawing.Color.Plum
        Appearance7.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance7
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance16.Image = My.Resources.Resources.gbrnew
        ButtonTool1.SharedProps.AppearancesLarge.Appearance = Appearance16
        ButtonTool1.SharedProps.Caption = "Baru"
        ButtonTool1.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool1.SharedProps.ToolTipText = "Baru"
        Appearance1.Image = My.Resources.Resources.gbrsave
        ButtonTool2.SharedProps.AppearancesLarge.Appearance = Appearance1
        ButtonTool2.SharedProps.Caption = "Simpan"
        ButtonTool2.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool2.SharedProps.ToolTipText = "Simpan"
        Appearance2.Image = My.Resources.Resources.gbrdelete
        ButtonTool3.SharedProps.AppearancesLarge.Appearance = Appearance2
        ButtonTool3.SharedProps.Caption = "Hapus"
        ButtonTool3.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool3.SharedProps.ToolTipText = "Hapus"
        Appearance3.Image = My.Resources.Resources.gbrPrint
        ButtonTool4.SharedProps.AppearancesLarge.Appearance = Appearance3
        ButtonTool4.SharedProps.Caption = "Cetak"
        ButtonTool4.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool4.SharedProps.ToolTipText = "Cetak"
        Appearance4.Image = My.Resources.Resources.gbrexit
        ButtonTool5.SharedProps.AppearancesLarge.Appearance = Appearance4
        ButtonTool5.SharedProps.Caption = "Keluar"
        ButtonTool5.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool5.SharedProps.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmSP_Fill_Panel
        '
        Me.FrmSP_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmSP_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSP_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSP_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmSP_Fill_Panel.Name = "FrmSP_Fill_Panel"
        Me.FrmSP_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmSP_Fill_Panel.TabIndex = 0
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.GhostWhite
        Appearance10.BackColor2 = System.Drawing.Color.Thistle
        Appearance10.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance10
        Me.Gbox1.Controls.Add(Me.tglakhir)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.tglmulai)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.rbtn2)
        Me.Gbox1.Controls.Add(Me.rbtn1)
        Me.Gbox1.Controls.Add(Me.tglSp)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.tglKesalahan)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxPeringatan)
        Me.Gbox1.Controls.Add(Me.CMBSP)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.TBoxnama)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.MTBoxNo)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Appearance6.BackColor = System.Drawing.Color.Plum
        Appearance6.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Times New Roman"
        Appearance6.FontData.SizeInPoints = 16.0!
        Appearance6.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance6
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(4, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 257)
        Me.Gbox1.TabIndex = 8
        Me.Gbox1.Text = "Surat Peringatan"
        '
        'tglakhir
        '
        Me.tglakhir.CustomFormat = "MM/dd/yyyy"
        Me.tglakhir.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tglakhir.Location = New System.Drawing.Point(429, 228)
        Me.tglakhir.Name = "tglakhir"
        Me.tglakhir.Size = New System.Drawing.Size(103, 20)
        Me.tglakhir.TabIndex = 107
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(271, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 13)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Tgl Akhir Pemberlakuan "
        '
        'tglmulai
        '
        Me.tglmulai.CustomFormat = "MM/dd/yyyy"
        Me.tglmulai.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tglmulai.Location = New System.Drawing.Point(429, 205)
        Me.tglmulai.Name = "tglmulai"
        Me.tglmulai.Size = New System.Drawing.Size(103, 20)
        Me.tglmulai.TabIndex = 105
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(272, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 13)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Tgl Mulai Pemberlakuan"
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(114, 92)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 103
        '
        'rbtn2
        '
        Me.rbtn2.AutoSize = True
        Me.rbtn2.BackColor = System.Drawing.Color.Transparent
        Me.rbtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtn2.Location = New System.Drawing.Point(203, 182)
        Me.rbtn2.Name = "rbtn2"
        Me.rbtn2.Size = New System.Drawing.Size(220, 17)
        Me.rbtn2.TabIndex = 102
        Me.rbtn2.TabStop = True
        Me.rbtn2.Text = "12 bulan (Berlaku mulai SP ini diterbitkan)"
        Me.rbtn2.UseVisualStyleBackColor = False
        '
        'rbtn1
        '
        Me.rbtn1.AutoSize = True
        Me.rbtn1.BackColor = System.Drawing.Color.Transparent
        Me.rbtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtn1.Location = New System.Drawing.Point(114, 182)
        Me.rbtn1.Name = "rbtn1"
        Me.rbtn1.Size = New System.Drawing.Size(61, 17)
        Me.rbtn1.TabIndex = 101
        Me.rbtn1.TabStop = True
        Me.rbtn1.Text = "6 Bulan"
        Me.rbtn1.UseVisualStyleBackColor = False
        '
        'tglSp
        '
        Me.tglSp.CustomFormat = "MM/dd/yyyy"
        Me.tglSp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tglSp.Location = New System.Drawing.Point(163, 228)
        Me.tglSp.Name = "tglSp"
        Me.tglSp.Size = New System.Drawing.Size(103, 20)
        Me.tglSp.TabIndex = 99
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(5, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 13)
        Me.Label9.TabIndex = 98
        Me.Label9.Text = "Tgl SP sebelumnya"
        '
        'tglKesalahan
        '
        Me.tglKesalahan.CustomFormat = "MM/dd/yyyy"
        Me.tglKesalahan.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tglKesalahan.Location = New System.Drawing.Point(163, 205)
        Me.tglKesalahan.Name = "tglKesalahan"
        Me.tglKesalahan.Size = New System.Drawing.Size(103, 20)
        Me.tglKesalahan.TabIndex = 97
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(6, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 13)
        Me.Label8.TabIndex = 96
        Me.Label8.Text = "Tgl melakukan kesalahan "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(7, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 93
        Me.Label7.Text = "Berlaku selama :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(14, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "Isi Peringatan"
        '
        'TBoxPeringatan
        '
        Me.TBoxPeringatan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPeringatan.Location = New System.Drawing.Point(114, 115)
        Me.TBoxPeringatan.Multiline = True
        Me.TBoxPeringatan.Name = "TBoxPeringatan"
        Me.TBoxPeringatan.Size = New System.Drawing.Size(587, 57)
        Me.TBoxPeringatan.TabIndex = 91
        '
        'CMBSP
        '
        Me.CMBSP.BackColor = System.Drawing.Color.Honeydew
        Me.CMBSP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMBSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMBSP.FormattingEnabled = True
        Me.CMBSP.Location = New System.Drawing.Point(114, 67)
        Me.CMBSP.Name = "CMBSP"
        Me.CMBSP.Size = New System.Drawing.Size(298, 21)
        Me.CMBSP.TabIndex = 90
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(55, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "SP ke"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(218, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Nama"
        '
        'TBoxnama
        '
        Me.TBoxnama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxnama.Enabled = False
        Me.TBoxnama.Location = New System.Drawing.Point(264, 92)
        Me.TBoxnama.Name = "TBoxnama"
        Me.TBoxnama.Size = New System.Drawing.Size(273, 20)
        Me.TBoxnama.TabIndex = 87
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(309, 43)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 86
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(59, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "N I K "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(248, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "Tanggal"
        '
        'MTBoxNo
        '
        Me.MTBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.MTBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.MTBoxNo.Location = New System.Drawing.Point(144, 43)
        Me.MTBoxNo.Mask = "0000000000"
        Me.MTBoxNo.Name = "MTBoxNo"
        Me.MTBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.MTBoxNo.TabIndex = 84
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(52, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "No. SP"
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(114, 43)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 83
        '
        '_FrmSP_Toolbars_Dock_Area_Left
        '
        Me._FrmSP_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSP_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmSP_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSP_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSP_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmSP_Toolbars_Dock_Area_Left.Name = "_FrmSP_Toolbars_Dock_Area_Left"
        Me._FrmSP_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmSP_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmSP_Toolbars_Dock_Area_Right
        '
        Me._FrmSP_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSP_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmSP_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSP_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSP_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmSP_Toolbars_Dock_Area_Right.Name = "_FrmSP_Toolbars_Dock_Area_Right"
        Me._FrmSP_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmSP_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmSP_Toolbars_Dock_Area_Top
        '
        Me._FrmSP_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSP_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmSP_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSP_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSP_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSP_Toolbars_Dock_Area_Top.Name = "_FrmSP_Toolbars_Dock_Area_Top"
        Me._FrmSP_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmSP_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmSP_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSP_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSP_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmSP_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSP_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSP_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 458)
        Me._FrmSP_Toolbars_Dock_Area_Bottom.Name = "_FrmSP_Toolbars_Dock_Area_Bottom"
        Me._FrmSP_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmSP_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmSP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmSP_Fill_Panel)
        Me.Controls.Add(Me._FrmSP_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSP_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSP_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmSP_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmSP"
        Me.Text = "Surat Peringatan"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSP_Fill_Panel.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmSP_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmSP_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmSP_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSP_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSP_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxnama As System.Windows.Forms.TextBox
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MTBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CMBSP As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBoxPeringatan As System.Windows.Forms.TextBox
    Friend WithEvents tglSp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tglKesalahan As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tglakhir As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tglmulai As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
