Partial Class FrmBackupkeHO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBackupkeHO))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.RBtnD2 = New System.Windows.Forms.RadioButton
        Me.RBtnD1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Me.Btnbrowse = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.RBtn1 = New System.Windows.Forms.RadioButton
        Me.TBoxLokasi = New System.Windows.Forms.TextBox
        Me.RBtn2 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.RBtnKD2 = New System.Windows.Forms.RadioButton
        Me.RBtnKD1 = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.BtnKoreksi = New System.Windows.Forms.Button
        Me.Btnbrowse2 = New System.Windows.Forms.Button
        Me.TBoxLokasi2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RBtnUD2 = New System.Windows.Forms.RadioButton
        Me.RBtnUD1 = New System.Windows.Forms.RadioButton
        Me.RTBox = New System.Windows.Forms.RichTextBox
        Me.RBtnU1 = New System.Windows.Forms.RadioButton
        Me.RBtnU2 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.BtnUpdate = New System.Windows.Forms.Button
        Me.Btnbrowse1 = New System.Windows.Forms.Button
        Me.TBoxLokasi1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.FBrwD = New System.Windows.Forms.FolderBrowserDialog
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.CMBackup1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FBrwF = New System.Windows.Forms.OpenFileDialog
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnRestore = New System.Windows.Forms.Button
        Me.RBtnB3 = New System.Windows.Forms.RadioButton
        Me.RBtnB1 = New System.Windows.Forms.RadioButton
        Me.RBtnB2 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtnBackup = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.FBrwK = New System.Windows.Forms.OpenFileDialog
        Me.Label19 = New System.Windows.Forms.Label
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenu.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(459, 228)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.Yellow
        Appearance54.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance54
        Me.Gbox1.Controls.Add(Me.Label16)
        Me.Gbox1.Controls.Add(Me.Panel7)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.BtnOk)
        Me.Gbox1.Controls.Add(Me.Btnbrowse)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.TBoxLokasi)
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Label10)
        Appearance56.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance56
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 0)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(453, 236)
        Me.Gbox1.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(79, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Jenis Data  :"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.RBtnD2)
        Me.Panel7.Controls.Add(Me.RBtnD1)
        Me.Panel7.Location = New System.Drawing.Point(177, 53)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(222, 26)
        Me.Panel7.TabIndex = 30
        '
        'RBtnD2
        '
        Me.RBtnD2.AutoSize = True
        Me.RBtnD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnD2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnD2.Location = New System.Drawing.Point(108, 3)
        Me.RBtnD2.Name = "RBtnD2"
        Me.RBtnD2.Size = New System.Drawing.Size(84, 17)
        Me.RBtnD2.TabIndex = 86
        Me.RBtnD2.Text = "Personalia"
        Me.RBtnD2.UseVisualStyleBackColor = True
        '
        'RBtnD1
        '
        Me.RBtnD1.AutoSize = True
        Me.RBtnD1.Checked = True
        Me.RBtnD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnD1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnD1.Location = New System.Drawing.Point(3, 3)
        Me.RBtnD1.Name = "RBtnD1"
        Me.RBtnD1.Size = New System.Drawing.Size(50, 17)
        Me.RBtnD1.TabIndex = 85
        Me.RBtnD1.TabStop = True
        Me.RBtnD1.Text = "POS"
        Me.RBtnD1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(29, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(412, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "TRANSFER DATA KE HEAD OFFICE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(15, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(426, 39)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.Transparent
        Me.BtnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnOk.Location = New System.Drawing.Point(74, 138)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(304, 43)
        Me.BtnOk.TabIndex = 18
        Me.BtnOk.Text = "Transfer"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'Btnbrowse
        '
        Me.Btnbrowse.Location = New System.Drawing.Point(379, 109)
        Me.Btnbrowse.Name = "Btnbrowse"
        Me.Btnbrowse.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse.TabIndex = 28
        Me.Btnbrowse.Text = "Browse"
        Me.Btnbrowse.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(52, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(347, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Jika transfer otomatis maka komputer harus terkoneksi online ke internet"
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(180, 31)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(66, 17)
        Me.RBtn1.TabIndex = 21
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Manual"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'TBoxLokasi
        '
        Me.TBoxLokasi.Location = New System.Drawing.Point(53, 111)
        Me.TBoxLokasi.Name = "TBoxLokasi"
        Me.TBoxLokasi.Size = New System.Drawing.Size(325, 20)
        Me.TBoxLokasi.TabIndex = 25
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(286, 30)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(74, 17)
        Me.RBtn2.TabIndex = 23
        Me.RBtn2.Text = "Otomatis"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(8, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Folder"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(63, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Jenis Transfer :"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Label19)
        Me.UltraTabPageControl4.Controls.Add(Me.RBtnKD2)
        Me.UltraTabPageControl4.Controls.Add(Me.RBtnKD1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label17)
        Me.UltraTabPageControl4.Controls.Add(Me.BtnKoreksi)
        Me.UltraTabPageControl4.Controls.Add(Me.Btnbrowse2)
        Me.UltraTabPageControl4.Controls.Add(Me.TBoxLokasi2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label15)
        Me.UltraTabPageControl4.Controls.Add(Me.Label14)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(459, 228)
        '
        'RBtnKD2
        '
        Me.RBtnKD2.AutoSize = True
        Me.RBtnKD2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnKD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnKD2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKD2.Location = New System.Drawing.Point(249, 53)
        Me.RBtnKD2.Name = "RBtnKD2"
        Me.RBtnKD2.Size = New System.Drawing.Size(84, 17)
        Me.RBtnKD2.TabIndex = 86
        Me.RBtnKD2.Text = "Personalia"
        Me.RBtnKD2.UseVisualStyleBackColor = False
        '
        'RBtnKD1
        '
        Me.RBtnKD1.AutoSize = True
        Me.RBtnKD1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnKD1.Checked = True
        Me.RBtnKD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnKD1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnKD1.Location = New System.Drawing.Point(154, 53)
        Me.RBtnKD1.Name = "RBtnKD1"
        Me.RBtnKD1.Size = New System.Drawing.Size(50, 17)
        Me.RBtnKD1.TabIndex = 85
        Me.RBtnKD1.TabStop = True
        Me.RBtnKD1.Text = "POS"
        Me.RBtnKD1.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(67, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Jenis Data  :"
        '
        'BtnKoreksi
        '
        Me.BtnKoreksi.BackColor = System.Drawing.Color.Transparent
        Me.BtnKoreksi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnKoreksi.FlatAppearance.BorderSize = 0
        Me.BtnKoreksi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnKoreksi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnKoreksi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnKoreksi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnKoreksi.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnKoreksi.Location = New System.Drawing.Point(93, 170)
        Me.BtnKoreksi.Name = "BtnKoreksi"
        Me.BtnKoreksi.Size = New System.Drawing.Size(283, 55)
        Me.BtnKoreksi.TabIndex = 37
        Me.BtnKoreksi.Text = "Koreksi"
        Me.BtnKoreksi.UseVisualStyleBackColor = False
        '
        'Btnbrowse2
        '
        Me.Btnbrowse2.Location = New System.Drawing.Point(382, 78)
        Me.Btnbrowse2.Name = "Btnbrowse2"
        Me.Btnbrowse2.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse2.TabIndex = 36
        Me.Btnbrowse2.Text = "Browse"
        Me.Btnbrowse2.UseVisualStyleBackColor = True
        '
        'TBoxLokasi2
        '
        Me.TBoxLokasi2.Location = New System.Drawing.Point(77, 81)
        Me.TBoxLokasi2.Name = "TBoxLokasi2"
        Me.TBoxLokasi2.Size = New System.Drawing.Size(299, 20)
        Me.TBoxLokasi2.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(18, 81)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "File"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label14.Location = New System.Drawing.Point(118, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(187, 26)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "KOREKSI DATA"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(459, 228)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance6
        Me.UltraGroupBox2.Controls.Add(Me.Label18)
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Controls.Add(Me.RTBox)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnU1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnU2)
        Me.UltraGroupBox2.Controls.Add(Me.Label8)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.BtnUpdate)
        Me.UltraGroupBox2.Controls.Add(Me.Btnbrowse1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxLokasi1)
        Me.UltraGroupBox2.Controls.Add(Me.Label6)
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance3
        Me.UltraGroupBox2.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(450, 222)
        Me.UltraGroupBox2.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(23, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Jenis Data  :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RBtnUD2)
        Me.Panel1.Controls.Add(Me.RBtnUD1)
        Me.Panel1.Location = New System.Drawing.Point(108, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 26)
        Me.Panel1.TabIndex = 39
        '
        'RBtnUD2
        '
        Me.RBtnUD2.AutoSize = True
        Me.RBtnUD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnUD2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnUD2.Location = New System.Drawing.Point(137, 3)
        Me.RBtnUD2.Name = "RBtnUD2"
        Me.RBtnUD2.Size = New System.Drawing.Size(84, 17)
        Me.RBtnUD2.TabIndex = 86
        Me.RBtnUD2.Text = "Personalia"
        Me.RBtnUD2.UseVisualStyleBackColor = True
        '
        'RBtnUD1
        '
        Me.RBtnUD1.AutoSize = True
        Me.RBtnUD1.Checked = True
        Me.RBtnUD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnUD1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnUD1.Location = New System.Drawing.Point(3, 3)
        Me.RBtnUD1.Name = "RBtnUD1"
        Me.RBtnUD1.Size = New System.Drawing.Size(50, 17)
        Me.RBtnUD1.TabIndex = 85
        Me.RBtnUD1.TabStop = True
        Me.RBtnUD1.Text = "POS"
        Me.RBtnUD1.UseVisualStyleBackColor = True
        '
        'RTBox
        '
        Me.RTBox.Location = New System.Drawing.Point(363, 192)
        Me.RTBox.Name = "RTBox"
        Me.RTBox.Size = New System.Drawing.Size(76, 17)
        Me.RTBox.TabIndex = 38
        Me.RTBox.Text = ""
        Me.RTBox.Visible = False
        '
        'RBtnU1
        '
        Me.RBtnU1.AutoSize = True
        Me.RBtnU1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnU1.Checked = True
        Me.RBtnU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnU1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnU1.Location = New System.Drawing.Point(111, 46)
        Me.RBtnU1.Name = "RBtnU1"
        Me.RBtnU1.Size = New System.Drawing.Size(126, 17)
        Me.RBtnU1.TabIndex = 35
        Me.RBtnU1.TabStop = True
        Me.RBtnU1.Text = "Update Ke Server"
        Me.RBtnU1.UseVisualStyleBackColor = False
        '
        'RBtnU2
        '
        Me.RBtnU2.AutoSize = True
        Me.RBtnU2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnU2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnU2.Location = New System.Drawing.Point(245, 46)
        Me.RBtnU2.Name = "RBtnU2"
        Me.RBtnU2.Size = New System.Drawing.Size(158, 17)
        Me.RBtnU2.TabIndex = 37
        Me.RBtnU2.Text = "Bikin Backup Database"
        Me.RBtnU2.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(15, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Jenis Update :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(75, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "File dengan extention .zip"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.BtnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUpdate.FlatAppearance.BorderSize = 0
        Me.BtnUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnUpdate.Location = New System.Drawing.Point(74, 147)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(283, 56)
        Me.BtnUpdate.TabIndex = 29
        Me.BtnUpdate.Text = "Update"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'Btnbrowse1
        '
        Me.Btnbrowse1.Location = New System.Drawing.Point(379, 115)
        Me.Btnbrowse1.Name = "Btnbrowse1"
        Me.Btnbrowse1.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse1.TabIndex = 33
        Me.Btnbrowse1.Text = "Browse"
        Me.Btnbrowse1.UseVisualStyleBackColor = True
        '
        'TBoxLokasi1
        '
        Me.TBoxLokasi1.Location = New System.Drawing.Point(74, 115)
        Me.TBoxLokasi1.Name = "TBoxLokasi1"
        Me.TBoxLokasi1.Size = New System.Drawing.Size(299, 20)
        Me.TBoxLokasi1.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(15, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "File"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(12, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(427, 26)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "UPDATE DATA CABANG KE SERVER"
        '
        'UltraGroupBox1
        '
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.Yellow
        Appearance28.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance28
        Me.UltraGroupBox1.Controls.Add(Me.BtnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.TabCtrl)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(477, 270)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.Transparent
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnCancel.Location = New System.Drawing.Point(397, 2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 29)
        Me.BtnCancel.TabIndex = 19
        Me.BtnCancel.Text = "Keluar"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'TabCtrl
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance4
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance5
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Location = New System.Drawing.Point(8, 10)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(463, 254)
        Me.TabCtrl.TabIndex = 30
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab2.Key = "0"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Transfer ke HO"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Koreksi Data"
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Update Data Cabang ke Server"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(459, 228)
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
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(754, 195)
        '
        'CMenu
        '
        Me.CMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMBackup, Me.CMBackup1})
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(197, 48)
        '
        'CMBackup
        '
        Me.CMBackup.Enabled = False
        Me.CMBackup.Name = "CMBackup"
        Me.CMBackup.Size = New System.Drawing.Size(196, 22)
        Me.CMBackup.Text = "Simpan Transfer Folder"
        '
        'CMBackup1
        '
        Me.CMBackup1.Enabled = False
        Me.CMBackup1.Name = "CMBackup1"
        Me.CMBackup1.Size = New System.Drawing.Size(196, 22)
        Me.CMBackup1.Text = "Simpan Update Folder"
        '
        'FBrwF
        '
        Me.FBrwF.FileName = "OpenFileDialog1"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(459, 228)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance1
        Me.UltraGroupBox3.Controls.Add(Me.BtnRestore)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB3)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB1)
        Me.UltraGroupBox3.Controls.Add(Me.RBtnB2)
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Controls.Add(Me.Label11)
        Me.UltraGroupBox3.Controls.Add(Me.BtnBackup)
        Me.UltraGroupBox3.Controls.Add(Me.Button2)
        Me.UltraGroupBox3.Controls.Add(Me.TextBox1)
        Me.UltraGroupBox3.Controls.Add(Me.Label12)
        Me.UltraGroupBox3.Controls.Add(Me.Label13)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance2
        Me.UltraGroupBox3.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(4, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(450, 222)
        Me.UltraGroupBox3.TabIndex = 8
        '
        'BtnRestore
        '
        Me.BtnRestore.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRestore.FlatAppearance.BorderSize = 0
        Me.BtnRestore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnRestore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRestore.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnRestore.Location = New System.Drawing.Point(233, 139)
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.Size = New System.Drawing.Size(126, 70)
        Me.BtnRestore.TabIndex = 39
        Me.BtnRestore.Text = "Restore"
        Me.BtnRestore.UseVisualStyleBackColor = False
        '
        'RBtnB3
        '
        Me.RBtnB3.AutoSize = True
        Me.RBtnB3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB3.Location = New System.Drawing.Point(273, 46)
        Me.RBtnB3.Name = "RBtnB3"
        Me.RBtnB3.Size = New System.Drawing.Size(52, 17)
        Me.RBtnB3.TabIndex = 38
        Me.RBtnB3.Text = "Data"
        Me.RBtnB3.UseVisualStyleBackColor = False
        '
        'RBtnB1
        '
        Me.RBtnB1.AutoSize = True
        Me.RBtnB1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB1.Checked = True
        Me.RBtnB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB1.Location = New System.Drawing.Point(111, 46)
        Me.RBtnB1.Name = "RBtnB1"
        Me.RBtnB1.Size = New System.Drawing.Size(57, 17)
        Me.RBtnB1.TabIndex = 35
        Me.RBtnB1.TabStop = True
        Me.RBtnB1.Text = "Table"
        Me.RBtnB1.UseVisualStyleBackColor = False
        '
        'RBtnB2
        '
        Me.RBtnB2.AutoSize = True
        Me.RBtnB2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnB2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnB2.Location = New System.Drawing.Point(184, 46)
        Me.RBtnB2.Name = "RBtnB2"
        Me.RBtnB2.Size = New System.Drawing.Size(71, 17)
        Me.RBtnB2.TabIndex = 37
        Me.RBtnB2.Text = "Triggers"
        Me.RBtnB2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(15, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Jenis Backup :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(75, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(149, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "File dengan extention .encrypt"
        '
        'BtnBackup
        '
        Me.BtnBackup.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackup.FlatAppearance.BorderSize = 0
        Me.BtnBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackup.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnBackup.Location = New System.Drawing.Point(74, 139)
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.Size = New System.Drawing.Size(126, 70)
        Me.BtnBackup.TabIndex = 29
        Me.BtnBackup.Text = "Backup"
        Me.BtnBackup.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(379, 91)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 23)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Browse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(74, 91)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(299, 20)
        Me.TextBox1.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(15, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "File"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label13.Location = New System.Drawing.Point(12, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(435, 26)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Backup Dan Restore Database Untuk IT"
        '
        'FBrwK
        '
        Me.FBrwK.FileName = "OpenFileDialog1"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(21, 107)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(435, 60)
        Me.Label19.TabIndex = 87
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'FrmBackupkeHO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(477, 270)
        Me.ContextMenuStrip = Me.CMenu
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmBackupkeHO"
        Me.Text = "Transfer Data ke Head Office"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenu.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
