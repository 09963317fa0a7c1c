<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInvExcel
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Indosat", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("No")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("msisdn")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("2")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("5")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("10")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("25")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("50")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("100")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Inv")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ket")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sales")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SD")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nama")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.GridHdr = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnExell = New System.Windows.Forms.Button()
        Me.BtnInv = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.DTPTgl = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GrdExcelExp = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBoxC100 = New System.Windows.Forms.TextBox()
        Me.TBoxC50 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBoxC25 = New System.Windows.Forms.TextBox()
        Me.TBoxC10 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBoxC5 = New System.Windows.Forms.TextBox()
        Me.TBoxC2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBoxDisc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DTIndosat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn6, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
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
        Me.DataColumn2.Caption = "Nom 2"
        Me.DataColumn2.ColumnName = "2"
        Me.DataColumn2.DataType = GetType(Integer)
        Me.DataColumn2.DefaultValue = 0
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Nom 5"
        Me.DataColumn3.ColumnName = "5"
        Me.DataColumn3.DataType = GetType(Integer)
        Me.DataColumn3.DefaultValue = 0
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Nom 10"
        Me.DataColumn4.ColumnName = "10"
        Me.DataColumn4.DataType = GetType(Integer)
        Me.DataColumn4.DefaultValue = 0
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Nom 25"
        Me.DataColumn5.ColumnName = "25"
        Me.DataColumn5.DataType = GetType(Integer)
        Me.DataColumn5.DefaultValue = 0
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Nom 50"
        Me.DataColumn7.ColumnName = "50"
        Me.DataColumn7.DataType = GetType(Integer)
        Me.DataColumn7.DefaultValue = 0
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Nom 100"
        Me.DataColumn8.ColumnName = "100"
        Me.DataColumn8.DataType = GetType(Integer)
        Me.DataColumn8.DefaultValue = 0
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "No. Inv"
        Me.DataColumn9.ColumnName = "Inv"
        Me.DataColumn9.DataType = GetType(Integer)
        Me.DataColumn9.DefaultValue = 0
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "Total Tagihan"
        Me.DataColumn10.ColumnName = "Total"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "Keterangan"
        Me.DataColumn11.ColumnName = "Ket"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Kode Sales"
        Me.DataColumn12.ColumnName = "Sales"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "SD"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Nama RS"
        Me.DataColumn14.ColumnName = "Nama"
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
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance22
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 43
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance20
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.Width = 90
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance18
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridColumn12.Width = 56
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance17
        UltraGridColumn13.Header.VisiblePosition = 5
        UltraGridColumn13.Width = 52
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn14.Header.Appearance = Appearance15
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridColumn14.Width = 61
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance16
        UltraGridColumn15.Header.VisiblePosition = 7
        UltraGridColumn15.Width = 59
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn8.Header.Appearance = Appearance7
        UltraGridColumn8.Header.VisiblePosition = 8
        UltraGridColumn8.Width = 60
        Appearance6.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance6
        UltraGridColumn7.Header.VisiblePosition = 9
        UltraGridColumn7.Width = 60
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Red
        UltraGridColumn10.CellAppearance = Appearance8
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance10
        UltraGridColumn10.Header.VisiblePosition = 11
        UltraGridColumn10.Width = 57
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Red
        UltraGridColumn17.CellAppearance = Appearance12
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn17.Header.Appearance = Appearance14
        UltraGridColumn17.Header.VisiblePosition = 12
        UltraGridColumn17.Width = 92
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance21.ForeColor = System.Drawing.Color.Red
        UltraGridColumn16.CellAppearance = Appearance21
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance11
        UltraGridColumn16.Header.VisiblePosition = 13
        UltraGridColumn16.Width = 189
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance19
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Width = 70
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance23.ForeColor = System.Drawing.Color.Red
        UltraGridColumn3.CellAppearance = Appearance23
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance24
        UltraGridColumn3.Header.VisiblePosition = 10
        UltraGridColumn3.Width = 95
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance25.ForeColor = System.Drawing.Color.Red
        UltraGridColumn4.CellAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn4.Header.Appearance = Appearance26
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Width = 113
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn8, UltraGridColumn7, UltraGridColumn10, UltraGridColumn17, UltraGridColumn16, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.GridHdr.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridHdr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridHdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.GridHdr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridHdr.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.GridHdr.DisplayLayout.MaxColScrollRegions = 1
        Me.GridHdr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridHdr.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.BlueViolet
        Me.GridHdr.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.GridHdr.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GridHdr.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridHdr.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridHdr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridHdr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridHdr.DisplayLayout.Override.CellAppearance = Appearance30
        Me.GridHdr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridHdr.DisplayLayout.Override.CellPadding = 0
        Appearance9.FontData.BoldAsString = "True"
        Me.GridHdr.DisplayLayout.Override.EditCellAppearance = Appearance9
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.GridHdr.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.BlueViolet
        Appearance32.TextHAlignAsString = "Left"
        Me.GridHdr.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.GridHdr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridHdr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.GridHdr.DisplayLayout.Override.RowAppearance = Appearance13
        Me.GridHdr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridHdr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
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
        Me.Label2.Size = New System.Drawing.Size(234, 65)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "NOTE :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. File harus Excel 2003" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Data harus di SHEET1 (tidak boleh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ganti nama sheet)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Kolom E" & _
            "xcel (RS,SALES,i2,i5,i10,i25,i50,i100)"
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
        'GrdExcelExp
        '
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(763, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "100"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(701, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 13)
        Me.Label13.TabIndex = 80
        Me.Label13.Text = "50"
        '
        'TBoxC100
        '
        Me.TBoxC100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC100.Location = New System.Drawing.Point(747, 21)
        Me.TBoxC100.MaxLength = 10
        Me.TBoxC100.Name = "TBoxC100"
        Me.TBoxC100.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC100.TabIndex = 79
        Me.TBoxC100.Text = "0"
        '
        'TBoxC50
        '
        Me.TBoxC50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC50.Location = New System.Drawing.Point(683, 21)
        Me.TBoxC50.MaxLength = 10
        Me.TBoxC50.Name = "TBoxC50"
        Me.TBoxC50.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC50.TabIndex = 78
        Me.TBoxC50.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(632, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "25"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(570, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "10"
        '
        'TBoxC25
        '
        Me.TBoxC25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC25.Location = New System.Drawing.Point(616, 22)
        Me.TBoxC25.MaxLength = 10
        Me.TBoxC25.Name = "TBoxC25"
        Me.TBoxC25.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC25.TabIndex = 75
        Me.TBoxC25.Text = "0"
        '
        'TBoxC10
        '
        Me.TBoxC10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC10.Location = New System.Drawing.Point(552, 22)
        Me.TBoxC10.MaxLength = 10
        Me.TBoxC10.Name = "TBoxC10"
        Me.TBoxC10.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC10.TabIndex = 74
        Me.TBoxC10.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(502, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(440, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "2"
        '
        'TBoxC5
        '
        Me.TBoxC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC5.Location = New System.Drawing.Point(486, 21)
        Me.TBoxC5.MaxLength = 10
        Me.TBoxC5.Name = "TBoxC5"
        Me.TBoxC5.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC5.TabIndex = 71
        Me.TBoxC5.Text = "0"
        '
        'TBoxC2
        '
        Me.TBoxC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxC2.Location = New System.Drawing.Point(422, 21)
        Me.TBoxC2.MaxLength = 10
        Me.TBoxC2.Name = "TBoxC2"
        Me.TBoxC2.Size = New System.Drawing.Size(58, 20)
        Me.TBoxC2.TabIndex = 70
        Me.TBoxC2.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(375, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Harga"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(399, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 13)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Total Disc Rp Per Pcs"
        '
        'TBoxDisc
        '
        Me.TBoxDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBoxDisc.Location = New System.Drawing.Point(535, 46)
        Me.TBoxDisc.MaxLength = 10
        Me.TBoxDisc.Name = "TBoxDisc"
        Me.TBoxDisc.Size = New System.Drawing.Size(65, 20)
        Me.TBoxDisc.TabIndex = 84
        Me.TBoxDisc.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(605, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "Contoh: 1 pcs disc Rp.25"
        '
        'FrmInvExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(964, 462)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBoxDisc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBoxC100)
        Me.Controls.Add(Me.TBoxC50)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBoxC25)
        Me.Controls.Add(Me.TBoxC10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBoxC5)
        Me.Controls.Add(Me.TBoxC2)
        Me.Controls.Add(Me.DTPTgl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.BtnInv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnExell)
        Me.Controls.Add(Me.GridHdr)
        Me.Name = "FrmInvExcel"
        Me.ShowIcon = False
        Me.Text = "Input Invoice dari Excel"
        CType(Me.DSSEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTIndosat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DSSEV As System.Data.DataSet
    Friend WithEvents DTIndosat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents GridHdr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnExell As System.Windows.Forms.Button
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents BtnInv As System.Windows.Forms.Button
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents DTPTgl As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GrdExcelExp As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBoxC100 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxC50 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBoxC25 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxC10 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBoxC5 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBoxDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
