Partial Class FrmSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance289 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance290 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance291 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance292 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance293 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance294 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand64 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SD", -1)
        Dim UltraGridColumn331 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn332 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cabang")
        Dim Appearance295 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn333 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN2")
        Dim Appearance296 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn334 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN1")
        Dim Appearance297 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn335 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn336 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance299 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn337 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telp")
        Dim UltraGridColumn338 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Saldo")
        Dim Appearance300 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn339 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modal")
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn340 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sap")
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn341 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sar")
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance305 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance306 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance307 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance308 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance309 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance310 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance314 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance315 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance316 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.DataColumn42.DataType = GetType(Decimal)
        Me.DataColumn42.DefaultValue = CType(0, Decimal)
        Me.DataColumn43.ColumnName = "new"
        Me.DataColumn43.DataType = GetType(Short)
        Me.DataColumn43.DefaultValue = CType(0, Short)
        Me.DataColumn44.ColumnName = "upd"
        Me.DataColumn44.DataType = GetType(Short)
        Me.DataColumn44.DefaultValue = CType(0, Short)
        Me.DataColumn45.ColumnName = "line"
        Me.DataColumn45.DataType = GetType(Short)
        Me.DataColumn45.DefaultValue = CType(0, Short)
        Me.DataColumn46.ColumnName = "Produk"
        Me.DataColumn47.ColumnName = "produk1"
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(31, 338)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 13)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "Total Saldo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(14, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Nama Pemilik"
        '
        'TBoxTPemilik
        '
        Me.TBoxTPemilik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTPemilik.Location = New System.Drawing.Point(107, 201)
        Me.TBoxTPemilik.Name = "TBoxTPemilik"
        Me.TBoxTPemilik.Size = New System.Drawing.Size(353, 20)
        Me.TBoxTPemilik.TabIndex = 98
        '
        'TBoxTAlamat
        '
        Me.TBoxTAlamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTAlamat.Location = New System.Drawing.Point(107, 222)
        Me.TBoxTAlamat.Name = "TBoxTAlamat"
        Me.TBoxTAlamat.Size = New System.Drawing.Size(353, 20)
        Me.TBoxTAlamat.TabIndex = 97
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label8.Location = New System.Drawing.Point(288, 290)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 96
        Me.Label8.Text = "HP"
        '
        'TBoxTHP
        '
        Me.TBoxTHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTHP.Location = New System.Drawing.Point(315, 285)
        Me.TBoxTHP.Name = "TBoxTHP"
        Me.TBoxTHP.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTHP.TabIndex = 95
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(5, 290)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "Contact Person"
        '
        'TBoxTPerson
        '
        Me.TBoxTPerson.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTPerson.Location = New System.Drawing.Point(107, 285)
        Me.TBoxTPerson.Name = "TBoxTPerson"
        Me.TBoxTPerson.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTPerson.TabIndex = 93
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label9.Location = New System.Drawing.Point(277, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "Email"
        '
        'TBoxTEmail
        '
        Me.TBoxTEmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTEmail.Location = New System.Drawing.Point(316, 306)
        Me.TBoxTEmail.Name = "TBoxTEmail"
        Me.TBoxTEmail.Size = New System.Drawing.Size(143, 20)
        Me.TBoxTEmail.TabIndex = 91
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(46, 311)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Website"
        '
        'TBoxTWeb
        '
        Me.TBoxTWeb.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTWeb.Location = New System.Drawing.Point(107, 306)
        Me.TBoxTWeb.Name = "TBoxTWeb"
        Me.TBoxTWeb.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTWeb.TabIndex = 89
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label11.Location = New System.Drawing.Point(284, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Fax"
        '
        'TBoxTFax
        '
        Me.TBoxTFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTFax.Location = New System.Drawing.Point(315, 264)
        Me.TBoxTFax.Name = "TBoxTFax"
        Me.TBoxTFax.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTFax.TabIndex = 87
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label12.Location = New System.Drawing.Point(44, 269)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "Telepon"
        '
        'TBoxTTlp
        '
        Me.TBoxTTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTTlp.Location = New System.Drawing.Point(107, 264)
        Me.TBoxTTlp.Name = "TBoxTTlp"
        Me.TBoxTTlp.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTTlp.TabIndex = 85
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(253, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Kode Pos"
        '
        'TBoxTPos
        '
        Me.TBoxTPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTPos.Location = New System.Drawing.Point(315, 243)
        Me.TBoxTPos.Name = "TBoxTPos"
        Me.TBoxTPos.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTPos.TabIndex = 83
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(63, 247)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "Kota"
        '
        'TBoxTKota
        '
        Me.TBoxTKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTKota.Location = New System.Drawing.Point(107, 243)
        Me.TBoxTKota.Name = "TBoxTKota"
        Me.TBoxTKota.Size = New System.Drawing.Size(144, 20)
        Me.TBoxTKota.TabIndex = 81
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(53, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = "Alamat"
        '
        'BtnTNew
        '
        Me.BtnTNew.Enabled = False
        Me.BtnTNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnTNew.Location = New System.Drawing.Point(256, 157)
        Me.BtnTNew.Name = "BtnTNew"
        Me.BtnTNew.Size = New System.Drawing.Size(129, 23)
        Me.BtnTNew.TabIndex = 76
        Me.BtnTNew.Text = "Tambah TLD Baru"
        Me.BtnTNew.UseVisualStyleBackColor = True
        '
        'TBoxTNama
        '
        Me.TBoxTNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTNama.Location = New System.Drawing.Point(106, 180)
        Me.TBoxTNama.Name = "TBoxTNama"
        Me.TBoxTNama.Size = New System.Drawing.Size(354, 20)
        Me.TBoxTNama.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label10.Location = New System.Drawing.Point(31, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Nama TLD"
        '
        'TBoxTKode
        '
        Me.TBoxTKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxTKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxTKode.Location = New System.Drawing.Point(106, 159)
        Me.TBoxTKode.MaxLength = 15
        Me.TBoxTKode.Name = "TBoxTKode"
        Me.TBoxTKode.Size = New System.Drawing.Size(145, 20)
        Me.TBoxTKode.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(41, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MSISDN"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(754, 368)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance288.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance288.BackColor2 = System.Drawing.Color.Orange
        Appearance288.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance288
        Me.UltraGroupBox1.Controls.Add(Me.BtnPSimpanSDsar)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSSar)
        Me.UltraGroupBox1.Controls.Add(Me.Label62)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPSimpanSDsap)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSSap)
        Me.UltraGroupBox1.Controls.Add(Me.Label61)
        Me.UltraGroupBox1.Controls.Add(Me.BtnPSimpanSD)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSModal)
        Me.UltraGroupBox1.Controls.Add(Me.Label53)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSSaldo)
        Me.UltraGroupBox1.Controls.Add(Me.DTPSBerdiri)
        Me.UltraGroupBox1.Controls.Add(Me.Label43)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxSTLD)
        Me.UltraGroupBox1.Controls.Add(Me.Label27)
        Me.UltraGroupBox1.Controls.Add(Me.GrdSSD)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label15)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSPemilik)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSAlamat)
        Me.UltraGroupBox1.Controls.Add(Me.Label16)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSHP)
        Me.UltraGroupBox1.Controls.Add(Me.Label17)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSPerson)
        Me.UltraGroupBox1.Controls.Add(Me.Label18)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSEmail)
        Me.UltraGroupBox1.Controls.Add(Me.Label19)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSWeb)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSFax)
        Me.UltraGroupBox1.Controls.Add(Me.Label21)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSTlp)
        Me.UltraGroupBox1.Controls.Add(Me.Label22)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSPos)
        Me.UltraGroupBox1.Controls.Add(Me.Label23)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSKota)
        Me.UltraGroupBox1.Controls.Add(Me.Label24)
        Me.UltraGroupBox1.Controls.Add(Me.BtnSNew)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSNama)
        Me.UltraGroupBox1.Controls.Add(Me.Label25)
        Me.UltraGroupBox1.Controls.Add(Me.TBoxSKode)
        Me.UltraGroupBox1.Controls.Add(Me.Label26)
        Appearance289.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance289
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(752, 365)
        Me.UltraGroupBox1.TabIndex = 7
        '
        'BtnPSimpanSDsar
        '
        Me.BtnPSimpanSDsar.Enabled = False
        Me.BtnPSimpanSDsar.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanSDsar.Location = New System.Drawing.Point(579, 338)
        Me.BtnPSimpanSDsar.Name = "BtnPSimpanSDsar"
        Me.BtnPSimpanSDsar.Size = New System.Drawing.Size(66, 24)
        Me.BtnPSimpanSDsar.TabIndex = 147
        Me.BtnPSimpanSDsar.Text = "Simpan"
        Me.BtnPSimpanSDsar.UseVisualStyleBackColor = True
        '
        'TBoxSSar
        '
        Appearance290.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSSar.Appearance = Appearance290
        Me.TBoxSSar.Enabled = False
        Me.TBoxSSar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSSar.Location = New System.Drawing.Point(416, 340)
        Me.TBoxSSar.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxSSar.Name = "TBoxSSar"
        Me.TBoxSSar.Size = New System.Drawing.Size(157, 21)
        Me.TBoxSSar.TabIndex = 146
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label62.Location = New System.Drawing.Point(320, 346)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(90, 13)
        Me.Label62.TabIndex = 145
        Me.Label62.Text = "Saldo Awal Rp"
        '
        'BtnPSimpanSDsap
        '
        Me.BtnPSimpanSDsap.Enabled = False
        Me.BtnPSimpanSDsap.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanSDsap.Location = New System.Drawing.Point(258, 338)
        Me.BtnPSimpanSDsap.Name = "BtnPSimpanSDsap"
        Me.BtnPSimpanSDsap.Size = New System.Drawing.Size(56, 24)
        Me.BtnPSimpanSDsap.TabIndex = 144
        Me.BtnPSimpanSDsap.Text = "Simpan"
        Me.BtnPSimpanSDsap.UseVisualStyleBackColor = True
        '
        'TBoxSSap
        '
        Appearance291.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSSap.Appearance = Appearance291
        Me.TBoxSSap.Enabled = False
        Me.TBoxSSap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSSap.Location = New System.Drawing.Point(109, 339)
        Me.TBoxSSap.MaskInput = "{LOC} nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxSSap.Name = "TBoxSSap"
        Me.TBoxSSap.Size = New System.Drawing.Size(148, 21)
        Me.TBoxSSap.TabIndex = 143
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label61.Location = New System.Drawing.Point(1, 344)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(105, 13)
        Me.Label61.TabIndex = 142
        Me.Label61.Text = "Saldo Awal Pulsa"
        '
        'BtnPSimpanSD
        '
        Me.BtnPSimpanSD.Enabled = False
        Me.BtnPSimpanSD.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanSD.Location = New System.Drawing.Point(651, 246)
        Me.BtnPSimpanSD.Name = "BtnPSimpanSD"
        Me.BtnPSimpanSD.Size = New System.Drawing.Size(84, 35)
        Me.BtnPSimpanSD.TabIndex = 141
        Me.BtnPSimpanSD.Text = "Simpan Modal"
        Me.BtnPSimpanSD.UseVisualStyleBackColor = True
        '
        'TBoxSModal
        '
        Appearance292.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSModal.Appearance = Appearance292
        Me.TBoxSModal.Enabled = False
        Me.TBoxSModal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSModal.Location = New System.Drawing.Point(539, 253)
        Me.TBoxSModal.MaskInput = "{LOC}RP. nnn,nnn.nnn"
        Me.TBoxSModal.Name = "TBoxSModal"
        Me.TBoxSModal.Size = New System.Drawing.Size(106, 21)
        Me.TBoxSModal.TabIndex = 140
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label53.Location = New System.Drawing.Point(493, 260)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 13)
        Me.Label53.TabIndex = 139
        Me.Label53.Text = "Modal"
        '
        'TBoxSSaldo
        '
        Appearance293.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxSSaldo.Appearance = Appearance293
        Me.TBoxSSaldo.Enabled = False
        Me.TBoxSSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxSSaldo.Location = New System.Drawing.Point(539, 282)
        Me.TBoxSSaldo.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxSSaldo.Name = "TBoxSSaldo"
        Me.TBoxSSaldo.Size = New System.Drawing.Size(192, 21)
        Me.TBoxSSaldo.TabIndex = 138
        '
        'DTPSBerdiri
        '
        Me.DTPSBerdiri.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPSBerdiri.Location = New System.Drawing.Point(368, 189)
        Me.DTPSBerdiri.Name = "DTPSBerdiri"
        Me.DTPSBerdiri.Size = New System.Drawing.Size(95, 20)
        Me.DTPSBerdiri.TabIndex = 134
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label43.Location = New System.Drawing.Point(298, 192)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 133
        Me.Label43.Text = "Tgl Berdiri"
        '
        'CBoxSTLD
        '
        Me.CBoxSTLD.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxSTLD.ForeColor = System.Drawing.Color.DarkGreen
        Me.CBoxSTLD.FormattingEnabled = True
        Me.CBoxSTLD.Location = New System.Drawing.Point(108, 166)
        Me.CBoxSTLD.Name = "CBoxSTLD"
        Me.CBoxSTLD.Size = New System.Drawing.Size(354, 21)
        Me.CBoxSTLD.TabIndex = 132
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label27.Location = New System.Drawing.Point(18, 170)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 13)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "Nama TLD"
        '
        'GrdSSD
        '
        Me.GrdSSD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdSSD.DataMember = "SD"
        Me.GrdSSD.DataSource = Me.DSSEV
        Appearance294.BackColor = System.Drawing.SystemColors.Window
        Appearance294.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdSSD.DisplayLayout.Appearance = Appearance294
        UltraGridColumn331.Header.VisiblePosition = 0
        UltraGridColumn331.Width = 42
        UltraGridColumn332.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn332.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance295.TextHAlignAsString = "Center"
        UltraGridColumn332.Header.Appearance = Appearance295
        UltraGridColumn332.Header.VisiblePosition = 1
        UltraGridColumn332.Width = 120
        UltraGridColumn333.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn333.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance296.TextHAlignAsString = "Center"
        UltraGridColumn333.Header.Appearance = Appearance296
        UltraGridColumn333.Header.VisiblePosition = 2
        UltraGridColumn334.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn334.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance297.TextHAlignAsString = "Center"
        UltraGridColumn334.Header.Appearance = Appearance297
        UltraGridColumn334.Header.VisiblePosition = 3
        UltraGridColumn335.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn335.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance298.TextHAlignAsString = "Center"
        UltraGridColumn335.Header.Appearance = Appearance298
        UltraGridColumn335.Header.VisiblePosition = 4
        UltraGridColumn335.Width = 155
        UltraGridColumn336.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn336.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance299.TextHAlignAsString = "Center"
        UltraGridColumn336.Header.Appearance = Appearance299
        UltraGridColumn336.Header.VisiblePosition = 5
        UltraGridColumn336.Width = 136
        UltraGridColumn337.Header.VisiblePosition = 6
        UltraGridColumn338.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance300.TextHAlignAsString = "Right"
        UltraGridColumn338.CellAppearance = Appearance300
        UltraGridColumn338.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn338.Format = ""
        Appearance301.TextHAlignAsString = "Center"
        UltraGridColumn338.Header.Appearance = Appearance301
        UltraGridColumn338.Header.VisiblePosition = 7
        UltraGridColumn338.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn338.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn338.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn338.Width = 171
        Appearance302.TextHAlignAsString = "Center"
        UltraGridColumn339.Header.Appearance = Appearance302
        UltraGridColumn339.Header.VisiblePosition = 8
        UltraGridColumn339.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn339.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn339.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nnn"
        UltraGridColumn339.Width = 139
        Appearance303.TextHAlignAsString = "Center"
        UltraGridColumn340.Header.Appearance = Appearance303
        UltraGridColumn340.Header.VisiblePosition = 9
        UltraGridColumn340.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn340.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn340.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn340.Width = 167
        Appearance304.TextHAlignAsString = "Center"
        UltraGridColumn341.Header.Appearance = Appearance304
        UltraGridColumn341.Header.VisiblePosition = 10
        UltraGridColumn341.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn341.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn341.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn341.Width = 170
        UltraGridBand64.Columns.AddRange(New Object() {UltraGridColumn331, UltraGridColumn332, UltraGridColumn333, UltraGridColumn334, UltraGridColumn335, UltraGridColumn336, UltraGridColumn337, UltraGridColumn338, UltraGridColumn339, UltraGridColumn340, UltraGridColumn341})
        Me.GrdSSD.DisplayLayout.BandsSerializer.Add(UltraGridBand64)
        Me.GrdSSD.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdSSD.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance305.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance305.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance305.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance305.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSSD.DisplayLayout.GroupByBox.Appearance = Appearance305
        Appearance306.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSSD.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance306
        Me.GrdSSD.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance307.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance307.BackColor2 = System.Drawing.SystemColors.Control
        Appearance307.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance307.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdSSD.DisplayLayout.GroupByBox.PromptAppearance = Appearance307
        Me.GrdSSD.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdSSD.DisplayLayout.MaxRowScrollRegions = 1
        Appearance308.BackColor = System.Drawing.SystemColors.Window
        Appearance308.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdSSD.DisplayLayout.Override.ActiveCellAppearance = Appearance308
        Appearance309.BackColor = System.Drawing.Color.White
        Appearance309.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance309.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance309.BorderColor = System.Drawing.Color.Blue
        Appearance309.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance309.FontData.BoldAsString = "True"
        Appearance309.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdSSD.DisplayLayout.Override.ActiveRowAppearance = Appearance309
        Me.GrdSSD.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdSSD.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance310.BackColor = System.Drawing.SystemColors.Window
        Me.GrdSSD.DisplayLayout.Override.CardAreaAppearance = Appearance310
        Appearance311.BackColor = System.Drawing.Color.White
        Appearance311.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance311.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance311.BorderColor = System.Drawing.Color.Silver
        Appearance311.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GrdSSD.DisplayLayout.Override.CellAppearance = Appearance311
        Me.GrdSSD.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdSSD.DisplayLayout.Override.CellPadding = 0
        Appearance312.FontData.BoldAsString = "True"
        Me.GrdSSD.DisplayLayout.Override.EditCellAppearance = Appearance312
        Appearance313.BackColor = System.Drawing.SystemColors.Control
        Appearance313.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance313.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance313.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance313.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdSSD.DisplayLayout.Override.GroupByRowAppearance = Appearance313
        Appearance314.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance314.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance314.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance314.FontData.BoldAsString = "True"
        Appearance314.ForeColor = System.Drawing.Color.BlueViolet
        Appearance314.TextHAlignAsString = "Left"
        Me.GrdSSD.DisplayLayout.Override.HeaderAppearance = Appearance314
        Me.GrdSSD.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdSSD.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance315.BackColor = System.Drawing.SystemColors.Window
        Appearance315.BorderColor = System.Drawing.Color.Silver
        Me.GrdSSD.DisplayLayout.Override.RowAppearance = Appearance315
        Me.GrdSSD.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance316.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdSSD.DisplayLayout.Override.TemplateAddRowAppearance = Appearance316
        Me.GrdSSD.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdSSD.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdSSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSSD.Location = New System.Drawing.Point(5, 7)
        Me.GrdSSD.Name = "GrdSSD"
        Me.GrdSSD.Size = New System.Drawing.Size(742, 144)
        Me.GrdSSD.TabIndex = 130
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(466, 288)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Total Saldo"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label15.Location = New System.Drawing.Point(15, 237)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 127
        Me.Label15.Text = "Nama Pemilik"
        '
        'TBoxSPemilik
        '
        Me.TBoxSPemilik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSPemilik.Location = New System.Drawing.Point(110, 233)
        Me.TBoxSPemilik.Name = "TBoxSPemilik"
        Me.TBoxSPemilik.Size = New System.Drawing.Size(353, 20)
        Me.TBoxSPemilik.TabIndex = 126
        '
        'TBoxSAlamat
        '
        Me.TBoxSAlamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSAlamat.Location = New System.Drawing.Point(110, 254)
        Me.TBoxSAlamat.Name = "TBoxSAlamat"
        Me.TBoxSAlamat.Size = New System.Drawing.Size(353, 20)
        Me.TBoxSAlamat.TabIndex = 125
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(291, 322)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 124
        Me.Label16.Text = "HP"
        '
        'TBoxSHP
        '
        Me.TBoxSHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSHP.Location = New System.Drawing.Point(318, 317)
        Me.TBoxSHP.Name = "TBoxSHP"
        Me.TBoxSHP.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSHP.TabIndex = 123
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(6, 322)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 13)
        Me.Label17.TabIndex = 122
        Me.Label17.Text = "Contact Person"
        '
        'TBoxSPerson
        '
        Me.TBoxSPerson.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSPerson.Location = New System.Drawing.Point(110, 317)
        Me.TBoxSPerson.Name = "TBoxSPerson"
        Me.TBoxSPerson.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSPerson.TabIndex = 121
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label18.Location = New System.Drawing.Point(497, 230)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 120
        Me.Label18.Text = "Email"
        '
        'TBoxSEmail
        '
        Me.TBoxSEmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSEmail.Location = New System.Drawing.Point(540, 224)
        Me.TBoxSEmail.Name = "TBoxSEmail"
        Me.TBoxSEmail.Size = New System.Drawing.Size(191, 20)
        Me.TBoxSEmail.TabIndex = 119
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label19.Location = New System.Drawing.Point(481, 207)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Website"
        '
        'TBoxSWeb
        '
        Me.TBoxSWeb.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSWeb.Location = New System.Drawing.Point(539, 202)
        Me.TBoxSWeb.Name = "TBoxSWeb"
        Me.TBoxSWeb.Size = New System.Drawing.Size(192, 20)
        Me.TBoxSWeb.TabIndex = 117
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label20.Location = New System.Drawing.Point(287, 301)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 116
        Me.Label20.Text = "Fax"
        '
        'TBoxSFax
        '
        Me.TBoxSFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSFax.Location = New System.Drawing.Point(318, 296)
        Me.TBoxSFax.Name = "TBoxSFax"
        Me.TBoxSFax.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSFax.TabIndex = 115
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label21.Location = New System.Drawing.Point(46, 301)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 114
        Me.Label21.Text = "Telepon"
        '
        'TBoxSTlp
        '
        Me.TBoxSTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSTlp.Location = New System.Drawing.Point(110, 296)
        Me.TBoxSTlp.Name = "TBoxSTlp"
        Me.TBoxSTlp.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSTlp.TabIndex = 113
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(256, 280)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 112
        Me.Label22.Text = "Kode Pos"
        '
        'TBoxSPos
        '
        Me.TBoxSPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSPos.Location = New System.Drawing.Point(318, 275)
        Me.TBoxSPos.Name = "TBoxSPos"
        Me.TBoxSPos.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSPos.TabIndex = 111
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label23.Location = New System.Drawing.Point(64, 280)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 13)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Kota"
        '
        'TBoxSKota
        '
        Me.TBoxSKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSKota.Location = New System.Drawing.Point(110, 275)
        Me.TBoxSKota.Name = "TBoxSKota"
    End Sub
End Class
