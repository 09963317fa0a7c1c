Partial Class FrmSEV
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim Appearance4 As New Infragistics.Win.Appearance
        Dim Appearance5 As New Infragistics.Win.Appearance
        Dim Appearance6 As New Infragistics.Win.Appearance
        Dim Appearance7 As New Infragistics.Win.Appearance
        Dim UltraGridBand1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("SEV", -1)
        Dim UltraGridColumn1 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("no")
        Dim Appearance8 As New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cabang")
        Dim Appearance9 As New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN1")
        Dim Appearance10 As New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance11 As New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alamat")
        Dim Appearance12 As New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("tlp")
        Dim Appearance13 As New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("Saldo")
        Dim Appearance14 As New Infragistics.Win.Appearance
        Dim Appearance15 As New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("MSISDN2")
        Dim Appearance16 As New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("modal")
        Dim Appearance17 As New Infragistics.Win.Appearance
        Dim UltraGridColumn10 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("sap")
        Dim Appearance18 As New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("sar")
        Dim Appearance19 As New Infragistics.Win.Appearance
        Dim Appearance20 As New Infragistics.Win.Appearance
        Dim Appearance21 As New Infragistics.Win.Appearance
        Dim Appearance22 As New Infragistics.Win.Appearance
        Dim Appearance23 As New Infragistics.Win.Appearance
        Dim Appearance24 As New Infragistics.Win.Appearance
        Dim Appearance25 As New Infragistics.Win.Appearance
        Dim Appearance26 As New Infragistics.Win.Appearance
        Dim Appearance27 As New Infragistics.Win.Appearance
        Dim Appearance28 As New Infragistics.Win.Appearance
        Dim Appearance29 As New Infragistics.Win.Appearance
        Dim Appearance30 As New Infragistics.Win.Appearance
        Dim Appearance31 As New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnPSimpanTLDsar = New System.Windows.Forms.Button
        Me.BtnPSimpanTLDsap = New System.Windows.Forms.Button
        Me.TBoxTSAR = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label60 = New System.Windows.Forms.Label
        Me.TBoxTSAP = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label59 = New System.Windows.Forms.Label
        Me.BtnPSimpanTLD = New System.Windows.Forms.Button
        Me.TBoxTModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label52 = New System.Windows.Forms.Label
        Me.TBoxTSaldo = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.DTPTBerdiri = New System.Windows.Forms.DateTimePicker
        Me.Label42 = New System.Windows.Forms.Label
        Me.GrdTLD = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSSEV = New System.Data.DataSet
        Me.DTSEV = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DTSD = New System.Data.DataTable
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DTRS = New System.Data.DataTable
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DTHargaRs = New System.Data.DataTable
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DtPricePlan = New System.Data.DataTable
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DataColumn42 = New System.Data.DataColumn
        Me.DataColumn43 = New System.Data.DataColumn
        Me.DataColumn44 = New System.Data.DataColumn
        Me.DataColumn45 = New System.Data.DataColumn
        Me.DataColumn46 = New System.Data.DataColumn
        Me.DataColumn47 = New System.Data.DataColumn
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TBoxTPemilik = New System.Windows.Forms.TextBox
        Me.TBoxTAlamat = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBoxTHP = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBoxTPerson = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBoxTEmail = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TBoxTWeb = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TBoxTFax = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TBoxTTlp = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TBoxTPos = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBoxTKota = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnTNew = New System.Windows.Forms.Button
        Me.TBoxTNama = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TBoxTKode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnPSimpanSDsar = New System.Windows.Forms.Button
        Me.TBoxSSar = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label62 = New System.Windows.Forms.Label
        Me.BtnPSimpanSDsap = New System.Windows.Forms.Button
        Me.TBoxSSap = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label61 = New System.Windows.Forms.Label
        Me.BtnPSimpanSD = New System.Windows.Forms.Button
        Me.TBoxSModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label53 = New System.Windows.Forms.Label
        Me.TBoxSSaldo = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.DTPSBerdiri = New System.Windows.Forms.DateTimePicker
        Me.Label43 = New System.Windows.Forms.Label
        Me.CBoxSTLD = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.GrdSSD = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TBoxSPemilik = New System.Windows.Forms.TextBox
        Me.TBoxSAlamat = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TBoxSHP = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TBoxSPerson = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TBoxSEmail = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TBoxSWeb = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TBoxSFax = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TBoxSTlp = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TBoxSPos = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TBoxSKota = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.BtnSNew = New System.Windows.Forms.Button
        Me.TBoxSNama = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TBoxSKode = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.BtnPSimpanRSsar = New System.Windows.Forms.Button
        Me.TBoxRSar = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label63 = New System.Windows.Forms.Label
        Me.BtnPSimpanRSsap = New System.Windows.Forms.Button
        Me.TBoxRSap = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label64 = New System.Windows.Forms.Label
        Me.BtnPSimpanRS = New System.Windows.Forms.Button
        Me.TBoxRModal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label54 = New System.Windows.Forms.Label
        Me.TBoxRSaldo = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.DTPRBerdiri = New System.Windows.Forms.DateTimePicker
        Me.Label46 = New System.Windows.Forms.Label
        Me.CBoxRSD = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GrdRRs = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TBoxRPemilik = New System.Windows.Forms.TextBox
        Me.TBoxRAlamat = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TBoxRHP = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TBoxRPerson = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TBoxREmail = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TBoxRWeb = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TBoxRFax = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TBoxRTlp = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TBoxRPos = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TBoxRKota = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.BtnRNew = New System.Windows.Forms.Button
        Me.TBoxRNama = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TBoxRKode = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CEdtRSDenom = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label51 = New System.Windows.Forms.Label
        Me.BtnAddHarga = New System.Windows.Forms.Button
        Me.CEdtRSHarga = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label48 = New System.Windows.Forms.Label
        Me.CEdtRSTopUp = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.GridRSJual = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.RTBox = New System.Windows.Forms.RichTextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.BtnGProcess = New System.Windows.Forms.Button
        Me.CBoxGSD = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.TBoxGKode = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label58 = New System.Windows.Forms.Label
        Me.ChkLBoxSDE = New System.Windows.Forms.CheckedListBox
        Me.BtnGabung = New System.Windows.Forms.Button
        Me.CBoxkeSDe = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.TBarM = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.FrmSEV_Fill_Panel = New System.Windows.Forms.Panel
        Me.TabCtrl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._FrmSEV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSEV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSEV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmSEV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ErrProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TBoxCari = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TBoxTSAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxTSAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxTModal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxTSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTLD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTSD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTHargaRs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtPricePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.TBoxSSar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxSSap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxSModal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxSSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdSSD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.TBoxRSar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxRSap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxRModal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxRSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdRRs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.CEdtRSDenom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtRSHarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtRSTopUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRSJual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.TBarM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmSEV_Fill_Panel.SuspendLayout()
        CType(Me.TabCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrl.SuspendLayout()
        CType(Me.ErrProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(754, 368)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.Gbox1.Appearance = Appearance1
        Me.Gbox1.Controls.Add(Me.BtnPSimpanTLDsar)
        Me.Gbox1.Controls.Add(Me.BtnPSimpanTLDsap)
        Me.Gbox1.Controls.Add(Me.TBoxTSAR)
        Me.Gbox1.Controls.Add(Me.Label60)
        Me.Gbox1.Controls.Add(Me.TBoxTSAP)
        Me.Gbox1.Controls.Add(Me.Label59)
        Me.Gbox1.Controls.Add(Me.BtnPSimpanTLD)
        Me.Gbox1.Controls.Add(Me.TBoxTModal)
        Me.Gbox1.Controls.Add(Me.Label52)
        Me.Gbox1.Controls.Add(Me.TBoxTSaldo)
        Me.Gbox1.Controls.Add(Me.DTPTBerdiri)
        Me.Gbox1.Controls.Add(Me.Label42)
        Me.Gbox1.Controls.Add(Me.GrdTLD)
        Me.Gbox1.Controls.Add(Me.Label14)
        Me.Gbox1.Controls.Add(Me.Label5)
        Me.Gbox1.Controls.Add(Me.TBoxTPemilik)
        Me.Gbox1.Controls.Add(Me.TBoxTAlamat)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.TBoxTHP)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.TBoxTPerson)
        Me.Gbox1.Controls.Add(Me.Label9)
        Me.Gbox1.Controls.Add(Me.TBoxTEmail)
        Me.Gbox1.Controls.Add(Me.Label13)
        Me.Gbox1.Controls.Add(Me.TBoxTWeb)
        Me.Gbox1.Controls.Add(Me.Label11)
        Me.Gbox1.Controls.Add(Me.TBoxTFax)
        Me.Gbox1.Controls.Add(Me.Label12)
        Me.Gbox1.Controls.Add(Me.TBoxTTlp)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.TBoxTPos)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.TBoxTKota)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.BtnTNew)
        Me.Gbox1.Controls.Add(Me.TBoxTNama)
        Me.Gbox1.Controls.Add(Me.Label10)
        Me.Gbox1.Controls.Add(Me.TBoxTKode)
        Me.Gbox1.Controls.Add(Me.Label1)
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance2
        Me.Gbox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(751, 362)
        Me.Gbox1.TabIndex = 6
        '
        'BtnPSimpanTLDsar
        '
        Me.BtnPSimpanTLDsar.Enabled = False
        Me.BtnPSimpanTLDsar.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanTLDsar.Location = New System.Drawing.Point(691, 238)
        Me.BtnPSimpanTLDsar.Name = "BtnPSimpanTLDsar"
        Me.BtnPSimpanTLDsar.Size = New System.Drawing.Size(54, 34)
        Me.BtnPSimpanTLDsar.TabIndex = 114
        Me.BtnPSimpanTLDsar.Text = "Simpan"
        Me.BtnPSimpanTLDsar.UseVisualStyleBackColor = True
        '
        'BtnPSimpanTLDsap
        '
        Me.BtnPSimpanTLDsap.Enabled = False
        Me.BtnPSimpanTLDsap.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanTLDsap.Location = New System.Drawing.Point(691, 198)
        Me.BtnPSimpanTLDsap.Name = "BtnPSimpanTLDsap"
        Me.BtnPSimpanTLDsap.Size = New System.Drawing.Size(54, 34)
        Me.BtnPSimpanTLDsap.TabIndex = 113
        Me.BtnPSimpanTLDsap.Text = "Simpan"
        Me.BtnPSimpanTLDsap.UseVisualStyleBackColor = True
        '
        'TBoxTSAR
        '
        Appearance3.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxTSAR.Appearance = Appearance3
        Me.TBoxTSAR.Enabled = False
        Me.TBoxTSAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTSAR.Location = New System.Drawing.Point(503, 248)
        Me.TBoxTSAR.MaskInput = "{LOC}RP. nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxTSAR.Name = "TBoxTSAR"
        Me.TBoxTSAR.Size = New System.Drawing.Size(185, 21)
        Me.TBoxTSAR.TabIndex = 112
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label60.Location = New System.Drawing.Point(501, 229)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(90, 13)
        Me.Label60.TabIndex = 111
        Me.Label60.Text = "Saldo Awal Rp"
        '
        'TBoxTSAP
        '
        Appearance4.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxTSAP.Appearance = Appearance4
        Me.TBoxTSAP.Enabled = False
        Me.TBoxTSAP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTSAP.Location = New System.Drawing.Point(502, 205)
        Me.TBoxTSAP.MaskInput = "{LOC} nn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxTSAP.Name = "TBoxTSAP"
        Me.TBoxTSAP.Size = New System.Drawing.Size(185, 21)
        Me.TBoxTSAP.TabIndex = 110
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label59.Location = New System.Drawing.Point(499, 187)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 13)
        Me.Label59.TabIndex = 109
        Me.Label59.Text = "Saldo Awal Pulsa"
        '
        'BtnPSimpanTLD
        '
        Me.BtnPSimpanTLD.Enabled = False
        Me.BtnPSimpanTLD.ForeColor = System.Drawing.Color.BlueViolet
        Me.BtnPSimpanTLD.Location = New System.Drawing.Point(552, 324)
        Me.BtnPSimpanTLD.Name = "BtnPSimpanTLD"
        Me.BtnPSimpanTLD.Size = New System.Drawing.Size(95, 34)
        Me.BtnPSimpanTLD.TabIndex = 108
        Me.BtnPSimpanTLD.Text = "Simpan Modal"
        Me.BtnPSimpanTLD.UseVisualStyleBackColor = True
        '
        'TBoxTModal
        '
        Appearance5.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxTModal.Appearance = Appearance5
        Me.TBoxTModal.Enabled = False
        Me.TBoxTModal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTModal.Location = New System.Drawing.Point(398, 329)
        Me.TBoxTModal.MaskInput = "{LOC}RP. nnn,nnn.nnn"
        Me.TBoxTModal.Name = "TBoxTModal"
        Me.TBoxTModal.Size = New System.Drawing.Size(150, 28)
        Me.TBoxTModal.TabIndex = 107
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label52.Location = New System.Drawing.Point(353, 338)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(41, 13)
        Me.Label52.TabIndex = 106
        Me.Label52.Text = "Modal"
        '
        'TBoxTSaldo
        '
        Appearance6.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxTSaldo.Appearance = Appearance6
        Me.TBoxTSaldo.Enabled = False
        Me.TBoxTSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxTSaldo.Location = New System.Drawing.Point(106, 329)
        Me.TBoxTSaldo.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxTSaldo.Name = "TBoxTSaldo"
        Me.TBoxTSaldo.Size = New System.Drawing.Size(240, 28)
        Me.TBoxTSaldo.TabIndex = 105
        '
        'DTPTBerdiri
        '
        Me.DTPTBerdiri.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPTBerdiri.Location = New System.Drawing.Point(461, 158)
        Me.DTPTBerdiri.Name = "DTPTBerdiri"
        Me.DTPTBerdiri.Size = New System.Drawing.Size(95, 20)
        Me.DTPTBerdiri.TabIndex = 104
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label42.Location = New System.Drawing.Point(391, 161)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 13)
        Me.Label42.TabIndex = 103
        Me.Label42.Text = "Tgl Berdiri"
        '
        'GrdTLD
        '
        Me.GrdTLD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdTLD.DataMember = "SEV"
        Me.GrdTLD.DataSource = Me.DSSEV
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdTLD.DisplayLayout.Appearance = Appearance7
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance8
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 38
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance9
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 120
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance10
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn4.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance11
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 131
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn5.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance12
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 136
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn6.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance13
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 113
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance14
        UltraGridColumn7.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGridColumn7.Format = ""
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance15
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn7.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn7.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn7.Width = 170
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance16
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance17
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn9.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn9.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nnn"
        UltraGridColumn9.Width = 142
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance18
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn10.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn10.Width = 170
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance19
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn11.MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn11.Width = 160
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.GrdTLD.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdTLD.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.GrdTLD.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTLD.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTLD.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.GrdTLD.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdTLD.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.GrdTLD.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdTLD.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdTLD.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance24.BorderColor = System.Drawing.Color.Blue
        Appearance24.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdTLD.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.GrdTLD.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdTLD.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.GrdTLD.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdTLD.DisplayLayout.Override.CellAppearance = Appearance26
        Me.GrdTLD.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GrdTLD.DisplayLayout.Override.CellPadding = 0
        Appearance27.FontData.BoldAsString = "True"
        Me.GrdTLD.DisplayLayout.Override.EditCellAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdTLD.DisplayLayout.Override.GroupByRowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.BlueViolet
        Appearance29.TextHAlignAsString = "Left"
        Me.GrdTLD.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.GrdTLD.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdTLD.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.GrdTLD.DisplayLayout.Override.RowAppearance = Appearance30
        Me.GrdTLD.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdTLD.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.GrdTLD.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdTLD.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdTLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTLD.Location = New System.Drawing.Point(6, 6)
        Me.GrdTLD.Name = "GrdTLD"
        Me.GrdTLD.Size = New System.Drawing.Size(742, 144)
        Me.GrdTLD.TabIndex = 102
        '
        'DSSEV
        '
        Me.DSSEV.DataSetName = "DSSEV"
        Me.DSSEV.Tables.AddRange(New System.Data.DataTable() {Me.DTSEV, Me.DTSD, Me.DTRS, Me.DTHargaRs, Me.DtPricePlan})
        '
        'DTSEV
        '
        Me.DTSEV.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn30, Me.DataColumn33, Me.DataColumn34})
        Me.DTSEV.TableName = "SEV"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No"
        Me.DataColumn1.ColumnName = "no"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Cabang"
        Me.DataColumn2.ColumnName = "Cabang"
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "MSISDN"
        Me.DataColumn3.ColumnName = "MSISDN1"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Nama"
        Me.DataColumn4.ColumnName = "Nama"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Alamat"
        Me.DataColumn5.ColumnName = "Alamat"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Telepon"
        Me.DataColumn6.ColumnName = "tlp"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Saldo"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "MSISDN"
        Me.DataColumn8.ColumnName = "MSISDN2"
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Modal"
        Me.DataColumn30.ColumnName = "modal"
        Me.DataColumn30.DataType = GetType(Decimal)
        Me.DataColumn30.DefaultValue = New Decimal(0)
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Saldo Awal Pulsa"
        Me.DataColumn33.ColumnName = "sap"
        Me.DataColumn33.DataType = GetType(Decimal)
        Me.DataColumn33.DefaultValue = New Decimal(0)
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Saldo Awal Rp"
        Me.DataColumn34.ColumnName = "sar"
        Me.DataColumn34.DataType = GetType(Decimal)
        Me.DataColumn34.DefaultValue = New Decimal(0)
        '
        'DTSD
        '
        Me.DTSD.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn31, Me.DataColumn35, Me.DataColumn36})
        Me.DTSD.TableName = "SD"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "No."
        Me.DataColumn9.ColumnName = "No"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Cabang"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "MSISDN TLD"
        Me.DataColumn11.ColumnName = "MSISDN2"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "MSISDN SD"
        Me.DataColumn12.ColumnName = "MSISDN1"
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Nama"
        Me.DataColumn13.ColumnName = "Nama"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Alamat"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Telepon"
        Me.DataColumn15.ColumnName = "Telp"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Saldo"
        Me.DataColumn16.DataType = GetType(Decimal)
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "Modal"
        Me.DataColumn31.DataType = GetType(Decimal)
        Me.DataColumn31.DefaultValue = New Decimal(0)
        '
        'DataColumn35
        '
        Me.DataColumn35.Caption = "Saldo Awal Pulsa"
        Me.DataColumn35.ColumnName = "sap"
        Me.DataColumn35.DataType = GetType(Decimal)
        Me.DataColumn35.DefaultValue = New Decimal(0)
        '
        'DataColumn36
        '
        Me.DataColumn36.Caption = "Saldo Awal Rp"
        Me.DataColumn36.ColumnName = "sar"
        Me.DataColumn36.DataType = GetType(Decimal)
        Me.DataColumn36.DefaultValue = New Decimal(0)
        '
        'DTRS
        '
        Me.DTRS.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn32, Me.DataColumn37, Me.DataColumn38})
        Me.DTRS.TableName = "RS"
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "No."
        Me.DataColumn17.ColumnName = "No"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Cabang"
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "MSISDN SD"
        Me.DataColumn19.ColumnName = "MSISDN2"
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "MSISDN RS"
        Me.DataColumn20.ColumnName = "MSISDN1"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Nama"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "Alamat"
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Telepon"
        Me.DataColumn23.ColumnName = "Telp"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "Saldo"
        Me.DataColumn24.DataType = GetType(Decimal)
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "Modal"
        Me.DataColumn32.DataType = GetType(Decimal)
        Me.DataColumn32.DefaultValue = New Decimal(0)
        '
        'DataColumn37
        '
        Me.DataColumn37.Caption = "Saldo Awal Pulsa"
        Me.DataColumn37.ColumnName = "sap"
        Me.DataColumn37.DataType = GetType(Decimal)
        Me.DataColumn37.DefaultValue = New Decimal(0)
        '
        'DataColumn38
        '
        Me.DataColumn38.Caption = "Saldo Awal Rp"
        Me.DataColumn38.ColumnName = "sar"
        Me.DataColumn38.DataType = GetType(Decimal)
        Me.DataColumn38.DefaultValue = New Decimal(0)
        '
        'DTHargaRs
        '
        Me.DTHargaRs.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29})
        Me.DTHargaRs.TableName = "HargaRs"
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "No."
        Me.DataColumn25.ColumnName = "No"
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Top Up"
        Me.DataColumn26.ColumnName = "Topup"
        Me.DataColumn26.DataType = GetType(Decimal)
        Me.DataColumn26.DefaultValue = New Decimal(0)
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "Harga"
        Me.DataColumn27.DataType = GetType(Decimal)
        Me.DataColumn27.DefaultValue = New Decimal(0)
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "line"
        Me.DataColumn28.DataType = GetType(Short)
        Me.DataColumn28.DefaultValue = CType(0, Short)
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "Denom"
        Me.DataColumn29.DataType = GetType(Decimal)
        Me.DataColumn29.DefaultValue = New Decimal(0)
        '
        'DtPricePlan
        '
        Me.DtPricePlan.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43, Me.DataColumn44, Me.DataColumn45, Me.DataColumn46, Me.DataColumn47})
        Me.DtPricePlan.TableName = "PricePlan"
        '
        'DataColumn39
        '
        Me.DataColumn39.Caption = "No."
        Me.DataColumn39.ColumnName = "No"
        Me.DataColumn39.DataType = GetType(Short)
        Me.DataColumn39.DefaultValue = CType(0, Short)
        '
        'DataColumn40
        '
        Me.DataColumn40.Caption = "Batas Bawah"
        Me.DataColumn40.ColumnName = "rbawah"
        Me.DataColumn40.DataType = GetType(Integer)
        Me.DataColumn40.DefaultValue = 0
        '
        'DataColumn41
        '
        Me.DataColumn41.Caption = "Batas Atas"
        Me.DataColumn41.ColumnName = "ratas"
        Me.DataColumn41.DataType = GetType(Integer)
        Me.DataColumn41.DefaultValue = 0
        '
        'DataColumn42
        '
        Me.DataColumn42.Caption = "Harga Jual"
        Me.DataColumn42.ColumnName = "Harga"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
