Partial Class FrmEK
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'TBoxKSN5
        '
        Appearance85.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN5.Appearance = Appearance85
        Me.TBoxKSN5.Location = New System.Drawing.Point(197, 137)
        Me.TBoxKSN5.MaskInput = "{LOC} nnn.nn"
        Me.TBoxKSN5.Name = "TBoxKSN5"
        Me.TBoxKSN5.Size = New System.Drawing.Size(56, 21)
        Me.TBoxKSN5.TabIndex = 150
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label22.Location = New System.Drawing.Point(500, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(0, 13)
        Me.Label22.TabIndex = 140
        Me.Label22.Tag = "dd"
        '
        'TBoxKSN31
        '
        Me.TBoxKSN31.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN31.Location = New System.Drawing.Point(239, 69)
        Me.TBoxKSN31.Name = "TBoxKSN31"
        Me.TBoxKSN31.Size = New System.Drawing.Size(479, 20)
        Me.TBoxKSN31.TabIndex = 139
        '
        'TBoxKSN21
        '
        Me.TBoxKSN21.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN21.Location = New System.Drawing.Point(239, 47)
        Me.TBoxKSN21.Name = "TBoxKSN21"
        Me.TBoxKSN21.Size = New System.Drawing.Size(479, 20)
        Me.TBoxKSN21.TabIndex = 138
        '
        'TBoxKSN11
        '
        Me.TBoxKSN11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN11.Location = New System.Drawing.Point(239, 25)
        Me.TBoxKSN11.Name = "TBoxKSN11"
        Me.TBoxKSN11.Size = New System.Drawing.Size(479, 20)
        Me.TBoxKSN11.TabIndex = 104
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label21.Location = New System.Drawing.Point(331, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 103
        Me.Label21.Text = "Komentar"
        '
        'TBoxKSN4
        '
        Appearance86.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN4.Appearance = Appearance86
        Me.TBoxKSN4.Location = New System.Drawing.Point(197, 94)
        Me.TBoxKSN4.MaskInput = "{LOC} nn"
        Me.TBoxKSN4.Name = "TBoxKSN4"
        Me.TBoxKSN4.Size = New System.Drawing.Size(35, 21)
        Me.TBoxKSN4.TabIndex = 137
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label19.Location = New System.Drawing.Point(11, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 13)
        Me.Label19.TabIndex = 136
        Me.Label19.Text = "Nilai sasaran yang dicapai "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label20.Location = New System.Drawing.Point(143, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 135
        Me.Label20.Text = "Total"
        '
        'TBoxKSN3
        '
        Appearance87.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN3.Appearance = Appearance87
        Me.TBoxKSN3.Location = New System.Drawing.Point(198, 68)
        Me.TBoxKSN3.MaskInput = "{LOC} n"
        Me.TBoxKSN3.Name = "TBoxKSN3"
        Me.TBoxKSN3.Size = New System.Drawing.Size(35, 21)
        Me.TBoxKSN3.TabIndex = 119
        '
        'TBoxKSN2
        '
        Appearance88.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN2.Appearance = Appearance88
        Me.TBoxKSN2.Location = New System.Drawing.Point(198, 46)
        Me.TBoxKSN2.MaskInput = "{LOC} n"
        Me.TBoxKSN2.Name = "TBoxKSN2"
        Me.TBoxKSN2.Size = New System.Drawing.Size(35, 21)
        Me.TBoxKSN2.TabIndex = 118
        '
        'TBoxKSN1
        '
        Appearance89.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKSN1.Appearance = Appearance89
        Me.TBoxKSN1.Location = New System.Drawing.Point(198, 24)
        Me.TBoxKSN1.MaskInput = "{LOC} n"
        Me.TBoxKSN1.Name = "TBoxKSN1"
        Me.TBoxKSN1.Size = New System.Drawing.Size(35, 21)
        Me.TBoxKSN1.TabIndex = 117
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label23.Location = New System.Drawing.Point(200, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 13)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Nilai"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label25.Location = New System.Drawing.Point(30, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 13)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Pencapaian Sasaran"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label28.Location = New System.Drawing.Point(11, 70)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 13)
        Me.Label28.TabIndex = 105
        Me.Label28.Text = "Laporan Bulanan"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label29.Location = New System.Drawing.Point(11, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 13)
        Me.Label29.TabIndex = 104
        Me.Label29.Text = "Laporan Mingguan"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label30.Location = New System.Drawing.Point(12, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(178, 13)
        Me.Label30.TabIndex = 103
        Me.Label30.Text = "Laporan Harian (berdasarkan report)"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(728, 170)
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance90.BackColor = System.Drawing.Color.White
        Appearance90.BackColor2 = System.Drawing.Color.Plum
        Appearance90.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox5.Appearance = Appearance90
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS5)
        Me.UltraGroupBox5.Controls.Add(Me.Label53)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS31)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS21)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS11)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS4)
        Me.UltraGroupBox5.Controls.Add(Me.Label40)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS3)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS2)
        Me.UltraGroupBox5.Controls.Add(Me.TBoxPS1)
        Me.UltraGroupBox5.Controls.Add(Me.Label41)
        Me.UltraGroupBox5.Controls.Add(Me.Label42)
        Me.UltraGroupBox5.Controls.Add(Me.Label43)
        Appearance91.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox5.HeaderAppearance = Appearance91
        Me.UltraGroupBox5.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(722, 164)
        Me.UltraGroupBox5.TabIndex = 9
        '
        'TBoxPS5
        '
        Appearance92.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS5.Appearance = Appearance92
        Me.TBoxPS5.Location = New System.Drawing.Point(376, 116)
        Me.TBoxPS5.MaskInput = "{LOC} nnn.nn"
        Me.TBoxPS5.Name = "TBoxPS5"
        Me.TBoxPS5.Size = New System.Drawing.Size(56, 21)
        Me.TBoxPS5.TabIndex = 176
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label53.Location = New System.Drawing.Point(212, 121)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(160, 13)
        Me.Label53.TabIndex = 175
        Me.Label53.Text = "Nilai sasaran yang dicapai "
        '
        'TBoxPS31
        '
        Me.TBoxPS31.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS31.Location = New System.Drawing.Point(209, 66)
        Me.TBoxPS31.Name = "TBoxPS31"
        Me.TBoxPS31.Size = New System.Drawing.Size(496, 20)
        Me.TBoxPS31.TabIndex = 167
        '
        'TBoxPS21
        '
        Me.TBoxPS21.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS21.Location = New System.Drawing.Point(209, 44)
        Me.TBoxPS21.Name = "TBoxPS21"
        Me.TBoxPS21.Size = New System.Drawing.Size(496, 20)
        Me.TBoxPS21.TabIndex = 166
        '
        'TBoxPS11
        '
        Me.TBoxPS11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS11.Location = New System.Drawing.Point(209, 22)
        Me.TBoxPS11.Name = "TBoxPS11"
        Me.TBoxPS11.Size = New System.Drawing.Size(496, 20)
        Me.TBoxPS11.TabIndex = 158
        '
        'TBoxPS4
        '
        Appearance93.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxPS4.Appearance = Appearance93
        Me.TBoxPS4.Location = New System.Drawing.Point(167, 115)
        Me.TBoxPS4.MaskInput = "{LOC} nn"
        Me.TBoxPS4.Name = "TBoxPS4"
        Me.TBoxPS4.ReadOnly = True
        Me.TBoxPS4.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPS4.TabIndex = 165
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label40.Location = New System.Drawing.Point(113, 119)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(36, 13)
        Me.Label40.TabIndex = 164
        Me.Label40.Text = "Total"
        '
        'TBoxPS3
        '
        Appearance94.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS3.Appearance = Appearance94
        Me.TBoxPS3.Location = New System.Drawing.Point(168, 65)
        Me.TBoxPS3.MaskInput = "{LOC} n"
        Me.TBoxPS3.Name = "TBoxPS3"
        Me.TBoxPS3.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPS3.TabIndex = 163
        '
        'TBoxPS2
        '
        Appearance95.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS2.Appearance = Appearance95
        Me.TBoxPS2.Location = New System.Drawing.Point(168, 43)
        Me.TBoxPS2.MaskInput = "{LOC} n"
        Me.TBoxPS2.Name = "TBoxPS2"
        Me.TBoxPS2.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPS2.TabIndex = 162
        '
        'TBoxPS1
        '
        Appearance96.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPS1.Appearance = Appearance96
        Me.TBoxPS1.Location = New System.Drawing.Point(168, 21)
        Me.TBoxPS1.MaskInput = "{LOC} n"
        Me.TBoxPS1.Name = "TBoxPS1"
        Me.TBoxPS1.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPS1.TabIndex = 161
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label41.Location = New System.Drawing.Point(13, 68)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 13)
        Me.Label41.TabIndex = 160
        Me.Label41.Text = "Hubungan dengan Pelanggan"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label42.Location = New System.Drawing.Point(13, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(88, 13)
        Me.Label42.TabIndex = 159
        Me.Label42.Text = "Ketepatan waktu"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label43.Location = New System.Drawing.Point(14, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(55, 13)
        Me.Label43.TabIndex = 157
        Me.Label43.Text = "Kehadiran"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(728, 170)
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance97.BackColor = System.Drawing.Color.White
        Appearance97.BackColor2 = System.Drawing.Color.Plum
        Appearance97.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox6.Appearance = Appearance97
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN4)
        Me.UltraGroupBox6.Controls.Add(Me.Label55)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN21)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN11)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN3)
        Me.UltraGroupBox6.Controls.Add(Me.Label34)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN2)
        Me.UltraGroupBox6.Controls.Add(Me.TBoxPN1)
        Me.UltraGroupBox6.Controls.Add(Me.Label45)
        Me.UltraGroupBox6.Controls.Add(Me.Label46)
        Appearance98.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox6.HeaderAppearance = Appearance98
        Me.UltraGroupBox6.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(722, 164)
        Me.UltraGroupBox6.TabIndex = 10
        '
        'TBoxPN4
        '
        Appearance99.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPN4.Appearance = Appearance99
        Me.TBoxPN4.Location = New System.Drawing.Point(376, 84)
        Me.TBoxPN4.MaskInput = "{LOC} nnn.nn"
        Me.TBoxPN4.Name = "TBoxPN4"
        Me.TBoxPN4.Size = New System.Drawing.Size(56, 21)
        Me.TBoxPN4.TabIndex = 178
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label55.Location = New System.Drawing.Point(212, 89)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(160, 13)
        Me.Label55.TabIndex = 177
        Me.Label55.Text = "Nilai sasaran yang dicapai "
        '
        'TBoxPN21
        '
        Me.TBoxPN21.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPN21.Location = New System.Drawing.Point(209, 44)
        Me.TBoxPN21.Name = "TBoxPN21"
        Me.TBoxPN21.Size = New System.Drawing.Size(516, 20)
        Me.TBoxPN21.TabIndex = 166
        '
        'TBoxPN11
        '
        Me.TBoxPN11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPN11.Location = New System.Drawing.Point(209, 22)
        Me.TBoxPN11.Name = "TBoxPN11"
        Me.TBoxPN11.Size = New System.Drawing.Size(516, 20)
        Me.TBoxPN11.TabIndex = 158
        '
        'TBoxPN3
        '
        Appearance100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxPN3.Appearance = Appearance100
        Me.TBoxPN3.Location = New System.Drawing.Point(168, 84)
        Me.TBoxPN3.MaskInput = "{LOC} nn"
        Me.TBoxPN3.Name = "TBoxPN3"
        Me.TBoxPN3.ReadOnly = True
        Me.TBoxPN3.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPN3.TabIndex = 165
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label34.Location = New System.Drawing.Point(114, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 13)
        Me.Label34.TabIndex = 164
        Me.Label34.Text = "Total"
        '
        'TBoxPN2
        '
        Appearance101.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPN2.Appearance = Appearance101
        Me.TBoxPN2.Location = New System.Drawing.Point(168, 43)
        Me.TBoxPN2.MaskInput = "{LOC} n"
        Me.TBoxPN2.Name = "TBoxPN2"
        Me.TBoxPN2.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPN2.TabIndex = 162
        '
        'TBoxPN1
        '
        Appearance102.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPN1.Appearance = Appearance102
        Me.TBoxPN1.Location = New System.Drawing.Point(168, 21)
        Me.TBoxPN1.MaskInput = "{LOC} n"
        Me.TBoxPN1.Name = "TBoxPN1"
        Me.TBoxPN1.Size = New System.Drawing.Size(35, 21)
        Me.TBoxPN1.TabIndex = 161
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label45.Location = New System.Drawing.Point(13, 46)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 13)
        Me.Label45.TabIndex = 159
        Me.Label45.Text = "Ketepatan waktu"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label46.Location = New System.Drawing.Point(14, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(55, 13)
        Me.Label46.TabIndex = 157
        Me.Label46.Text = "Kehadiran"
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Controls.Add(Me.UltraGroupBox13)
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(749, 212)
        '
        'UltraGroupBox13
        '
        Me.UltraGroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.Plum
        Appearance103.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox13.Appearance = Appearance103
        Me.UltraGroupBox13.Controls.Add(Me.TabKinerja)
        Appearance104.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox13.HeaderAppearance = Appearance104
        Me.UltraGroupBox13.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox13.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(746, 209)
        Me.UltraGroupBox13.TabIndex = 6
        '
        'TabKinerja
        '
        Appearance105.FontData.BoldAsString = "True"
        Appearance105.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabKinerja.ActiveTabAppearance = Appearance105
        Me.TabKinerja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance106.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabKinerja.Appearance = Appearance106
        Me.TabKinerja.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabKinerja.Controls.Add(Me.UltraTabPageControl3)
        Me.TabKinerja.Controls.Add(Me.UltraTabPageControl4)
        Me.TabKinerja.Location = New System.Drawing.Point(8, 7)
        Me.TabKinerja.Name = "TabKinerja"
        Me.TabKinerja.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabKinerja.Size = New System.Drawing.Size(732, 196)
        Me.TabKinerja.TabIndex = 22
        Me.TabKinerja.TabOrientation = CType(4, Infragistics.Win.UltraWinTabs.TabOrientation)
        UltraTab5.Key = "0"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Sales"
        UltraTab6.Key = "1"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Non Sales"
        Me.TabKinerja.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(728, 170)
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Controls.Add(Me.UltraGroupBox15)
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(749, 212)
        '
        'UltraGroupBox15
        '
        Me.UltraGroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance107.BackColor = System.Drawing.Color.White
        Appearance107.BackColor2 = System.Drawing.Color.Plum
        Appearance107.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox15.Appearance = Appearance107
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT7)
        Me.UltraGroupBox15.Controls.Add(Me.Label48)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT51)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT41)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT5)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT4)
        Me.UltraGroupBox15.Controls.Add(Me.Label32)
        Me.UltraGroupBox15.Controls.Add(Me.Label33)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT31)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT21)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT11)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT6)
        Me.UltraGroupBox15.Controls.Add(Me.Label24)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT3)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT2)
        Me.UltraGroupBox15.Controls.Add(Me.TBoxT1)
        Me.UltraGroupBox15.Controls.Add(Me.Label26)
        Me.UltraGroupBox15.Controls.Add(Me.Label27)
        Me.UltraGroupBox15.Controls.Add(Me.Label31)
        Appearance108.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox15.HeaderAppearance = Appearance108
        Me.UltraGroupBox15.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox15.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox15.Name = "UltraGroupBox15"
        Me.UltraGroupBox15.Size = New System.Drawing.Size(745, 206)
        Me.UltraGroupBox15.TabIndex = 7
        '
        'TBoxT7
        '
        Appearance109.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT7.Appearance = Appearance109
        Me.TBoxT7.Location = New System.Drawing.Point(312, 140)
        Me.TBoxT7.MaskInput = "{LOC} nnn.nn"
        Me.TBoxT7.Name = "TBoxT7"
        Me.TBoxT7.Size = New System.Drawing.Size(56, 21)
        Me.TBoxT7.TabIndex = 158
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label48.Location = New System.Drawing.Point(148, 141)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(160, 13)
        Me.Label48.TabIndex = 157
        Me.Label48.Text = "Nilai sasaran yang dicapai "
        '
        'TBoxT51
        '
        Me.TBoxT51.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT51.Location = New System.Drawing.Point(140, 107)
        Me.TBoxT51.Name = "TBoxT51"
        Me.TBoxT51.Size = New System.Drawing.Size(599, 20)
        Me.TBoxT51.TabIndex = 156
        '
        'TBoxT41
        '
        Me.TBoxT41.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT41.Location = New System.Drawing.Point(140, 85)
        Me.TBoxT41.Name = "TBoxT41"
        Me.TBoxT41.Size = New System.Drawing.Size(599, 20)
        Me.TBoxT41.TabIndex = 155
        '
        'TBoxT5
        '
        Appearance110.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT5.Appearance = Appearance110
        Me.TBoxT5.Location = New System.Drawing.Point(99, 106)
        Me.TBoxT5.MaskInput = "{LOC} n"
        Me.TBoxT5.Name = "TBoxT5"
        Me.TBoxT5.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT5.TabIndex = 154
        '
        'TBoxT4
        '
        Appearance111.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT4.Appearance = Appearance111
        Me.TBoxT4.Location = New System.Drawing.Point(99, 84)
        Me.TBoxT4.MaskInput = "{LOC} n"
        Me.TBoxT4.Name = "TBoxT4"
        Me.TBoxT4.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT4.TabIndex = 153
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label32.Location = New System.Drawing.Point(23, 110)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 13)
        Me.Label32.TabIndex = 152
        Me.Label32.Text = "Organisasi"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label33.Location = New System.Drawing.Point(23, 87)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 13)
        Me.Label33.TabIndex = 151
        Me.Label33.Text = "Daya Paham"
        '
        'TBoxT31
        '
        Me.TBoxT31.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT31.Location = New System.Drawing.Point(140, 62)
        Me.TBoxT31.Name = "TBoxT31"
        Me.TBoxT31.Size = New System.Drawing.Size(599, 20)
        Me.TBoxT31.TabIndex = 150
        '
        'TBoxT21
        '
        Me.TBoxT21.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT21.Location = New System.Drawing.Point(140, 40)
        Me.TBoxT21.Name = "TBoxT21"
        Me.TBoxT21.Size = New System.Drawing.Size(599, 20)
        Me.TBoxT21.TabIndex = 149
        '
        'TBoxT11
        '
        Me.TBoxT11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT11.Location = New System.Drawing.Point(140, 18)
        Me.TBoxT11.Name = "TBoxT11"
        Me.TBoxT11.Size = New System.Drawing.Size(599, 20)
        Me.TBoxT11.TabIndex = 141
        '
        'TBoxT6
        '
        Appearance112.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT6.Appearance = Appearance112
        Me.TBoxT6.Location = New System.Drawing.Point(97, 136)
        Me.TBoxT6.MaskInput = "{LOC} nn"
        Me.TBoxT6.Name = "TBoxT6"
        Me.TBoxT6.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT6.TabIndex = 148
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label24.Location = New System.Drawing.Point(43, 140)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 13)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "Total"
        '
        'TBoxT3
        '
        Appearance113.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT3.Appearance = Appearance113
        Me.TBoxT3.Location = New System.Drawing.Point(99, 61)
        Me.TBoxT3.MaskInput = "{LOC} n"
        Me.TBoxT3.Name = "TBoxT3"
        Me.TBoxT3.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT3.TabIndex = 146
        '
        'TBoxT2
        '
        Appearance114.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT2.Appearance = Appearance114
        Me.TBoxT2.Location = New System.Drawing.Point(99, 39)
        Me.TBoxT2.MaskInput = "{LOC} n"
        Me.TBoxT2.Name = "TBoxT2"
        Me.TBoxT2.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT2.TabIndex = 145
        '
        'TBoxT1
        '
        Appearance115.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxT1.Appearance = Appearance115
        Me.TBoxT1.Location = New System.Drawing.Point(99, 17)
        Me.TBoxT1.MaskInput = "{LOC} n"
        Me.TBoxT1.Name = "TBoxT1"
        Me.TBoxT1.Size = New System.Drawing.Size(35, 21)
        Me.TBoxT1.TabIndex = 144
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label26.Location = New System.Drawing.Point(23, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 143
        Me.Label26.Text = "Produktivitas"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label27.Location = New System.Drawing.Point(23, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.TabIndex = 142
        Me.Label27.Text = "Kualitas kerja"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label31.Location = New System.Drawing.Point(24, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 13)
        Me.Label31.TabIndex = 140
        Me.Label31.Text = "Wawasan"
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.UltraGroupBox16)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(749, 212)
        '
        'UltraGroupBox16
        '
        Me.UltraGroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance116.BackColor = System.Drawing.Color.White
        Appearance116.BackColor2 = System.Drawing.Color.Plum
        Appearance116.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox16.Appearance = Appearance116
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI6)
        Me.UltraGroupBox16.Controls.Add(Me.Label52)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI41)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI4)
        Me.UltraGroupBox16.Controls.Add(Me.Label35)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI31)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI21)
    End Sub

End Class
