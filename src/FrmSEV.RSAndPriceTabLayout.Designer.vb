Partial Class FrmSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("RS", -1)
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cabang")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN2")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN1")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telp")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Saldo")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Modal")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sap")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sar")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TBoxSKota.Size = New System.Drawing.Size(144, 20)
        Me.TBoxSKota.TabIndex = 109
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label24.Location = New System.Drawing.Point(53, 258)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 108
        Me.Label24.Text = "Alamat"
        Me.BtnSNew.Enabled = False
        Me.BtnSNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnSNew.Location = New System.Drawing.Point(472, 162)
        Me.BtnSNew.Name = "BtnSNew"
        Me.BtnSNew.Size = New System.Drawing.Size(129, 30)
        Me.BtnSNew.TabIndex = 107
        Me.BtnSNew.Text = "Tambah SDe Baru"
        Me.BtnSNew.UseVisualStyleBackColor = True
        Me.TBoxSNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSNama.Location = New System.Drawing.Point(109, 212)
        Me.TBoxSNama.Name = "TBoxSNama"
        Me.TBoxSNama.Size = New System.Drawing.Size(354, 20)
        Me.TBoxSNama.TabIndex = 106
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label25.Location = New System.Drawing.Point(35, 216)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "Nama SD"
        Me.TBoxSKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxSKode.Location = New System.Drawing.Point(109, 191)
        Me.TBoxSKode.MaxLength = 15
        Me.TBoxSKode.Name = "TBoxSKode"
        Me.TBoxSKode.Size = New System.Drawing.Size(145, 20)
        Me.TBoxSKode.TabIndex = 104
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label26.Location = New System.Drawing.Point(20, 194)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 103
        Me.Label26.Text = "MSISDN SD"
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(754, 368)
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.Orange
        Appearance41.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance41
        Me.UltraGroupBox2.Controls.Add(Me.BtnPSimpanRSsar)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRSar)
        Me.UltraGroupBox2.Controls.Add(Me.Label63)
        Me.UltraGroupBox2.Controls.Add(Me.BtnPSimpanRSsap)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRSap)
        Me.UltraGroupBox2.Controls.Add(Me.Label64)
        Me.UltraGroupBox2.Controls.Add(Me.BtnPSimpanRS)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRModal)
        Me.UltraGroupBox2.Controls.Add(Me.Label54)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRSaldo)
        Me.UltraGroupBox2.Controls.Add(Me.DTPRBerdiri)
        Me.UltraGroupBox2.Controls.Add(Me.Label46)
        Me.UltraGroupBox2.Controls.Add(Me.CBoxRSD)
        Me.UltraGroupBox2.Controls.Add(Me.Label28)
        Me.UltraGroupBox2.Controls.Add(Me.GrdRRs)
        Me.UltraGroupBox2.Controls.Add(Me.Label29)
        Me.UltraGroupBox2.Controls.Add(Me.Label30)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRPemilik)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRAlamat)
        Me.UltraGroupBox2.Controls.Add(Me.Label31)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRHP)
        Me.UltraGroupBox2.Controls.Add(Me.Label32)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRPerson)
        Me.UltraGroupBox2.Controls.Add(Me.Label33)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxREmail)
        Me.UltraGroupBox2.Controls.Add(Me.Label34)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRWeb)
        Me.UltraGroupBox2.Controls.Add(Me.Label35)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRFax)
        Me.UltraGroupBox2.Controls.Add(Me.Label36)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRTlp)
        Me.UltraGroupBox2.Controls.Add(Me.Label37)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRPos)
        Me.UltraGroupBox2.Controls.Add(Me.Label38)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRKota)
        Me.UltraGroupBox2.Controls.Add(Me.Label39)
        Me.UltraGroupBox2.Controls.Add(Me.BtnRNew)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRNama)
        Me.UltraGroupBox2.Controls.Add(Me.Label40)
        Me.UltraGroupBox2.Controls.Add(Me.TBoxRKode)
        Me.UltraGroupBox2.Controls.Add(Me.Label41)
        Appearance42.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox2.HeaderAppearance = Appearance42
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox2.Location = New System.Drawing.Point(1, 2)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(752, 365)
        Me.UltraGroupBox2.TabIndex = 8
        Me.BtnPSimpanRSsar.Enabled = False
        Me.BtnPSimpanRSsar.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanRSsar.Location = New System.Drawing.Point(582, 335)
        Me.BtnPSimpanRSsar.Name = "BtnPSimpanRSsar"
        Me.BtnPSimpanRSsar.Size = New System.Drawing.Size(66, 24)
        Me.BtnPSimpanRSsar.TabIndex = 153
        Me.BtnPSimpanRSsar.Text = "Simpan"
        Me.BtnPSimpanRSsar.UseVisualStyleBackColor = True
        Appearance43.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxRSar.Appearance = Appearance43
        Me.TBoxRSar.Enabled = False
        Me.TBoxRSar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxRSar.Location = New System.Drawing.Point(419, 337)
        Me.TBoxRSar.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxRSar.Name = "TBoxRSar"
        Me.TBoxRSar.Size = New System.Drawing.Size(157, 21)
        Me.TBoxRSar.TabIndex = 152
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label63.Location = New System.Drawing.Point(323, 343)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 13)
        Me.Label63.TabIndex = 151
        Me.Label63.Text = "Saldo Awal Rp"
        Me.BtnPSimpanRSsap.Enabled = False
        Me.BtnPSimpanRSsap.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanRSsap.Location = New System.Drawing.Point(261, 335)
        Me.BtnPSimpanRSsap.Name = "BtnPSimpanRSsap"
        Me.BtnPSimpanRSsap.Size = New System.Drawing.Size(56, 24)
        Me.BtnPSimpanRSsap.TabIndex = 150
        Me.BtnPSimpanRSsap.Text = "Simpan"
        Me.BtnPSimpanRSsap.UseVisualStyleBackColor = True
        Appearance44.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxRSap.Appearance = Appearance44
        Me.TBoxRSap.Enabled = False
        Me.TBoxRSap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxRSap.Location = New System.Drawing.Point(112, 336)
        Me.TBoxRSap.MaskInput = "{LOC} nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxRSap.Name = "TBoxRSap"
        Me.TBoxRSap.Size = New System.Drawing.Size(148, 21)
        Me.TBoxRSap.TabIndex = 149
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label64.Location = New System.Drawing.Point(4, 341)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(105, 13)
        Me.Label64.TabIndex = 148
        Me.Label64.Text = "Saldo Awal Pulsa"
        Me.BtnPSimpanRS.Enabled = False
        Me.BtnPSimpanRS.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanRS.Location = New System.Drawing.Point(642, 273)
        Me.BtnPSimpanRS.Name = "BtnPSimpanRS"
        Me.BtnPSimpanRS.Size = New System.Drawing.Size(84, 35)
        Me.BtnPSimpanRS.TabIndex = 146
        Me.BtnPSimpanRS.Text = "Simpan Modal"
        Me.BtnPSimpanRS.UseVisualStyleBackColor = True
        Appearance45.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxRModal.Appearance = Appearance45
        Me.TBoxRModal.Enabled = False
        Me.TBoxRModal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxRModal.Location = New System.Drawing.Point(540, 281)
        Me.TBoxRModal.MaskInput = "{LOC}RP. nnn,nnn.nnn"
        Me.TBoxRModal.Name = "TBoxRModal"
        Me.TBoxRModal.Size = New System.Drawing.Size(101, 21)
        Me.TBoxRModal.TabIndex = 145
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label54.Location = New System.Drawing.Point(496, 286)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(41, 13)
        Me.Label54.TabIndex = 144
        Me.Label54.Text = "Modal"
        Appearance46.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxRSaldo.Appearance = Appearance46
        Me.TBoxRSaldo.Enabled = False
        Me.TBoxRSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxRSaldo.Location = New System.Drawing.Point(540, 309)
        Me.TBoxRSaldo.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxRSaldo.Name = "TBoxRSaldo"
        Me.TBoxRSaldo.Size = New System.Drawing.Size(184, 21)
        Me.TBoxRSaldo.TabIndex = 143
        Me.DTPRBerdiri.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPRBerdiri.Location = New System.Drawing.Point(370, 180)
        Me.DTPRBerdiri.Name = "DTPRBerdiri"
        Me.DTPRBerdiri.Size = New System.Drawing.Size(95, 20)
        Me.DTPRBerdiri.TabIndex = 139
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label46.Location = New System.Drawing.Point(304, 185)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 13)
        Me.Label46.TabIndex = 138
        Me.Label46.Text = "Tgl Berdiri"
        Me.CBoxRSD.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxRSD.ForeColor = System.Drawing.Color.DarkGreen
        Me.CBoxRSD.FormattingEnabled = True
        Me.CBoxRSD.Location = New System.Drawing.Point(111, 156)
        Me.CBoxRSD.Name = "CBoxRSD"
        Me.CBoxRSD.Size = New System.Drawing.Size(354, 21)
        Me.CBoxRSD.TabIndex = 132
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label28.Location = New System.Drawing.Point(39, 160)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 131
        Me.Label28.Text = "Nama SD"
        Me.GrdRRs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdRRs.DataMember = "RS"
        Me.GrdRRs.DataSource = Me.DSSEV
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdRRs.DisplayLayout.Appearance = Appearance47
        UltraGridColumn27.Header.VisiblePosition = 0
        UltraGridColumn27.Width = 41
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn28.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance48.TextHAlignAsString = "Center"
        UltraGridColumn28.Header.Appearance = Appearance48
        UltraGridColumn28.Header.VisiblePosition = 1
        UltraGridColumn28.Width = 120
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn29.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance49.TextHAlignAsString = "Center"
        UltraGridColumn29.Header.Appearance = Appearance49
        UltraGridColumn29.Header.VisiblePosition = 2
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn30.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance50.TextHAlignAsString = "Center"
        UltraGridColumn30.Header.Appearance = Appearance50
        UltraGridColumn30.Header.VisiblePosition = 3
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn31.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance51.TextHAlignAsString = "Center"
        UltraGridColumn31.Header.Appearance = Appearance51
        UltraGridColumn31.Header.VisiblePosition = 4
        UltraGridColumn31.Width = 131
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn32.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance52.TextHAlignAsString = "Center"
        UltraGridColumn32.Header.Appearance = Appearance52
        UltraGridColumn32.Header.VisiblePosition = 5
        UltraGridColumn32.Width = 136
        UltraGridColumn33.Header.VisiblePosition = 6
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance53.TextHAlignAsString = "Right"
        UltraGridColumn34.CellAppearance = Appearance53
        UltraGridColumn34.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn34.Format = ""
        Appearance54.TextHAlignAsString = "Center"
        UltraGridColumn34.Header.Appearance = Appearance54
        UltraGridColumn34.Header.VisiblePosition = 7
        UltraGridColumn34.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn34.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn34.Width = 175
        Appearance55.TextHAlignAsString = "Center"
        UltraGridColumn35.Header.Appearance = Appearance55
        UltraGridColumn35.Header.VisiblePosition = 8
        UltraGridColumn35.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn35.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nnn"
        UltraGridColumn35.Width = 147
        Appearance56.TextHAlignAsString = "Center"
        UltraGridColumn36.Header.Appearance = Appearance56
        UltraGridColumn36.Header.VisiblePosition = 9
        UltraGridColumn36.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn36.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn36.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn36.Width = 181
        Appearance57.TextHAlignAsString = "Center"
        UltraGridColumn37.Header.Appearance = Appearance57
        UltraGridColumn37.Header.VisiblePosition = 10
        UltraGridColumn37.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn37.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn37.Width = 166
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37})
        Me.GrdRRs.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GrdRRs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdRRs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRRs.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRRs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.GrdRRs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdRRs.DisplayLayout.GroupByBox.PromptAppearance = Appearance60
        Me.GrdRRs.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdRRs.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdRRs.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance62.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance62.BorderColor = System.Drawing.Color.Blue
        Appearance62.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdRRs.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.GrdRRs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdRRs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Me.GrdRRs.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.White
        Appearance64.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance64.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdRRs.DisplayLayout.Override.CellAppearance = Appearance64
        Me.GrdRRs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdRRs.DisplayLayout.Override.CellPadding = 0
        Appearance65.FontData.BoldAsString = "True"
        Me.GrdRRs.DisplayLayout.Override.EditCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Control
        Appearance66.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance66.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance66.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdRRs.DisplayLayout.Override.GroupByRowAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance67.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.ForeColor = System.Drawing.Color.BlueViolet
        Appearance67.TextHAlignAsString = "Left"
        Me.GrdRRs.DisplayLayout.Override.HeaderAppearance = Appearance67
        Me.GrdRRs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdRRs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Me.GrdRRs.DisplayLayout.Override.RowAppearance = Appearance68
        Me.GrdRRs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdRRs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance69
        Me.GrdRRs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdRRs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdRRs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdRRs.Location = New System.Drawing.Point(5, 7)
        Me.GrdRRs.Name = "GrdRRs"
        Me.GrdRRs.Size = New System.Drawing.Size(742, 144)
        Me.GrdRRs.TabIndex = 130
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label29.Location = New System.Drawing.Point(467, 314)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 13)
        Me.Label29.TabIndex = 129
        Me.Label29.Text = "Total Saldo"
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label30.Location = New System.Drawing.Point(17, 227)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 13)
        Me.Label30.TabIndex = 127
        Me.Label30.Text = "Nama Pemilik"
        Me.TBoxRPemilik.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRPemilik.Location = New System.Drawing.Point(112, 223)
        Me.TBoxRPemilik.Name = "TBoxRPemilik"
        Me.TBoxRPemilik.Size = New System.Drawing.Size(353, 20)
        Me.TBoxRPemilik.TabIndex = 126
        Me.TBoxRAlamat.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRAlamat.Location = New System.Drawing.Point(112, 244)
        Me.TBoxRAlamat.Name = "TBoxRAlamat"
        Me.TBoxRAlamat.Size = New System.Drawing.Size(353, 20)
        Me.TBoxRAlamat.TabIndex = 125
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label31.Location = New System.Drawing.Point(293, 312)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 124
        Me.Label31.Text = "HP"
        Me.TBoxRHP.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRHP.Location = New System.Drawing.Point(320, 307)
        Me.TBoxRHP.Name = "TBoxRHP"
        Me.TBoxRHP.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRHP.TabIndex = 123
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label32.Location = New System.Drawing.Point(8, 312)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(94, 13)
        Me.Label32.TabIndex = 122
        Me.Label32.Text = "Contact Person"
        Me.TBoxRPerson.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRPerson.Location = New System.Drawing.Point(112, 307)
        Me.TBoxRPerson.Name = "TBoxRPerson"
        Me.TBoxRPerson.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRPerson.TabIndex = 121
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label33.Location = New System.Drawing.Point(499, 256)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 13)
        Me.Label33.TabIndex = 120
        Me.Label33.Text = "Email"
        Me.TBoxREmail.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxREmail.Location = New System.Drawing.Point(541, 251)
        Me.TBoxREmail.Name = "TBoxREmail"
        Me.TBoxREmail.Size = New System.Drawing.Size(183, 20)
        Me.TBoxREmail.TabIndex = 119
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label34.Location = New System.Drawing.Point(484, 234)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 13)
        Me.Label34.TabIndex = 118
        Me.Label34.Text = "Website"
        Me.TBoxRWeb.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRWeb.Location = New System.Drawing.Point(541, 230)
        Me.TBoxRWeb.Name = "TBoxRWeb"
        Me.TBoxRWeb.Size = New System.Drawing.Size(183, 20)
        Me.TBoxRWeb.TabIndex = 117
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label35.Location = New System.Drawing.Point(289, 291)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 116
        Me.Label35.Text = "Fax"
        Me.TBoxRFax.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRFax.Location = New System.Drawing.Point(320, 286)
        Me.TBoxRFax.Name = "TBoxRFax"
        Me.TBoxRFax.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRFax.TabIndex = 115
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label36.Location = New System.Drawing.Point(48, 291)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 13)
        Me.Label36.TabIndex = 114
        Me.Label36.Text = "Telepon"
        Me.TBoxRTlp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRTlp.Location = New System.Drawing.Point(112, 286)
        Me.TBoxRTlp.Name = "TBoxRTlp"
        Me.TBoxRTlp.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRTlp.TabIndex = 113
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label37.Location = New System.Drawing.Point(258, 270)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 13)
        Me.Label37.TabIndex = 112
        Me.Label37.Text = "Kode Pos"
        Me.TBoxRPos.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRPos.Location = New System.Drawing.Point(320, 265)
        Me.TBoxRPos.Name = "TBoxRPos"
        Me.TBoxRPos.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRPos.TabIndex = 111
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label38.Location = New System.Drawing.Point(66, 270)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 13)
        Me.Label38.TabIndex = 110
        Me.Label38.Text = "Kota"
        Me.TBoxRKota.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRKota.Location = New System.Drawing.Point(112, 265)
        Me.TBoxRKota.Name = "TBoxRKota"
        Me.TBoxRKota.Size = New System.Drawing.Size(144, 20)
        Me.TBoxRKota.TabIndex = 109
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label39.Location = New System.Drawing.Point(55, 248)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "Alamat"
        Me.BtnRNew.Enabled = False
        Me.BtnRNew.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnRNew.Location = New System.Drawing.Point(470, 156)
        Me.BtnRNew.Name = "BtnRNew"
        Me.BtnRNew.Size = New System.Drawing.Size(127, 27)
        Me.BtnRNew.TabIndex = 107
        Me.BtnRNew.Text = "Tambah RSe Baru"
        Me.BtnRNew.UseVisualStyleBackColor = True
        Me.TBoxRNama.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRNama.Location = New System.Drawing.Point(111, 202)
        Me.TBoxRNama.Name = "TBoxRNama"
        Me.TBoxRNama.Size = New System.Drawing.Size(354, 20)
        Me.TBoxRNama.TabIndex = 106
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label40.Location = New System.Drawing.Point(40, 206)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 13)
        Me.Label40.TabIndex = 105
        Me.Label40.Text = "Nama RS"
        Me.TBoxRKode.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxRKode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TBoxRKode.Location = New System.Drawing.Point(111, 181)
        Me.TBoxRKode.MaxLength = 15
        Me.TBoxRKode.Name = "TBoxRKode"
        Me.TBoxRKode.Size = New System.Drawing.Size(145, 20)
        Me.TBoxRKode.TabIndex = 104
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label41.Location = New System.Drawing.Point(24, 184)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 103
        Me.Label41.Text = "MSISDN RS"
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(754, 368)
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance70.BackColor2 = System.Drawing.Color.Orange
        Appearance70.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance70
        Me.UltraGroupBox3.Controls.Add(Me.CEdtRSDenom)
        Me.UltraGroupBox3.Controls.Add(Me.Label51)
        Me.UltraGroupBox3.Controls.Add(Me.BtnAddHarga)
        Me.UltraGroupBox3.Controls.Add(Me.CEdtRSHarga)
        Me.UltraGroupBox3.Controls.Add(Me.Label48)
        Me.UltraGroupBox3.Controls.Add(Me.CEdtRSTopUp)
        Me.UltraGroupBox3.Controls.Add(Me.Label47)
        Me.UltraGroupBox3.Controls.Add(Me.Label49)
        Me.UltraGroupBox3.Controls.Add(Me.GridRSJual)
        Appearance71.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance71
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox3.Location = New System.Drawing.Point(1, 2)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(752, 365)
        Me.UltraGroupBox3.TabIndex = 9
        Appearance72.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSDenom.Appearance = Appearance72
        Me.CEdtRSDenom.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSDenom.Location = New System.Drawing.Point(288, 197)
        Me.CEdtRSDenom.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtRSDenom.Name = "CEdtRSDenom"
        Me.CEdtRSDenom.Size = New System.Drawing.Size(187, 21)
        Me.CEdtRSDenom.TabIndex = 143
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label51.Location = New System.Drawing.Point(233, 201)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(46, 13)
        Me.Label51.TabIndex = 144
        Me.Label51.Text = "Denom"
        Me.BtnAddHarga.Enabled = False
        Me.BtnAddHarga.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnAddHarga.Location = New System.Drawing.Point(483, 197)
        Me.BtnAddHarga.Name = "BtnAddHarga"
        Me.BtnAddHarga.Size = New System.Drawing.Size(129, 23)
        Me.BtnAddHarga.TabIndex = 131
        Me.BtnAddHarga.Text = "Tambah Harga Baru"
        Me.BtnAddHarga.UseVisualStyleBackColor = True
        Appearance73.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSHarga.Appearance = Appearance73
        Me.CEdtRSHarga.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSHarga.Location = New System.Drawing.Point(288, 251)
        Me.CEdtRSHarga.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtRSHarga.Name = "CEdtRSHarga"
        Me.CEdtRSHarga.Size = New System.Drawing.Size(187, 21)
        Me.CEdtRSHarga.TabIndex = 133
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label48.Location = New System.Drawing.Point(237, 255)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 13)
        Me.Label48.TabIndex = 142
        Me.Label48.Text = "Harga"
        Appearance74.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSTopUp.Appearance = Appearance74
        Me.CEdtRSTopUp.BackColor = System.Drawing.Color.Honeydew
        Me.CEdtRSTopUp.Location = New System.Drawing.Point(288, 224)
        Me.CEdtRSTopUp.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtRSTopUp.Name = "CEdtRSTopUp"
    End Sub

End Class
