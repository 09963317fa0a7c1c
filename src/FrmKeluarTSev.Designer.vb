Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBtnLvl1 = New System.Windows.Forms.RadioButton
        Me.RBtnLvl2 = New System.Windows.Forms.RadioButton
        Me.LblSales = New System.Windows.Forms.Label
        Me.CboSDe = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LblTgl1 = New System.Windows.Forms.Label
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker
        Me.LblTgl2 = New System.Windows.Forms.Label
        Me.DtpTo = New System.Windows.Forms.DateTimePicker
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.ChkBoxSMS = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CBoxPort = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CBoxModemSpeed = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TBoxModemWaitLimit = New System.Windows.Forms.MaskedTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TBoxDelayAI = New System.Windows.Forms.MaskedTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TBoxDBS = New System.Windows.Forms.MaskedTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TBoxDAE = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBoxPin = New System.Windows.Forms.MaskedTextBox
        Me.BtnCon = New System.Windows.Forms.Button
        Me.BtnSaldo = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.GridInv = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.cMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetSuksesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DSINV = New System.Data.DataSet
        Me.DTSEV = New System.Data.DataTable
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn76 = New System.Data.DataColumn
        Me.DataColumn78 = New System.Data.DataColumn
        Me.DataColumn79 = New System.Data.DataColumn
        Me.DataColumn80 = New System.Data.DataColumn
        Me.DataColumn81 = New System.Data.DataColumn
        Me.DataColumn88 = New System.Data.DataColumn
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.RTBoxSum = New System.Windows.Forms.RichTextBox
        Me.RTBoxAt = New System.Windows.Forms.RichTextBox
        Me.BtnExit = New System.Windows.Forms.Button
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.cMenu.SuspendLayout()
        CType(Me.CboSDe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RBtnLvl1, Me.RBtnLvl2, Me.LblSales, Me.CboSDe, Me.LblTgl1, Me.DtpFrom, Me.LblTgl2, Me.DtpTo, Me.BtnRefresh, Me.ChkBoxSMS})
        Me.GroupBox1.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transfer Pulsa"
        '
        'RBtnLvl1
        '
        Me.RBtnLvl1.Location = New System.Drawing.Point(10, 18)
        Me.RBtnLvl1.Name = "RBtnLvl1"
        Me.RBtnLvl1.Size = New System.Drawing.Size(120, 20)
        Me.RBtnLvl1.TabIndex = 0
        Me.RBtnLvl1.Text = "TLD ke SD"
        '
        'RBtnLvl2
        '
        Me.RBtnLvl2.Location = New System.Drawing.Point(140, 18)
        Me.RBtnLvl2.Name = "RBtnLvl2"
        Me.RBtnLvl2.Size = New System.Drawing.Size(120, 20)
        Me.RBtnLvl2.TabIndex = 1
        Me.RBtnLvl2.Text = "SDe ke RS"
        '
        'LblSales
        '
        Me.LblSales.AutoSize = True
        Me.LblSales.Location = New System.Drawing.Point(10, 46)
        Me.LblSales.Name = "LblSales"
        Me.LblSales.Size = New System.Drawing.Size(80, 16)
        Me.LblSales.Text = "No. TLD"
        '
        'CboSDe
        '
        Me.CboSDe.Location = New System.Drawing.Point(100, 42)
        Me.CboSDe.Name = "CboSDe"
        Me.CboSDe.Size = New System.Drawing.Size(200, 22)
        Me.CboSDe.TabIndex = 2
        '
        'LblTgl1
        '
        Me.LblTgl1.AutoSize = True
        Me.LblTgl1.Location = New System.Drawing.Point(10, 74)
        Me.LblTgl1.Name = "LblTgl1"
        Me.LblTgl1.Size = New System.Drawing.Size(80, 16)
        Me.LblTgl1.Text = "Dari Tanggal"
        '
        'DtpFrom
        '
        Me.DtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFrom.Location = New System.Drawing.Point(100, 70)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(110, 20)
        Me.DtpFrom.TabIndex = 3
        '
        'LblTgl2
        '
        Me.LblTgl2.AutoSize = True
        Me.LblTgl2.Location = New System.Drawing.Point(220, 74)
        Me.LblTgl2.Name = "LblTgl2"
        Me.LblTgl2.Size = New System.Drawing.Size(30, 16)
        Me.LblTgl2.Text = "s/d"
        '
        'DtpTo
        '
        Me.DtpTo.CustomFormat = "dd/MM/yyyy"
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTo.Location = New System.Drawing.Point(250, 70)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(110, 20)
        Me.DtpTo.TabIndex = 4
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(100, 100)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(100, 26)
        Me.BtnRefresh.TabIndex = 5
        Me.BtnRefresh.Text = "Tampilkan"
        '
        'ChkBoxSMS
        '
        Me.ChkBoxSMS.Location = New System.Drawing.Point(220, 104)
        Me.ChkBoxSMS.Name = "ChkBoxSMS"
        Me.ChkBoxSMS.Size = New System.Drawing.Size(150, 20)
        Me.ChkBoxSMS.TabIndex = 6
        Me.ChkBoxSMS.Text = "Kirim SMS pemberitahuan"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.CBoxPort, Me.Label21, Me.CBoxModemSpeed, Me.Label17, Me.TBoxModemWaitLimit, Me.Label18, Me.TBoxDelayAI, Me.Label19, Me.TBoxDBS, Me.Label20, Me.TBoxDAE, Me.Label2, Me.TBoxPin, Me.BtnCon, Me.BtnSaldo})
        Me.GroupBox2.Location = New System.Drawing.Point(442, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 150)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modem"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.Text = "Port"
        '
        'CBoxPort
        '
        Me.CBoxPort.Location = New System.Drawing.Point(125, 18)
        Me.CBoxPort.Name = "CBoxPort"
        Me.CBoxPort.Size = New System.Drawing.Size(90, 21)
        Me.CBoxPort.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 16)
        Me.Label21.Text = "Kecepatan"
        '
        'CBoxModemSpeed
        '
        Me.CBoxModemSpeed.Location = New System.Drawing.Point(125, 44)
        Me.CBoxModemSpeed.Name = "CBoxModemSpeed"
        Me.CBoxModemSpeed.Size = New System.Drawing.Size(90, 21)
        Me.CBoxModemSpeed.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 16)
        Me.Label17.Text = "Batas Tunggu (dtk)"
        '
        'TBoxModemWaitLimit
        '
        Me.TBoxModemWaitLimit.Mask = "99999"
        Me.TBoxModemWaitLimit.Location = New System.Drawing.Point(125, 70)
        Me.TBoxModemWaitLimit.Name = "TBoxModemWaitLimit"
        Me.TBoxModemWaitLimit.Size = New System.Drawing.Size(90, 21)
        Me.TBoxModemWaitLimit.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 16)
        Me.Label18.Text = "Jeda Init (ms)"
        '
        'TBoxDelayAI
        '
        Me.TBoxDelayAI.Mask = "99999"
        Me.TBoxDelayAI.Location = New System.Drawing.Point(125, 96)
        Me.TBoxDelayAI.Name = "TBoxDelayAI"
        Me.TBoxDelayAI.Size = New System.Drawing.Size(90, 21)
        Me.TBoxDelayAI.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(225, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 16)
        Me.Label19.Text = "Jeda Kirim (ms)"
        '
        'TBoxDBS
        '
        Me.TBoxDBS.Mask = "99999"
        Me.TBoxDBS.Location = New System.Drawing.Point(340, 18)
        Me.TBoxDBS.Name = "TBoxDBS"
        Me.TBoxDBS.Size = New System.Drawing.Size(90, 21)
        Me.TBoxDBS.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(225, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 16)
        Me.Label20.Text = "Jeda Eksekusi (ms)"
        '
        'TBoxDAE
        '
        Me.TBoxDAE.Mask = "99999"
        Me.TBoxDAE.Location = New System.Drawing.Point(340, 44)
        Me.TBoxDAE.Name = "TBoxDAE"
        Me.TBoxDAE.Size = New System.Drawing.Size(90, 21)
        Me.TBoxDAE.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(225, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.Text = "PIN"
        '
        'TBoxPin
        '
        Me.TBoxPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBoxPin.Location = New System.Drawing.Point(340, 70)
        Me.TBoxPin.Name = "TBoxPin"
        Me.TBoxPin.Size = New System.Drawing.Size(90, 21)
        Me.TBoxPin.TabIndex = 6
        '
        'BtnCon
        '
        Me.BtnCon.Location = New System.Drawing.Point(225, 100)
        Me.BtnCon.Name = "BtnCon"
        Me.BtnCon.Size = New System.Drawing.Size(100, 26)
        Me.BtnCon.TabIndex = 7
        Me.BtnCon.Text = "Connect"
        '
        'BtnSaldo
        '
        Me.BtnSaldo.Location = New System.Drawing.Point(330, 100)
        Me.BtnSaldo.Name = "BtnSaldo"
        Me.BtnSaldo.Size = New System.Drawing.Size(100, 26)
        Me.BtnSaldo.TabIndex = 8
        Me.BtnSaldo.Text = "Saldo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.Text = "Detik :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(60, 162)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.Text = "0"
        '
        'PBar
        '
        Me.PBar.Location = New System.Drawing.Point(110, 158)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(772, 22)
        Me.PBar.TabIndex = 2
        '
        'GridInv
        '
        Me.GridInv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridInv.ContextMenuStrip = Me.cMenu
        Me.GridInv.DataSource = Me.DSINV
        Me.GridInv.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridInv.Location = New System.Drawing.Point(6, 186)
        Me.GridInv.Name = "GridInv"
        Me.GridInv.Size = New System.Drawing.Size(876, 230)
        Me.GridInv.TabIndex = 3
        '
        'cMenu
        '
        Me.cMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSuksesToolStripMenuItem})
        Me.cMenu.Name = "cMenu"
        Me.cMenu.Size = New System.Drawing.Size(130, 26)
        '
        'SetSuksesToolStripMenuItem
        '
        Me.SetSuksesToolStripMenuItem.Name = "SetSuksesToolStripMenuItem"
        Me.SetSuksesToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.SetSuksesToolStripMenuItem.Text = "Set Sukses"
        '
        'DSINV
        '
        Me.DSINV.DataSetName = "DSINV"
        Me.DSINV.Tables.AddRange(New System.Data.DataTable() {Me.DTSEV})
        '
        'DTSEV
        '
        Me.DTSEV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn76, Me.DataColumn78, Me.DataColumn79, Me.DataColumn80, Me.DataColumn81, Me.DataColumn88, Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn5, Me.DataColumn6, Me.DataColumn10})
        Me.DTSEV.TableName = "SEV"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "No."
        Me.DataColumn11.ColumnName = "No"
        Me.DataColumn11.DataType = GetType(Integer)
        '
        'DataColumn76
        '
        Me.DataColumn76.Caption = "No. Trans"
        Me.DataColumn76.ColumnName = "trno"
        Me.DataColumn76.DataType = GetType(Integer)
        '
        'DataColumn78
        '
        Me.DataColumn78.Caption = "Tanggal"
        Me.DataColumn78.ColumnName = "trdate"
        Me.DataColumn78.DataType = GetType(Date)
        '
        'DataColumn79
        '
        Me.DataColumn79.Caption = "No. SD"
        Me.DataColumn79.ColumnName = "to_msisdn"
        '
        'DataColumn80
        '
        Me.DataColumn80.Caption = "Produk"
        Me.DataColumn80.ColumnName = "product"
        '
        'DataColumn81
        '
        Me.DataColumn81.Caption = "Jumlah"
        Me.DataColumn81.ColumnName = "qty"
        Me.DataColumn81.DataType = GetType(Decimal)
        '
        'DataColumn88
        '
        Me.DataColumn88.Caption = "Line"
        Me.DataColumn88.ColumnName = "line"
        Me.DataColumn88.DataType = GetType(Integer)
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "Status"
        Me.DataColumn1.ColumnName = "status"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Keterangan"
        Me.DataColumn2.ColumnName = "ket"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Jam"
        Me.DataColumn3.ColumnName = "hour_topup"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Tgl. Topup"
        Me.DataColumn5.ColumnName = "dt_topup"
        Me.DataColumn5.DataType = GetType(Date)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "No. Ref"
        Me.DataColumn6.ColumnName = "refno"
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Transfer"
        Me.DataColumn10.ColumnName = "transfer"
        '
        'RTBoxSum
        '
        Me.RTBoxSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RTBoxSum.ReadOnly = True
        Me.RTBoxSum.Location = New System.Drawing.Point(6, 422)
        Me.RTBoxSum.Name = "RTBoxSum"
        Me.RTBoxSum.Size = New System.Drawing.Size(436, 120)
        Me.RTBoxSum.TabIndex = 4
        '
        'RTBoxAt
        '
        Me.RTBoxAt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTBoxAt.ReadOnly = True
        Me.RTBoxAt.Location = New System.Drawing.Point(446, 422)
        Me.RTBoxAt.Name = "RTBoxAt"
        Me.RTBoxAt.Size = New System.Drawing.Size(436, 120)
        Me.RTBoxAt.TabIndex = 5
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.Location = New System.Drawing.Point(782, 548)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 26)
        Me.BtnExit.TabIndex = 6
        Me.BtnExit.Text = "Keluar"
        '
        'timer1
        '
        Me.timer1.Interval = 1000
        '
        'ErrProv
        '
        Me.ErrProv.ContainerControl = Me
        '
        'FrmKeluarTSev
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 580)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.Label3, Me.Label16, Me.PBar, Me.GridInv, Me.RTBoxSum, Me.RTBoxAt, Me.BtnExit})
        Me.Name = "FrmKeluarTSev"
        Me.Text = "Transfer Pulsa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cMenu.ResumeLayout(False)
        CType(Me.CboSDe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSINV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
