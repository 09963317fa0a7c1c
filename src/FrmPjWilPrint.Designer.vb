<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPjWilPrint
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.DTpTglB = New System.Windows.Forms.DateTimePicker()
        Me.DTpTglA = New System.Windows.Forms.DateTimePicker()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GBoxSev = New System.Windows.Forms.GroupBox()
        Me.RBtnLS4 = New System.Windows.Forms.RadioButton()
        Me.RBtnLS3 = New System.Windows.Forms.RadioButton()
        Me.RBtnLS1 = New System.Windows.Forms.RadioButton()
        Me.RBtnLS2 = New System.Windows.Forms.RadioButton()
        Me.ChkNDeposit = New System.Windows.Forms.CheckBox()
        Me.RBtnL3 = New System.Windows.Forms.RadioButton()
        Me.RBtnL1 = New System.Windows.Forms.RadioButton()
        Me.RBtnL2 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkLBoxWil = New System.Windows.Forms.CheckedListBox()
        Me.GBoxKategori = New System.Windows.Forms.GroupBox()
        Me.RBtnK2 = New System.Windows.Forms.RadioButton()
        Me.RBtnK1 = New System.Windows.Forms.RadioButton()
        Me.RBtnK4 = New System.Windows.Forms.RadioButton()
        Me.RBtnK3 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GBoxStatus = New System.Windows.Forms.GroupBox()
        Me.RBtnS4 = New System.Windows.Forms.RadioButton()
        Me.RBtnS3 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RBtnS1 = New System.Windows.Forms.RadioButton()
        Me.RBtnS2 = New System.Windows.Forms.RadioButton()
        Me.Lbltgldr = New System.Windows.Forms.Label()
        Me.Lbltglke = New System.Windows.Forms.Label()
        Me.Btnexit = New Infragistics.Win.Misc.UltraButton()
        Me.BtnPreview = New Infragistics.Win.Misc.UltraButton()
        Me.Lblmin = New System.Windows.Forms.Label()
        Me.CRptV = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.GBoxSev.SuspendLayout()
        Me.GBoxKategori.SuspendLayout()
        Me.GBoxStatus.SuspendLayout()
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
        'DTpTglB
        '
        Me.DTpTglB.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglB.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglB.Location = New System.Drawing.Point(274, 56)
        Me.DTpTglB.Name = "DTpTglB"
        Me.DTpTglB.Size = New System.Drawing.Size(135, 22)
        Me.DTpTglB.TabIndex = 1
        Me.TTips.SetToolTip(Me.DTpTglB, "Sampai Tanggal")
        '
        'DTpTglA
        '
        Me.DTpTglA.CalendarFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.CustomFormat = "dd MMMM yyyy"
        Me.DTpTglA.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTpTglA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTglA.Location = New System.Drawing.Point(94, 57)
        Me.DTpTglA.Name = "DTpTglA"
        Me.DTpTglA.Size = New System.Drawing.Size(136, 22)
        Me.DTpTglA.TabIndex = 0
        Me.TTips.SetToolTip(Me.DTpTglA, "Dari tanggal")
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = CType(15, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox1.Controls.Add(Me.GBoxSev)
        Me.UltraGroupBox1.Controls.Add(Me.ChkNDeposit)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnL3)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnL1)
        Me.UltraGroupBox1.Controls.Add(Me.RBtnL2)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.ChkLBoxWil)
        Me.UltraGroupBox1.Controls.Add(Me.GBoxKategori)
        Me.UltraGroupBox1.Controls.Add(Me.GBoxStatus)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglB)
        Me.UltraGroupBox1.Controls.Add(Me.DTpTglA)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltgldr)
        Me.UltraGroupBox1.Controls.Add(Me.Lbltglke)
        Me.UltraGroupBox1.Controls.Add(Me.Btnexit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPreview)
        Me.UltraGroupBox1.Controls.Add(Me.Lblmin)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.ForeColor = System.Drawing.Color.SlateBlue
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance5.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 11.0!
        Appearance5.ForeColor = System.Drawing.SystemColors.InactiveBorder
        Appearance5.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextTrimming = CType(1, Infragistics.Win.TextTrimming)
        Me.UltraGroupBox1.HeaderAppearance = Appearance5
        Me.UltraGroupBox1.HeaderBorderStyle = CType(6, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.HeaderPosition = CType(1, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(906, 140)
        Me.UltraGroupBox1.TabIndex = 79
        Me.UltraGroupBox1.Text = "LAPORAN TOTAL PENJUALAN PER WILAYAH"
        '
        'GBoxSev
        '
        Me.GBoxSev.BackColor = System.Drawing.Color.Transparent
        Me.GBoxSev.Controls.Add(Me.RBtnLS4)
        Me.GBoxSev.Controls.Add(Me.RBtnLS3)
        Me.GBoxSev.Controls.Add(Me.RBtnLS1)
        Me.GBoxSev.Controls.Add(Me.RBtnLS2)
        Me.GBoxSev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GBoxSev.Location = New System.Drawing.Point(283, 77)
        Me.GBoxSev.Name = "GBoxSev"
        Me.GBoxSev.Size = New System.Drawing.Size(259, 31)
        Me.GBoxSev.TabIndex = 148
        Me.GBoxSev.TabStop = False
        Me.GBoxSev.Visible = False
        '
        'RBtnLS4
        '
        Me.RBtnLS4.AutoSize = True
        Me.RBtnLS4.BackColor = System.Drawing.Color.Transparent
        Me.RBtnLS4.Checked = True
        Me.RBtnLS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnLS4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnLS4.Location = New System.Drawing.Point(191, 10)
        Me.RBtnLS4.Name = "RBtnLS4"
        Me.RBtnLS4.Size = New System.Drawing.Size(63, 17)
        Me.RBtnLS4.TabIndex = 139
        Me.RBtnLS4.TabStop = True
        Me.RBtnLS4.Text = "Semua"
        Me.RBtnLS4.UseVisualStyleBackColor = False
        '
        'RBtnLS3
        '
        Me.RBtnLS3.AutoSize = True
        Me.RBtnLS3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnLS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnLS3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnLS3.Location = New System.Drawing.Point(122, 11)
        Me.RBtnLS3.Name = "RBtnLS3"
        Me.RBtnLS3.Size = New System.Drawing.Size(62, 17)
        Me.RBtnLS3.TabIndex = 137
        Me.RBtnLS3.Text = "Server"
        Me.RBtnLS3.UseVisualStyleBackColor = False
        '
        'RBtnLS1
        '
        Me.RBtnLS1.AutoSize = True
        Me.RBtnLS1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnLS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnLS1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnLS1.Location = New System.Drawing.Point(13, 11)
        Me.RBtnLS1.Name = "RBtnLS1"
        Me.RBtnLS1.Size = New System.Drawing.Size(42, 17)
        Me.RBtnLS1.TabIndex = 136
        Me.RBtnLS1.Text = "SD"
        Me.RBtnLS1.UseVisualStyleBackColor = False
        '
        'RBtnLS2
        '
        Me.RBtnLS2.AutoSize = True
        Me.RBtnLS2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnLS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnLS2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnLS2.Location = New System.Drawing.Point(67, 11)
        Me.RBtnLS2.Name = "RBtnLS2"
        Me.RBtnLS2.Size = New System.Drawing.Size(42, 17)
        Me.RBtnLS2.TabIndex = 138
        Me.RBtnLS2.Text = "RS"
        Me.RBtnLS2.UseVisualStyleBackColor = False
        '
        'ChkNDeposit
        '
        Me.ChkNDeposit.AutoSize = True
        Me.ChkNDeposit.BackColor = System.Drawing.Color.Transparent
        Me.ChkNDeposit.Location = New System.Drawing.Point(97, 116)
        Me.ChkNDeposit.Name = "ChkNDeposit"
        Me.ChkNDeposit.Size = New System.Drawing.Size(238, 17)
        Me.ChkNDeposit.TabIndex = 147
        Me.ChkNDeposit.Text = "Hanya Pelanggan yang tidak pernah Deposit"
        Me.ChkNDeposit.UseVisualStyleBackColor = False
        '
        'RBtnL3
        '
        Me.RBtnL3.AutoSize = True
        Me.RBtnL3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnL3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnL3.Location = New System.Drawing.Point(198, 89)
        Me.RBtnL3.Name = "RBtnL3"
        Me.RBtnL3.Size = New System.Drawing.Size(82, 17)
        Me.RBtnL3.TabIndex = 146
        Me.RBtnL3.Text = "Fisik+SEV"
        Me.RBtnL3.UseVisualStyleBackColor = False
        '
        'RBtnL1
        '
        Me.RBtnL1.AutoSize = True
        Me.RBtnL1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnL1.Checked = True
        Me.RBtnL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnL1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnL1.Location = New System.Drawing.Point(94, 89)
        Me.RBtnL1.Name = "RBtnL1"
        Me.RBtnL1.Size = New System.Drawing.Size(51, 17)
        Me.RBtnL1.TabIndex = 144
        Me.RBtnL1.TabStop = True
        Me.RBtnL1.Text = "Fisik"
        Me.RBtnL1.UseVisualStyleBackColor = False
        '
        'RBtnL2
        '
        Me.RBtnL2.AutoSize = True
        Me.RBtnL2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnL2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnL2.Location = New System.Drawing.Point(146, 89)
        Me.RBtnL2.Name = "RBtnL2"
        Me.RBtnL2.Size = New System.Drawing.Size(49, 17)
        Me.RBtnL2.TabIndex = 145
        Me.RBtnL2.Text = "SEV"
        Me.RBtnL2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(35, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 143
        Me.Label4.Text = "Layout :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(470, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "Reps :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkLBoxWil
        '
        Me.ChkLBoxWil.FormattingEnabled = True
        Me.ChkLBoxWil.Location = New System.Drawing.Point(596, 54)
        Me.ChkLBoxWil.Name = "ChkLBoxWil"
        Me.ChkLBoxWil.Size = New System.Drawing.Size(293, 79)
        Me.ChkLBoxWil.TabIndex = 141
        '
        'GBoxKategori
        '
        Me.GBoxKategori.BackColor = System.Drawing.Color.Transparent
        Me.GBoxKategori.Controls.Add(Me.RBtnK2)
        Me.GBoxKategori.Controls.Add(Me.RBtnK1)
        Me.GBoxKategori.Controls.Add(Me.RBtnK4)
        Me.GBoxKategori.Controls.Add(Me.RBtnK3)
        Me.GBoxKategori.Controls.Add(Me.Label2)
        Me.GBoxKategori.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GBoxKategori.Location = New System.Drawing.Point(463, 20)
        Me.GBoxKategori.Name = "GBoxKategori"
        Me.GBoxKategori.Size = New System.Drawing.Size(431, 31)
        Me.GBoxKategori.TabIndex = 140
        Me.GBoxKategori.TabStop = False
        '
        'RBtnK2
        '
        Me.RBtnK2.AutoSize = True
        Me.RBtnK2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnK2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnK2.Location = New System.Drawing.Point(187, 9)
        Me.RBtnK2.Name = "RBtnK2"
        Me.RBtnK2.Size = New System.Drawing.Size(64, 17)
        Me.RBtnK2.TabIndex = 6
        Me.RBtnK2.Text = "Cluster"
        Me.RBtnK2.UseVisualStyleBackColor = False
        '
        'RBtnK1
        '
        Me.RBtnK1.AutoSize = True
        Me.RBtnK1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnK1.Checked = True
        Me.RBtnK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnK1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnK1.Location = New System.Drawing.Point(128, 9)
        Me.RBtnK1.Name = "RBtnK1"
        Me.RBtnK1.Size = New System.Drawing.Size(54, 17)
        Me.RBtnK1.TabIndex = 4
        Me.RBtnK1.TabStop = True
        Me.RBtnK1.Text = "Reps"
        Me.RBtnK1.UseVisualStyleBackColor = False
        '
        'RBtnK4
        '
        Me.RBtnK4.AutoSize = True
        Me.RBtnK4.BackColor = System.Drawing.Color.Transparent
        Me.RBtnK4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnK4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnK4.Location = New System.Drawing.Point(351, 9)
        Me.RBtnK4.Name = "RBtnK4"
        Me.RBtnK4.Size = New System.Drawing.Size(78, 17)
        Me.RBtnK4.TabIndex = 135
        Me.RBtnK4.Text = "Area Jual"
        Me.RBtnK4.UseVisualStyleBackColor = False
        '
        'RBtnK3
        '
        Me.RBtnK3.AutoSize = True
        Me.RBtnK3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnK3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnK3.Location = New System.Drawing.Point(256, 9)
        Me.RBtnK3.Name = "RBtnK3"
        Me.RBtnK3.Size = New System.Drawing.Size(90, 17)
        Me.RBtnK3.TabIndex = 5
        Me.RBtnK3.Text = "Sub Cluster"
        Me.RBtnK3.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(7, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = " Kategori Wilayah :"
        '
        'GBoxStatus
        '
        Me.GBoxStatus.BackColor = System.Drawing.Color.Transparent
        Me.GBoxStatus.Controls.Add(Me.RBtnS4)
        Me.GBoxStatus.Controls.Add(Me.RBtnS3)
        Me.GBoxStatus.Controls.Add(Me.Label1)
        Me.GBoxStatus.Controls.Add(Me.RBtnS1)
        Me.GBoxStatus.Controls.Add(Me.RBtnS2)
        Me.GBoxStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GBoxStatus.Location = New System.Drawing.Point(6, 20)
        Me.GBoxStatus.Name = "GBoxStatus"
        Me.GBoxStatus.Size = New System.Drawing.Size(451, 31)
        Me.GBoxStatus.TabIndex = 139
        Me.GBoxStatus.TabStop = False
        Me.GBoxStatus.Visible = False
        '
        'RBtnS4
        '
        Me.RBtnS4.AutoSize = True
        Me.RBtnS4.BackColor = System.Drawing.Color.Transparent
        Me.RBtnS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnS4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnS4.Location = New System.Drawing.Point(367, 9)
        Me.RBtnS4.Name = "RBtnS4"
        Me.RBtnS4.Size = New System.Drawing.Size(63, 17)
        Me.RBtnS4.TabIndex = 139
        Me.RBtnS4.Text = "Semua"
        Me.RBtnS4.UseVisualStyleBackColor = False
        '
        'RBtnS3
        '
        Me.RBtnS3.AutoSize = True
        Me.RBtnS3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnS3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnS3.Location = New System.Drawing.Point(296, 10)
        Me.RBtnS3.Name = "RBtnS3"
        Me.RBtnS3.Size = New System.Drawing.Size(64, 17)
        Me.RBtnS3.TabIndex = 137
        Me.RBtnS3.Text = "Binaan"
        Me.RBtnS3.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(-1, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = " Status Wilayah :"
        '
        'RBtnS1
        '
        Me.RBtnS1.AutoSize = True
        Me.RBtnS1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnS1.Checked = True
        Me.RBtnS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnS1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnS1.Location = New System.Drawing.Point(106, 10)
        Me.RBtnS1.Name = "RBtnS1"
        Me.RBtnS1.Size = New System.Drawing.Size(79, 17)
        Me.RBtnS1.TabIndex = 136
        Me.RBtnS1.TabStop = True
        Me.RBtnS1.Text = "Exclusive"
        Me.RBtnS1.UseVisualStyleBackColor = False
        '
        'RBtnS2
        '
        Me.RBtnS2.AutoSize = True
        Me.RBtnS2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnS2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnS2.Location = New System.Drawing.Point(187, 10)
        Me.RBtnS2.Name = "RBtnS2"
        Me.RBtnS2.Size = New System.Drawing.Size(91, 17)
        Me.RBtnS2.TabIndex = 138
        Me.RBtnS2.Text = "Non Binaan"
        Me.RBtnS2.UseVisualStyleBackColor = False
        '
        'Lbltgldr
        '
        Me.Lbltgldr.AutoSize = True
        Me.Lbltgldr.BackColor = System.Drawing.Color.Transparent
        Me.Lbltgldr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltgldr.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltgldr.Location = New System.Drawing.Point(0, 62)
        Me.Lbltgldr.Name = "Lbltgldr"
        Me.Lbltgldr.Size = New System.Drawing.Size(88, 13)
        Me.Lbltgldr.TabIndex = 103
        Me.Lbltgldr.Text = "Tanggal Dari :"
        '
        'Lbltglke
        '
        Me.Lbltglke.AutoSize = True
        Me.Lbltglke.BackColor = System.Drawing.Color.Transparent
        Me.Lbltglke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltglke.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lbltglke.Location = New System.Drawing.Point(238, 62)
        Me.Lbltglke.Name = "Lbltglke"
        Me.Lbltglke.Size = New System.Drawing.Size(34, 13)
        Me.Lbltglke.TabIndex = 87
        Me.Lbltglke.Text = "s/d :"
        '
        'Btnexit
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnexit.Appearance = Appearance3
        Me.Btnexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(487, 110)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(98, 27)
        Me.Btnexit.TabIndex = 9
        Me.Btnexit.Text = "Exit"
        '
        'BtnPreview
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPreview.Appearance = Appearance6
        Me.BtnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(376, 110)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(96, 27)
        Me.BtnPreview.TabIndex = 8
        Me.BtnPreview.Text = "Preview"
        '
        'Lblmin
        '
        Me.Lblmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblmin.BackColor = System.Drawing.Color.Transparent
        Me.Lblmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmin.ForeColor = System.Drawing.Color.SlateBlue
        Me.Lblmin.Location = New System.Drawing.Point(881, 0)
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
        Me.CRptV.Padding = New System.Windows.Forms.Padding(0, 142, 0, 0)
        Me.CRptV.SelectionFormula = ""
        Me.CRptV.Size = New System.Drawing.Size(906, 469)
        Me.CRptV.TabIndex = 80
        Me.CRptV.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CRptV.ViewTimeSelectionFormula = ""
        '
        'FrmPjWilPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 469)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.CRptV)
        Me.Name = "FrmPjWilPrint"
        Me.Text = "Laporan Total Penjualan Per Wilayah"
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.GBoxSev.ResumeLayout(False)
        Me.GBoxSev.PerformLayout()
        Me.GBoxKategori.ResumeLayout(False)
        Me.GBoxKategori.PerformLayout()
        Me.GBoxStatus.ResumeLayout(False)
        Me.GBoxStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBtnK3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnK1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnK2 As System.Windows.Forms.RadioButton
    Friend WithEvents DTpTglB As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTpTglA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lbltgldr As System.Windows.Forms.Label
    Friend WithEvents Lbltglke As System.Windows.Forms.Label
    Friend WithEvents Btnexit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BtnPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Lblmin As System.Windows.Forms.Label
    Friend WithEvents CRptV As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents RBtnS3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnS1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnK4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GBoxKategori As System.Windows.Forms.GroupBox
    Friend WithEvents GBoxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkLBoxWil As System.Windows.Forms.CheckedListBox
    Friend WithEvents RBtnS4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RBtnL3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnL1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnL2 As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNDeposit As System.Windows.Forms.CheckBox
    Friend WithEvents GBoxSev As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnLS3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnLS1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnLS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnLS4 As System.Windows.Forms.RadioButton

End Class
