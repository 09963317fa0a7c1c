<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSPP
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmSPP_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CBoxLunas = New System.Windows.Forms.CheckBox()
        Me.DtpBayar1 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RBtnP1 = New System.Windows.Forms.RadioButton()
        Me.TBoxCicil2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.RBtnP2 = New System.Windows.Forms.RadioButton()
        Me.TBoxCicil1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.NUDCicil = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GBox2 = New System.Windows.Forms.GroupBox()
        Me.RBtnCP3 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RBtnCP1 = New System.Windows.Forms.RadioButton()
        Me.RBtnCP2 = New System.Windows.Forms.RadioButton()
        Me.TBoxPinjam = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.RBtnT2 = New System.Windows.Forms.RadioButton()
        Me.RBtnT1 = New System.Windows.Forms.RadioButton()
        Me.TBoxKeperluan = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBoxJab = New System.Windows.Forms.TextBox()
        Me.TBoxDep = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxNama = New System.Windows.Forms.TextBox()
        Me.TBoxNik = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpBayar = New System.Windows.Forms.DateTimePicker()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBoxNo = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxCons = New System.Windows.Forms.TextBox()
        Me._FrmSPP_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSPP_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSPP_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSPP_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSPP_Fill_Panel.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.GBox3.SuspendLayout()
        CType(Me.TBoxCicil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxCicil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDCicil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox2.SuspendLayout()
        CType(Me.TBoxPinjam, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance2.BackColor = System.Drawing.Color.Plum
        Appearance2.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance2.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance2
        Me.TBarM.DesignerFlags = 0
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
        Tbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48})
        Tbar.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tbar})
        Appearance14.Image = My.Resources.Resources.gbrnew
        ButtonTool27.SharedPropsInternal.AppearancesLarge.Appearance = Appearance14
        ButtonTool27.SharedPropsInternal.Caption = "Baru"
        ButtonTool27.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool27.SharedPropsInternal.ToolTipText = "Baru"
        Appearance16.Image = My.Resources.Resources.gbrsave
        ButtonTool28.SharedPropsInternal.AppearancesLarge.Appearance = Appearance16
        ButtonTool28.SharedPropsInternal.Caption = "Simpan"
        ButtonTool28.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool28.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance17.Image = My.Resources.Resources.gbrdelete
        ButtonTool29.SharedPropsInternal.AppearancesLarge.Appearance = Appearance17
        ButtonTool29.SharedPropsInternal.Caption = "Hapus"
        ButtonTool29.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool29.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance15.Image = My.Resources.Resources.gbrPrint
        ButtonTool30.SharedPropsInternal.AppearancesLarge.Appearance = Appearance15
        ButtonTool30.SharedPropsInternal.Caption = "Cetak"
        ButtonTool30.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool30.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance7.Image = My.Resources.Resources.gbrexit
        ButtonTool31.SharedPropsInternal.AppearancesLarge.Appearance = Appearance7
        ButtonTool31.SharedPropsInternal.Caption = "Keluar"
        ButtonTool31.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool31.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmSPP_Fill_Panel
        '
        Me.FrmSPP_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmSPP_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmSPP_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmSPP_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmSPP_Fill_Panel.Name = "FrmSPP_Fill_Panel"
        Me.FrmSPP_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmSPP_Fill_Panel.TabIndex = 0
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.GhostWhite
        Appearance13.BackColor2 = System.Drawing.Color.Thistle
        Appearance13.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance13
        Me.Gbox1.Controls.Add(Me.CBoxLunas)
        Me.Gbox1.Controls.Add(Me.DtpBayar1)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.GBox3)
        Me.Gbox1.Controls.Add(Me.GBox2)
        Me.Gbox1.Controls.Add(Me.TBoxPinjam)
        Me.Gbox1.Controls.Add(Me.RBtnT2)
        Me.Gbox1.Controls.Add(Me.RBtnT1)
        Me.Gbox1.Controls.Add(Me.TBoxKeperluan)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.TBoxJab)
        Me.Gbox1.Controls.Add(Me.TBoxDep)
        Me.Gbox1.Controls.Add(Me.Label82)
        Me.Gbox1.Controls.Add(Me.Label86)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.DtpBayar)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Appearance3.BackColor = System.Drawing.Color.Plum
        Appearance3.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Times New Roman"
        Appearance3.FontData.SizeInPoints = 16.0!
        Appearance3.ForeColor = System.Drawing.Color.MediumPurple
        Me.Gbox1.HeaderAppearance = Appearance3
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(6, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 385)
        Me.Gbox1.TabIndex = 10
        Me.Gbox1.Text = " Surat Permohonan Pinjaman \ Penundaan Pinjaman"
        '
        'CBoxLunas
        '
        Me.CBoxLunas.AutoSize = True
        Me.CBoxLunas.ForeColor = System.Drawing.Color.Red
        Me.CBoxLunas.Location = New System.Drawing.Point(333, 108)
        Me.CBoxLunas.Name = "CBoxLunas"
        Me.CBoxLunas.Size = New System.Drawing.Size(414, 17)
        Me.CBoxLunas.TabIndex = 162
        Me.CBoxLunas.Text = "Centangin Jika Pinjaman ini telah lunas untuk cara pembayaran Cash dan Transfer"
        Me.CBoxLunas.UseVisualStyleBackColor = True
        '
        'DtpBayar1
        '
        Me.DtpBayar1.CustomFormat = "MM/dd/yyyy"
        Me.DtpBayar1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpBayar1.Location = New System.Drawing.Point(202, 227)
        Me.DtpBayar1.Name = "DtpBayar1"
        Me.DtpBayar1.Size = New System.Drawing.Size(103, 20)
        Me.DtpBayar1.TabIndex = 161
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label12.Location = New System.Drawing.Point(34, 230)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label12.Size = New System.Drawing.Size(160, 13)
        Me.Label12.TabIndex = 160
        Me.Label12.Text = "Penundaan untuk tgl bayar"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GBox3
        '
        Me.GBox3.BackColor = System.Drawing.Color.Transparent
        Me.GBox3.Controls.Add(Me.Label9)
        Me.GBox3.Controls.Add(Me.RBtnP1)
        Me.GBox3.Controls.Add(Me.TBoxCicil2)
        Me.GBox3.Controls.Add(Me.RBtnP2)
        Me.GBox3.Controls.Add(Me.TBoxCicil1)
        Me.GBox3.Controls.Add(Me.NUDCicil)
        Me.GBox3.Controls.Add(Me.Label10)
        Me.GBox3.Controls.Add(Me.Label11)
        Me.GBox3.Location = New System.Drawing.Point(30, 303)
        Me.GBox3.Name = "GBox3"
        Me.GBox3.Size = New System.Drawing.Size(702, 73)
        Me.GBox3.TabIndex = 159
        Me.GBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(40, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Pembayaran :"
        '
        'RBtnP1
        '
        Me.RBtnP1.AutoSize = True
        Me.RBtnP1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnP1.Checked = True
        Me.RBtnP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnP1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnP1.Location = New System.Drawing.Point(128, 14)
        Me.RBtnP1.Name = "RBtnP1"
        Me.RBtnP1.Size = New System.Drawing.Size(56, 17)
        Me.RBtnP1.TabIndex = 108
        Me.RBtnP1.TabStop = True
        Me.RBtnP1.Text = "Penuh"
        Me.RBtnP1.UseVisualStyleBackColor = False
        '
        'TBoxCicil2
        '
        Appearance4.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCicil2.Appearance = Appearance4
        Me.TBoxCicil2.Location = New System.Drawing.Point(513, 39)
        Me.TBoxCicil2.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxCicil2.Name = "TBoxCicil2"
        Me.TBoxCicil2.Size = New System.Drawing.Size(172, 21)
        Me.TBoxCicil2.TabIndex = 157
        '
        'RBtnP2
        '
        Me.RBtnP2.AutoSize = True
        Me.RBtnP2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnP2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnP2.Location = New System.Drawing.Point(129, 39)
        Me.RBtnP2.Name = "RBtnP2"
        Me.RBtnP2.Size = New System.Drawing.Size(53, 17)
        Me.RBtnP2.TabIndex = 109
        Me.RBtnP2.Text = "Dicicil"
        Me.RBtnP2.UseVisualStyleBackColor = False
        '
        'TBoxCicil1
        '
        Appearance5.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxCicil1.Appearance = Appearance5
        Me.TBoxCicil1.Location = New System.Drawing.Point(295, 38)
        Me.TBoxCicil1.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxCicil1.Name = "TBoxCicil1"
        Me.TBoxCicil1.Size = New System.Drawing.Size(172, 21)
        Me.TBoxCicil1.TabIndex = 156
        '
        'NUDCicil
        '
        Me.NUDCicil.Location = New System.Drawing.Point(188, 39)
        Me.NUDCicil.Name = "NUDCicil"
        Me.NUDCicil.Size = New System.Drawing.Size(56, 20)
        Me.NUDCicil.TabIndex = 110
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(250, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 111
        Me.Label10.Text = "bulan x"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(473, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "+ Sisa"
        '
        'GBox2
        '
        Me.GBox2.BackColor = System.Drawing.Color.Transparent
        Me.GBox2.Controls.Add(Me.RBtnCP3)
        Me.GBox2.Controls.Add(Me.Label8)
        Me.GBox2.Controls.Add(Me.RBtnCP1)
        Me.GBox2.Controls.Add(Me.RBtnCP2)
        Me.GBox2.Location = New System.Drawing.Point(32, 263)
        Me.GBox2.Name = "GBox2"
        Me.GBox2.Size = New System.Drawing.Size(700, 40)
        Me.GBox2.TabIndex = 158
        Me.GBox2.TabStop = False
        '
        'RBtnCP3
        '
        Me.RBtnCP3.AutoSize = True
        Me.RBtnCP3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnCP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCP3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnCP3.Location = New System.Drawing.Point(299, 15)
        Me.RBtnCP3.Name = "RBtnCP3"
        Me.RBtnCP3.Size = New System.Drawing.Size(80, 17)
        Me.RBtnCP3.TabIndex = 107
        Me.RBtnCP3.Text = "Potong Gaji"
        Me.RBtnCP3.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(12, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "Cara pembayaran :"
        '
        'RBtnCP1
        '
        Me.RBtnCP1.AutoSize = True
        Me.RBtnCP1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnCP1.Checked = True
        Me.RBtnCP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCP1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnCP1.Location = New System.Drawing.Point(129, 16)
        Me.RBtnCP1.Name = "RBtnCP1"
        Me.RBtnCP1.Size = New System.Drawing.Size(87, 17)
        Me.RBtnCP1.TabIndex = 105
        Me.RBtnCP1.TabStop = True
        Me.RBtnCP1.Text = "Cash / Tunai"
        Me.RBtnCP1.UseVisualStyleBackColor = False
        '
        'RBtnCP2
        '
        Me.RBtnCP2.AutoSize = True
        Me.RBtnCP2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnCP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCP2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnCP2.Location = New System.Drawing.Point(223, 15)
        Me.RBtnCP2.Name = "RBtnCP2"
        Me.RBtnCP2.Size = New System.Drawing.Size(64, 17)
        Me.RBtnCP2.TabIndex = 106
        Me.RBtnCP2.Text = "Transfer"
        Me.RBtnCP2.UseVisualStyleBackColor = False
        '
        'TBoxPinjam
        '
        Appearance6.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPinjam.Appearance = Appearance6
        Me.TBoxPinjam.Location = New System.Drawing.Point(506, 200)
        Me.TBoxPinjam.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxPinjam.Name = "TBoxPinjam"
        Me.TBoxPinjam.Size = New System.Drawing.Size(146, 21)
        Me.TBoxPinjam.TabIndex = 155
        '
        'RBtnT2
        '
        Me.RBtnT2.AutoSize = True
        Me.RBtnT2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnT2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnT2.Location = New System.Drawing.Point(167, 65)
        Me.RBtnT2.Name = "RBtnT2"
        Me.RBtnT2.Size = New System.Drawing.Size(126, 17)
        Me.RBtnT2.TabIndex = 116
        Me.RBtnT2.Text = "Penundaan Pinjaman"
        Me.RBtnT2.UseVisualStyleBackColor = False
        '
        'RBtnT1
        '
        Me.RBtnT1.AutoSize = True
        Me.RBtnT1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnT1.Checked = True
        Me.RBtnT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnT1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnT1.Location = New System.Drawing.Point(83, 64)
        Me.RBtnT1.Name = "RBtnT1"
        Me.RBtnT1.Size = New System.Drawing.Size(68, 17)
        Me.RBtnT1.TabIndex = 115
        Me.RBtnT1.TabStop = True
        Me.RBtnT1.Text = "Pinjaman"
        Me.RBtnT1.UseVisualStyleBackColor = False
        '
        'TBoxKeperluan
        '
        Me.TBoxKeperluan.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKeperluan.Location = New System.Drawing.Point(81, 129)
        Me.TBoxKeperluan.Multiline = True
        Me.TBoxKeperluan.Name = "TBoxKeperluan"
        Me.TBoxKeperluan.Size = New System.Drawing.Size(665, 55)
        Me.TBoxKeperluan.TabIndex = 99
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(10, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Keperluan"
        '
        'TBoxJab
        '
        Me.TBoxJab.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxJab.Location = New System.Drawing.Point(474, 61)
        Me.TBoxJab.Name = "TBoxJab"
        Me.TBoxJab.Size = New System.Drawing.Size(273, 20)
        Me.TBoxJab.TabIndex = 96
        '
        'TBoxDep
        '
        Me.TBoxDep.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxDep.Location = New System.Drawing.Point(474, 40)
        Me.TBoxDep.Name = "TBoxDep"
        Me.TBoxDep.Size = New System.Drawing.Size(273, 20)
        Me.TBoxDep.TabIndex = 95
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label82.Location = New System.Drawing.Point(365, 65)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(105, 13)
        Me.Label82.TabIndex = 91
        Me.Label82.Text = "Bagian / Jabatan"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label86.Location = New System.Drawing.Point(394, 45)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(75, 13)
        Me.Label86.TabIndex = 92
        Me.Label86.Text = "Departemen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(32, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Nama"
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxNama.Location = New System.Drawing.Point(81, 106)
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(238, 20)
        Me.TBoxNama.TabIndex = 87
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(81, 84)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 86
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(32, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "N I K "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(395, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Jumlah Pinjaman"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(31, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Jenis :"
        '
        'DtpBayar
        '
        Me.DtpBayar.CustomFormat = "MM/dd/yyyy"
        Me.DtpBayar.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpBayar.Location = New System.Drawing.Point(202, 201)
        Me.DtpBayar.Name = "DtpBayar"
        Me.DtpBayar.Size = New System.Drawing.Size(103, 20)
        Me.DtpBayar.TabIndex = 101
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(216, 42)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl.TabIndex = 38
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(17, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(182, 13)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Tgl mulai bayar / tunda sampai"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(111, 41)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(17, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "No. SPP"
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(81, 41)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 17
        '
        '_FrmSPP_Toolbars_Dock_Area_Left
        '
        Me._FrmSPP_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSPP_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Plum
        Me._FrmSPP_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSPP_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSPP_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 57)
        Me._FrmSPP_Toolbars_Dock_Area_Left.Name = "_FrmSPP_Toolbars_Dock_Area_Left"
        Me._FrmSPP_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 403)
        Me._FrmSPP_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        '_FrmSPP_Toolbars_Dock_Area_Right
        '
        Me._FrmSPP_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSPP_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Plum
        Me._FrmSPP_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSPP_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSPP_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 57)
        Me._FrmSPP_Toolbars_Dock_Area_Right.Name = "_FrmSPP_Toolbars_Dock_Area_Right"
        Me._FrmSPP_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 403)
        Me._FrmSPP_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmSPP_Toolbars_Dock_Area_Top
        '
        Me._FrmSPP_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSPP_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Plum
        Me._FrmSPP_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSPP_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSPP_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSPP_Toolbars_Dock_Area_Top.Name = "_FrmSPP_Toolbars_Dock_Area_Top"
        Me._FrmSPP_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 57)
        Me._FrmSPP_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmSPP_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Plum
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.Name = "_FrmSPP_Toolbars_Dock_Area_Bottom"
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmSPP_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'FrmSPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(764, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrmSPP_Fill_Panel)
        Me.Controls.Add(Me._FrmSPP_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSPP_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSPP_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmSPP_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmSPP"
        Me.Text = "Surat Permohonan Pinjaman \ Penundaan Pinjaman"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmSPP_Fill_Panel.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.GBox3.ResumeLayout(False)
        Me.GBox3.PerformLayout()
        CType(Me.TBoxCicil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxCicil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDCicil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox2.ResumeLayout(False)
        Me.GBox2.PerformLayout()
        CType(Me.TBoxPinjam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents FrmSPP_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmSPP_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TBarM As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmSPP_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSPP_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSPP_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Gbox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBoxCons As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxNama As System.Windows.Forms.TextBox
    Friend WithEvents TBoxNik As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxJab As System.Windows.Forms.TextBox
    Friend WithEvents TBoxDep As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents DtpBayar As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBoxKeperluan As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RBtnCP3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnCP2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnCP1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NUDCicil As System.Windows.Forms.NumericUpDown
    Friend WithEvents RBtnP2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnP1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnT2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnT1 As System.Windows.Forms.RadioButton
    Friend WithEvents TBoxCicil2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxCicil1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents TBoxPinjam As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents GBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DtpBayar1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CBoxLunas As System.Windows.Forms.CheckBox
End Class
