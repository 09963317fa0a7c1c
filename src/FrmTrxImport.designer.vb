Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Printing
Imports System.Drawing.Printing

Partial Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("trx", -1)
        Dim UltraGridColumn79 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim UltraGridColumn81 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trdate")
        Dim UltraGridColumn109 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nobukti")
        Dim UltraGridColumn110 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pelanggan")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tagihan")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jur")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nojurnal")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bank")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Relation1")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Relation1", 0)
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nmrek")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debet")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim UltraGridColumn122 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim UltraGridColumn123 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn124 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("trx", -1)
        Dim UltraGridColumn81_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn82_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim UltraGridColumn83_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trdate")
        Dim UltraGridColumn84_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nobukti")
        Dim UltraGridColumn85_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pelanggan")
        Dim UltraGridColumn86_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn87_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tagihan")
        Dim UltraGridColumn88_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("jur")
        Dim UltraGridColumn89_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nojurnal")
        Dim UltraGridColumn90_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bank")
        Dim UltraGridColumn91_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Relation1")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Relation1", 0)
        Dim UltraGridColumn92_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norek")
        Dim UltraGridColumn93_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("nmrek")
        Dim UltraGridColumn94_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debet")
        Dim UltraGridColumn95_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim UltraGridColumn96_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Keterangan")
        Dim UltraGridColumn97_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("trno")
        Dim UltraGridColumn98_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim UltraGridColumn99_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("noref")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gbox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChkLBox = New System.Windows.Forms.CheckedListBox
        Me.DTPPeriod = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnProses = New System.Windows.Forms.Button
        Me.CBoxJenis = New System.Windows.Forms.ComboBox
        Me.TBoxKredit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.TBoxDebet = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GrdJ = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DSJ = New System.Data.DataSet
        Me.Dttrx = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DtTrxd = New System.Data.DataTable
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LinkHelp = New System.Windows.Forms.LinkLabel
        Me.BtnExell = New System.Windows.Forms.Button
        Me.BtnEExit = New System.Windows.Forms.Button
        Me.BtnESave = New System.Windows.Forms.Button
        Me.CBoxEJenis = New System.Windows.Forms.ComboBox
        Me.UltraCurrencyEditor1 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.UltraCurrencyEditor2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabC = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gbox1.SuspendLayout()
        CType(Me.TBoxKredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBoxDebet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dttrx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTrxd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCurrencyEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabC.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gbox1)
        Me.UltraTabPageControl1.Controls.Add(Me.GrdJ)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(732, 436)
        '
        'Gbox1
        '
        Me.Gbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance134.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance134.BackColor2 = System.Drawing.Color.Olive
        Appearance134.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.Gbox1.Appearance = Appearance134
        Me.Gbox1.Controls.Add(Me.ChkLBox)
        Me.Gbox1.Controls.Add(Me.DTPPeriod)
        Me.Gbox1.Controls.Add(Me.Label2)
        Me.Gbox1.Controls.Add(Me.Button2)
        Me.Gbox1.Controls.Add(Me.BtnSave)
        Me.Gbox1.Controls.Add(Me.BtnProses)
        Me.Gbox1.Controls.Add(Me.CBoxJenis)
        Me.Gbox1.Controls.Add(Me.TBoxKredit)
        Me.Gbox1.Controls.Add(Me.TBoxDebet)
        Me.Gbox1.Controls.Add(Me.Label17)
        Me.Gbox1.Controls.Add(Me.Label6)
        Me.Gbox1.Controls.Add(Me.Label5)
        Appearance7.BackColor = System.Drawing.Color.Olive
        Appearance7.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.Gbox1.HeaderAppearance = Appearance7
        Me.Gbox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.Gbox1.Location = New System.Drawing.Point(3, 3)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(729, 131)
        Me.Gbox1.TabIndex = 4
        '
        'ChkLBox
        '
        Me.ChkLBox.CheckOnClick = True
        Me.ChkLBox.ColumnWidth = 80
        Me.ChkLBox.FormattingEnabled = True
        Me.ChkLBox.Location = New System.Drawing.Point(6, 34)
        Me.ChkLBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkLBox.MultiColumn = True
        Me.ChkLBox.Name = "ChkLBox"
        Me.ChkLBox.Size = New System.Drawing.Size(441, 94)
        Me.ChkLBox.TabIndex = 91
        '
        'DTPPeriod
        '
        Me.DTPPeriod.CustomFormat = "MMMM yyyy"
        Me.DTPPeriod.Enabled = False
        Me.DTPPeriod.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPPeriod.Location = New System.Drawing.Point(253, 10)
        Me.DTPPeriod.Name = "DTPPeriod"
        Me.DTPPeriod.Size = New System.Drawing.Size(126, 20)
        Me.DTPPeriod.TabIndex = 90
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label2.Location = New System.Drawing.Point(189, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Periode"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DarkViolet
        Me.Button2.Location = New System.Drawing.Point(647, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 30)
        Me.Button2.TabIndex = 88
        Me.Button2.Text = "EXIT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.DarkViolet
        Me.BtnSave.Location = New System.Drawing.Point(556, 60)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 30)
        Me.BtnSave.TabIndex = 87
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnProses
        '
        Me.BtnProses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProses.ForeColor = System.Drawing.Color.DarkViolet
        Me.BtnProses.Location = New System.Drawing.Point(462, 59)
        Me.BtnProses.Name = "BtnProses"
        Me.BtnProses.Size = New System.Drawing.Size(75, 30)
        Me.BtnProses.TabIndex = 86
        Me.BtnProses.Text = "PROSES"
        Me.BtnProses.UseVisualStyleBackColor = True
        '
        'CBoxJenis
        '
        Me.CBoxJenis.FormattingEnabled = True
        Me.CBoxJenis.Items.AddRange(New Object() {"Penjualan", "Perlunasan", "Mutasi Masuk", "Mutasi Keluar", "Deposit SDB"})
        Me.CBoxJenis.Location = New System.Drawing.Point(91, 8)
        Me.CBoxJenis.Name = "CBoxJenis"
        Me.CBoxJenis.Size = New System.Drawing.Size(91, 21)
        Me.CBoxJenis.TabIndex = 83
        Me.CBoxJenis.Text = "Penjualan"
        '
        'TBoxKredit
        '
        Appearance128.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxKredit.Appearance = Appearance128
        Me.TBoxKredit.Enabled = False
        Me.TBoxKredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxKredit.Location = New System.Drawing.Point(539, 35)
        Me.TBoxKredit.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxKredit.Name = "TBoxKredit"
        Me.TBoxKredit.Size = New System.Drawing.Size(183, 20)
        Me.TBoxKredit.TabIndex = 82
        '
        'TBoxDebet
        '
        Appearance129.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBoxDebet.Appearance = Appearance129
        Me.TBoxDebet.Enabled = False
        Me.TBoxDebet.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxDebet.Location = New System.Drawing.Point(539, 12)
        Me.TBoxDebet.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.TBoxDebet.Name = "TBoxDebet"
        Me.TBoxDebet.Size = New System.Drawing.Size(183, 20)
        Me.TBoxDebet.TabIndex = 81
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label17.Location = New System.Drawing.Point(11, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Jenis Jurnal "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label6.Location = New System.Drawing.Point(463, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Total Kredit"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label5.Location = New System.Drawing.Point(462, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Total Debet"
        '
        'GrdJ
        '
        Me.GrdJ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdJ.DataMember = "trx"
        Me.GrdJ.DataSource = Me.DSJ
        Appearance133.BackColor = System.Drawing.SystemColors.Window
        Appearance133.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GrdJ.DisplayLayout.Appearance = Appearance133
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn79.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn79.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn79.Header.Appearance = Appearance5
        UltraGridColumn79.Header.VisiblePosition = 0
        UltraGridColumn79.Width = 129
        UltraGridColumn80.Header.VisiblePosition = 1
        UltraGridColumn80.Width = 150
        UltraGridColumn81.Header.VisiblePosition = 2
        UltraGridColumn81.Width = 118
        UltraGridColumn109.Header.VisiblePosition = 3
        UltraGridColumn109.Width = 131
        UltraGridColumn110.Header.VisiblePosition = 5
        UltraGridColumn110.Width = 151
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn111.Header.Appearance = Appearance6
        UltraGridColumn111.Header.VisiblePosition = 6
        UltraGridColumn111.Width = 196
        UltraGridColumn112.Header.VisiblePosition = 4
        UltraGridColumn112.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn112.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn112.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn112.Width = 136
        UltraGridColumn113.Header.VisiblePosition = 7
        UltraGridColumn113.Hidden = True
        UltraGridColumn114.Header.VisiblePosition = 8
        UltraGridColumn114.Hidden = True
        UltraGridColumn115.Header.VisiblePosition = 9
        UltraGridColumn115.Hidden = True
        UltraGridColumn116.Header.VisiblePosition = 10
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn79, UltraGridColumn80, UltraGridColumn81, UltraGridColumn109, UltraGridColumn110, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115, UltraGridColumn116})
        UltraGridColumn117.Header.VisiblePosition = 0
        UltraGridColumn117.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn117.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn117.MaskInput = "###-###-##-####"
        UltraGridColumn118.Header.VisiblePosition = 1
        UltraGridColumn119.Header.VisiblePosition = 2
        UltraGridColumn119.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn119.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn119.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn120.Header.VisiblePosition = 3
        UltraGridColumn120.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn120.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn120.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn121.Header.VisiblePosition = 4
        UltraGridColumn122.Header.VisiblePosition = 5
        UltraGridColumn122.Hidden = True
        UltraGridColumn123.Header.VisiblePosition = 6
        UltraGridColumn123.Hidden = True
        UltraGridColumn124.Header.VisiblePosition = 7
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121, UltraGridColumn122, UltraGridColumn123, UltraGridColumn124})
        Me.GrdJ.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GrdJ.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GrdJ.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GrdJ.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJ.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJ.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.GrdJ.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3_2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3_2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3_2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3_2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GrdJ.DisplayLayout.GroupByBox.PromptAppearance = Appearance3_2
        Me.GrdJ.DisplayLayout.MaxColScrollRegions = 1
        Me.GrdJ.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GrdJ.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance23.BorderColor = System.Drawing.Color.Blue
        Appearance23.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.BlueViolet
        Me.GrdJ.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.GrdJ.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GrdJ.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.GrdJ.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GrdJ.DisplayLayout.Override.CellAppearance = Appearance14
        Me.GrdJ.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.GrdJ.DisplayLayout.Override.CellPadding = 0
        Appearance18_2.FontData.BoldAsString = "True"
        Me.GrdJ.DisplayLayout.Override.EditCellAppearance = Appearance18_2
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.GrdJ.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance52.BackColor = System.Drawing.Color.Olive
        Appearance52.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.BlueViolet
        Appearance52.TextHAlignAsString = "Center"
        Me.GrdJ.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.GrdJ.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GrdJ.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.GrdJ.DisplayLayout.Override.RowAppearance = Appearance44
        Me.GrdJ.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GrdJ.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.GrdJ.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GrdJ.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GrdJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdJ.Location = New System.Drawing.Point(2, 136)
        Me.GrdJ.Name = "GrdJ"
        Me.GrdJ.Size = New System.Drawing.Size(726, 300)
        Me.GrdJ.TabIndex = 14
        '
        'DSJ
        '
        Me.DSJ.DataSetName = "DSJ"
        Me.DSJ.EnforceConstraints = False
        Me.DSJ.Relations.AddRange(New System.Data.DataRelation() {New System.Data.DataRelation("Relation1", "trx", "trxd", New String() {"No"}, New String() {"No"}, False)})
        Me.DSJ.Tables.AddRange(New System.Data.DataTable() {Me.Dttrx, Me.DtTrxd})
        '
        'Dttrx
        '
        Me.Dttrx.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn13, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17})
        Me.Dttrx.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"trno"}, False), New System.Data.UniqueConstraint("Constraint2", New String() {"No"}, False)})
        Me.Dttrx.TableName = "trx"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Integer)
        Me.DataColumn1.DefaultValue = 0
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "No. Trx"
        Me.DataColumn2.ColumnName = "trno"
        Me.DataColumn2.DataType = GetType(Integer)
        Me.DataColumn2.DefaultValue = 0
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Tgl"
        Me.DataColumn3.ColumnName = "trdate"
        Me.DataColumn3.DataType = GetType(Date)
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "No. Bukti"
        Me.DataColumn4.ColumnName = "nobukti"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Pelanggan"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Keterangan"
        Me.DataColumn6.ColumnName = "Ket"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Tagihan"
        Me.DataColumn13.DataType = GetType(Decimal)
        Me.DataColumn13.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "jur"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "nojurnal"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Bank"
        '
        'DtTrxd
        '
        Me.DtTrxd.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn14, Me.DataColumn18})
        Me.DtTrxd.Constraints.AddRange(New System.Data.Constraint() {New System.Data.ForeignKeyConstraint("Relation1", "trx", New String() {"No"}, New String() {"No"}, System.Data.AcceptRejectRule.None, System.Data.Rule.Cascade, System.Data.Rule.Cascade)})
        Me.DtTrxd.TableName = "trxd"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "No. Rekening"
        Me.DataColumn7.ColumnName = "norek"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Nama Rekening"
        Me.DataColumn8.ColumnName = "nmrek"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Debet"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Credit"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Keterangan"
        Me.DataColumn11.ColumnName = "Keterangan"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "trno"
        Me.DataColumn12.DataType = GetType(Integer)
        Me.DataColumn12.DefaultValue = 0
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "No"
        Me.DataColumn14.DataType = GetType(Integer)
        Me.DataColumn14.DefaultValue = 0
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "No Ref"
        Me.DataColumn18.ColumnName = "noref"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(732, 436)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "trx"
        Me.UltraGrid1.DataSource = Me.DSJ
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Appearance130.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance130
        UltraGridBand2.ColHeaderLines = 2
        UltraGridColumn81_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn81_2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn81_2.Header.Appearance = Appearance2
        UltraGridColumn81_2.Header.VisiblePosition = 0
        UltraGridColumn81_2.Width = 129
        UltraGridColumn82_2.Header.VisiblePosition = 1
        UltraGridColumn82_2.Hidden = True
        UltraGridColumn82_2.Width = 150
        UltraGridColumn83_2.Header.VisiblePosition = 2
        UltraGridColumn83_2.Width = 118
        UltraGridColumn84_2.Header.VisiblePosition = 3
        UltraGridColumn84_2.Width = 131
        UltraGridColumn85_2.Header.VisiblePosition = 5
        UltraGridColumn85_2.Hidden = True
        UltraGridColumn85_2.Width = 151
        Appearance43.TextHAlignAsString = "Center"
        UltraGridColumn86_2.Header.Appearance = Appearance43
        UltraGridColumn86_2.Header.VisiblePosition = 6
        UltraGridColumn86_2.Width = 196
        UltraGridColumn87_2.Header.VisiblePosition = 4
        UltraGridColumn87_2.Hidden = True
        UltraGridColumn87_2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn87_2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn87_2.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn87_2.Width = 136
        UltraGridColumn88_2.Header.VisiblePosition = 7
        UltraGridColumn88_2.Hidden = True
        UltraGridColumn89_2.Header.VisiblePosition = 8
        UltraGridColumn89_2.Hidden = True
        UltraGridColumn90_2.Header.VisiblePosition = 9
        UltraGridColumn90_2.Width = 185
        UltraGridColumn91_2.Header.VisiblePosition = 10
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn81_2, UltraGridColumn82_2, UltraGridColumn83_2, UltraGridColumn84_2, UltraGridColumn85_2, UltraGridColumn86_2, UltraGridColumn87_2, UltraGridColumn88_2, UltraGridColumn89_2, UltraGridColumn90_2, UltraGridColumn91_2})
        UltraGridColumn92_2.Header.VisiblePosition = 0
        UltraGridColumn92_2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn92_2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn92_2.MaskInput = "###-###-##-####"
        UltraGridColumn93_2.Header.VisiblePosition = 1
        UltraGridColumn94_2.Header.VisiblePosition = 2
        UltraGridColumn94_2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn94_2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn94_2.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn95_2.Header.VisiblePosition = 3
        UltraGridColumn95_2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn95_2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn95_2.MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"
        UltraGridColumn96_2.Header.VisiblePosition = 4
        UltraGridColumn96_2.Width = 185
        UltraGridColumn97_2.Header.VisiblePosition = 5
        UltraGridColumn97_2.Hidden = True
        UltraGridColumn98_2.Header.VisiblePosition = 6
        UltraGridColumn98_2.Hidden = True
        UltraGridColumn99_2.Header.VisiblePosition = 7
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn92_2, UltraGridColumn93_2, UltraGridColumn94_2, UltraGridColumn95_2, UltraGridColumn96_2, UltraGridColumn97_2, UltraGridColumn98_2, UltraGridColumn99_2})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance131.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance131.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance131.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance131
        Appearance1_2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1_2
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance22.BorderColor = System.Drawing.Color.Blue
        Appearance22.BorderColor3DBase = System.Drawing.Color.Blue
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.BlueViolet
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance10.FontData.BoldAsString = "True"
        Me.UltraGrid1.DisplayLayout.Override.EditCellAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.Olive
        Appearance12.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.BlueViolet
        Appearance12.TextHAlignAsString = "Center"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 140)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(726, 300)
        Me.UltraGrid1.TabIndex = 15
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance127.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance127.BackColor2 = System.Drawing.Color.Olive
        Appearance127.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance127
        Me.UltraGroupBox1.Controls.Add(Me.LinkHelp)
        Me.UltraGroupBox1.Controls.Add(Me.BtnExell)
        Me.UltraGroupBox1.Controls.Add(Me.BtnEExit)
        Me.UltraGroupBox1.Controls.Add(Me.BtnESave)
        Me.UltraGroupBox1.Controls.Add(Me.CBoxEJenis)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCurrencyEditor1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCurrencyEditor2)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Appearance4.BackColor = System.Drawing.Color.Olive
        Appearance4.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.UltraGroupBox1.HeaderAppearance = Appearance4
        Me.UltraGroupBox1.HeaderBorderStyle = CType(12, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(729, 131)
        Me.UltraGroupBox1.TabIndex = 5
        '
        'LinkHelp
        '
        Me.LinkHelp.AutoSize = True
        Me.LinkHelp.Location = New System.Drawing.Point(88, 38)
        Me.LinkHelp.Name = "LinkHelp"
        Me.LinkHelp.Size = New System.Drawing.Size(29, 13)
        Me.LinkHelp.TabIndex = 90
        Me.LinkHelp.TabStop = True
        Me.LinkHelp.Text = "Help"
        '
        'BtnExell
        '
        Me.BtnExell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExell.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnExell.Location = New System.Drawing.Point(188, 7)
        Me.BtnExell.Name = "BtnExell"
        Me.BtnExell.Size = New System.Drawing.Size(147, 33)
        Me.BtnExell.TabIndex = 89
        Me.BtnExell.Text = "Load From Excell"
        Me.BtnExell.UseVisualStyleBackColor = True
        '
        'BtnEExit
        '
        Me.BtnEExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEExit.ForeColor = System.Drawing.Color.DarkViolet
        Me.BtnEExit.Location = New System.Drawing.Point(197, 84)
        Me.BtnEExit.Name = "BtnEExit"
        Me.BtnEExit.Size = New System.Drawing.Size(75, 30)
        Me.BtnEExit.TabIndex = 88
        Me.BtnEExit.Text = "EXIT"
        Me.BtnEExit.UseVisualStyleBackColor = True
        '
        'BtnESave
        '
        Me.BtnESave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnESave.ForeColor = System.Drawing.Color.DarkViolet
        Me.BtnESave.Location = New System.Drawing.Point(106, 84)
        Me.BtnESave.Name = "BtnESave"
        Me.BtnESave.Size = New System.Drawing.Size(75, 30)
        Me.BtnESave.TabIndex = 87
        Me.BtnESave.Text = "SAVE"
        Me.BtnESave.UseVisualStyleBackColor = True
        '
        'CBoxEJenis
        '
        Me.CBoxEJenis.FormattingEnabled = True
        Me.CBoxEJenis.Items.AddRange(New Object() {"Umum", "Bank"})
        Me.CBoxEJenis.Location = New System.Drawing.Point(91, 8)
        Me.CBoxEJenis.Name = "CBoxEJenis"
        Me.CBoxEJenis.Size = New System.Drawing.Size(91, 21)
        Me.CBoxEJenis.TabIndex = 83
        Me.CBoxEJenis.Text = "Bank"
        '
        'UltraCurrencyEditor1
        '
        Appearance148.ForeColor = System.Drawing.Color.DarkGreen
        Me.UltraCurrencyEditor1.Appearance = Appearance148
        Me.UltraCurrencyEditor1.Enabled = False
        Me.UltraCurrencyEditor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraCurrencyEditor1.Location = New System.Drawing.Point(539, 35)
        Me.UltraCurrencyEditor1.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.UltraCurrencyEditor1.Name = "UltraCurrencyEditor1"
        Me.UltraCurrencyEditor1.Size = New System.Drawing.Size(183, 20)
        Me.UltraCurrencyEditor1.TabIndex = 82
        '
        'UltraCurrencyEditor2
        '
        Appearance149.ForeColor = System.Drawing.Color.DarkGreen
        Me.UltraCurrencyEditor2.Appearance = Appearance149
        Me.UltraCurrencyEditor2.Enabled = False
        Me.UltraCurrencyEditor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraCurrencyEditor2.Location = New System.Drawing.Point(539, 12)
        Me.UltraCurrencyEditor2.MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.UltraCurrencyEditor2.Name = "UltraCurrencyEditor2"
        Me.UltraCurrencyEditor2.Size = New System.Drawing.Size(183, 20)
        Me.UltraCurrencyEditor2.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(11, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Jenis Jurnal "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label4.Location = New System.Drawing.Point(463, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Total Kredit"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label7.Location = New System.Drawing.Point(462, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Total Debet"
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabC.Controls.Add(Me.UltraTabPageControl1)
        Me.TabC.Controls.Add(Me.UltraTabPageControl2)
        Me.TabC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabC.Location = New System.Drawing.Point(0, 0)
        Me.TabC.Name = "TabC"
        Me.TabC.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabC.Size = New System.Drawing.Size(736, 462)
        Me.TabC.TabIndex = 15
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "POS"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Excel"
        Me.TabC.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(732, 436)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Exel files (*.xls)|*.xls"
        '
        'FrmTrxImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(736, 462)
        Me.Controls.Add(Me.TabC)
        Me.Name = "FrmTrxImport"
        Me.ShowIcon = False
        Me.Text = "Import Jurnal POS"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Gbox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        CType(Me.TBoxKredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBoxDebet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dttrx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTrxd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraCurrencyEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCurrencyEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
