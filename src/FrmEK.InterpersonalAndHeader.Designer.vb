Partial Class FrmEK
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI11)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI5)
        Me.UltraGroupBox16.Controls.Add(Me.Label36)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI3)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI2)
        Me.UltraGroupBox16.Controls.Add(Me.TBoxI1)
        Me.UltraGroupBox16.Controls.Add(Me.Label37)
        Me.UltraGroupBox16.Controls.Add(Me.Label38)
        Me.UltraGroupBox16.Controls.Add(Me.Label39)
        Appearance76.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox16.HeaderAppearance = Appearance76
        Me.UltraGroupBox16.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox16.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox16.Name = "UltraGroupBox16"
        Me.UltraGroupBox16.Size = New System.Drawing.Size(746, 208)
        Me.UltraGroupBox16.TabIndex = 8
        '
        'TBoxI6
        '
        Appearance70.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI6.Appearance = Appearance70
        Me.TBoxI6.Location = New System.Drawing.Point(374, 119)
        Me.TBoxI6.MaskInput = "{LOC} nnn.nn"
        Me.TBoxI6.Name = "TBoxI6"
        Me.TBoxI6.Size = New System.Drawing.Size(56, 21)
        Me.TBoxI6.TabIndex = 174
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label52.Location = New System.Drawing.Point(210, 120)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(160, 13)
        Me.Label52.TabIndex = 173
        Me.Label52.Text = "Nilai sasaran yang dicapai "
        '
        'TBoxI41
        '
        Me.TBoxI41.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI41.Location = New System.Drawing.Point(209, 89)
        Me.TBoxI41.Name = "TBoxI41"
        Me.TBoxI41.Size = New System.Drawing.Size(516, 20)
        Me.TBoxI41.TabIndex = 172
        '
        'TBoxI4
        '
        Appearance18.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI4.Appearance = Appearance18
        Me.TBoxI4.Location = New System.Drawing.Point(168, 88)
        Me.TBoxI4.MaskInput = "{LOC} n"
        Me.TBoxI4.Name = "TBoxI4"
        Me.TBoxI4.Size = New System.Drawing.Size(35, 21)
        Me.TBoxI4.TabIndex = 170
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label35.Location = New System.Drawing.Point(13, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 168
        Me.Label35.Text = "Perilaku"
        '
        'TBoxI31
        '
        Me.TBoxI31.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI31.Location = New System.Drawing.Point(209, 66)
        Me.TBoxI31.Name = "TBoxI31"
        Me.TBoxI31.Size = New System.Drawing.Size(516, 20)
        Me.TBoxI31.TabIndex = 167
        '
        'TBoxI21
        '
        Me.TBoxI21.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI21.Location = New System.Drawing.Point(209, 44)
        Me.TBoxI21.Name = "TBoxI21"
        Me.TBoxI21.Size = New System.Drawing.Size(516, 20)
        Me.TBoxI21.TabIndex = 166
        '
        'TBoxI11
        '
        Me.TBoxI11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI11.Location = New System.Drawing.Point(209, 22)
        Me.TBoxI11.Name = "TBoxI11"
        Me.TBoxI11.Size = New System.Drawing.Size(516, 20)
        Me.TBoxI11.TabIndex = 158
        '
        'TBoxI5
        '
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxI5.Appearance = Appearance19
        Me.TBoxI5.Location = New System.Drawing.Point(167, 115)
        Me.TBoxI5.MaskInput = "{LOC} nn"
        Me.TBoxI5.Name = "TBoxI5"
        Me.TBoxI5.ReadOnly = True
        Me.TBoxI5.Size = New System.Drawing.Size(35, 21)
        Me.TBoxI5.TabIndex = 165
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label36.Location = New System.Drawing.Point(113, 119)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 13)
        Me.Label36.TabIndex = 164
        Me.Label36.Text = "Total"
        '
        'TBoxI3
        '
        Appearance20.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI3.Appearance = Appearance20
        Me.TBoxI3.Location = New System.Drawing.Point(168, 65)
        Me.TBoxI3.MaskInput = "{LOC} n"
        Me.TBoxI3.Name = "TBoxI3"
        Me.TBoxI3.Size = New System.Drawing.Size(35, 21)
        Me.TBoxI3.TabIndex = 163
        '
        'TBoxI2
        '
        Appearance75.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI2.Appearance = Appearance75
        Me.TBoxI2.Location = New System.Drawing.Point(168, 43)
        Me.TBoxI2.MaskInput = "{LOC} n"
        Me.TBoxI2.Name = "TBoxI2"
        Me.TBoxI2.Size = New System.Drawing.Size(35, 21)
        Me.TBoxI2.TabIndex = 162
        '
        'TBoxI1
        '
        Appearance77.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxI1.Appearance = Appearance77
        Me.TBoxI1.Location = New System.Drawing.Point(168, 21)
        Me.TBoxI1.MaskInput = "{LOC} n"
        Me.TBoxI1.Name = "TBoxI1"
        Me.TBoxI1.Size = New System.Drawing.Size(35, 21)
        Me.TBoxI1.TabIndex = 161
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label37.Location = New System.Drawing.Point(13, 68)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 13)
        Me.Label37.TabIndex = 160
        Me.Label37.Text = "Hubungan dengan Pelanggan"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label38.Location = New System.Drawing.Point(13, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(76, 13)
        Me.Label38.TabIndex = 159
        Me.Label38.Text = "Kerjasama Tim"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label39.Location = New System.Drawing.Point(14, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(127, 13)
        Me.Label39.TabIndex = 157
        Me.Label39.Text = "Independensi dan Inisiatif"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TabPribadi)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(749, 212)
        '
        'TabPribadi
        '
        Appearance78.FontData.BoldAsString = "True"
        Appearance78.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabPribadi.ActiveTabAppearance = Appearance78
        Me.TabPribadi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance79.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabPribadi.Appearance = Appearance79
        Me.TabPribadi.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabPribadi.Controls.Add(Me.UltraTabPageControl8)
        Me.TabPribadi.Controls.Add(Me.UltraTabPageControl9)
        Me.TabPribadi.Location = New System.Drawing.Point(8, 8)
        Me.TabPribadi.Name = "TabPribadi"
        Me.TabPribadi.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabPribadi.Size = New System.Drawing.Size(732, 196)
        Me.TabPribadi.TabIndex = 23
        Me.TabPribadi.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Sales"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "Non Sales"
        Me.TabPribadi.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(728, 170)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(749, 212)
        '
        'UltraGroupBox7
        '
        Me.UltraGroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.Plum
        Appearance21.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox7.Appearance = Appearance21
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR0)
        Me.UltraGroupBox7.Controls.Add(Me.Label54)
        Me.UltraGroupBox7.Controls.Add(Me.DTPR5)
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR4)
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR3)
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR2)
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR12)
        Me.UltraGroupBox7.Controls.Add(Me.TBoxR11)
        Me.UltraGroupBox7.Controls.Add(Me.RBtnR13)
        Me.UltraGroupBox7.Controls.Add(Me.RBtnR12)
        Me.UltraGroupBox7.Controls.Add(Me.Label44)
        Me.UltraGroupBox7.Controls.Add(Me.RBtnR11)
        Me.UltraGroupBox7.Controls.Add(Me.Label47)
        Me.UltraGroupBox7.Controls.Add(Me.Label49)
        Me.UltraGroupBox7.Controls.Add(Me.Label50)
        Me.UltraGroupBox7.Controls.Add(Me.Label51)
        Appearance34.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox7.HeaderAppearance = Appearance34
        Me.UltraGroupBox7.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(745, 206)
        Me.UltraGroupBox7.TabIndex = 8
        '
        'TBoxR0
        '
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxR0.Appearance = Appearance22
        Me.TBoxR0.Location = New System.Drawing.Point(225, 7)
        Me.TBoxR0.MaskInput = "{LOC} nnn.nn"
        Me.TBoxR0.Name = "TBoxR0"
        Me.TBoxR0.ReadOnly = True
        Me.TBoxR0.Size = New System.Drawing.Size(56, 21)
        Me.TBoxR0.TabIndex = 178
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label54.Location = New System.Drawing.Point(26, 11)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(193, 13)
        Me.Label54.TabIndex = 177
        Me.Label54.Text = "Total Nilai sasaran yang dicapai "
        '
        'DTPR5
        '
        Me.DTPR5.CustomFormat = "MM/dd/yyyy"
        Me.DTPR5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPR5.Location = New System.Drawing.Point(330, 167)
        Me.DTPR5.Name = "DTPR5"
        Me.DTPR5.Size = New System.Drawing.Size(103, 20)
        Me.DTPR5.TabIndex = 103
        '
        'TBoxR4
        '
        Me.TBoxR4.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxR4.Location = New System.Drawing.Point(138, 144)
        Me.TBoxR4.Name = "TBoxR4"
        Me.TBoxR4.Size = New System.Drawing.Size(589, 20)
        Me.TBoxR4.TabIndex = 156
        '
        'TBoxR3
        '
        Me.TBoxR3.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxR3.Location = New System.Drawing.Point(138, 123)
        Me.TBoxR3.Name = "TBoxR3"
        Me.TBoxR3.Size = New System.Drawing.Size(589, 20)
        Me.TBoxR3.TabIndex = 155
        '
        'TBoxR2
        '
        Appearance23.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxR2.Appearance = Appearance23
        Me.TBoxR2.Location = New System.Drawing.Point(138, 101)
        Me.TBoxR2.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxR2.Name = "TBoxR2"
        Me.TBoxR2.Size = New System.Drawing.Size(146, 21)
        Me.TBoxR2.TabIndex = 154
        '
        'TBoxR12
        '
        Me.TBoxR12.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxR12.Location = New System.Drawing.Point(252, 77)
        Me.TBoxR12.Name = "TBoxR12"
        Me.TBoxR12.Size = New System.Drawing.Size(475, 20)
        Me.TBoxR12.TabIndex = 153
        '
        'TBoxR11
        '
        Me.TBoxR11.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxR11.Location = New System.Drawing.Point(252, 55)
        Me.TBoxR11.Name = "TBoxR11"
        Me.TBoxR11.Size = New System.Drawing.Size(475, 20)
        Me.TBoxR11.TabIndex = 103
        '
        'RBtnR13
        '
        Me.RBtnR13.AutoSize = True
        Me.RBtnR13.BackColor = System.Drawing.Color.Transparent
        Me.RBtnR13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnR13.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnR13.Location = New System.Drawing.Point(142, 79)
        Me.RBtnR13.Name = "RBtnR13"
        Me.RBtnR13.Size = New System.Drawing.Size(100, 17)
        Me.RBtnR13.TabIndex = 105
        Me.RBtnR13.Text = "Dipindahkan ke"
        Me.RBtnR13.UseVisualStyleBackColor = False
        '
        'RBtnR12
        '
        Me.RBtnR12.AutoSize = True
        Me.RBtnR12.BackColor = System.Drawing.Color.Transparent
        Me.RBtnR12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnR12.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnR12.Location = New System.Drawing.Point(142, 56)
        Me.RBtnR12.Name = "RBtnR12"
        Me.RBtnR12.Size = New System.Drawing.Size(104, 17)
        Me.RBtnR12.TabIndex = 104
        Me.RBtnR12.Text = "Dipromosikan ke"
        Me.RBtnR12.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label44.Location = New System.Drawing.Point(24, 170)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(300, 13)
        Me.Label44.TabIndex = 152
        Me.Label44.Text = "Evaluasi ini telah didiskusikan dengan karyawan pada tanggal"
        '
        'RBtnR11
        '
        Me.RBtnR11.AutoSize = True
        Me.RBtnR11.BackColor = System.Drawing.Color.Transparent
        Me.RBtnR11.Checked = True
        Me.RBtnR11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnR11.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnR11.Location = New System.Drawing.Point(142, 33)
        Me.RBtnR11.Name = "RBtnR11"
        Me.RBtnR11.Size = New System.Drawing.Size(53, 17)
        Me.RBtnR11.TabIndex = 103
        Me.RBtnR11.TabStop = True
        Me.RBtnR11.Text = "Tetap"
        Me.RBtnR11.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label47.Location = New System.Drawing.Point(24, 145)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(46, 13)
        Me.Label47.TabIndex = 151
        Me.Label47.Text = "Lain-lain"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label49.Location = New System.Drawing.Point(24, 123)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(51, 13)
        Me.Label49.TabIndex = 143
        Me.Label49.Text = "Pelatihan"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label50.Location = New System.Drawing.Point(24, 101)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(25, 13)
        Me.Label50.TabIndex = 142
        Me.Label50.Text = "Gaji"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label51.Location = New System.Drawing.Point(24, 33)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(110, 13)
        Me.Label51.TabIndex = 140
        Me.Label51.Text = "Posisi di perusahaan :"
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
        'TBarM
        '
        Appearance17.BackColor = System.Drawing.Color.Plum
        Appearance17.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance17.BackGradientStyle = CType(11, Infragistics.Win.GradientStyle)
        Me.TBarM.Appearance = Appearance17
        Me.TBarM.DesignerFlags = 0
        Me.TBarM.DockWithinContainer = Me
        Me.TBarM.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBarM.ImageSizeLarge = New System.Drawing.Size(60, 50)
        Me.TBarM.LockToolbars = True
        Me.TBarM.MdiMergeable = False
        Me.TBarM.ShowFullMenusDelay = 500
        Me.TBarM.ShowQuickCustomizeButton = False
        Me.TBarM.ShowShortcutsInToolTips = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance24.Image = My.Resources.Resources.gbrnew
        ButtonTool6.SharedProps.AppearancesLarge.Appearance = Appearance24
        ButtonTool6.SharedProps.Caption = "Baru"
        Appearance25.Image = My.Resources.Resources.gbrsave
        ButtonTool7.SharedProps.AppearancesLarge.Appearance = Appearance25
        ButtonTool7.SharedProps.Caption = "Simpan"
        Appearance26.Image = My.Resources.Resources.gbrdelete
        ButtonTool8.SharedProps.AppearancesLarge.Appearance = Appearance26
        ButtonTool8.SharedProps.Caption = "Hapus"
        Appearance27.Image = My.Resources.Resources.gbrPrint
        ButtonTool9.SharedProps.AppearancesLarge.Appearance = Appearance27
        ButtonTool9.SharedProps.Caption = "Cetak"
        Appearance28.Image = My.Resources.Resources.gbrexit
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance28
        ButtonTool10.SharedProps.Caption = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        'FrmEK_Fill_Panel
        '
        Me.FrmEK_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmEK_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmEK_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEK_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEK_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.FrmEK_Fill_Panel.Name = "FrmEK_Fill_Panel"
        Me.FrmEK_Fill_Panel.Size = New System.Drawing.Size(764, 403)
        Me.FrmEK_Fill_Panel.TabIndex = 0
        '
        'TabCtrl
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance14
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance15
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl22)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl23)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl24)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Location = New System.Drawing.Point(6, 153)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.TabCtrl.Size = New System.Drawing.Size(753, 238)
        Me.TabCtrl.TabIndex = 21
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab3.Key = "0"
        UltraTab3.TabPage = Me.UltraTabPageControl22
        UltraTab3.Text = "Kinerja"
        UltraTab4.Key = "1"
        UltraTab4.TabPage = Me.UltraTabPageControl23
        UltraTab4.Text = "Keahlian Teknis"
        UltraTab5.Key = "2"
        UltraTab5.TabPage = Me.UltraTabPageControl24
        UltraTab5.Text = "Keahlian Interpersonal"
        UltraTab6.Key = "3"
        UltraTab6.TabPage = Me.UltraTabPageControl1
        UltraTab6.Text = "Kualitas Pribadi"
        UltraTab7.Key = "4"
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Rekomendasi"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(749, 212)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.GhostWhite
        Appearance16.BackColor2 = System.Drawing.Color.Thistle
        Appearance16.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance16
        Me.Gbox1.Controls.Add(Me.TBoxGTerakhir)
        Me.Gbox1.Controls.Add(Me.Label58)
        Me.Gbox1.Controls.Add(Me.DTPTgl2)
        Me.Gbox1.Controls.Add(Me.Label57)
        Me.Gbox1.Controls.Add(Me.DTPTgl1)
        Me.Gbox1.Controls.Add(Me.Label56)
        Me.Gbox1.Controls.Add(Me.BtnList)
        Me.Gbox1.Controls.Add(Me.RbtnJ2)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.GroupBox1)
        Me.Gbox1.Controls.Add(Me.RbtnJ1)
        Me.Gbox1.Controls.Add(Me.TBoxPenyelia)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.TBoxJab)
        Me.Gbox1.Controls.Add(Me.TBoxDep)
        Me.Gbox1.Controls.Add(Me.Label82)
        Me.Gbox1.Controls.Add(Me.Label86)
        Me.Gbox1.Controls.Add(Me.DTPTgl)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.TBoxNama)
        Me.Gbox1.Controls.Add(Me.TBoxNik)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance29.BackColor = System.Drawing.Color.Plum
        Appearance29.BackColor2 = System.Drawing.Color.GhostWhite
        Appearance29.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance29.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance29
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(6, 5)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 142)
        Me.Gbox1.TabIndex = 7
        Me.Gbox1.Text = " "
        '
        'TBoxGTerakhir
        '
        Appearance30.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxGTerakhir.Appearance = Appearance30
        Me.TBoxGTerakhir.Location = New System.Drawing.Point(394, 115)
        Me.TBoxGTerakhir.MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Me.TBoxGTerakhir.Name = "TBoxGTerakhir"
        Me.TBoxGTerakhir.Size = New System.Drawing.Size(146, 21)
        Me.TBoxGTerakhir.TabIndex = 155
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label58.Location = New System.Drawing.Point(308, 119)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(80, 13)
        Me.Label58.TabIndex = 109
        Me.Label58.Text = "Gaji Terakhir"
        '
        'DTPTgl2
        '
        Me.DTPTgl2.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl2.Location = New System.Drawing.Point(199, 116)
        Me.DTPTgl2.Name = "DTPTgl2"
        Me.DTPTgl2.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl2.TabIndex = 108
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label57.Location = New System.Drawing.Point(58, 119)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(132, 13)
        Me.Label57.TabIndex = 107
        Me.Label57.Text = "Tgl Terakhir Naik Gaji"
        '
        'DTPTgl1
        '
        Me.DTPTgl1.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl1.Location = New System.Drawing.Point(285, 28)
        Me.DTPTgl1.Name = "DTPTgl1"
        Me.DTPTgl1.Size = New System.Drawing.Size(103, 20)
        Me.DTPTgl1.TabIndex = 106
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label56.Location = New System.Drawing.Point(222, 31)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(59, 13)
        Me.Label56.TabIndex = 105
        Me.Label56.Text = "Tgl Mulai"
        '
        'BtnList
        '
        Me.BtnList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnList.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnList.Location = New System.Drawing.Point(219, 46)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(24, 23)
        Me.BtnList.TabIndex = 104
        Me.BtnList.Text = "::"
        Me.BtnList.UseVisualStyleBackColor = True
        '
        'RbtnJ2
        '
        Me.RbtnJ2.AutoSize = True
        Me.RbtnJ2.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJ2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJ2.Location = New System.Drawing.Point(418, 1)
        Me.RbtnJ2.Name = "RbtnJ2"
        Me.RbtnJ2.Size = New System.Drawing.Size(74, 17)
        Me.RbtnJ2.TabIndex = 36
        Me.RbtnJ2.Text = "Non Sales"
        Me.RbtnJ2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label3.Location = New System.Drawing.Point(285, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Jenis :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RBtnE1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.RBtnE2)
        Me.GroupBox1.Controls.Add(Me.RBtnE3)
        Me.GroupBox1.Location = New System.Drawing.Point(377, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 40)
        Me.GroupBox1.TabIndex = 103
        Me.GroupBox1.TabStop = False
        '
        'RBtnE1
        '
        Me.RBtnE1.AutoSize = True
        Me.RBtnE1.BackColor = System.Drawing.Color.Transparent
        Me.RBtnE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnE1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnE1.Location = New System.Drawing.Point(117, 17)
        Me.RBtnE1.Name = "RBtnE1"
        Me.RBtnE1.Size = New System.Drawing.Size(83, 17)
        Me.RBtnE1.TabIndex = 100
        Me.RBtnE1.Text = "Dijadwalkan"
        Me.RBtnE1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label6.Location = New System.Drawing.Point(9, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Alasan Evaluasi :"
        '
        'RBtnE2
        '
        Me.RBtnE2.AutoSize = True
        Me.RBtnE2.BackColor = System.Drawing.Color.Transparent
        Me.RBtnE2.Checked = True
        Me.RBtnE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnE2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnE2.Location = New System.Drawing.Point(206, 17)
        Me.RBtnE2.Name = "RBtnE2"
        Me.RBtnE2.Size = New System.Drawing.Size(91, 17)
        Me.RBtnE2.TabIndex = 101
        Me.RBtnE2.TabStop = True
        Me.RBtnE2.Text = "Kenaikan Gaji"
        Me.RBtnE2.UseVisualStyleBackColor = False
        '
        'RBtnE3
        '
        Me.RBtnE3.AutoSize = True
        Me.RBtnE3.BackColor = System.Drawing.Color.Transparent
        Me.RBtnE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnE3.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtnE3.Location = New System.Drawing.Point(304, 17)
        Me.RBtnE3.Name = "RBtnE3"
        Me.RBtnE3.Size = New System.Drawing.Size(62, 17)
        Me.RBtnE3.TabIndex = 102
        Me.RBtnE3.Text = "Promosi"
        Me.RBtnE3.UseVisualStyleBackColor = False
        '
        'RbtnJ1
        '
        Me.RbtnJ1.AutoSize = True
        Me.RbtnJ1.BackColor = System.Drawing.Color.Transparent
        Me.RbtnJ1.Checked = True
        Me.RbtnJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnJ1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RbtnJ1.Location = New System.Drawing.Point(337, 2)
        Me.RbtnJ1.Name = "RbtnJ1"
        Me.RbtnJ1.Size = New System.Drawing.Size(51, 17)
        Me.RbtnJ1.TabIndex = 35
        Me.RbtnJ1.TabStop = True
        Me.RbtnJ1.Text = "Sales"
        Me.RbtnJ1.UseVisualStyleBackColor = False
        '
        'TBoxPenyelia
        '
        Me.TBoxPenyelia.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxPenyelia.Location = New System.Drawing.Point(115, 93)
        Me.TBoxPenyelia.Name = "TBoxPenyelia"
        Me.TBoxPenyelia.Size = New System.Drawing.Size(243, 20)
        Me.TBoxPenyelia.TabIndex = 98
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label5.Location = New System.Drawing.Point(58, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Penyelia"
        '
        'TBoxJab
        '
        Me.TBoxJab.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxJab.Location = New System.Drawing.Point(475, 50)
        Me.TBoxJab.Name = "TBoxJab"
        Me.TBoxJab.ReadOnly = True
        Me.TBoxJab.Size = New System.Drawing.Size(273, 20)
        Me.TBoxJab.TabIndex = 96
        '
        'TBoxDep
        '
        Me.TBoxDep.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TBoxDep.Location = New System.Drawing.Point(475, 29)
        Me.TBoxDep.Name = "TBoxDep"
        Me.TBoxDep.ReadOnly = True
        Me.TBoxDep.Size = New System.Drawing.Size(273, 20)
        Me.TBoxDep.TabIndex = 95
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label82.Location = New System.Drawing.Point(366, 54)
        Me.Label82.Name = "Label82"
    End Sub

End Class
