Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        DataColumn82.DefaultValue = CType(0, Short)
        '
        'DataColumn52
        '
        DataColumn52.ColumnName = "Nama"
        DataColumn52.DefaultValue = ""
        '
        'DataColumn53
        '
        DataColumn53.ColumnName = "Dari"
        DataColumn53.DataType = GetType(Integer)
        DataColumn53.DefaultValue = CType(0, Integer)
        '
        'DataColumn54
        '
        DataColumn54.ColumnName = "Sampai"
        DataColumn54.DataType = GetType(Integer)
        DataColumn54.DefaultValue = CType(0, Integer)
        '
        'DataColumn55
        '
        DataColumn55.ColumnName = "Alamat"
        DataColumn55.DefaultValue = ""
        '
        'DataColumn56
        '
        DataColumn56.Caption = "Telepon"
        DataColumn56.ColumnName = "Tlp"
        DataColumn56.DefaultValue = ""
        '
        'DataColumn57
        '
        DataColumn57.Caption = "Jenis Organisasi"
        DataColumn57.ColumnName = "Jenis"
        DataColumn57.DefaultValue = ""
        '
        'DataColumn58
        '
        DataColumn58.ColumnName = "Jabatan"
        DataColumn58.DefaultValue = ""
        '
        'DataColumn83
        '
        DataColumn83.ColumnName = "new"
        DataColumn83.DataType = GetType(Short)
        DataColumn83.DefaultValue = CType(0, Short)
        '
        'DataColumn84
        '
        DataColumn84.ColumnName = "upd"
        DataColumn84.DataType = GetType(Short)
        DataColumn84.DefaultValue = CType(0, Short)
        '
        'DataColumn85
        '
        DataColumn85.ColumnName = "line"
        DataColumn85.DataType = GetType(Short)
        DataColumn85.DefaultValue = CType(0, Short)
        '
        'ErrProv
        '
        ErrProv.ContainerControl = Me
        '
        'TTips
        '
        TTips.AutoPopDelay = 5000
        TTips.BackColor = System.Drawing.Color.PapayaWhip
        TTips.ForeColor = System.Drawing.Color.DarkOrchid
        TTips.InitialDelay = 500
        TTips.IsBalloon = True
        TTips.ReshowDelay = 50
        TTips.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        TTips.ToolTipTitle = "Informasi"
        '
        'Gbox1
        '
        Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance74.BackColor = System.Drawing.Color.GhostWhite
        Appearance74.BackColor2 = System.Drawing.Color.Thistle
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Gbox1.Appearance = Appearance74
        Gbox1.Controls.Add(Me.TBoxPass)
        Gbox1.Controls.Add(Me.Label109)
        Gbox1.Controls.Add(Me.PBoxEmp)
        Gbox1.Controls.Add(Me.TBoxNama)
        Gbox1.Controls.Add(Me.TBoxNik)
        Gbox1.Controls.Add(Me.Label2)
        Gbox1.Controls.Add(Me.Label1)
        Gbox1.Controls.Add(Me.LblEmpstatus)
        Gbox1.Controls.Add(Me.Label10)
        Appearance75.BackColor = System.Drawing.Color.Plum
        Appearance75.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance75.FontData.SizeInPoints = 10.0!
        Gbox1.HeaderAppearance = Appearance75
        Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Gbox1.Location = New System.Drawing.Point(3, 65)
        Gbox1.Name = "Gbox1"
        Gbox1.Size = New System.Drawing.Size(781, 86)
        Gbox1.TabIndex = 5
        Gbox1.Text = " "
        '
        'TBoxPass
        '
        Me.TBoxPass.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPass.Location = New System.Drawing.Point(365, 29)
        Me.TBoxPass.MaxLength = 20
        Me.TBoxPass.Name = "TBoxPass"
        Me.TBoxPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPass.Size = New System.Drawing.Size(194, 20)
        Me.TBoxPass.TabIndex = 25
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label109.Location = New System.Drawing.Point(254, 33)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(109, 13)
        Me.Label109.TabIndex = 26
        Me.Label109.Text = "Password Absensi"
        '
        'PBoxEmp
        '
        Me.PBoxEmp.BackColor = System.Drawing.Color.Transparent
        Me.PBoxEmp.BackgroundImage = My.Resources.Resources.online
        Me.PBoxEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PBoxEmp.Location = New System.Drawing.Point(650, 1)
        Me.PBoxEmp.Name = "PBoxEmp"
        Me.PBoxEmp.Size = New System.Drawing.Size(97, 84)
        Me.PBoxEmp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PBoxEmp.TabIndex = 18
        Me.PBoxEmp.TabStop = False
        '
        'TBoxNama
        '
        Me.TBoxNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNama.Location = New System.Drawing.Point(147, 53)
        Me.TBoxNama.MaxLength = 80
        Me.TBoxNama.Name = "TBoxNama"
        Me.TBoxNama.Size = New System.Drawing.Size(412, 20)
        Me.TBoxNama.TabIndex = 17
        '
        'TBoxNik
        '
        Me.TBoxNik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNik.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNik.Location = New System.Drawing.Point(147, 30)
        Me.TBoxNik.Mask = "0000000000"
        Me.TBoxNik.Name = "TBoxNik"
        Me.TBoxNik.Size = New System.Drawing.Size(102, 20)
        Me.TBoxNik.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label2.Location = New System.Drawing.Point(38, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Nama Karyawan "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label1.Location = New System.Drawing.Point(100, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "N I K "
        '
        'LblEmpstatus
        '
        Me.LblEmpstatus.AutoSize = True
        Me.LblEmpstatus.BackColor = System.Drawing.Color.Transparent
        Me.LblEmpstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmpstatus.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblEmpstatus.Location = New System.Drawing.Point(353, 5)
        Me.LblEmpstatus.Name = "LblEmpstatus"
        Me.LblEmpstatus.Size = New System.Drawing.Size(33, 13)
        Me.LblEmpstatus.TabIndex = 12
        Me.LblEmpstatus.Text = "Aktif"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label10.Location = New System.Drawing.Point(237, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Status Karyawan :"
        '
        'TabCtrl
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance5
        Me.TabCtrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance6
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Location = New System.Drawing.Point(3, 157)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(786, 380)
        Me.TabCtrl.TabIndex = 15
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Pribadi"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Pendidikan"
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Pekerjaan"
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Keluarga"
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Kegiatan"
        UltraTab6.Key = "6"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Lain-lain"
        UltraTab7.Key = "5"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Status"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(782, 354)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Plum
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraGroupBox5.Appearance = Appearance1
        Me.UltraGroupBox5.Controls.Add(Me.TextBox17)
        Me.UltraGroupBox5.Controls.Add(Me.Label25)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox18)
        Me.UltraGroupBox5.Controls.Add(Me.Label26)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox19)
        Me.UltraGroupBox5.Controls.Add(Me.Label27)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox20)
        Me.UltraGroupBox5.Controls.Add(Me.Label28)
        Me.UltraGroupBox5.Controls.Add(Me.UltraGroupBox6)
        Me.UltraGroupBox5.Controls.Add(Me.ComboBox3)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox27)
        Me.UltraGroupBox5.Controls.Add(Me.ComboBox4)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox28)
        Me.UltraGroupBox5.Controls.Add(Me.ComboBox5)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox29)
        Me.UltraGroupBox5.Controls.Add(Me.RadioButton3)
        Me.UltraGroupBox5.Controls.Add(Me.RadioButton4)
        Me.UltraGroupBox5.Controls.Add(Me.Label34)
        Me.UltraGroupBox5.Controls.Add(Me.RadioButton5)
        Me.UltraGroupBox5.Controls.Add(Me.RadioButton6)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox30)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox31)
        Me.UltraGroupBox5.Controls.Add(Me.DateTimePicker1)
        Me.UltraGroupBox5.Controls.Add(Me.TextBox32)
        Me.UltraGroupBox5.Controls.Add(Me.Label35)
        Me.UltraGroupBox5.Controls.Add(Me.Label36)
        Me.UltraGroupBox5.Controls.Add(Me.Label37)
        Me.UltraGroupBox5.Controls.Add(Me.Label38)
        Me.UltraGroupBox5.Controls.Add(Me.Label39)
        Me.UltraGroupBox5.Controls.Add(Me.Label40)
        Me.UltraGroupBox5.Controls.Add(Me.Label41)
        Me.UltraGroupBox5.Controls.Add(Me.Label42)
        Me.UltraGroupBox5.Controls.Add(Me.Label43)
        Me.UltraGroupBox5.Controls.Add(Me.Label44)
        Me.UltraGroupBox5.Controls.Add(Me.Label45)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox5.HeaderAppearance = Appearance2
        Me.UltraGroupBox5.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox5.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(751, 274)
        Me.UltraGroupBox5.TabIndex = 6
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox17.Location = New System.Drawing.Point(337, 153)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(405, 20)
        Me.TextBox17.TabIndex = 81
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label25.Location = New System.Drawing.Point(16, 156)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(314, 13)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "Siapa yang menyarankan Anda untuk melamar di Perusahaan ini "
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox18.Location = New System.Drawing.Point(621, 129)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(121, 20)
        Me.TextBox18.TabIndex = 79
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label26.Location = New System.Drawing.Point(589, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 13)
        Me.Label26.TabIndex = 78
        Me.Label26.Text = "Gelar"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox19.Location = New System.Drawing.Point(411, 129)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(172, 20)
        Me.TextBox19.TabIndex = 77
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label27.Location = New System.Drawing.Point(308, 132)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 13)
        Me.Label27.TabIndex = 76
        Me.Label27.Text = "Pendidikan Terakhir"
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox20.Location = New System.Drawing.Point(134, 129)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(172, 20)
        Me.TextBox20.TabIndex = 75
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label28.Location = New System.Drawing.Point(18, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(114, 13)
        Me.Label28.TabIndex = 74
        Me.Label28.Text = "Hobby / Minat / Bakat"
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.Plum
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraGroupBox6.Appearance = Appearance27
        Me.UltraGroupBox6.Controls.Add(Me.Label29)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox21)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox22)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox23)
        Me.UltraGroupBox6.Controls.Add(Me.Label30)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox24)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox25)
        Me.UltraGroupBox6.Controls.Add(Me.TextBox26)
        Me.UltraGroupBox6.Controls.Add(Me.Label31)
        Me.UltraGroupBox6.Controls.Add(Me.Label32)
        Me.UltraGroupBox6.Controls.Add(Me.Label33)
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.SizeInPoints = 8.25!
        Appearance28.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGroupBox6.HeaderAppearance = Appearance28
        Me.UltraGroupBox6.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox6.Location = New System.Drawing.Point(7, 178)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(740, 90)
        Me.UltraGroupBox6.TabIndex = 73
        Me.UltraGroupBox6.Text = "Alamat yang mudah dihubungin dalam keadaan DARURAT"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label29.Location = New System.Drawing.Point(3, 66)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(18, 13)
        Me.Label29.TabIndex = 83
        Me.Label29.Text = "2."
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox21.Location = New System.Drawing.Point(381, 62)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(353, 20)
        Me.TextBox21.TabIndex = 82
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox22.Location = New System.Drawing.Point(202, 62)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(172, 20)
        Me.TextBox22.TabIndex = 81
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox23.Location = New System.Drawing.Point(22, 62)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(172, 20)
        Me.TextBox23.TabIndex = 80
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label30.Location = New System.Drawing.Point(3, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 13)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "1."
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox24.Location = New System.Drawing.Point(381, 39)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(353, 20)
        Me.TextBox24.TabIndex = 78
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox25.Location = New System.Drawing.Point(202, 39)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(172, 20)
        Me.TextBox25.TabIndex = 77
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox26.Location = New System.Drawing.Point(22, 39)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(172, 20)
        Me.TextBox26.TabIndex = 74
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label31.Location = New System.Drawing.Point(520, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 13)
        Me.Label31.TabIndex = 76
        Me.Label31.Text = "Alamat"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label32.Location = New System.Drawing.Point(91, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 74
        Me.Label32.Text = "Nama"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label33.Location = New System.Drawing.Point(260, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 13)
        Me.Label33.TabIndex = 75
        Me.Label33.Text = "Hubungan"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(605, 104)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox3.TabIndex = 72
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox27.Location = New System.Drawing.Point(605, 82)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(139, 20)
        Me.TextBox27.TabIndex = 71
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(605, 57)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox4.TabIndex = 70
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox28.Location = New System.Drawing.Point(91, 81)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(419, 43)
        Me.TextBox28.TabIndex = 69
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(605, 33)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox5.TabIndex = 68
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox29.Location = New System.Drawing.Point(605, 9)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(139, 20)
        Me.TextBox29.TabIndex = 35
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoCheck = False
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton3.Location = New System.Drawing.Point(454, 8)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton3.TabIndex = 34
        Me.RadioButton3.Text = "Perempuan"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoCheck = False
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton4.Location = New System.Drawing.Point(387, 8)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton4.TabIndex = 33
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Laki-laki"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label34.Location = New System.Drawing.Point(286, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 13)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "Jenis Kelamin         :"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoCheck = False
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton5.Location = New System.Drawing.Point(455, 31)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton5.TabIndex = 31
        Me.RadioButton5.Text = "WNA"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoCheck = False
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton6.Location = New System.Drawing.Point(387, 31)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton6.TabIndex = 30
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "WNI"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox30.Location = New System.Drawing.Point(338, 56)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(172, 20)
        Me.TextBox30.TabIndex = 29
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox31.Location = New System.Drawing.Point(93, 56)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(172, 20)
        Me.TextBox31.TabIndex = 28
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(93, 32)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(103, 20)
        Me.DateTimePicker1.TabIndex = 27
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox32.Location = New System.Drawing.Point(93, 8)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(191, 20)
        Me.TextBox32.TabIndex = 26
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label35.Location = New System.Drawing.Point(555, 85)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 13)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Tlp / Hp"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label36.Location = New System.Drawing.Point(529, 107)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 24
        Me.Label36.Text = "Status Rumah"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label37.Location = New System.Drawing.Point(21, 82)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 23
        Me.Label37.Text = "Alamat"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label38.Location = New System.Drawing.Point(559, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 13)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "Agama"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label39.Location = New System.Drawing.Point(510, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "Status Perkawinan"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label40.Location = New System.Drawing.Point(543, 11)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 13)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "Keturunan"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label41.Location = New System.Drawing.Point(286, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 13)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "Kewarganegaraan :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label42.Location = New System.Drawing.Point(287, 58)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 13)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "No. SIM"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label43.Location = New System.Drawing.Point(20, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 13)
        Me.Label43.TabIndex = 17
        Me.Label43.Text = "No. KTP"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label44.Location = New System.Drawing.Point(18, 35)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 13)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "Tgl Lahir"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label45.Location = New System.Drawing.Point(18, 11)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Tempat Lahir"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.Plum
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraGroupBox7.Appearance = Appearance3
        Me.UltraGroupBox7.Controls.Add(Me.UltraGrid1)
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox7.HeaderAppearance = Appearance4
        Me.UltraGroupBox7.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox7.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(750, 272)
        Me.UltraGroupBox7.TabIndex = 7
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "Formal"
        Me.UltraGrid1.DataSource = Me.DSKar
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance76
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance78
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance79.BackColor2 = System.Drawing.SystemColors.Control
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance79
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance80
        Appearance81.BackColor = System.Drawing.Color.White
        Appearance81.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance81.BorderColor = System.Drawing.Color.Blue
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance81
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.Color.White
        Appearance83.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance83
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance84.FontData.BoldAsString = "True"
        Me.UltraGrid1.DisplayLayout.Override.EditCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Control
        Appearance85.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance85
    End Sub

End Class
