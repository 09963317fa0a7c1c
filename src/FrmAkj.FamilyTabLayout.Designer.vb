Partial Class FrmAkj
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Keluarga", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JK")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ThnLhr")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pendidikan")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pekerjaan")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'tboxket
        '
        Me.tboxket.BackColor = System.Drawing.Color.Honeydew
        Me.tboxket.Location = New System.Drawing.Point(428, 37)
        Me.tboxket.MaxLength = 200
        Me.tboxket.Name = "tboxket"
        Me.tboxket.Size = New System.Drawing.Size(306, 20)
        Me.tboxket.TabIndex = 72
        '
        'Cmbjpk
        '
        Me.Cmbjpk.BackColor = System.Drawing.Color.Honeydew
        Me.Cmbjpk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbjpk.FormattingEnabled = True
        Me.Cmbjpk.Location = New System.Drawing.Point(235, 35)
        Me.Cmbjpk.MaxLength = 12
        Me.Cmbjpk.Name = "Cmbjpk"
        Me.Cmbjpk.Size = New System.Drawing.Size(122, 21)
        Me.Cmbjpk.TabIndex = 76
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label68.Location = New System.Drawing.Point(56, 38)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(169, 13)
        Me.Label68.TabIndex = 75
        Me.Label68.Text = "Jenis Pekerjaan yang dikehendaki"
        '
        'Cmblps
        '
        Me.Cmblps.BackColor = System.Drawing.Color.Honeydew
        Me.Cmblps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmblps.FormattingEnabled = True
        Me.Cmblps.Location = New System.Drawing.Point(234, 10)
        Me.Cmblps.MaxLength = 20
        Me.Cmblps.Name = "Cmblps"
        Me.Cmblps.Size = New System.Drawing.Size(234, 21)
        Me.Cmblps.TabIndex = 74
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label67.Location = New System.Drawing.Point(11, 12)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(214, 13)
        Me.Label67.TabIndex = 73
        Me.Label67.Text = "Lingkungan Pekerjaan yang Anda senangin"
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.UltraGroupBox19)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(765, 316)
        '
        'UltraGroupBox19
        '
        Me.UltraGroupBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Plum
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox19.Appearance = Appearance1
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddanak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddanak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddanak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddistri)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddsuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddibu)
        Me.UltraGroupBox19.Controls.Add(Me.tboxpddayah)
        Me.UltraGroupBox19.Controls.Add(Me.Label119)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuanak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuanak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuanak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuistri)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukusuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuibu)
        Me.UltraGroupBox19.Controls.Add(Me.tboxsukuayah)
        Me.UltraGroupBox19.Controls.Add(Me.Label118)
        Me.UltraGroupBox19.Controls.Add(Me.tboxjlhapr)
        Me.UltraGroupBox19.Controls.Add(Me.Label116)
        Me.UltraGroupBox19.Controls.Add(Me.tboxjlhkpr)
        Me.UltraGroupBox19.Controls.Add(Me.Label117)
        Me.UltraGroupBox19.Controls.Add(Me.tboxjlhalk)
        Me.UltraGroupBox19.Controls.Add(Me.Label115)
        Me.UltraGroupBox19.Controls.Add(Me.tboxjlhklk)
        Me.UltraGroupBox19.Controls.Add(Me.Label111)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpanak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmanak3)
        Me.UltraGroupBox19.Controls.Add(Me.dtglanak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhranak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpanak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmanak2)
        Me.UltraGroupBox19.Controls.Add(Me.dtglanak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhranak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpanak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmanak1)
        Me.UltraGroupBox19.Controls.Add(Me.dtglanak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhranak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpistri)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmistri)
        Me.UltraGroupBox19.Controls.Add(Me.dtglistri)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhristri)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpsuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmsuami)
        Me.UltraGroupBox19.Controls.Add(Me.dtglsuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhsuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpibu)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmibu)
        Me.UltraGroupBox19.Controls.Add(Me.dtglibu)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhribu)
        Me.UltraGroupBox19.Controls.Add(Me.Label108)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtelpayah)
        Me.UltraGroupBox19.Controls.Add(Me.tboxalmayah)
        Me.UltraGroupBox19.Controls.Add(Me.dtglayah)
        Me.UltraGroupBox19.Controls.Add(Me.tboxtlhrayah)
        Me.UltraGroupBox19.Controls.Add(Me.tboxanak3)
        Me.UltraGroupBox19.Controls.Add(Me.tboxanak2)
        Me.UltraGroupBox19.Controls.Add(Me.tboxanak1)
        Me.UltraGroupBox19.Controls.Add(Me.tboxistri)
        Me.UltraGroupBox19.Controls.Add(Me.Tboxsuami)
        Me.UltraGroupBox19.Controls.Add(Me.tboxibu)
        Me.UltraGroupBox19.Controls.Add(Me.tboxayah)
        Me.UltraGroupBox19.Controls.Add(Me.Label107)
        Me.UltraGroupBox19.Controls.Add(Me.Label106)
        Me.UltraGroupBox19.Controls.Add(Me.Label105)
        Me.UltraGroupBox19.Controls.Add(Me.Label104)
        Me.UltraGroupBox19.Controls.Add(Me.Label103)
        Me.UltraGroupBox19.Controls.Add(Me.Label102)
        Me.UltraGroupBox19.Controls.Add(Me.Label101)
        Me.UltraGroupBox19.Controls.Add(Me.Label97)
        Me.UltraGroupBox19.Controls.Add(Me.Label98)
        Me.UltraGroupBox19.Controls.Add(Me.Label99)
        Me.UltraGroupBox19.Controls.Add(Me.Label100)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox19.HeaderAppearance = Appearance2
        Me.UltraGroupBox19.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox19.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox19.Name = "UltraGroupBox19"
        Me.UltraGroupBox19.Size = New System.Drawing.Size(760, 313)
        Me.UltraGroupBox19.TabIndex = 6
        '
        'tboxpddanak3
        '
        Me.tboxpddanak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddanak3.Location = New System.Drawing.Point(412, 177)
        Me.tboxpddanak3.MaxLength = 20
        Me.tboxpddanak3.Name = "tboxpddanak3"
        Me.tboxpddanak3.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddanak3.TabIndex = 94
        '
        'tboxpddanak2
        '
        Me.tboxpddanak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddanak2.Location = New System.Drawing.Point(412, 153)
        Me.tboxpddanak2.MaxLength = 20
        Me.tboxpddanak2.Name = "tboxpddanak2"
        Me.tboxpddanak2.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddanak2.TabIndex = 93
        '
        'tboxpddanak1
        '
        Me.tboxpddanak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddanak1.Location = New System.Drawing.Point(413, 127)
        Me.tboxpddanak1.MaxLength = 20
        Me.tboxpddanak1.Name = "tboxpddanak1"
        Me.tboxpddanak1.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddanak1.TabIndex = 92
        '
        'tboxpddistri
        '
        Me.tboxpddistri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddistri.Location = New System.Drawing.Point(413, 104)
        Me.tboxpddistri.MaxLength = 20
        Me.tboxpddistri.Name = "tboxpddistri"
        Me.tboxpddistri.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddistri.TabIndex = 91
        '
        'tboxpddsuami
        '
        Me.tboxpddsuami.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddsuami.Location = New System.Drawing.Point(414, 80)
        Me.tboxpddsuami.MaxLength = 20
        Me.tboxpddsuami.Name = "tboxpddsuami"
        Me.tboxpddsuami.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddsuami.TabIndex = 90
        '
        'tboxpddibu
        '
        Me.tboxpddibu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddibu.Location = New System.Drawing.Point(413, 56)
        Me.tboxpddibu.MaxLength = 20
        Me.tboxpddibu.Name = "tboxpddibu"
        Me.tboxpddibu.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddibu.TabIndex = 89
        '
        'tboxpddayah
        '
        Me.tboxpddayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpddayah.Location = New System.Drawing.Point(414, 30)
        Me.tboxpddayah.MaxLength = 20
        Me.tboxpddayah.Name = "tboxpddayah"
        Me.tboxpddayah.Size = New System.Drawing.Size(91, 20)
        Me.tboxpddayah.TabIndex = 88
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label119.Location = New System.Drawing.Point(423, 9)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(70, 13)
        Me.Label119.TabIndex = 87
        Me.Label119.Text = "Pendidikan"
        '
        'tboxsukuanak3
        '
        Me.tboxsukuanak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuanak3.Location = New System.Drawing.Point(323, 177)
        Me.tboxsukuanak3.MaxLength = 20
        Me.tboxsukuanak3.Name = "tboxsukuanak3"
        Me.tboxsukuanak3.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuanak3.TabIndex = 86
        '
        'tboxsukuanak2
        '
        Me.tboxsukuanak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuanak2.Location = New System.Drawing.Point(323, 153)
        Me.tboxsukuanak2.MaxLength = 20
        Me.tboxsukuanak2.Name = "tboxsukuanak2"
        Me.tboxsukuanak2.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuanak2.TabIndex = 85
        '
        'tboxsukuanak1
        '
        Me.tboxsukuanak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuanak1.Location = New System.Drawing.Point(324, 127)
        Me.tboxsukuanak1.MaxLength = 20
        Me.tboxsukuanak1.Name = "tboxsukuanak1"
        Me.tboxsukuanak1.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuanak1.TabIndex = 84
        '
        'tboxsukuistri
        '
        Me.tboxsukuistri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuistri.Location = New System.Drawing.Point(324, 104)
        Me.tboxsukuistri.MaxLength = 20
        Me.tboxsukuistri.Name = "tboxsukuistri"
        Me.tboxsukuistri.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuistri.TabIndex = 83
        '
        'tboxsukusuami
        '
        Me.tboxsukusuami.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukusuami.Location = New System.Drawing.Point(325, 80)
        Me.tboxsukusuami.MaxLength = 20
        Me.tboxsukusuami.Name = "tboxsukusuami"
        Me.tboxsukusuami.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukusuami.TabIndex = 82
        '
        'tboxsukuibu
        '
        Me.tboxsukuibu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuibu.Location = New System.Drawing.Point(324, 56)
        Me.tboxsukuibu.MaxLength = 20
        Me.tboxsukuibu.Name = "tboxsukuibu"
        Me.tboxsukuibu.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuibu.TabIndex = 81
        '
        'tboxsukuayah
        '
        Me.tboxsukuayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxsukuayah.Location = New System.Drawing.Point(325, 30)
        Me.tboxsukuayah.MaxLength = 20
        Me.tboxsukuayah.Name = "tboxsukuayah"
        Me.tboxsukuayah.Size = New System.Drawing.Size(87, 20)
        Me.tboxsukuayah.TabIndex = 80
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label118.Location = New System.Drawing.Point(346, 9)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(36, 13)
        Me.Label118.TabIndex = 79
        Me.Label118.Text = "Suku"
        '
        'tboxjlhapr
        '
        Me.tboxjlhapr.BackColor = System.Drawing.Color.Honeydew
        Me.tboxjlhapr.Location = New System.Drawing.Point(508, 248)
        Me.tboxjlhapr.MaxLength = 10
        Me.tboxjlhapr.Name = "tboxjlhapr"
        Me.tboxjlhapr.Size = New System.Drawing.Size(126, 20)
        Me.tboxjlhapr.TabIndex = 78
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label116.Location = New System.Drawing.Point(344, 250)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(142, 13)
        Me.Label116.TabIndex = 77
        Me.Label116.Text = "Jumlah Adik Perempuan"
        '
        'tboxjlhkpr
        '
        Me.tboxjlhkpr.BackColor = System.Drawing.Color.Honeydew
        Me.tboxjlhkpr.Location = New System.Drawing.Point(508, 222)
        Me.tboxjlhkpr.MaxLength = 10
        Me.tboxjlhkpr.Name = "tboxjlhkpr"
        Me.tboxjlhkpr.Size = New System.Drawing.Size(126, 20)
        Me.tboxjlhkpr.TabIndex = 76
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label117.Location = New System.Drawing.Point(344, 224)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(153, 13)
        Me.Label117.TabIndex = 75
        Me.Label117.Text = "Jumlah Kakak Perempuan"
        '
        'tboxjlhalk
        '
        Me.tboxjlhalk.BackColor = System.Drawing.Color.Honeydew
        Me.tboxjlhalk.Location = New System.Drawing.Point(183, 247)
        Me.tboxjlhalk.MaxLength = 10
        Me.tboxjlhalk.Name = "tboxjlhalk"
        Me.tboxjlhalk.Size = New System.Drawing.Size(126, 20)
        Me.tboxjlhalk.TabIndex = 74
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label115.Location = New System.Drawing.Point(31, 250)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(131, 13)
        Me.Label115.TabIndex = 73
        Me.Label115.Text = "Jumlah Adik Laki-Laki"
        '
        'tboxjlhklk
        '
        Me.tboxjlhklk.BackColor = System.Drawing.Color.Honeydew
        Me.tboxjlhklk.Location = New System.Drawing.Point(183, 221)
        Me.tboxjlhklk.MaxLength = 10
        Me.tboxjlhklk.Name = "tboxjlhklk"
        Me.tboxjlhklk.Size = New System.Drawing.Size(126, 20)
        Me.tboxjlhklk.TabIndex = 72
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label111.Location = New System.Drawing.Point(31, 224)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(142, 13)
        Me.Label111.TabIndex = 71
        Me.Label111.Text = "Jumlah Kakak Laki-Laki"
        '
        'tboxtelpanak3
        '
        Me.tboxtelpanak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpanak3.Location = New System.Drawing.Point(654, 177)
        Me.tboxtelpanak3.MaxLength = 20
        Me.tboxtelpanak3.Name = "tboxtelpanak3"
        Me.tboxtelpanak3.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpanak3.TabIndex = 70
        '
        'tboxalmanak3
        '
        Me.tboxalmanak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmanak3.Location = New System.Drawing.Point(508, 177)
        Me.tboxalmanak3.MaxLength = 200
        Me.tboxalmanak3.Name = "tboxalmanak3"
        Me.tboxalmanak3.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmanak3.TabIndex = 69
        '
        'dtglanak3
        '
        Me.dtglanak3.CustomFormat = "MM/dd/yyyy"
        Me.dtglanak3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglanak3.Location = New System.Drawing.Point(240, 176)
        Me.dtglanak3.Name = "dtglanak3"
        Me.dtglanak3.Size = New System.Drawing.Size(81, 20)
        Me.dtglanak3.TabIndex = 68
        '
        'tboxtlhranak3
        '
        Me.tboxtlhranak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhranak3.Location = New System.Drawing.Point(147, 176)
        Me.tboxtlhranak3.MaxLength = 80
        Me.tboxtlhranak3.Name = "tboxtlhranak3"
        Me.tboxtlhranak3.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhranak3.TabIndex = 67
        '
        'tboxtelpanak2
        '
        Me.tboxtelpanak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpanak2.Location = New System.Drawing.Point(654, 153)
        Me.tboxtelpanak2.MaxLength = 20
        Me.tboxtelpanak2.Name = "tboxtelpanak2"
        Me.tboxtelpanak2.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpanak2.TabIndex = 66
        '
        'tboxalmanak2
        '
        Me.tboxalmanak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmanak2.Location = New System.Drawing.Point(508, 153)
        Me.tboxalmanak2.MaxLength = 200
        Me.tboxalmanak2.Name = "tboxalmanak2"
        Me.tboxalmanak2.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmanak2.TabIndex = 65
        '
        'dtglanak2
        '
        Me.dtglanak2.CustomFormat = "MM/dd/yyyy"
        Me.dtglanak2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglanak2.Location = New System.Drawing.Point(240, 152)
        Me.dtglanak2.Name = "dtglanak2"
        Me.dtglanak2.Size = New System.Drawing.Size(81, 20)
        Me.dtglanak2.TabIndex = 64
        '
        'tboxtlhranak2
        '
        Me.tboxtlhranak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhranak2.Location = New System.Drawing.Point(147, 152)
        Me.tboxtlhranak2.MaxLength = 80
        Me.tboxtlhranak2.Name = "tboxtlhranak2"
        Me.tboxtlhranak2.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhranak2.TabIndex = 63
        '
        'tboxtelpanak1
        '
        Me.tboxtelpanak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpanak1.Location = New System.Drawing.Point(655, 127)
        Me.tboxtelpanak1.MaxLength = 20
        Me.tboxtelpanak1.Name = "tboxtelpanak1"
        Me.tboxtelpanak1.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpanak1.TabIndex = 62
        '
        'tboxalmanak1
        '
        Me.tboxalmanak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmanak1.Location = New System.Drawing.Point(509, 127)
        Me.tboxalmanak1.MaxLength = 200
        Me.tboxalmanak1.Name = "tboxalmanak1"
        Me.tboxalmanak1.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmanak1.TabIndex = 61
        '
        'dtglanak1
        '
        Me.dtglanak1.CustomFormat = "MM/dd/yyyy"
        Me.dtglanak1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglanak1.Location = New System.Drawing.Point(241, 127)
        Me.dtglanak1.Name = "dtglanak1"
        Me.dtglanak1.Size = New System.Drawing.Size(81, 20)
        Me.dtglanak1.TabIndex = 60
        '
        'tboxtlhranak1
        '
        Me.tboxtlhranak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhranak1.Location = New System.Drawing.Point(148, 127)
        Me.tboxtlhranak1.MaxLength = 80
        Me.tboxtlhranak1.Name = "tboxtlhranak1"
        Me.tboxtlhranak1.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhranak1.TabIndex = 59
        '
        'tboxtelpistri
        '
        Me.tboxtelpistri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpistri.Location = New System.Drawing.Point(655, 104)
        Me.tboxtelpistri.MaxLength = 20
        Me.tboxtelpistri.Name = "tboxtelpistri"
        Me.tboxtelpistri.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpistri.TabIndex = 58
        '
        'tboxalmistri
        '
        Me.tboxalmistri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmistri.Location = New System.Drawing.Point(509, 104)
        Me.tboxalmistri.MaxLength = 200
        Me.tboxalmistri.Name = "tboxalmistri"
        Me.tboxalmistri.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmistri.TabIndex = 57
        '
        'dtglistri
        '
        Me.dtglistri.CustomFormat = "MM/dd/yyyy"
        Me.dtglistri.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglistri.Location = New System.Drawing.Point(241, 104)
        Me.dtglistri.Name = "dtglistri"
        Me.dtglistri.Size = New System.Drawing.Size(81, 20)
        Me.dtglistri.TabIndex = 56
        '
        'tboxtlhristri
        '
        Me.tboxtlhristri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhristri.Location = New System.Drawing.Point(148, 103)
        Me.tboxtlhristri.MaxLength = 80
        Me.tboxtlhristri.Name = "tboxtlhristri"
        Me.tboxtlhristri.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhristri.TabIndex = 55
        '
        'tboxtelpsuami
        '
        Me.tboxtelpsuami.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpsuami.Location = New System.Drawing.Point(656, 80)
        Me.tboxtelpsuami.MaxLength = 20
        Me.tboxtelpsuami.Name = "tboxtelpsuami"
        Me.tboxtelpsuami.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpsuami.TabIndex = 54
        '
        'tboxalmsuami
        '
        Me.tboxalmsuami.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmsuami.Location = New System.Drawing.Point(510, 80)
        Me.tboxalmsuami.MaxLength = 200
        Me.tboxalmsuami.Name = "tboxalmsuami"
        Me.tboxalmsuami.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmsuami.TabIndex = 53
        '
        'dtglsuami
        '
        Me.dtglsuami.CustomFormat = "MM/dd/yyyy"
        Me.dtglsuami.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglsuami.Location = New System.Drawing.Point(242, 79)
        Me.dtglsuami.Name = "dtglsuami"
        Me.dtglsuami.Size = New System.Drawing.Size(81, 20)
        Me.dtglsuami.TabIndex = 52
        '
        'tboxtlhsuami
        '
        Me.tboxtlhsuami.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhsuami.Location = New System.Drawing.Point(148, 79)
        Me.tboxtlhsuami.MaxLength = 80
        Me.tboxtlhsuami.Name = "tboxtlhsuami"
        Me.tboxtlhsuami.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhsuami.TabIndex = 51
        '
        'tboxtelpibu
        '
        Me.tboxtelpibu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpibu.Location = New System.Drawing.Point(655, 56)
        Me.tboxtelpibu.MaxLength = 20
        Me.tboxtelpibu.Name = "tboxtelpibu"
        Me.tboxtelpibu.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpibu.TabIndex = 50
        '
        'tboxalmibu
        '
        Me.tboxalmibu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmibu.Location = New System.Drawing.Point(509, 56)
        Me.tboxalmibu.MaxLength = 200
        Me.tboxalmibu.Name = "tboxalmibu"
        Me.tboxalmibu.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmibu.TabIndex = 49
        '
        'dtglibu
        '
        Me.dtglibu.CustomFormat = "MM/dd/yyyy"
        Me.dtglibu.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglibu.Location = New System.Drawing.Point(241, 55)
        Me.dtglibu.Name = "dtglibu"
        Me.dtglibu.Size = New System.Drawing.Size(81, 20)
        Me.dtglibu.TabIndex = 48
        '
        'tboxtlhribu
        '
        Me.tboxtlhribu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhribu.Location = New System.Drawing.Point(148, 55)
        Me.tboxtlhribu.MaxLength = 80
        Me.tboxtlhribu.Name = "tboxtlhribu"
        Me.tboxtlhribu.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhribu.TabIndex = 47
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label108.Location = New System.Drawing.Point(674, 12)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(56, 13)
        Me.Label108.TabIndex = 46
        Me.Label108.Text = "Tlp / HP"
        '
        'tboxtelpayah
        '
        Me.tboxtelpayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtelpayah.Location = New System.Drawing.Point(656, 30)
        Me.tboxtelpayah.MaxLength = 20
        Me.tboxtelpayah.Name = "tboxtelpayah"
        Me.tboxtelpayah.Size = New System.Drawing.Size(98, 20)
        Me.tboxtelpayah.TabIndex = 45
        '
        'tboxalmayah
        '
        Me.tboxalmayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxalmayah.Location = New System.Drawing.Point(510, 30)
        Me.tboxalmayah.MaxLength = 200
        Me.tboxalmayah.Name = "tboxalmayah"
        Me.tboxalmayah.Size = New System.Drawing.Size(142, 20)
        Me.tboxalmayah.TabIndex = 44
        '
        'dtglayah
        '
        Me.dtglayah.CustomFormat = "MM/dd/yyyy"
        Me.dtglayah.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglayah.Location = New System.Drawing.Point(242, 29)
        Me.dtglayah.Name = "dtglayah"
        Me.dtglayah.Size = New System.Drawing.Size(81, 20)
        Me.dtglayah.TabIndex = 43
        '
        'tboxtlhrayah
        '
        Me.tboxtlhrayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxtlhrayah.Location = New System.Drawing.Point(149, 30)
        Me.tboxtlhrayah.MaxLength = 80
        Me.tboxtlhrayah.Name = "tboxtlhrayah"
        Me.tboxtlhrayah.Size = New System.Drawing.Size(91, 20)
        Me.tboxtlhrayah.TabIndex = 42
        '
        'tboxanak3
        '
        Me.tboxanak3.BackColor = System.Drawing.Color.Honeydew
        Me.tboxanak3.Location = New System.Drawing.Point(53, 176)
        Me.tboxanak3.MaxLength = 80
        Me.tboxanak3.Name = "tboxanak3"
        Me.tboxanak3.Size = New System.Drawing.Size(92, 20)
        Me.tboxanak3.TabIndex = 41
        '
        'tboxanak2
        '
        Me.tboxanak2.BackColor = System.Drawing.Color.Honeydew
        Me.tboxanak2.Location = New System.Drawing.Point(53, 152)
        Me.tboxanak2.MaxLength = 80
        Me.tboxanak2.Name = "tboxanak2"
        Me.tboxanak2.Size = New System.Drawing.Size(92, 20)
        Me.tboxanak2.TabIndex = 40
        '
        'tboxanak1
        '
        Me.tboxanak1.BackColor = System.Drawing.Color.Honeydew
        Me.tboxanak1.Location = New System.Drawing.Point(53, 127)
        Me.tboxanak1.MaxLength = 80
        Me.tboxanak1.Name = "tboxanak1"
        Me.tboxanak1.Size = New System.Drawing.Size(92, 20)
        Me.tboxanak1.TabIndex = 39
        '
        'tboxistri
        '
        Me.tboxistri.BackColor = System.Drawing.Color.Honeydew
        Me.tboxistri.Location = New System.Drawing.Point(53, 102)
        Me.tboxistri.MaxLength = 80
        Me.tboxistri.Name = "tboxistri"
        Me.tboxistri.Size = New System.Drawing.Size(92, 20)
        Me.tboxistri.TabIndex = 38
        '
        'Tboxsuami
        '
        Me.Tboxsuami.BackColor = System.Drawing.Color.Honeydew
        Me.Tboxsuami.Location = New System.Drawing.Point(53, 78)
        Me.Tboxsuami.MaxLength = 80
        Me.Tboxsuami.Name = "Tboxsuami"
        Me.Tboxsuami.Size = New System.Drawing.Size(92, 20)
        Me.Tboxsuami.TabIndex = 37
        '
        'tboxibu
        '
        Me.tboxibu.BackColor = System.Drawing.Color.Honeydew
        Me.tboxibu.Location = New System.Drawing.Point(53, 54)
        Me.tboxibu.MaxLength = 80
        Me.tboxibu.Name = "tboxibu"
        Me.tboxibu.Size = New System.Drawing.Size(92, 20)
        Me.tboxibu.TabIndex = 36
        '
        'tboxayah
        '
        Me.tboxayah.BackColor = System.Drawing.Color.Honeydew
        Me.tboxayah.Location = New System.Drawing.Point(53, 29)
        Me.tboxayah.MaxLength = 80
        Me.tboxayah.Name = "tboxayah"
        Me.tboxayah.Size = New System.Drawing.Size(92, 20)
        Me.tboxayah.TabIndex = 35
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label107.Location = New System.Drawing.Point(3, 180)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(47, 13)
        Me.Label107.TabIndex = 34
        Me.Label107.Text = "Anak 3"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label106.Location = New System.Drawing.Point(3, 153)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(47, 13)
        Me.Label106.TabIndex = 33
        Me.Label106.Text = "Anak 2"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label105.Location = New System.Drawing.Point(4, 129)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(47, 13)
        Me.Label105.TabIndex = 32
        Me.Label105.Text = "Anak 1"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label104.Location = New System.Drawing.Point(5, 105)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(28, 13)
        Me.Label104.TabIndex = 31
        Me.Label104.Text = "Istri"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label103.Location = New System.Drawing.Point(4, 81)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(41, 13)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "Suami"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label102.Location = New System.Drawing.Point(7, 57)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(25, 13)
        Me.Label102.TabIndex = 29
        Me.Label102.Text = "Ibu"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label101.Location = New System.Drawing.Point(51, 9)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(93, 13)
        Me.Label101.TabIndex = 28
        Me.Label101.Text = "Nama Keluarga"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label97.Location = New System.Drawing.Point(557, 9)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 27
        Me.Label97.Text = "Alamat"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label98.Location = New System.Drawing.Point(7, 31)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(35, 13)
        Me.Label98.TabIndex = 26
        Me.Label98.Text = "Ayah"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label99.Location = New System.Drawing.Point(251, 10)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(57, 13)
        Me.Label99.TabIndex = 25
        Me.Label99.Text = "Tgl Lahir"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label100.Location = New System.Drawing.Point(160, 10)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(81, 13)
        Me.Label100.TabIndex = 24
        Me.Label100.Text = "Tempat Lahir"
        '
        'UltraTabPageControl32
        '
        Me.UltraTabPageControl32.Controls.Add(Me.UltraGroupBox20)
        Me.UltraTabPageControl32.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl32.Name = "UltraTabPageControl32"
        Me.UltraTabPageControl32.Size = New System.Drawing.Size(765, 316)
        '
        'UltraGroupBox20
        '
        Me.UltraGroupBox20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.Plum
        Appearance3.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox20.Appearance = Appearance3
        Me.UltraGroupBox20.Controls.Add(Me.grdsk)
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox20.HeaderAppearance = Appearance4
        Me.UltraGroupBox20.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraGroupBox20.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox20.Name = "UltraGroupBox20"
        Me.UltraGroupBox20.Size = New System.Drawing.Size(761, 310)
        Me.UltraGroupBox20.TabIndex = 7
        '
        'grdsk
        '
        Me.grdsk.DataMember = "Keluarga"
        Me.grdsk.DataSource = Me.DSKar
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdsk.DisplayLayout.Appearance = Appearance5
        UltraGridBand1.ColHeaderLines = 2
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance6
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 32
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance7
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaxLength = 80
        UltraGridColumn2.Width = 138
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance8
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaxLength = 12
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance9
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.MaxLength = 5
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance10
        UltraGridColumn5.Header.VisiblePosition = 4
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance11
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.MaxLength = 12
        UltraGridColumn6.Width = 143
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance12
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 119
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.Silver
        Appearance13.TextHAlignAsString = "Left"
        UltraGridBand1.Header.Appearance = Appearance13
        UltraGridBand1.Header.Caption = "REFERENSI KERJA"
        Me.grdsk.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdsk.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdsk.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.grdsk.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdsk.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.grdsk.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdsk.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.grdsk.DisplayLayout.MaxColScrollRegions = 1
    End Sub
End Class
