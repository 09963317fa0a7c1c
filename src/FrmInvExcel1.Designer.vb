<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvExcel1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Indosat", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("kd_sls")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("10")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("20")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("25")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("50")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("100")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Saldo")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SD")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Inv")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1h")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2h")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5h")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("10h")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("20h")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("25h")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("50h")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("100h")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("saldoh")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("1m")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2m")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5m")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("10m")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("20m")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("25m")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("50m")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("100m")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("saldom")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DSSEV = New System.Data.DataSet()
        Me.DTIndosat = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataColumn27 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn29 = New System.Data.DataColumn()
        Me.DataColumn30 = New System.Data.DataColumn()
        Me.DataColumn31 = New System.Data.DataColumn()
        Me.DataColumn32 = New System.Data.DataColumn()
        Me.DataColumn33 = New System.Data.DataColumn()
        Me.DataColumn34 = New System.Data.DataColumn()
        Me.GridHdr = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnExell = New System.Windows.Forms.Button()
        Me.BtnInv = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GrdExcelExp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.CEdtTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Exel files (*.xls)|*.xls"
        '
        'DSSEV
        '
        Me.DSSEV.DataSetName = "DSSEV"
        Me.DSSEV.Tables.AddRange(New System.Data.DataTable() {Me.DTIndosat})
        '
        'DTIndosat
        '
        Me.DTIndosat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn6, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26, Me.DataColumn27, Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34})
        Me.DTIndosat.TableName = "Indosat"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "No. RS"
        Me.DataColumn6.ColumnName = "msisdn"
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Kode Sales"
        Me.DataColumn2.ColumnName = "kd_sls"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "1"
        Me.DataColumn3.DataType = GetType(Integer)
        Me.DataColumn3.DefaultValue = 0
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "2"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.DefaultValue = 0
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "5"
        Me.DataColumn5.DataType = GetType(Integer)
        Me.DataColumn5.DefaultValue = 0
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "10"
        Me.DataColumn7.DataType = GetType(Integer)
        Me.DataColumn7.DefaultValue = 0
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "20"
        Me.DataColumn8.DataType = GetType(Integer)
        Me.DataColumn8.DefaultValue = 0
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "25"
        Me.DataColumn9.DataType = GetType(Integer)
        Me.DataColumn9.DefaultValue = 0
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "50"
        Me.DataColumn10.DataType = GetType(Integer)
        Me.DataColumn10.DefaultValue = 0
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "100"
        Me.DataColumn11.DataType = GetType(Integer)
        Me.DataColumn11.DefaultValue = 0
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Saldo"
        Me.DataColumn12.DataType = GetType(Decimal)
        Me.DataColumn12.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "SD"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Total"
        Me.DataColumn14.DataType = GetType(Decimal)
        Me.DataColumn14.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "No. Inv"
        Me.DataColumn15.ColumnName = "Inv"
        Me.DataColumn15.DataType = GetType(Integer)
        Me.DataColumn15.DefaultValue = 0
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Harga 1"
        Me.DataColumn16.ColumnName = "1h"
        Me.DataColumn16.DataType = GetType(Decimal)
        Me.DataColumn16.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Harga 2"
        Me.DataColumn17.ColumnName = "2h"
        Me.DataColumn17.DataType = GetType(Decimal)
        Me.DataColumn17.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Harga 5"
        Me.DataColumn18.ColumnName = "5h"
        Me.DataColumn18.DataType = GetType(Decimal)
        Me.DataColumn18.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Harga 10"
        Me.DataColumn19.ColumnName = "10h"
        Me.DataColumn19.DataType = GetType(Decimal)
        Me.DataColumn19.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn20
        '
        Me.DataColumn20.Caption = "Harga 20"
        Me.DataColumn20.ColumnName = "20h"
        Me.DataColumn20.DataType = GetType(Decimal)
        Me.DataColumn20.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn21
        '
        Me.DataColumn21.Caption = "Harga 25"
        Me.DataColumn21.ColumnName = "25h"
        Me.DataColumn21.DataType = GetType(Decimal)
        Me.DataColumn21.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn22
        '
        Me.DataColumn22.Caption = "Harga 50"
        Me.DataColumn22.ColumnName = "50h"
        Me.DataColumn22.DataType = GetType(Decimal)
        Me.DataColumn22.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn23
        '
        Me.DataColumn23.Caption = "Harga 100"
        Me.DataColumn23.ColumnName = "100h"
        Me.DataColumn23.DataType = GetType(Decimal)
        Me.DataColumn23.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn24
        '
        Me.DataColumn24.Caption = "Harga Saldo"
        Me.DataColumn24.ColumnName = "saldoh"
        Me.DataColumn24.DataType = GetType(Decimal)
        Me.DataColumn24.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn25
        '
        Me.DataColumn25.Caption = "Modal 1"
        Me.DataColumn25.ColumnName = "1m"
        Me.DataColumn25.DataType = GetType(Decimal)
        Me.DataColumn25.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn26
        '
        Me.DataColumn26.Caption = "Modal 2"
        Me.DataColumn26.ColumnName = "2m"
        Me.DataColumn26.DataType = GetType(Decimal)
        Me.DataColumn26.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn27
        '
        Me.DataColumn27.Caption = "Modal 5"
        Me.DataColumn27.ColumnName = "5m"
        Me.DataColumn27.DataType = GetType(Decimal)
        Me.DataColumn27.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn28
        '
        Me.DataColumn28.Caption = "Modal 10"
        Me.DataColumn28.ColumnName = "10m"
        Me.DataColumn28.DataType = GetType(Decimal)
        Me.DataColumn28.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn29
        '
        Me.DataColumn29.Caption = "Modal 20"
        Me.DataColumn29.ColumnName = "20m"
        Me.DataColumn29.DataType = GetType(Decimal)
        Me.DataColumn29.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn30
        '
        Me.DataColumn30.Caption = "Modal 25"
        Me.DataColumn30.ColumnName = "25m"
        Me.DataColumn30.DataType = GetType(Decimal)
        Me.DataColumn30.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn31
        '
        Me.DataColumn31.Caption = "Modal 50"
        Me.DataColumn31.ColumnName = "50m"
        Me.DataColumn31.DataType = GetType(Decimal)
        Me.DataColumn31.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn32
        '
        Me.DataColumn32.Caption = "Modal 100"
        Me.DataColumn32.ColumnName = "100m"
        Me.DataColumn32.DataType = GetType(Decimal)
        Me.DataColumn32.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn33
        '
        Me.DataColumn33.Caption = "Modal Saldo"
        Me.DataColumn33.ColumnName = "saldom"
        Me.DataColumn33.DataType = GetType(Decimal)
        Me.DataColumn33.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn34
        '
        Me.DataColumn34.Caption = "Keterangan"
        Me.DataColumn34.ColumnName = "Ket"
        '
        'GridHdr
        '
        Me.GridHdr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHdr.DataMember = "Indosat"
        Me.GridHdr.DataSource = Me.DSSEV
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridHdr.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance24
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 43
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance23
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 90
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 79
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Width = 49
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Width = 49
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Width = 48
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 45
        UltraGridColumn8.Header.VisiblePosition = 8
        UltraGridColumn8.Width = 48
        UltraGridColumn9.Header.VisiblePosition = 9
        UltraGridColumn9.Width = 48
        UltraGridColumn10.Header.VisiblePosition = 10
        UltraGridColumn10.Width = 46
        UltraGridColumn11.Header.VisiblePosition = 11
        UltraGridColumn11.Width = 45
        UltraGridColumn12.Header.VisiblePosition = 12
        UltraGridColumn12.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn12.MaskInput = "{LOC} nnn,nnn,nnn.nn"
        UltraGridColumn12.Width = 105
        UltraGridColumn13.Header.VisiblePosition = 1
        Appearance27.ForeColor = System.Drawing.Color.Red
        UltraGridColumn14.CellAppearance = Appearance27
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn14.MaskInput = "{LOC} nnn,nnn,nnn.nn"
        UltraGridColumn14.Width = 99
        Appearance28.ForeColor = System.Drawing.Color.Red
        UltraGridColumn15.CellAppearance = Appearance28
        UltraGridColumn15.Header.VisiblePosition = 14
        Appearance29.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn16.CellAppearance = Appearance29
        UltraGridColumn16.Header.VisiblePosition = 16
        UltraGridColumn16.Width = 70
        Appearance30.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn17.CellAppearance = Appearance30
        UltraGridColumn17.Header.VisiblePosition = 17
        UltraGridColumn17.Width = 71
        Appearance31.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn18.CellAppearance = Appearance31
        UltraGridColumn18.Header.VisiblePosition = 18
        UltraGridColumn18.Width = 70
        Appearance32.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn19.CellAppearance = Appearance32
        UltraGridColumn19.Header.VisiblePosition = 19
        UltraGridColumn19.Width = 72
        Appearance33.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn20.CellAppearance = Appearance33
        UltraGridColumn20.Header.VisiblePosition = 20
        UltraGridColumn20.Width = 72
        Appearance34.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn21.CellAppearance = Appearance34
        UltraGridColumn21.Header.VisiblePosition = 21
        UltraGridColumn21.Width = 70
        Appearance35.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn22.CellAppearance = Appearance35
        UltraGridColumn22.Header.VisiblePosition = 22
        UltraGridColumn22.Width = 70
        Appearance36.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn23.CellAppearance = Appearance36
        UltraGridColumn23.Header.VisiblePosition = 23
        UltraGridColumn23.Width = 74
        Appearance25.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn24.CellAppearance = Appearance25
        UltraGridColumn24.Header.VisiblePosition = 24
        UltraGridColumn24.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn24.MaskInput = "{LOC} nnn,nnn,nnn.nn"
        UltraGridColumn24.Width = 83
        Appearance26.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn25.CellAppearance = Appearance26
        UltraGridColumn25.Header.VisiblePosition = 25
        Appearance37.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn26.CellAppearance = Appearance37
        UltraGridColumn26.Header.VisiblePosition = 26
        Appearance38.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn27.CellAppearance = Appearance38
        UltraGridColumn27.Header.VisiblePosition = 27
        Appearance39.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn28.CellAppearance = Appearance39
        UltraGridColumn28.Header.VisiblePosition = 28
        Appearance40.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn29.CellAppearance = Appearance40
        UltraGridColumn29.Header.VisiblePosition = 29
        Appearance41.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn30.CellAppearance = Appearance41
        UltraGridColumn30.Header.VisiblePosition = 30
        Appearance42.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn31.CellAppearance = Appearance42
        UltraGridColumn31.Header.VisiblePosition = 31
        Appearance43.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn32.CellAppearance = Appearance43
        UltraGridColumn32.Header.VisiblePosition = 32
        Appearance44.ForeColor = System.Drawing.Color.Magenta
        UltraGridColumn33.CellAppearance = Appearance44
        UltraGridColumn33.Header.VisiblePosition = 33
        UltraGridColumn33.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        UltraGridColumn33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        UltraGridColumn33.MaskInput = "{LOC} nnn,nnn,nnn.nn"
        UltraGridColumn34.Header.VisiblePosition = 15
        UltraGridColumn34.Width = 166
        Band1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34})
        Me.GridHdr.DisplayLayout.BandsSerializer.Add(Band1)
        Me.GridHdr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.GroupByBox.Appearance = Appearance45
        Appearance47.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance47
        Me.GridHdr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance48.BackColor2 = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.PromptAppearance = Appearance48
        Me.GridHdr.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHdr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHdr.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHdr.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.GridHdr.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridHdr.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridHdr.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridHdr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHdr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHdr.DisplayLayout.Override.CellAppearance = Appearance52
        Me.GridHdr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridHdr.DisplayLayout.Override.CellPadding = 0
        Appearance53.FontData.BoldAsString = "True"
        Me.GridHdr.DisplayLayout.Override.EditCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.BlueViolet
        Appearance55.TextHAlignAsString = "Center"
        Me.GridHdr.DisplayLayout.Override.HeaderAppearance = Appearance55
        Me.GridHdr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHdr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.GridHdr.DisplayLayout.Override.RowAppearance = Appearance46
        Me.GridHdr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHdr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.GridHdr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridHdr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridHdr.Location = New System.Drawing.Point(3, 71)
        Me.GridHdr.Name = "GridHdr"
        Me.GridHdr.Size = New System.Drawing.Size(958, 388)
        Me.GridHdr.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(158, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 65)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "NOTE :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. File harus Excel 2003" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Data harus di SHEET1 (tidak boleh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ganti nama sheet)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Kolom Excel (RS,SALES,NOM,SALDO,JLH,HARGA,MO" & _
            "DAL)"
        '
        'BtnExell
        '
        Me.BtnExell.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExell.ForeColor = System.Drawing.Color.OrangeRed
        Me.BtnExell.Location = New System.Drawing.Point(18, 3)
        Me.BtnExell.Name = "BtnExell"
        Me.BtnExell.Size = New System.Drawing.Size(135, 38)
        Me.BtnExell.TabIndex = 27
        Me.BtnExell.Text = "Load From Excell"
        Me.BtnExell.UseVisualStyleBackColor = True
        '
        'BtnInv
        '
        Me.BtnInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInv.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnInv.Location = New System.Drawing.Point(814, 1)
        Me.BtnInv.Name = "BtnInv"
        Me.BtnInv.Size = New System.Drawing.Size(147, 34)
        Me.BtnInv.TabIndex = 29
        Me.BtnInv.Text = "Generate Invoice"
        Me.BtnInv.UseVisualStyleBackColor = True
        '
        'BtnExport
        '
        Me.BtnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport.ForeColor = System.Drawing.Color.Blue
        Me.BtnExport.Location = New System.Drawing.Point(814, 35)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(147, 33)
        Me.BtnExport.TabIndex = 30
        Me.BtnExport.Text = "Export to Excell"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'DTPTgl
        '
        Me.DTPTgl.CustomFormat = "MM/dd/yyyy"
        Me.DTPTgl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTgl.Location = New System.Drawing.Point(57, 47)
        Me.DTPTgl.Name = "DTPTgl"
        Me.DTPTgl.Size = New System.Drawing.Size(96, 20)
        Me.DTPTgl.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Tgl Trx "
        '
        'CEdtTotal
        '
        Appearance3.ForeColor = System.Drawing.Color.DarkGreen
        Me.CEdtTotal.Appearance = Appearance3
        Me.CEdtTotal.Enabled = False
        Me.CEdtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CEdtTotal.Location = New System.Drawing.Point(572, 44)
        Me.CEdtTotal.MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Me.CEdtTotal.Name = "CEdtTotal"
        Me.CEdtTotal.Size = New System.Drawing.Size(236, 24)
        Me.CEdtTotal.TabIndex = 60
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label13.Location = New System.Drawing.Point(521, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 17)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Total"
        '
        'FrmInvExcel1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(964, 462)
        Me.Controls.Add(Me.CEdtTotal)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DTPTgl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.BtnInv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnExell)
        Me.Controls.Add(Me.GridHdr)
        Me.Name = "FrmInvExcel1"
        Me.ShowIcon = False
        Me.Text = "Input Invoice dari Excel"
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CEdtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DSSEV As System.Data.DataSet
    Friend WithEvents DTIndosat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents GridHdr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnExell As System.Windows.Forms.Button
    Friend WithEvents BtnInv As System.Windows.Forms.Button
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GrdExcelExp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents CEdtTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataColumn34 As System.Data.DataColumn
End Class
