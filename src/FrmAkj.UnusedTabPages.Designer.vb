Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance359 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance360 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance361 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance363 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance365 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance366 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance368 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance369 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance370 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'UltraGrid1
        '
        Appearance345.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance345.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance345.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance345.FontData.BoldAsString = "True"
        Appearance345.ForeColor = System.Drawing.Color.BlueViolet
        Appearance345.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance345
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance346.BackColor = System.Drawing.SystemColors.Window
        Appearance346.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance346
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance347.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance347
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(251, 23)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(389, 127)
        Me.UltraGrid1.TabIndex = 24
        Me.UltraGrid1.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance348.BackColor = System.Drawing.Color.White
        Appearance348.BackColor2 = System.Drawing.Color.Plum
        Appearance348.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox8.Appearance = Appearance348
        Appearance349.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox8.HeaderAppearance = Appearance349
        Me.UltraGroupBox8.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(751, 274)
        Me.UltraGroupBox8.TabIndex = 8
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance350.BackColor = System.Drawing.Color.White
        Appearance350.BackColor2 = System.Drawing.Color.Plum
        Appearance350.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox9.Appearance = Appearance350
        Me.UltraGroupBox9.Controls.Add(Me.TextBox33)
        Me.UltraGroupBox9.Controls.Add(Me.Label46)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox34)
        Me.UltraGroupBox9.Controls.Add(Me.Label47)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox35)
        Me.UltraGroupBox9.Controls.Add(Me.Label48)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox36)
        Me.UltraGroupBox9.Controls.Add(Me.Label49)
        Me.UltraGroupBox9.Controls.Add(Me.UltraGroupBox10)
        Me.UltraGroupBox9.Controls.Add(Me.ComboBox6)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox43)
        Me.UltraGroupBox9.Controls.Add(Me.ComboBox7)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox44)
        Me.UltraGroupBox9.Controls.Add(Me.ComboBox8)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox45)
        Me.UltraGroupBox9.Controls.Add(Me.RadioButton7)
        Me.UltraGroupBox9.Controls.Add(Me.RadioButton8)
        Me.UltraGroupBox9.Controls.Add(Me.Label55)
        Me.UltraGroupBox9.Controls.Add(Me.RadioButton9)
        Me.UltraGroupBox9.Controls.Add(Me.RadioButton10)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox46)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox47)
        Me.UltraGroupBox9.Controls.Add(Me.DateTimePicker2)
        Me.UltraGroupBox9.Controls.Add(Me.TextBox48)
        Me.UltraGroupBox9.Controls.Add(Me.Label56)
        Me.UltraGroupBox9.Controls.Add(Me.Label57)
        Me.UltraGroupBox9.Controls.Add(Me.Label58)
        Me.UltraGroupBox9.Controls.Add(Me.Label59)
        Me.UltraGroupBox9.Controls.Add(Me.Label60)
        Me.UltraGroupBox9.Controls.Add(Me.Label61)
        Me.UltraGroupBox9.Controls.Add(Me.Label62)
        Me.UltraGroupBox9.Controls.Add(Me.Label63)
        Me.UltraGroupBox9.Controls.Add(Me.Label64)
        Me.UltraGroupBox9.Controls.Add(Me.Label65)
        Me.UltraGroupBox9.Controls.Add(Me.Label66)
        Appearance351.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox9.HeaderAppearance = Appearance351
        Me.UltraGroupBox9.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(751, 274)
        Me.UltraGroupBox9.TabIndex = 6
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox33.Location = New System.Drawing.Point(337, 153)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(405, 20)
        Me.TextBox33.TabIndex = 81
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label46.Location = New System.Drawing.Point(16, 156)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(314, 13)
        Me.Label46.TabIndex = 80
        Me.Label46.Text = "Siapa yang menyarankan Anda untuk melamar di Perusahaan ini "
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox34.Location = New System.Drawing.Point(621, 129)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(121, 20)
        Me.TextBox34.TabIndex = 79
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label47.Location = New System.Drawing.Point(589, 132)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 13)
        Me.Label47.TabIndex = 78
        Me.Label47.Text = "Gelar"
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox35.Location = New System.Drawing.Point(411, 129)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(172, 20)
        Me.TextBox35.TabIndex = 77
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label48.Location = New System.Drawing.Point(308, 132)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(102, 13)
        Me.Label48.TabIndex = 76
        Me.Label48.Text = "Pendidikan Terakhir"
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox36.Location = New System.Drawing.Point(134, 129)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(172, 20)
        Me.TextBox36.TabIndex = 75
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label49.Location = New System.Drawing.Point(18, 132)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(114, 13)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "Hobby / Minat / Bakat"
        '
        'UltraGroupBox10
        '
        Me.UltraGroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance352.BackColor = System.Drawing.Color.White
        Appearance352.BackColor2 = System.Drawing.Color.Plum
        Appearance352.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox10.Appearance = Appearance352
        Me.UltraGroupBox10.Controls.Add(Me.Label50)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox37)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox38)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox39)
        Me.UltraGroupBox10.Controls.Add(Me.Label51)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox40)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox41)
        Me.UltraGroupBox10.Controls.Add(Me.TextBox42)
        Me.UltraGroupBox10.Controls.Add(Me.Label52)
        Me.UltraGroupBox10.Controls.Add(Me.Label53)
        Me.UltraGroupBox10.Controls.Add(Me.Label54)
        Appearance353.FontData.BoldAsString = "True"
        Appearance353.FontData.SizeInPoints = 8.25!
        Appearance353.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGroupBox10.HeaderAppearance = Appearance353
        Me.UltraGroupBox10.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox10.Location = New System.Drawing.Point(7, 178)
        Me.UltraGroupBox10.Name = "UltraGroupBox10"
        Me.UltraGroupBox10.Size = New System.Drawing.Size(740, 90)
        Me.UltraGroupBox10.TabIndex = 73
        Me.UltraGroupBox10.Text = "Alamat yang mudah dihubungin dalam keadaan DARURAT"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label50.Location = New System.Drawing.Point(3, 66)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(18, 13)
        Me.Label50.TabIndex = 83
        Me.Label50.Text = "2."
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox37.Location = New System.Drawing.Point(381, 62)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(353, 20)
        Me.TextBox37.TabIndex = 82
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox38.Location = New System.Drawing.Point(202, 62)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(172, 20)
        Me.TextBox38.TabIndex = 81
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox39.Location = New System.Drawing.Point(22, 62)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(172, 20)
        Me.TextBox39.TabIndex = 80
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label51.Location = New System.Drawing.Point(3, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(18, 13)
        Me.Label51.TabIndex = 79
        Me.Label51.Text = "1."
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox40.Location = New System.Drawing.Point(381, 39)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(353, 20)
        Me.TextBox40.TabIndex = 78
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox41.Location = New System.Drawing.Point(202, 39)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(172, 20)
        Me.TextBox41.TabIndex = 77
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox42.Location = New System.Drawing.Point(22, 39)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(172, 20)
        Me.TextBox42.TabIndex = 74
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label52.Location = New System.Drawing.Point(520, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(39, 13)
        Me.Label52.TabIndex = 76
        Me.Label52.Text = "Alamat"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label53.Location = New System.Drawing.Point(91, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 13)
        Me.Label53.TabIndex = 74
        Me.Label53.Text = "Nama"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label54.Location = New System.Drawing.Point(260, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(57, 13)
        Me.Label54.TabIndex = 75
        Me.Label54.Text = "Hubungan"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(605, 104)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox6.TabIndex = 72
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox43.Location = New System.Drawing.Point(605, 82)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(139, 20)
        Me.TextBox43.TabIndex = 71
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(605, 57)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox7.TabIndex = 70
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox44.Location = New System.Drawing.Point(91, 81)
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(419, 43)
        Me.TextBox44.TabIndex = 69
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.Honeydew
        Me.ComboBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(605, 33)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox8.TabIndex = 68
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox45.Location = New System.Drawing.Point(605, 9)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(139, 20)
        Me.TextBox45.TabIndex = 35
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoCheck = False
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton7.Location = New System.Drawing.Point(454, 8)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton7.TabIndex = 34
        Me.RadioButton7.Text = "Perempuan"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoCheck = False
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton8.Location = New System.Drawing.Point(387, 8)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton8.TabIndex = 33
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Laki-laki"
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label55.Location = New System.Drawing.Point(286, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(101, 13)
        Me.Label55.TabIndex = 32
        Me.Label55.Text = "Jenis Kelamin         :"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoCheck = False
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton9.Location = New System.Drawing.Point(455, 31)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton9.TabIndex = 31
        Me.RadioButton9.Text = "WNA"
        Me.RadioButton9.UseVisualStyleBackColor = False
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoCheck = False
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.ForeColor = System.Drawing.Color.SlateBlue
        Me.RadioButton10.Location = New System.Drawing.Point(387, 31)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton10.TabIndex = 30
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "WNI"
        Me.RadioButton10.UseVisualStyleBackColor = False
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox46.Location = New System.Drawing.Point(338, 56)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(172, 20)
        Me.TextBox46.TabIndex = 29
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox47.Location = New System.Drawing.Point(93, 56)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(172, 20)
        Me.TextBox47.TabIndex = 28
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "MM/dd/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(93, 32)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(103, 20)
        Me.DateTimePicker2.TabIndex = 27
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox48.Location = New System.Drawing.Point(93, 8)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(191, 20)
        Me.TextBox48.TabIndex = 26
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label56.Location = New System.Drawing.Point(555, 85)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 13)
        Me.Label56.TabIndex = 25
        Me.Label56.Text = "Tlp / Hp"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label57.Location = New System.Drawing.Point(529, 107)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(74, 13)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "Status Rumah"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label58.Location = New System.Drawing.Point(21, 82)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(39, 13)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Alamat"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label59.Location = New System.Drawing.Point(559, 31)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "Agama"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label60.Location = New System.Drawing.Point(510, 59)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(96, 13)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "Status Perkawinan"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label61.Location = New System.Drawing.Point(543, 11)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(56, 13)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "Keturunan"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label62.Location = New System.Drawing.Point(286, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 13)
        Me.Label62.TabIndex = 19
        Me.Label62.Text = "Kewarganegaraan :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label63.Location = New System.Drawing.Point(287, 58)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(46, 13)
        Me.Label63.TabIndex = 18
        Me.Label63.Text = "No. SIM"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label64.Location = New System.Drawing.Point(20, 58)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 13)
        Me.Label64.TabIndex = 17
        Me.Label64.Text = "No. KTP"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label65.Location = New System.Drawing.Point(18, 35)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 13)
        Me.Label65.TabIndex = 16
        Me.Label65.Text = "Tgl Lahir"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label66.Location = New System.Drawing.Point(18, 11)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(69, 13)
        Me.Label66.TabIndex = 15
        Me.Label66.Text = "Tempat Lahir"
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.UltraGroupBox11)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox11
        '
        Me.UltraGroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance354.BackColor = System.Drawing.Color.White
        Appearance354.BackColor2 = System.Drawing.Color.Plum
        Appearance354.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox11.Appearance = Appearance354
        Me.UltraGroupBox11.Controls.Add(Me.UltraGrid2)
        Appearance355.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox11.HeaderAppearance = Appearance355
        Me.UltraGroupBox11.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox11.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox11.Name = "UltraGroupBox11"
        Me.UltraGroupBox11.Size = New System.Drawing.Size(750, 272)
        Me.UltraGroupBox11.TabIndex = 7
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "Formal"
        Me.UltraGrid2.DataSource = Me.DSKar
        Appearance356.BackColor = System.Drawing.SystemColors.Window
        Appearance356.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance356
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance357.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance357.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance357.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance357.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance357
        Appearance358.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance358
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance359.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance359.BackColor2 = System.Drawing.SystemColors.Control
        Appearance359.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance359.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance359
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance360.BackColor = System.Drawing.SystemColors.Window
        Appearance360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance360
        Appearance361.BackColor = System.Drawing.Color.White
        Appearance361.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance361.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance361.BorderColor = System.Drawing.Color.Blue
        Appearance361.FontData.BoldAsString = "True"
        Appearance361.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance361
        Me.UltraGrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance362.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance362
        Appearance363.BackColor = System.Drawing.Color.White
        Appearance363.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance363.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance363.BorderColor = System.Drawing.Color.Silver
        Appearance363.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance363
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance364.FontData.BoldAsString = "True"
        Me.UltraGrid2.DisplayLayout.Override.EditCellAppearance = Appearance364
        Appearance365.BackColor = System.Drawing.SystemColors.Control
        Appearance365.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance365.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance365.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance365.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance365
        Appearance366.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance366.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance366.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance366.FontData.BoldAsString = "True"
        Appearance366.ForeColor = System.Drawing.Color.BlueViolet
        Appearance366.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance366
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance367.BackColor = System.Drawing.SystemColors.Window
        Appearance367.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance367
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance370.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance370
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(251, 23)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(389, 127)
        Me.UltraGrid2.TabIndex = 24
        Me.UltraGrid2.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.UltraGroupBox12)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox12
        '
        Me.UltraGroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance368.BackColor = System.Drawing.Color.White
        Appearance368.BackColor2 = System.Drawing.Color.Plum
        Appearance368.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox12.Appearance = Appearance368
        Appearance369.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox12.HeaderAppearance = Appearance369
        Me.UltraGroupBox12.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox12.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox12.Name = "UltraGroupBox12"
        Me.UltraGroupBox12.Size = New System.Drawing.Size(751, 274)
        Me.UltraGroupBox12.TabIndex = 8
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl26
        '
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl27
        '
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(754, 277)
        '
        'UltraTabPageControl28
        '
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(754, 277)
        '
        'UltraGroupBox22
        '
        Me.UltraGroupBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)

    End Sub

End Class
