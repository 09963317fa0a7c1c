<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClosingD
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkLBox = New System.Windows.Forms.CheckedListBox()
        Me.DTPPeriod = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.RBtn4 = New System.Windows.Forms.RadioButton()
        Me.RBtn3 = New System.Windows.Forms.RadioButton()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxGKodeO = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxGKodeK = New System.Windows.Forms.TextBox()
        Me.BtnKoreksi = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.RTBox = New System.Windows.Forms.RichTextBox()
        Me.RBtnU1 = New System.Windows.Forms.RadioButton()
        Me.RBtnU2 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.Btnbrowse1 = New System.Windows.Forms.Button()
        Me.TBoxLokasi1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(459, 210)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.ChkLBox)
        Me.UltraGroupBox1.Controls.Add(Me.DTPPeriod)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.BtnOK)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance2
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedRectangle
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(453, 236)
        Me.UltraGroupBox1.TabIndex = 6
        '
        'ChkLBox
        '
        Me.ChkLBox.CheckOnClick = True
        Me.ChkLBox.ColumnWidth = 80
        Me.ChkLBox.FormattingEnabled = True
        Me.ChkLBox.Location = New System.Drawing.Point(6, 92)
        Me.ChkLBox.MultiColumn = True
        Me.ChkLBox.Name = "ChkLBox"
        Me.ChkLBox.Size = New System.Drawing.Size(441, 109)
        Me.ChkLBox.TabIndex = 34
        '
        'DTPPeriod
        '
        Me.DTPPeriod.CustomFormat = "MMMM yyyy"
        Me.DTPPeriod.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPPeriod.Location = New System.Drawing.Point(67, 39)
        Me.DTPPeriod.Name = "DTPPeriod"
        Me.DTPPeriod.Size = New System.Drawing.Size(200, 20)
        Me.DTPPeriod.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(37, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(313, 26)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Centangin tanggal yang akan di closing, tekan OK untuk simpan." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tanggal " & _
            "yang sudah di Closing tidak akan muncul lagi."
        '
        'BtnOK
        '
        Me.BtnOK.BackColor = System.Drawing.Color.Transparent
        Me.BtnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOK.FlatAppearance.BorderSize = 0
        Me.BtnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnOK.Location = New System.Drawing.Point(363, 25)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(84, 32)
        Me.BtnOK.TabIndex = 36
        Me.BtnOK.Text = "Closing"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(109, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "CLOSING HARIAN"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(3, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Periode"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.RBtn4)
        Me.UltraTabPageControl4.Controls.Add(Me.RBtn3)
        Me.UltraTabPageControl4.Controls.Add(Me.RBtn2)
        Me.UltraTabPageControl4.Controls.Add(Me.RBtn1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Controls.Add(Me.TBoxGKodeO)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.TBoxGKodeK)
        Me.UltraTabPageControl4.Controls.Add(Me.BtnKoreksi)
        Me.UltraTabPageControl4.Controls.Add(Me.Label15)
        Me.UltraTabPageControl4.Controls.Add(Me.Label14)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(459, 210)
        '
        'RBtn4
        '
        Me.RBtn4.AutoSize = True
        Me.RBtn4.BackColor = System.Drawing.Color.Transparent
        Me.RBtn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn4.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn4.Location = New System.Drawing.Point(293, 79)
        Me.RBtn4.Name = "RBtn4"
        Me.RBtn4.Size = New System.Drawing.Size(39, 17)
        Me.RBtn4.TabIndex = 45
        Me.RBtn4.Text = "24"
        Me.RBtn4.UseVisualStyleBackColor = False
        Me.RBtn4.Visible = False
        '
        'RBtn3
        '
        Me.RBtn3.AutoSize = True
        Me.RBtn3.BackColor = System.Drawing.Color.Transparent
        Me.RBtn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn3.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn3.Location = New System.Drawing.Point(238, 79)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(32, 17)
        Me.RBtn3.TabIndex = 44
        Me.RBtn3.Text = "2"
        Me.RBtn3.UseVisualStyleBackColor = False
        Me.RBtn3.Visible = False
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn2.Location = New System.Drawing.Point(188, 79)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(32, 17)
        Me.RBtn2.TabIndex = 43
        Me.RBtn2.Text = "1"
        Me.RBtn2.UseVisualStyleBackColor = False
        Me.RBtn2.Visible = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.BlueViolet
        Me.RBtn1.Location = New System.Drawing.Point(126, 78)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(45, 17)
        Me.RBtn1.TabIndex = 42
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "1/2"
        Me.RBtn1.UseVisualStyleBackColor = False
        Me.RBtn1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(2, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Batas Waktu (jam) :"
        Me.Label4.Visible = False
        '
        'TBoxGKodeO
        '
        Me.TBoxGKodeO.Location = New System.Drawing.Point(118, 107)
        Me.TBoxGKodeO.Name = "TBoxGKodeO"
        Me.TBoxGKodeO.ReadOnly = True
        Me.TBoxGKodeO.Size = New System.Drawing.Size(281, 20)
        Me.TBoxGKodeO.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(3, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Kode Otorisasi"
        '
        'TBoxGKodeK
        '
        Me.TBoxGKodeK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxGKodeK.Location = New System.Drawing.Point(118, 50)
        Me.TBoxGKodeK.Name = "TBoxGKodeK"
        Me.TBoxGKodeK.Size = New System.Drawing.Size(281, 20)
        Me.TBoxGKodeK.TabIndex = 38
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
        Me.BtnKoreksi.Location = New System.Drawing.Point(150, 145)
        Me.BtnKoreksi.Name = "BtnKoreksi"
        Me.BtnKoreksi.Size = New System.Drawing.Size(142, 58)
        Me.BtnKoreksi.TabIndex = 37
        Me.BtnKoreksi.Text = "Generate"
        Me.BtnKoreksi.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(4, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Kode Komputer"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label14.Location = New System.Drawing.Point(118, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(221, 26)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Generate Password"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BlueViolet
        Me.BtnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnExit.Location = New System.Drawing.Point(379, 1)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(84, 22)
        Me.BtnExit.TabIndex = 35
        Me.BtnExit.Text = "KELUAR"
        Me.BtnExit.UseVisualStyleBackColor = False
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
        'TabCtrl
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance3
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance4
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Location = New System.Drawing.Point(3, 22)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(463, 236)
        Me.TabCtrl.TabIndex = 31
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Closing Harian"
        UltraTab2.Key = "2"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Generate Password"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(459, 210)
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
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25
        Me.UltraGroupBox2.Appearance = Appearance5
        Me.UltraGroupBox2.Controls.Add(Me.RTBox)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnU1)
        Me.UltraGroupBox2.Controls.Add(Me.RBtnU2)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.BtnUpdate)
        Me.UltraGroupBox2.Controls.Add(Me.Btnbrowse1)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxLokasi1)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.Label13)
        Appearance6.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance6
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedRectangle
        Me.UltraGroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(450, 222)
        Me.UltraGroupBox2.TabIndex = 7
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(15, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Jenis Update :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(75, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "File dengan extention .zip"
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
        Me.BtnUpdate.Location = New System.Drawing.Point(74, 128)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(283, 81)
        Me.BtnUpdate.TabIndex = 29
        Me.BtnUpdate.Text = "Update"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        '
        'Btnbrowse1
        '
        Me.Btnbrowse1.Location = New System.Drawing.Point(379, 91)
        Me.Btnbrowse1.Name = "Btnbrowse1"
        Me.Btnbrowse1.Size = New System.Drawing.Size(63, 23)
        Me.Btnbrowse1.TabIndex = 33
        Me.Btnbrowse1.Text = "Browse"
        Me.Btnbrowse1.UseVisualStyleBackColor = True
        '
        'TBoxLokasi1
        '
        Me.TBoxLokasi1.Location = New System.Drawing.Point(74, 91)
        Me.TBoxLokasi1.Name = "TBoxLokasi1"
        Me.TBoxLokasi1.Size = New System.Drawing.Size(299, 20)
        Me.TBoxLokasi1.TabIndex = 32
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
        Me.Label13.Size = New System.Drawing.Size(427, 26)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "UPDATE DATA CABANG KE SERVER"
        '
        'FrmClosingD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(468, 260)
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.BtnExit)
        Me.Name = "FrmClosingD"
        Me.Text = "Closing Harian"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChkLBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents DTPPeriod As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabCtrl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnKoreksi As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RTBox As System.Windows.Forms.RichTextBox
    Friend WithEvents RBtnU1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnU2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents Btnbrowse1 As System.Windows.Forms.Button
    Friend WithEvents TBoxLokasi1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxGKodeO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBoxGKodeK As System.Windows.Forms.TextBox
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
End Class
