Partial Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance331 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance336 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance337 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance340 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance341 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance375 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance342 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance355 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBar")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("new")
        Dim Appearance376 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance377 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance379 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exit")
        Dim Appearance380 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance329.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance329.BackColor2 = System.Drawing.SystemColors.Control
        Appearance329.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance329.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdProduk.DisplayLayout.GroupByBox.PromptAppearance = Appearance329
        Me.GrdProduk.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdProduk.DisplayLayout.MaxRowScrollRegions = 1
        Appearance330.BackColor = System.Drawing.SystemColors.Window
        Appearance330.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdProduk.DisplayLayout.Override.ActiveCellAppearance = Appearance330
        Appearance331.BackColor = System.Drawing.Color.White
        Appearance331.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance331.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance331.BorderColor = System.Drawing.Color.Blue
        Appearance331.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance331.FontData.BoldAsString = "True"
        Appearance331.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdProduk.DisplayLayout.Override.ActiveRowAppearance = Appearance331
        Me.GrdProduk.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdProduk.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance332.BackColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.CardAreaAppearance = Appearance332
        Appearance333.BackColor = System.Drawing.Color.White
        Appearance333.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance333.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance333.BorderColor = System.Drawing.Color.Silver
        Appearance333.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdProduk.DisplayLayout.Override.CellAppearance = Appearance333
        Me.GrdProduk.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdProduk.DisplayLayout.Override.CellPadding = 0
        Appearance334.FontData.BoldAsString = "True"
        Me.GrdProduk.DisplayLayout.Override.EditCellAppearance = Appearance334
        Appearance335.BackColor = System.Drawing.SystemColors.Control
        Appearance335.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance335.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance335.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance335.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdProduk.DisplayLayout.Override.GroupByRowAppearance = Appearance335
        Appearance336.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance336.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance336.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Appearance336.FontData.BoldAsString = "True"
        Appearance336.ForeColor = System.Drawing.Color.BlueViolet
        Appearance336.TextHAlignAsString = "Left"
        Me.GrdProduk.DisplayLayout.Override.HeaderAppearance = Appearance336
        Me.GrdProduk.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdProduk.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance337.BackColor = System.Drawing.SystemColors.Window
        Appearance337.BorderColor = System.Drawing.Color.Silver
        Me.GrdProduk.DisplayLayout.Override.RowAppearance = Appearance337
        Me.GrdProduk.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance338.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdProduk.DisplayLayout.Override.TemplateAddRowAppearance = Appearance338
        Me.GrdProduk.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdProduk.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdProduk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdProduk.Location = New System.Drawing.Point(372, 7)
        Me.GrdProduk.Name = "GrdProduk"
        Me.GrdProduk.Size = New System.Drawing.Size(365, 210)
        Me.GrdProduk.TabIndex = 83
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label14.Location = New System.Drawing.Point(9, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 13)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "Nama Kelompok"
        '
        'TreeSIKelompok
        '
        Appearance339.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance339.FontData.BoldAsString = "True"
        Appearance339.ForeColor = System.Drawing.Color.BlueViolet
        Me.TreeSIKelompok.Appearance = Appearance339
        Me.TreeSIKelompok.Location = New System.Drawing.Point(6, 46)
        Me.TreeSIKelompok.Name = "TreeSIKelompok"
        Me.TreeSIKelompok.Size = New System.Drawing.Size(344, 179)
        Me.TreeSIKelompok.TabIndex = 81
        '
        'TBoxSIKelompok
        '
        Me.TBoxSIKelompok.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxSIKelompok.Location = New System.Drawing.Point(114, 8)
        Me.TBoxSIKelompok.Name = "TBoxSIKelompok"
        Me.TBoxSIKelompok.Size = New System.Drawing.Size(236, 20)
        Me.TBoxSIKelompok.TabIndex = 79
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Produk"
        Me.DataColumn2.ColumnName = "Produk"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Batch / Colli"
        Me.DataColumn3.ColumnName = "colli"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Lokasi"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Saldo Awal"
        Me.DataColumn5.ColumnName = "qtysa"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Penarikan"
        Me.DataColumn6.ColumnName = "qtytrk"
        Me.DataColumn6.DataType = GetType(Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Minta 1"
        Me.DataColumn7.ColumnName = "qtymtn1"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Minta 2"
        Me.DataColumn8.ColumnName = "qtymtn2"
        Me.DataColumn8.DataType = GetType(Decimal)
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Total"
        Me.DataColumn9.ColumnName = "total"
        Me.DataColumn9.DataType = GetType(Decimal)
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Total Jual"
        Me.DataColumn10.ColumnName = "jual"
        Me.DataColumn10.DataType = GetType(Decimal)
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Sisa Stok"
        Me.DataColumn11.ColumnName = "sisa"
        Me.DataColumn11.DataType = GetType(Decimal)
        Me.DataColumn11.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "produk1"
        Me.DataColumn12.DefaultValue = ""
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "jenis"
        '
        'DataColumn44
        '
        Me.DataColumn44.Caption = "Nama Product"
        Me.DataColumn44.ColumnName = "product"
        '
        'DataColumn45
        '
        Me.DataColumn45.Caption = "Kode Product"
        Me.DataColumn45.ColumnName = "product1"
        '
        'DataColumn47
        '
        Me.DataColumn47.ColumnName = "Produk"
        Me.DataColumn47.DefaultValue = ""
        '
        'DataColumn48
        '
        Me.DataColumn48.Caption = "Batch / Colli"
        Me.DataColumn48.ColumnName = "colli"
        Me.DataColumn48.DefaultValue = ""
        '
        'DataColumn49
        '
        Me.DataColumn49.Caption = "Lokasi"
        Me.DataColumn49.ColumnName = "lokasi"
        Me.DataColumn49.DefaultValue = ""
        '
        'DataColumn50
        '
        Me.DataColumn50.Caption = "Jumlah Permintaan"
        Me.DataColumn50.ColumnName = "qtyminta"
        Me.DataColumn50.DataType = GetType(Decimal)
        Me.DataColumn50.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn51
        '
        Me.DataColumn51.Caption = "Jumlah"
        Me.DataColumn51.ColumnName = "qty"
        Me.DataColumn51.DataType = GetType(Decimal)
        Me.DataColumn51.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn52
        '
        Me.DataColumn52.ColumnName = "produk1"
        Me.DataColumn52.DefaultValue = ""
        '
        'DataColumn53
        '
        Me.DataColumn53.ColumnName = "oldqty"
        Me.DataColumn53.DataType = GetType(Decimal)
        Me.DataColumn53.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn54
        '
        Me.DataColumn54.ColumnName = "line"
        Me.DataColumn54.DataType = GetType(Short)
        Me.DataColumn54.DefaultValue = CType(0S, Short)
        '
        'DataColumn55
        '
        Me.DataColumn55.Caption = "new"
        Me.DataColumn55.ColumnName = "new"
        Me.DataColumn55.DataType = GetType(Short)
        Me.DataColumn55.DefaultValue = CType(0S, Short)
        '
        'DataColumn56
        '
        Me.DataColumn56.ColumnName = "upd"
        Me.DataColumn56.DataType = GetType(Short)
        Me.DataColumn56.DefaultValue = CType(0S, Short)
        '
        'DataColumn57
        '
        Me.DataColumn57.ColumnName = "user"
        Me.DataColumn57.DefaultValue = ""
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "jenis"
        '
        'DataColumn59
        '
        Me.DataColumn59.Caption = "Produk"
        Me.DataColumn59.ColumnName = "produk"
        Me.DataColumn59.DefaultValue = ""
        '
        'DataColumn60
        '
        Me.DataColumn60.Caption = "Batch / Colli"
        Me.DataColumn60.ColumnName = "Colli"
        Me.DataColumn60.DefaultValue = ""
        '
        'DataColumn61
        '
        Me.DataColumn61.ColumnName = "Lokasi"
        Me.DataColumn61.DefaultValue = ""
        '
        'DataColumn62
        '
        Me.DataColumn62.Caption = "Jumlah"
        Me.DataColumn62.ColumnName = "qty"
        Me.DataColumn62.DataType = GetType(Decimal)
        Me.DataColumn62.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn63
        '
        Me.DataColumn63.ColumnName = "produk1"
        Me.DataColumn63.DefaultValue = ""
        '
        'DataColumn64
        '
        Me.DataColumn64.ColumnName = "oldqty"
        Me.DataColumn64.DataType = GetType(Decimal)
        Me.DataColumn64.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn65
        '
        Me.DataColumn65.ColumnName = "line"
        Me.DataColumn65.DataType = GetType(Short)
        Me.DataColumn65.DefaultValue = CType(0S, Short)
        '
        'DataColumn66
        '
        Me.DataColumn66.ColumnName = "upd"
        Me.DataColumn66.DataType = GetType(Short)
        Me.DataColumn66.DefaultValue = CType(0S, Short)
        '
        'DataColumn67
        '
        Me.DataColumn67.ColumnName = "user"
        Me.DataColumn67.DefaultValue = ""
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "jenis"
        '
        'DataColumn69
        '
        Me.DataColumn69.Caption = "Produk"
        Me.DataColumn69.ColumnName = "produk"
        Me.DataColumn69.DefaultValue = ""
        '
        'DataColumn70
        '
        Me.DataColumn70.Caption = "Batch / Colli"
        Me.DataColumn70.ColumnName = "colli"
        Me.DataColumn70.DefaultValue = ""
        '
        'DataColumn71
        '
        Me.DataColumn71.ColumnName = "Lokasi"
        Me.DataColumn71.DefaultValue = ""
        '
        'DataColumn72
        '
        Me.DataColumn72.Caption = "Jumlah"
        Me.DataColumn72.ColumnName = "qty"
        Me.DataColumn72.DataType = GetType(Decimal)
        Me.DataColumn72.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn73
        '
        Me.DataColumn73.ColumnName = "produk1"
        Me.DataColumn73.DefaultValue = ""
        '
        'DataColumn74
        '
        Me.DataColumn74.ColumnName = "oldqty"
        Me.DataColumn74.DataType = GetType(Decimal)
        Me.DataColumn74.DefaultValue = CType(0D, Decimal)
        '
        'DataColumn75
        '
        Me.DataColumn75.ColumnName = "line"
        Me.DataColumn75.DataType = GetType(Short)
        Me.DataColumn75.DefaultValue = CType(0S, Short)
        '
        'DataColumn76
        '
        Me.DataColumn76.ColumnName = "upd"
        Me.DataColumn76.DataType = GetType(Short)
        Me.DataColumn76.DefaultValue = CType(0S, Short)
        '
        'DataColumn77
        '
        Me.DataColumn77.ColumnName = "user"
        Me.DataColumn77.DefaultValue = ""
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "jenis"
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Name Produk"
        Me.DataColumn29.ColumnName = "name"
        Me.DataColumn29.DefaultValue = ""
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Kode Produk"
        Me.DataColumn30.ColumnName = "produk"
        Me.DataColumn30.DefaultValue = ""
        '
        'FrmJualHarian_Fill_Panel
        '
        Me.FrmJualHarian_Fill_Panel.Controls.Add(Me.TabCtrl)
        Me.FrmJualHarian_Fill_Panel.Controls.Add(Me.Gbox1)
        Me.FrmJualHarian_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmJualHarian_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmJualHarian_Fill_Panel.Location = New System.Drawing.Point(0, 61)
        Me.FrmJualHarian_Fill_Panel.Name = "FrmJualHarian_Fill_Panel"
        Me.FrmJualHarian_Fill_Panel.Size = New System.Drawing.Size(764, 401)
        Me.FrmJualHarian_Fill_Panel.TabIndex = 0
        '
        'TabCtrl
        '
        Appearance340.FontData.BoldAsString = "True"
        Appearance340.ForeColor = System.Drawing.Color.DarkViolet
        Me.TabCtrl.ActiveTabAppearance = Appearance340
        Me.TabCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance341.ForeColor = System.Drawing.Color.BlueViolet
        Me.TabCtrl.Appearance = Appearance341
        Me.TabCtrl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabCtrl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabCtrl.Location = New System.Drawing.Point(5, 119)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabCtrl.Size = New System.Drawing.Size(756, 278)
        Me.TabCtrl.TabIndex = 90
        Me.TabCtrl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "0"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Permintaan Awal"
        UltraTab2.Key = "1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Penarikan"
        UltraTab2.Visible = False
        UltraTab3.Key = "2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Permintaan 1"
        UltraTab3.Visible = False
        UltraTab4.Key = "3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Permintaan 2"
        UltraTab4.Visible = False
        UltraTab5.Key = "4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Tampilkan Semua"
        UltraTab6.Key = "5"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Setting Item"
        Me.TabCtrl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(752, 252)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance375.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance375.BackColor2 = System.Drawing.Color.Orange
        Appearance375.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance375
        Me.Gbox1.Controls.Add(Me.RBtn2)
        Me.Gbox1.Controls.Add(Me.RBtn1)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.CboSales)
        Me.Gbox1.Controls.Add(Me.TBoxNo)
        Me.Gbox1.Controls.Add(Me.TBoxCons)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.DTpTgl)
        Me.Gbox1.Controls.Add(Me.TBoxKet)
        Me.Gbox1.Controls.Add(Me.Label1)
        Me.Gbox1.Controls.Add(Me.Label2)
        Appearance342.BackColor = System.Drawing.Color.Orange
        Appearance342.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance342.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance342.FontData.SizeInPoints = 12.0!
        Appearance342.TextHAlignAsString = "Center"
        Me.Gbox1.HeaderAppearance = Appearance342
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(7, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(753, 108)
        Me.Gbox1.TabIndex = 6
        Me.Gbox1.Text = " "
        '
        'RBtn2
        '
        Me.RBtn2.AutoSize = True
        Me.RBtn2.BackColor = System.Drawing.Color.Transparent
        Me.RBtn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn2.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn2.Location = New System.Drawing.Point(393, 5)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(88, 17)
        Me.RBtn2.TabIndex = 9
        Me.RBtn2.Text = "Own Outlet"
        Me.RBtn2.UseVisualStyleBackColor = False
        '
        'RBtn1
        '
        Me.RBtn1.AutoSize = True
        Me.RBtn1.BackColor = System.Drawing.Color.Transparent
        Me.RBtn1.Checked = True
        Me.RBtn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtn1.ForeColor = System.Drawing.Color.SlateBlue
        Me.RBtn1.Location = New System.Drawing.Point(298, 5)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(56, 17)
        Me.RBtn1.TabIndex = 8
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "Sales"
        Me.RBtn1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(238, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Jenis :"
        '
        'CboSales
        '
        Me.CboSales.AlwaysInEditMode = True
        Appearance352.BackColor = System.Drawing.Color.Honeydew
        Me.CboSales.Appearance = Appearance352
        Appearance353.BackColor = System.Drawing.SystemColors.Window
        Appearance353.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.CboSales.DisplayLayout.Appearance = Appearance353
        Me.CboSales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance354.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance354.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance354.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance354.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.GroupByBox.Appearance = Appearance354
        Appearance355.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance355
        Me.CboSales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance343.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance343.BackColor2 = System.Drawing.SystemColors.Control
        Appearance343.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance343.ForeColor = System.Drawing.SystemColors.GrayText
        Me.CboSales.DisplayLayout.GroupByBox.PromptAppearance = Appearance343
        Me.CboSales.DisplayLayout.MaxColScrollRegions = 1
        Me.CboSales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance344.BackColor = System.Drawing.SystemColors.Window
        Appearance344.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboSales.DisplayLayout.Override.ActiveCellAppearance = Appearance344
        Appearance345.BackColor = System.Drawing.SystemColors.Highlight
        Appearance345.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CboSales.DisplayLayout.Override.ActiveRowAppearance = Appearance345
        Me.CboSales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance346.BackColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.CardAreaAppearance = Appearance346
        Appearance347.BorderColor = System.Drawing.Color.Silver
        Appearance347.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.CboSales.DisplayLayout.Override.CellAppearance = Appearance347
        Me.CboSales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.CboSales.DisplayLayout.Override.CellPadding = 0
        Appearance348.BackColor = System.Drawing.SystemColors.Control
        Appearance348.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance348.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance348.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance348.BorderColor = System.Drawing.SystemColors.Window
        Me.CboSales.DisplayLayout.Override.GroupByRowAppearance = Appearance348
        Appearance349.TextHAlignAsString = "Left"
        Me.CboSales.DisplayLayout.Override.HeaderAppearance = Appearance349
        Me.CboSales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.CboSales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance350.BackColor = System.Drawing.SystemColors.Window
        Appearance350.BorderColor = System.Drawing.Color.Silver
        Me.CboSales.DisplayLayout.Override.RowAppearance = Appearance350
        Me.CboSales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance351.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CboSales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance351
        Me.CboSales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.CboSales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.CboSales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.CboSales.Location = New System.Drawing.Point(115, 79)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.Size = New System.Drawing.Size(238, 22)
        Me.CboSales.TabIndex = 13
        '
        'TBoxNo
        '
        Me.TBoxNo.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxNo.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxNo.Location = New System.Drawing.Point(144, 31)
        Me.TBoxNo.Mask = "0000000000"
        Me.TBoxNo.Name = "TBoxNo"
        Me.TBoxNo.Size = New System.Drawing.Size(100, 20)
        Me.TBoxNo.TabIndex = 11
        '
        'TBoxCons
        '
        Me.TBoxCons.Enabled = False
        Me.TBoxCons.Location = New System.Drawing.Point(114, 31)
        Me.TBoxCons.Name = "TBoxCons"
        Me.TBoxCons.Size = New System.Drawing.Size(31, 20)
        Me.TBoxCons.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(65, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Sales"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(388, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Keterangan"
        '
        'DTpTgl
        '
        Me.DTpTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTpTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTpTgl.Location = New System.Drawing.Point(115, 55)
        Me.DTpTgl.Name = "DTpTgl"
        Me.DTpTgl.Size = New System.Drawing.Size(129, 20)
        Me.DTpTgl.TabIndex = 12
        '
        'TBoxKet
        '
        Me.TBoxKet.BackColor = System.Drawing.Color.Honeydew
        Me.TBoxKet.Location = New System.Drawing.Point(463, 30)
        Me.TBoxKet.Multiline = True
        Me.TBoxKet.Name = "TBoxKet"
        Me.TBoxKet.Size = New System.Drawing.Size(278, 66)
        Me.TBoxKet.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label1.Location = New System.Drawing.Point(13, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "No. Permintaan"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(53, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Tanggal"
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
        '_FrmJualHarian_Toolbars_Dock_Area_Left
        '
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.Name = "_FrmJualHarian_Toolbars_Dock_Area_Left"
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmJualHarian_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBarM
        '
        'TBarM
        '
        Appearance356.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance356.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance356.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBarM.Appearance = Appearance356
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25})
        UltraToolbar1.Text = "TBar"
        Me.TBarM.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance376.Image = My.Resources.gbrnew
        ButtonTool48.SharedPropsInternal.AppearancesLarge.Appearance = Appearance376
        ButtonTool48.SharedPropsInternal.Caption = "Baru"
        ButtonTool48.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        ButtonTool48.SharedPropsInternal.ToolTipText = "Baru"
        Appearance377.Image = My.Resources.gbrsave
        ButtonTool49.SharedPropsInternal.AppearancesLarge.Appearance = Appearance377
        ButtonTool49.SharedPropsInternal.Caption = "Simpan"
        ButtonTool49.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool49.SharedPropsInternal.ToolTipText = "Simpan"
        Appearance378.Image = My.Resources.gbrdelete
        ButtonTool50.SharedPropsInternal.AppearancesLarge.Appearance = Appearance378
        ButtonTool50.SharedPropsInternal.Caption = "Hapus"
        ButtonTool50.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool50.SharedPropsInternal.ToolTipText = "Hapus"
        Appearance379.Image = My.Resources.gbrPrint
        ButtonTool51.SharedPropsInternal.AppearancesLarge.Appearance = Appearance379
        ButtonTool51.SharedPropsInternal.Caption = "Cetak"
        ButtonTool51.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool51.SharedPropsInternal.ToolTipText = "Cetak"
        Appearance380.Image = My.Resources.gbrexit
        ButtonTool19.SharedPropsInternal.AppearancesLarge.Appearance = Appearance380
        ButtonTool19.SharedPropsInternal.Caption = "Keluar"
        ButtonTool19.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        ButtonTool19.SharedPropsInternal.ToolTipText = "Keluar"
        Me.TBarM.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool19})
        Me.TBarM.UseLargeImagesOnToolbar = True
        '
        '_FrmJualHarian_Toolbars_Dock_Area_Right
        '
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(764, 61)
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.Name = "_FrmJualHarian_Toolbars_Dock_Area_Right"
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmJualHarian_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBarM
        '
        '_FrmJualHarian_Toolbars_Dock_Area_Top
        '
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.Name = "_FrmJualHarian_Toolbars_Dock_Area_Top"
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(764, 61)
        Me._FrmJualHarian_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBarM
        '
        '_FrmJualHarian_Toolbars_Dock_Area_Bottom
        '
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 462)
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.Name = "_FrmJualHarian_Toolbars_Dock_Area_Bottom"
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(764, 0)
        Me._FrmJualHarian_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBarM
        '
        'BtnList
        '
        Me.BtnList.Location = New System.Drawing.Point(522, 21)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(233, 30)
        Me.BtnList.TabIndex = 6
        Me.BtnList.Text = "Tampilkan No. Permintaan yang Belum Ditarik"
        Me.BtnList.UseVisualStyleBackColor = True
        '
        'FrmJualHarian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnList)
        Me.Controls.Add(Me.FrmJualHarian_Fill_Panel)
        Me.Controls.Add(Me._FrmJualHarian_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmJualHarian_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmJualHarian_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmJualHarian_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmJualHarian"
        Me.Text = "Permintaan \ Penjualan Voucher Dan STP Harian"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.CEdtSAVch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtSASp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtSATot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gridsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSPermintaan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTPermintaan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTTarik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTMinta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTMinta2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.CEdtTrkVch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTrkSp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTrkTot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTarik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.CEdtMinta1Vch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtMinta1Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtMinta1Tot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMinta1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.CEdtMinta2Vch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtMinta2Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtMinta2Tot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMinta2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.CEdtTS2Vch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTS2Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTS2Tot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTS1Vch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTS1Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTS1Tot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtBayarS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtBayarF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPermintaan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.GrdProduk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeSIKelompok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmJualHarian_Fill_Panel.ResumeLayout(False)
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrl.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
