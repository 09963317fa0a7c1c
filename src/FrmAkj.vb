Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System


Partial Public Class FrmAkj 'Buat Lamaran
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Kegiatan", -1)
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dari")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sampai")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tlp")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jenis")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Jabatan")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("new")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("upd")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("line")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label11.Location = New System.Drawing.Point(577, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Agama"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label9.Location = New System.Drawing.Point(528, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Status Perkawinan"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label8.Location = New System.Drawing.Point(561, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Keturunan"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label7.Location = New System.Drawing.Point(286, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Kewarganegaraan :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(287, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "No. SIM"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(20, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "No. KTP"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label4.Location = New System.Drawing.Point(18, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Tgl Lahir"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(18, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Tempat Lahir"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TabCtr1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(782, 354)
        '
        'TabCtr1
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr1.ActiveTabAppearance = Appearance1
        Me.TabCtr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtr1.Appearance = Appearance2
        Me.TabCtr1.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl22)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl23)
        Me.TabCtr1.Controls.Add(Me.UltraTabPageControl24)
        Me.TabCtr1.Location = New System.Drawing.Point(4, 3)
        Me.TabCtr1.Name = "TabCtr1"
        Me.TabCtr1.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.TabCtr1.Size = New System.Drawing.Size(772, 348)
        Me.TabCtr1.TabIndex = 20
        Me.TabCtr1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl22
        UltraTab1.Text = "Formal"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl23
        UltraTab2.Text = "Informal"
        UltraTab15.Key = "2"
        UltraTab15.TabPage = Me.UltraTabPageControl24
        UltraTab15.Text = "Keahlian"
        Me.TabCtr1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab15})
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(768, 322)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TabCtr4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(782, 354)
        '
        'TabCtr4
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr4.ActiveTabAppearance = Appearance3
        Me.TabCtr4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtr4.Appearance = Appearance4
        Me.TabCtr4.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.TabCtr4.Controls.Add(Me.UltraTabPageControl25)
        Me.TabCtr4.Controls.Add(Me.UltraTabPageControl29)
        Me.TabCtr4.Controls.Add(Me.UltraTabPageControl30)
        Me.TabCtr4.Location = New System.Drawing.Point(4, 3)
        Me.TabCtr4.Name = "TabCtr4"
        Me.TabCtr4.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.TabCtr4.Size = New System.Drawing.Size(775, 351)
        Me.TabCtr4.TabIndex = 21
        Me.TabCtr4.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight
        UltraTab3.Key = "0"
        UltraTab3.TabPage = Me.UltraTabPageControl25
        UltraTab3.Text = "Pengalaman"
        UltraTab8.Key = "1"
        UltraTab8.TabPage = Me.UltraTabPageControl29
        UltraTab8.Text = "Referensi"
        UltraTab9.Key = "2"
        UltraTab9.TabPage = Me.UltraTabPageControl30
        UltraTab9.Text = "Kondisi"
        Me.TabCtr4.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab8, UltraTab9})
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(771, 325)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(782, 354)
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Plum
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassRight50
        Me.UltraGroupBox3.Appearance = Appearance5
        Me.UltraGroupBox3.Controls.Add(Me.TabCtr3)
        Appearance6.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox3.HeaderAppearance = Appearance6
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox3.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(777, 350)
        Me.UltraGroupBox3.TabIndex = 9
        '
        'TabCtr3
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtr3.ActiveTabAppearance = Appearance7
        Me.TabCtr3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtr3.Appearance = Appearance8
        Me.TabCtr3.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl31)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl32)
        Me.TabCtr3.Controls.Add(Me.UltraTabPageControl33)
        Me.TabCtr3.Location = New System.Drawing.Point(2, 2)
        Me.TabCtr3.Name = "TabCtr3"
        Me.TabCtr3.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.TabCtr3.Size = New System.Drawing.Size(769, 342)
        Me.TabCtr3.TabIndex = 22
        Me.TabCtr3.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight
        UltraTab4.Key = "0"
        UltraTab4.TabPage = Me.UltraTabPageControl31
        UltraTab4.Text = "Keluarga"
        UltraTab5.Key = "1"
        UltraTab5.TabPage = Me.UltraTabPageControl32
        UltraTab5.Text = "Saudara kandung"
        UltraTab10.Key = "2"
        UltraTab10.TabPage = Me.UltraTabPageControl33
        UltraTab10.Text = "Saudara / Kenalan di Perusahaan"
        Me.TabCtr3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab10})
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(765, 316)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox23)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(782, 354)
        '
        'UltraGroupBox23
        '
        Me.UltraGroupBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.Plum
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassRight50
        Me.UltraGroupBox23.Appearance = Appearance9
        Me.UltraGroupBox23.Controls.Add(Me.grdkegiatan)
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox23.HeaderAppearance = Appearance10
        Me.UltraGroupBox23.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox23.Location = New System.Drawing.Point(8, 2)
        Me.UltraGroupBox23.Name = "UltraGroupBox23"
        Me.UltraGroupBox23.Size = New System.Drawing.Size(777, 349)
        Me.UltraGroupBox23.TabIndex = 8
        '
        'grdkegiatan
        '
        Me.grdkegiatan.DataMember = "Kegiatan"
        Me.grdkegiatan.DataSource = Me.DSKar
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdkegiatan.DisplayLayout.Appearance = Appearance11
        UltraGridBand2.ColHeaderLines = 2
        UltraGridColumn25.Header.VisiblePosition = 0
        UltraGridColumn26.Header.VisiblePosition = 1
        UltraGridColumn27.Header.VisiblePosition = 2
        UltraGridColumn28.Header.VisiblePosition = 3
        UltraGridColumn29.Header.VisiblePosition = 4
        UltraGridColumn30.Header.VisiblePosition = 5
        UltraGridColumn31.Header.VisiblePosition = 6
        UltraGridColumn32.Header.VisiblePosition = 7
        UltraGridColumn41.Header.VisiblePosition = 8
        UltraGridColumn41.Hidden = True
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 10
        UltraGridColumn43.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43})
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.Silver
        Appearance12.TextHAlignAsString = "Left"
        UltraGridBand2.Header.Appearance = Appearance12
        UltraGridBand2.Header.Caption = "REFERENSI KERJA"
        Me.grdkegiatan.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdkegiatan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdkegiatan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.grdkegiatan.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdkegiatan.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.grdkegiatan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdkegiatan.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.grdkegiatan.DisplayLayout.MaxColScrollRegions = 1
        Me.grdkegiatan.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdkegiatan.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance17.BorderColor = System.Drawing.Color.Blue
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.BlueViolet
        Me.grdkegiatan.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.grdkegiatan.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdkegiatan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdkegiatan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.grdkegiatan.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.Thistle
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.grdkegiatan.DisplayLayout.Override.CellAppearance = Appearance19
        Me.grdkegiatan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdkegiatan.DisplayLayout.Override.CellPadding = 0
        Appearance20.FontData.BoldAsString = "True"
        Me.grdkegiatan.DisplayLayout.Override.EditCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.grdkegiatan.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.BlueViolet
        Appearance22.BackColor2 = System.Drawing.Color.LavenderBlush
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Appearance22.TextHAlignAsString = "Center"
        Me.grdkegiatan.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.grdkegiatan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdkegiatan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.grdkegiatan.DisplayLayout.Override.RowAppearance = Appearance23
        Me.grdkegiatan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdkegiatan.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.grdkegiatan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdkegiatan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdkegiatan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdkegiatan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdkegiatan.Location = New System.Drawing.Point(3, 5)
        Me.grdkegiatan.Name = "grdkegiatan"
        Me.grdkegiatan.Size = New System.Drawing.Size(771, 341)
        Me.grdkegiatan.TabIndex = 29
        Me.grdkegiatan.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox24)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(782, 354)
        '
        'UltraGroupBox24
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.Plum
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassRight50
        Me.UltraGroupBox24.Appearance = Appearance25
        Me.UltraGroupBox24.Controls.Add(Me.tboxpenjsingkat)
        Me.UltraGroupBox24.Controls.Add(Me.tboxmulkrj)
        Me.UltraGroupBox24.Controls.Add(Me.tboxjml_hut)
        Me.UltraGroupBox24.Controls.Add(Me.tboxpengsamp)
        Me.UltraGroupBox24.Controls.Add(Me.Label94)
        Me.UltraGroupBox24.Controls.Add(Me.Label112)
        Me.UltraGroupBox24.Controls.Add(Me.Label113)
        Me.UltraGroupBox24.Controls.Add(Me.Label114)
        Me.UltraGroupBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance26.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox24.HeaderAppearance = Appearance26
        Me.UltraGroupBox24.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox24.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox24.Name = "UltraGroupBox24"
        Me.UltraGroupBox24.Size = New System.Drawing.Size(782, 354)
        Me.UltraGroupBox24.TabIndex = 7
        '
        'tboxpenjsingkat
        '
        Me.tboxpenjsingkat.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpenjsingkat.Location = New System.Drawing.Point(24, 198)
        Me.tboxpenjsingkat.MaxLength = 200
        Me.tboxpenjsingkat.Multiline = True
        Me.tboxpenjsingkat.Name = "tboxpenjsingkat"
        Me.tboxpenjsingkat.Size = New System.Drawing.Size(714, 58)
        Me.tboxpenjsingkat.TabIndex = 30
        '
        'tboxmulkrj
        '
        Me.tboxmulkrj.BackColor = System.Drawing.Color.Honeydew
        Me.tboxmulkrj.Location = New System.Drawing.Point(27, 124)
        Me.tboxmulkrj.MaxLength = 200
        Me.tboxmulkrj.Name = "tboxmulkrj"
        Me.tboxmulkrj.Size = New System.Drawing.Size(714, 20)
        Me.tboxmulkrj.TabIndex = 28
        '
        'tboxjml_hut
        '
        Me.tboxjml_hut.BackColor = System.Drawing.Color.Honeydew
        Me.tboxjml_hut.Location = New System.Drawing.Point(30, 75)
        Me.tboxjml_hut.MaxLength = 200
        Me.tboxjml_hut.Name = "tboxjml_hut"
        Me.tboxjml_hut.Size = New System.Drawing.Size(714, 20)
        Me.tboxjml_hut.TabIndex = 27
        '
        'tboxpengsamp
        '
        Me.tboxpengsamp.BackColor = System.Drawing.Color.Honeydew
        Me.tboxpengsamp.Location = New System.Drawing.Point(30, 28)
        Me.tboxpengsamp.MaxLength = 200
        Me.tboxpengsamp.Name = "tboxpengsamp"
        Me.tboxpengsamp.Size = New System.Drawing.Size(714, 20)
        Me.tboxpengsamp.TabIndex = 26
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label94.Location = New System.Drawing.Point(13, 162)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(719, 46)
        Me.Label94.TabIndex = 23
        Me.Label94.Text = "4. Berikan penjelasan singkat mengenai diri Anda (yang penting dalam hidup, motiv" & _
    "asi kesuksesan, keinginan / cita-cita Anda, bagaimana pendapat orang lain menge" & _
    "nai diri Anda )"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label112.Location = New System.Drawing.Point(14, 107)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(393, 13)
        Me.Label112.TabIndex = 17
        Me.Label112.Text = "3. Apabila Anda diterima, kapan dapat mulai kerja dan berapa gaji yang diinginkan" & _
    ""
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label113.Location = New System.Drawing.Point(11, 58)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(353, 13)
        Me.Label113.TabIndex = 16
        Me.Label113.Text = "2. Sebutkan jumlah hutang Anda pada saat ini dan kepada siapa, apabila"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label114.Location = New System.Drawing.Point(14, 11)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(320, 13)
        Me.Label114.TabIndex = 15
        Me.Label114.Text = "1. Sebutkan sumber penghasilan sampingan Saudara, apabila ada"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox25)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(782, 354)
        '
        'UltraGroupBox25
        '
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.Plum
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassRight50
        Me.UltraGroupBox25.Appearance = Appearance27
        Me.UltraGroupBox25.Controls.Add(Me.ChkJP)
        Me.UltraGroupBox25.Controls.Add(Me.ChkJHT)
        Me.UltraGroupBox25.Controls.Add(Me.Label124)
        Me.UltraGroupBox25.Controls.Add(Me.TBoxSnpwp)
        Me.UltraGroupBox25.Controls.Add(Me.Label121)
        Me.UltraGroupBox25.Controls.Add(Me.CBoxPPH)
        Me.UltraGroupBox25.Controls.Add(Me.Label120)
        Me.UltraGroupBox25.Controls.Add(Me.CBoxTHR)
        Me.UltraGroupBox25.Controls.Add(Me.Label110)
        Me.UltraGroupBox25.Controls.Add(Me.Panel10)
        Me.UltraGroupBox25.Controls.Add(Me.Panel9)
        Me.UltraGroupBox25.Controls.Add(Me.Panel8)
        Me.UltraGroupBox25.Controls.Add(Me.tboxketkeputusan)
        Me.UltraGroupBox25.Controls.Add(Me.tboxketerangan)
        Me.UltraGroupBox25.Controls.Add(Me.tboxkeputusan)
        Me.UltraGroupBox25.Controls.Add(Me.tboxwawancara)
        Me.UltraGroupBox25.Controls.Add(Me.UltraGroupBox26)
        Me.UltraGroupBox25.Controls.Add(Me.Label95)
        Me.UltraGroupBox25.Controls.Add(Me.Label93)
        Me.UltraGroupBox25.Controls.Add(Me.Label92)
        Me.UltraGroupBox25.Controls.Add(Me.Label91)
        Me.UltraGroupBox25.Controls.Add(Me.Label83)
        Me.UltraGroupBox25.Controls.Add(Me.Label84)
        Me.UltraGroupBox25.Controls.Add(Me.Label85)
        Me.UltraGroupBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance28.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox25.HeaderAppearance = Appearance28
        Me.UltraGroupBox25.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraGroupBox25.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox25.Name = "UltraGroupBox25"
        Me.UltraGroupBox25.Size = New System.Drawing.Size(782, 354)
        Me.UltraGroupBox25.TabIndex = 8
        '
        'ChkJHT
        '
        Me.ChkJHT.AutoSize = True
        Me.ChkJHT.ForeColor = System.Drawing.Color.SlateBlue
        Me.ChkJHT.Location = New System.Drawing.Point(492, 95)
        Me.ChkJHT.Name = "ChkJHT"
        Me.ChkJHT.Size = New System.Drawing.Size(46, 17)
        Me.ChkJHT.TabIndex = 118
        Me.ChkJHT.Text = "JHT"
        Me.ChkJHT.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label124.Location = New System.Drawing.Point(428, 96)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(63, 13)
        Me.Label124.TabIndex = 117
        Me.Label124.Text = "Jamsostek :"
        '
        'TBoxSnpwp
        '
        Me.TBoxSnpwp.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSnpwp.Location = New System.Drawing.Point(493, 71)
        Me.TBoxSnpwp.MaxLength = 15
        Me.TBoxSnpwp.Name = "TBoxSnpwp"
        Me.TBoxSnpwp.Size = New System.Drawing.Size(266, 20)
        Me.TBoxSnpwp.TabIndex = 116
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label121.Location = New System.Drawing.Point(429, 73)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(60, 13)
        Me.Label121.TabIndex = 115
        Me.Label121.Text = "No. NPWP"
        '
        'CBoxPPH
        '
        Me.CBoxPPH.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxPPH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxPPH.FormattingEnabled = True
        Me.CBoxPPH.Items.AddRange(New Object() {"TK/0", "TK/1", "TK/2", "TK/3", "K/0", "K/1", "K/2", "K/3"})
        Me.CBoxPPH.Location = New System.Drawing.Point(654, 11)
        Me.CBoxPPH.MaxLength = 10
        Me.CBoxPPH.Name = "CBoxPPH"
        Me.CBoxPPH.Size = New System.Drawing.Size(105, 21)
        Me.CBoxPPH.TabIndex = 114
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label120.Location = New System.Drawing.Point(619, 14)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(29, 13)
        Me.Label120.TabIndex = 113
        Me.Label120.Text = "PPH"
        '
        'CBoxTHR
        '
        Me.CBoxTHR.BackColor = System.Drawing.Color.Honeydew
        Me.CBoxTHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBoxTHR.FormattingEnabled = True
        Me.CBoxTHR.Location = New System.Drawing.Point(492, 10)
        Me.CBoxTHR.MaxLength = 7
        Me.CBoxTHR.Name = "CBoxTHR"
        Me.CBoxTHR.Size = New System.Drawing.Size(105, 21)
        Me.CBoxTHR.TabIndex = 112
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label110.Location = New System.Drawing.Point(457, 13)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(30, 13)
        Me.Label110.TabIndex = 111
        Me.Label110.Text = "THR"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.rbtnpercobaan2)
        Me.Panel10.Controls.Add(Me.rbtnpercobaan1)
        Me.Panel10.Location = New System.Drawing.Point(119, 70)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(160, 27)
        Me.Panel10.TabIndex = 110
        '
        'rbtnpercobaan2
        '
        Me.rbtnpercobaan2.AutoSize = True
        Me.rbtnpercobaan2.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpercobaan2.Location = New System.Drawing.Point(87, 5)
        Me.rbtnpercobaan2.Name = "rbtnpercobaan2"
        Me.rbtnpercobaan2.Size = New System.Drawing.Size(52, 17)
        Me.rbtnpercobaan2.TabIndex = 2
        Me.rbtnpercobaan2.Text = "Tidak"
        Me.rbtnpercobaan2.UseVisualStyleBackColor = True
        '
        'rbtnpercobaan1
        '
        Me.rbtnpercobaan1.AutoSize = True
        Me.rbtnpercobaan1.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpercobaan1.Location = New System.Drawing.Point(13, 5)
        Me.rbtnpercobaan1.Name = "rbtnpercobaan1"
        Me.rbtnpercobaan1.Size = New System.Drawing.Size(61, 17)
        Me.rbtnpercobaan1.TabIndex = 1
        Me.rbtnpercobaan1.Text = "3 Bulan"
        Me.rbtnpercobaan1.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.rbtnstskaryawan4)
        Me.Panel9.Controls.Add(Me.rbtnstskaryawan3)
        Me.Panel9.Controls.Add(Me.rbtnstskaryawan1)
        Me.Panel9.Controls.Add(Me.rbtnstskaryawan2)
        Me.Panel9.Controls.Add(Me.dtglawalstskaryawan)
        Me.Panel9.Controls.Add(Me.Label96)
        Me.Panel9.Controls.Add(Me.dtglakhirstskaryawan)
        Me.Panel9.Location = New System.Drawing.Point(119, 37)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(640, 27)
        Me.Panel9.TabIndex = 109
        '
        'rbtnstskaryawan4
        '
        Me.rbtnstskaryawan4.AutoSize = True
        Me.rbtnstskaryawan4.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnstskaryawan4.Location = New System.Drawing.Point(167, 5)
        Me.rbtnstskaryawan4.Name = "rbtnstskaryawan4"
        Me.rbtnstskaryawan4.Size = New System.Drawing.Size(63, 17)
        Me.rbtnstskaryawan4.TabIndex = 44
        Me.rbtnstskaryawan4.Text = "Honorer"
        Me.rbtnstskaryawan4.UseVisualStyleBackColor = True
        '
        'rbtnstskaryawan3
        '
        Me.rbtnstskaryawan3.AutoSize = True
        Me.rbtnstskaryawan3.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnstskaryawan3.Location = New System.Drawing.Point(244, 5)
        Me.rbtnstskaryawan3.Name = "rbtnstskaryawan3"
        Me.rbtnstskaryawan3.Size = New System.Drawing.Size(96, 17)
        Me.rbtnstskaryawan3.TabIndex = 2
        Me.rbtnstskaryawan3.Text = "Kontrak dari tgl"
        Me.rbtnstskaryawan3.UseVisualStyleBackColor = True
        '
        'rbtnstskaryawan1
        '
        Me.rbtnstskaryawan1.AutoSize = True
        Me.rbtnstskaryawan1.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnstskaryawan1.Location = New System.Drawing.Point(14, 6)
        Me.rbtnstskaryawan1.Name = "rbtnstskaryawan1"
        Me.rbtnstskaryawan1.Size = New System.Drawing.Size(53, 17)
        Me.rbtnstskaryawan1.TabIndex = 0
        Me.rbtnstskaryawan1.Text = "Tetap"
        Me.rbtnstskaryawan1.UseVisualStyleBackColor = True
        '
        'rbtnstskaryawan2
        '
        Me.rbtnstskaryawan2.AutoSize = True
        Me.rbtnstskaryawan2.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnstskaryawan2.Location = New System.Drawing.Point(73, 6)
        Me.rbtnstskaryawan2.Name = "rbtnstskaryawan2"
        Me.rbtnstskaryawan2.Size = New System.Drawing.Size(88, 17)
        Me.rbtnstskaryawan2.TabIndex = 1
        Me.rbtnstskaryawan2.Text = "Harian Lepas"
        Me.rbtnstskaryawan2.UseVisualStyleBackColor = True
        '
        'dtglawalstskaryawan
        '
        Me.dtglawalstskaryawan.CustomFormat = "MM/dd/yyyy"
        Me.dtglawalstskaryawan.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglawalstskaryawan.Location = New System.Drawing.Point(339, 3)
        Me.dtglawalstskaryawan.Name = "dtglawalstskaryawan"
        Me.dtglawalstskaryawan.Size = New System.Drawing.Size(96, 20)
        Me.dtglawalstskaryawan.TabIndex = 41
        Me.dtglawalstskaryawan.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label96.Location = New System.Drawing.Point(441, 7)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(23, 13)
        Me.Label96.TabIndex = 43
        Me.Label96.Text = "s/d"
        Me.Label96.Visible = False
        '
        'dtglakhirstskaryawan
        '
        Me.dtglakhirstskaryawan.CustomFormat = "MM/dd/yyyy"
        Me.dtglakhirstskaryawan.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtglakhirstskaryawan.Location = New System.Drawing.Point(470, 4)
        Me.dtglakhirstskaryawan.Name = "dtglakhirstskaryawan"
        Me.dtglakhirstskaryawan.Size = New System.Drawing.Size(95, 20)
        Me.dtglakhirstskaryawan.TabIndex = 42
        Me.dtglakhirstskaryawan.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.rbtnpelamar4)
        Me.Panel8.Controls.Add(Me.rbtnpelamar3)
        Me.Panel8.Controls.Add(Me.rbtnpelamar1)
        Me.Panel8.Controls.Add(Me.rbtnpelamar2)
        Me.Panel8.Location = New System.Drawing.Point(119, 7)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(332, 27)
        Me.Panel8.TabIndex = 108
        '
        'rbtnpelamar4
        '
        Me.rbtnpelamar4.AutoSize = True
        Me.rbtnpelamar4.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpelamar4.Location = New System.Drawing.Point(268, 5)
        Me.rbtnpelamar4.Name = "rbtnpelamar4"
        Me.rbtnpelamar4.Size = New System.Drawing.Size(56, 17)
        Me.rbtnpelamar4.TabIndex = 3
        Me.rbtnpelamar4.Text = "Mutasi"
        Me.rbtnpelamar4.UseVisualStyleBackColor = True
        '
        'rbtnpelamar3
        '
        Me.rbtnpelamar3.AutoSize = True
        Me.rbtnpelamar3.ForeColor = System.Drawing.Color.SlateBlue
        Me.rbtnpelamar3.Location = New System.Drawing.Point(193, 5)
        Me.rbtnpelamar3.Name = "rbtnpelamar3"
        Me.rbtnpelamar3.Size = New System.Drawing.Size(58, 17)
        Me.rbtnpelamar3.TabIndex = 2
        Me.rbtnpelamar3.Text = "Resign"
        Me.rbtnpelamar3.UseVisualStyleBackColor = True
        '
    End Sub


End Class
