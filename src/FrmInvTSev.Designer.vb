Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CBoxPort = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CBoxModemSpeed = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TBoxModemWaitLimit = New System.Windows.Forms.MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBoxDelayAI = New System.Windows.Forms.MaskedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBoxDBS = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBoxDAE = New System.Windows.Forms.MaskedTextBox()
        Me.BtnCon = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBoxPin = New System.Windows.Forms.MaskedTextBox()
        Me.BtnSaldo = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBtnLvl1 = New System.Windows.Forms.RadioButton()
        Me.RBtnLvl2 = New System.Windows.Forms.RadioButton()
        Me.LblSales = New System.Windows.Forms.Label()
        Me.CboSDe = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LblTgl1 = New System.Windows.Forms.Label()
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.LblTgl2 = New System.Windows.Forms.Label()
        Me.DtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboSales = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ChkBoxSMS = New System.Windows.Forms.CheckBox()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.GridInv = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetSuksesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DSINV = New System.Data.DataSet()
        Me.DTSEV = New System.Data.DataTable()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn76 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn80 = New System.Data.DataColumn()
        Me.DataColumn88 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn79 = New System.Data.DataColumn()
        Me.DataColumn78 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn81 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RTBoxSum = New System.Windows.Forms.RichTextBox()
        Me.RTBoxAt = New System.Windows.Forms.RichTextBox()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CboSDe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cMenu.SuspendLayout()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.CBoxPort)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.CBoxModemSpeed)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TBoxModemWaitLimit)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TBoxDelayAI)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TBoxDBS)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TBoxDAE)
        Me.GroupBox1.Controls.Add(Me.BtnCon)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TBoxPin)
        Me.GroupBox1.Controls.Add(Me.BtnSaldo)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.PBar)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modem"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Port"
        '
        'CBoxPort
        '
        Me.CBoxPort.Location = New System.Drawing.Point(60, 17)
        Me.CBoxPort.Name = "CBoxPort"
        Me.CBoxPort.Size = New System.Drawing.Size(110, 21)
        Me.CBoxPort.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Speed"
        '
        'CBoxModemSpeed
        '
        Me.CBoxModemSpeed.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.CBoxModemSpeed.Location = New System.Drawing.Point(60, 44)
        Me.CBoxModemSpeed.Name = "CBoxModemSpeed"
        Me.CBoxModemSpeed.Size = New System.Drawing.Size(110, 21)
        Me.CBoxModemSpeed.TabIndex = 2
        Me.CBoxModemSpeed.Text = "115200"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(180, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Wait Limit (ms)"
        '
        'TBoxModemWaitLimit
        '
        Me.TBoxModemWaitLimit.Location = New System.Drawing.Point(290, 17)
        Me.TBoxModemWaitLimit.Mask = "000000"
        Me.TBoxModemWaitLimit.Name = "TBoxModemWaitLimit"
        Me.TBoxModemWaitLimit.Size = New System.Drawing.Size(60, 20)
        Me.TBoxModemWaitLimit.TabIndex = 3
        Me.TBoxModemWaitLimit.Text = "30000"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(180, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Delay After Init"
        '
        'TBoxDelayAI
        '
        Me.TBoxDelayAI.Location = New System.Drawing.Point(290, 44)
        Me.TBoxDelayAI.Mask = "000000"
        Me.TBoxDelayAI.Name = "TBoxDelayAI"
        Me.TBoxDelayAI.Size = New System.Drawing.Size(60, 20)
        Me.TBoxDelayAI.TabIndex = 4
        Me.TBoxDelayAI.Text = "1000"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(360, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Delay Before Send"
        '
        'TBoxDBS
        '
        Me.TBoxDBS.Location = New System.Drawing.Point(470, 17)
        Me.TBoxDBS.Mask = "000000"
        Me.TBoxDBS.Name = "TBoxDBS"
        Me.TBoxDBS.Size = New System.Drawing.Size(60, 20)
        Me.TBoxDBS.TabIndex = 5
        Me.TBoxDBS.Text = "500"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(360, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Delay After Exec"
        '
        'TBoxDAE
        '
        Me.TBoxDAE.Location = New System.Drawing.Point(470, 44)
        Me.TBoxDAE.Mask = "000000"
        Me.TBoxDAE.Name = "TBoxDAE"
        Me.TBoxDAE.Size = New System.Drawing.Size(60, 20)
        Me.TBoxDAE.TabIndex = 6
        Me.TBoxDAE.Text = "500"
        '
        'BtnCon
        '
        Me.BtnCon.Location = New System.Drawing.Point(540, 15)
        Me.BtnCon.Name = "BtnCon"
        Me.BtnCon.Size = New System.Drawing.Size(80, 23)
        Me.BtnCon.TabIndex = 7
        Me.BtnCon.Text = "Connect"
        Me.BtnCon.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(540, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "PIN"
        '
        'TBoxPin
        '
        Me.TBoxPin.Location = New System.Drawing.Point(570, 44)
        Me.TBoxPin.Name = "TBoxPin"
        Me.TBoxPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPin.Size = New System.Drawing.Size(50, 20)
        Me.TBoxPin.TabIndex = 8
        '
        'BtnSaldo
        '
        Me.BtnSaldo.Location = New System.Drawing.Point(630, 15)
        Me.BtnSaldo.Name = "BtnSaldo"
        Me.BtnSaldo.Size = New System.Drawing.Size(80, 23)
        Me.BtnSaldo.TabIndex = 9
        Me.BtnSaldo.Text = "Cek Saldo"
        Me.BtnSaldo.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(720, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "0"
        '
        'PBar
        '
        Me.PBar.Location = New System.Drawing.Point(630, 44)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(240, 20)
        Me.PBar.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RBtnLvl1)
        Me.GroupBox2.Controls.Add(Me.RBtnLvl2)
        Me.GroupBox2.Controls.Add(Me.LblSales)
        Me.GroupBox2.Controls.Add(Me.CboSDe)
        Me.GroupBox2.Controls.Add(Me.LblTgl1)
        Me.GroupBox2.Controls.Add(Me.DtpFrom)
        Me.GroupBox2.Controls.Add(Me.LblTgl2)
        Me.GroupBox2.Controls.Add(Me.DtpTo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.CboSales)
        Me.GroupBox2.Controls.Add(Me.ChkBoxSMS)
        Me.GroupBox2.Controls.Add(Me.BtnRefresh)
        Me.GroupBox2.Controls.Add(Me.BtnExit)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 82)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(880, 75)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Transaksi"
        '
        'RBtnLvl1
        '
        Me.RBtnLvl1.AutoSize = True
        Me.RBtnLvl1.Checked = True
        Me.RBtnLvl1.Location = New System.Drawing.Point(8, 18)
        Me.RBtnLvl1.Name = "RBtnLvl1"
        Me.RBtnLvl1.TabIndex = 0
        Me.RBtnLvl1.TabStop = True
        Me.RBtnLvl1.Text = "TLD"
        Me.RBtnLvl1.UseVisualStyleBackColor = True
        '
        'RBtnLvl2
        '
        Me.RBtnLvl2.AutoSize = True
        Me.RBtnLvl2.Location = New System.Drawing.Point(8, 45)
        Me.RBtnLvl2.Name = "RBtnLvl2"
        Me.RBtnLvl2.TabIndex = 1
        Me.RBtnLvl2.Text = "SDe"
        Me.RBtnLvl2.UseVisualStyleBackColor = True
        '
        'LblSales
        '
        Me.LblSales.AutoSize = True
        Me.LblSales.Location = New System.Drawing.Point(70, 20)
        Me.LblSales.Name = "LblSales"
        Me.LblSales.Text = "No. TLD"
        '
        'CboSDe
        '
        Me.CboSDe.Location = New System.Drawing.Point(130, 17)
        Me.CboSDe.Name = "CboSDe"
        Me.CboSDe.Size = New System.Drawing.Size(150, 21)
        Me.CboSDe.TabIndex = 2
        '
        'LblTgl1
        '
        Me.LblTgl1.AutoSize = True
        Me.LblTgl1.Location = New System.Drawing.Point(290, 20)
        Me.LblTgl1.Name = "LblTgl1"
        Me.LblTgl1.Text = "Dari Tgl"
        '
        'DtpFrom
        '
        Me.DtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFrom.Location = New System.Drawing.Point(350, 17)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(95, 20)
        Me.DtpFrom.TabIndex = 3
        '
        'LblTgl2
        '
        Me.LblTgl2.AutoSize = True
        Me.LblTgl2.Location = New System.Drawing.Point(450, 20)
        Me.LblTgl2.Name = "LblTgl2"
        Me.LblTgl2.Text = "s/d"
        '
        'DtpTo
        '
        Me.DtpTo.CustomFormat = "dd/MM/yyyy"
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTo.Location = New System.Drawing.Point(475, 17)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(95, 20)
        Me.DtpTo.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(70, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Sales"
        '
        'CboSales
        '
        Me.CboSales.Location = New System.Drawing.Point(130, 44)
        Me.CboSales.Name = "CboSales"
        Me.CboSales.Size = New System.Drawing.Size(150, 21)
        Me.CboSales.TabIndex = 5
        '
        'ChkBoxSMS
        '
        Me.ChkBoxSMS.AutoSize = True
        Me.ChkBoxSMS.Location = New System.Drawing.Point(290, 46)
        Me.ChkBoxSMS.Name = "ChkBoxSMS"
        Me.ChkBoxSMS.TabIndex = 6
        Me.ChkBoxSMS.Text = "Kirim SMS ke Cabang"
        Me.ChkBoxSMS.UseVisualStyleBackColor = True
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(590, 15)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(80, 23)
        Me.BtnRefresh.TabIndex = 7
        Me.BtnRefresh.Text = "Refresh"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(680, 15)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(80, 23)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "Keluar"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'GridInv
        '
        Me.GridInv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInv.ContextMenuStrip = Me.cMenu
        Me.GridInv.DataMember = "SEV"
        Me.GridInv.DataSource = Me.DSINV
        Me.GridInv.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridInv.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridInv.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.GridInv.Location = New System.Drawing.Point(5, 160)
        Me.GridInv.Name = "GridInv"
        Me.GridInv.Size = New System.Drawing.Size(880, 280)
        Me.GridInv.TabIndex = 2
        Me.GridInv.Text = "Daftar Topup"
        '
        'cMenu
        '
        Me.cMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSuksesToolStripMenuItem})
        Me.cMenu.Name = "cMenu"
        '
        'SetSuksesToolStripMenuItem
        '
        Me.SetSuksesToolStripMenuItem.Name = "SetSuksesToolStripMenuItem"
        Me.SetSuksesToolStripMenuItem.Text = "Set Sukses"
        '
        'DSINV
        '
        Me.DSINV.DataSetName = "DSINV"
        Me.DSINV.Tables.AddRange(New System.Data.DataTable() {Me.DTSEV})
        '
        'DTSEV
        '
        Me.DTSEV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn1, Me.DataColumn2, Me.DataColumn76, Me.DataColumn3, Me.DataColumn80, Me.DataColumn88, Me.DataColumn4, Me.DataColumn5, Me.DataColumn79, Me.DataColumn78, Me.DataColumn6, Me.DataColumn81, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn12})
        Me.DTSEV.TableName = "SEV"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "No"
        Me.DataColumn11.DataType = GetType(Integer)
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No. Inv"
        Me.DataColumn1.ColumnName = "trno"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Pelanggan"
        Me.DataColumn2.ColumnName = "pelanggan"
        '
        'DataColumn76
        '
        Me.DataColumn76.Caption = "No. SD"
        Me.DataColumn76.ColumnName = "MSISDN2"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Produk"
        Me.DataColumn3.ColumnName = "produk"
        '
        'DataColumn80
        '
        Me.DataColumn80.Caption = "Qty"
        Me.DataColumn80.ColumnName = "qty"
        Me.DataColumn80.DataType = GetType(Decimal)
        '
        'DataColumn88
        '
        Me.DataColumn88.ColumnName = "line"
        Me.DataColumn88.DataType = GetType(Short)
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Status"
        Me.DataColumn4.ColumnName = "status"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Keterangan"
        Me.DataColumn5.ColumnName = "remarks"
        '
        'DataColumn79
        '
        Me.DataColumn79.Caption = "Jam TopUp"
        Me.DataColumn79.ColumnName = "jam"
        '
        'DataColumn78
        '
        Me.DataColumn78.Caption = "Tgl TopUp"
        Me.DataColumn78.ColumnName = "tgl"
        Me.DataColumn78.DataType = GetType(Date)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "TopUp"
        Me.DataColumn6.ColumnName = "topup"
        '
        'DataColumn81
        '
        Me.DataColumn81.Caption = "Tgl Inv"
        Me.DataColumn81.ColumnName = "trdate"
        Me.DataColumn81.DataType = GetType(Date)
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Keterangan S"
        Me.DataColumn7.ColumnName = "remarks1"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Keterangan G"
        Me.DataColumn8.ColumnName = "remarks2"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Sales"
        Me.DataColumn9.ColumnName = "sales"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "No. HP Cabang"
        Me.DataColumn10.ColumnName = "hpcab"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Harga"
        Me.DataColumn12.ColumnName = "harga"
        Me.DataColumn12.DataType = GetType(Decimal)
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 443)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Log"
        '
        'RTBoxSum
        '
        Me.RTBoxSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RTBoxSum.Location = New System.Drawing.Point(5, 460)
        Me.RTBoxSum.Name = "RTBoxSum"
        Me.RTBoxSum.ReadOnly = True
        Me.RTBoxSum.Size = New System.Drawing.Size(435, 130)
        Me.RTBoxSum.TabIndex = 3
        Me.RTBoxSum.Text = ""
        '
        'RTBoxAt
        '
        Me.RTBoxAt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTBoxAt.Location = New System.Drawing.Point(450, 460)
        Me.RTBoxAt.Name = "RTBoxAt"
        Me.RTBoxAt.ReadOnly = True
        Me.RTBoxAt.Size = New System.Drawing.Size(435, 130)
        Me.RTBoxAt.TabIndex = 4
        Me.RTBoxAt.Text = ""
        '
        'timer1
        '
        Me.timer1.Interval = 1000
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmInvTSev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.ClientSize = New System.Drawing.Size(890, 595)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GridInv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RTBoxSum)
        Me.Controls.Add(Me.RTBoxAt)
        Me.Name = "FrmInvTSev"
        Me.Text = "Transfer Pulsa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CboSDe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cMenu.ResumeLayout(False)
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
