<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQEditPO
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.DtpTo = New System.Windows.Forms.DateTimePicker
        Me.BtnView = New System.Windows.Forms.Button
        Me.GridHdr = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridDtl = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.DSHdr = New System.Data.DataSet
        Me.DtHdr = New System.Data.DataTable
        Me.DSDtl = New System.Data.DataSet
        Me.DtDtl = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.TTips = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDtl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtHdr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSDtl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dari Tanggal"
        '
        'DtpFrom
        '
        Me.DtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.DtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFrom.Location = New System.Drawing.Point(90, 12)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.Size = New System.Drawing.Size(110, 20)
        Me.DtpFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(208, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "s/d"
        '
        'DtpTo
        '
        Me.DtpTo.CustomFormat = "dd/MM/yyyy"
        Me.DtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpTo.Location = New System.Drawing.Point(236, 12)
        Me.DtpTo.Name = "DtpTo"
        Me.DtpTo.Size = New System.Drawing.Size(110, 20)
        Me.DtpTo.TabIndex = 3
        '
        'BtnView
        '
        Me.BtnView.Location = New System.Drawing.Point(360, 10)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(100, 24)
        Me.BtnView.TabIndex = 4
        Me.BtnView.Text = "Tampilkan"
        '
        'GridHdr
        '
        Me.GridHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHdr.DataSource = Me.DSHdr
        Me.GridHdr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridHdr.Location = New System.Drawing.Point(12, 42)
        Me.GridHdr.Name = "GridHdr"
        Me.GridHdr.Size = New System.Drawing.Size(760, 200)
        Me.GridHdr.TabIndex = 5
        '
        'GridDtl
        '
        Me.GridDtl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridDtl.DataSource = Me.DSDtl
        Me.GridDtl.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GridDtl.Location = New System.Drawing.Point(12, 248)
        Me.GridDtl.Name = "GridDtl"
        Me.GridDtl.Size = New System.Drawing.Size(760, 200)
        Me.GridDtl.TabIndex = 6
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(566, 456)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 26)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "Simpan"
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.Location = New System.Drawing.Point(672, 456)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 26)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "Keluar"
        '
        'DSHdr
        '
        Me.DSHdr.DataSetName = "DSHdr"
        Me.DSHdr.Tables.AddRange(New System.Data.DataTable() {Me.DtHdr})
        '
        'DtHdr
        '
        Me.DtHdr.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10})
        Me.DtHdr.TableName = "Hdr"
        '
        'DSDtl
        '
        Me.DSDtl.DataSetName = "DSDtl"
        Me.DSDtl.Tables.AddRange(New System.Data.DataTable() {Me.DtDtl})
        '
        'DtDtl
        '
        Me.DtDtl.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19})
        Me.DtDtl.TableName = "Dtl"
        '
        'DataColumn1
        '
        Me.DataColumn1.Caption = "No."
        Me.DataColumn1.ColumnName = "No"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "No. PO"
        Me.DataColumn2.ColumnName = "trno"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Tanggal"
        Me.DataColumn3.ColumnName = "trdate"
        Me.DataColumn3.DataType = GetType(Date)
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Supplier"
        Me.DataColumn4.ColumnName = "name"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "PO Supplier"
        Me.DataColumn5.ColumnName = "po_no"
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Keterangan"
        Me.DataColumn6.ColumnName = "remarks"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Tagihan"
        Me.DataColumn7.ColumnName = "tagihan"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "PPN"
        Me.DataColumn8.ColumnName = "ppn_type"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Disc"
        Me.DataColumn9.ColumnName = "disca"
        Me.DataColumn9.DataType = GetType(Decimal)
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "dst"
        Me.DataColumn10.ColumnName = "dst"
        '
        'DataColumn11
        '
        Me.DataColumn11.Caption = "No. PO"
        Me.DataColumn11.ColumnName = "trno"
        Me.DataColumn11.DataType = GetType(Integer)
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Line"
        Me.DataColumn12.ColumnName = "line"
        Me.DataColumn12.DataType = GetType(Integer)
        '
        'DataColumn13
        '
        Me.DataColumn13.Caption = "Kode"
        Me.DataColumn13.ColumnName = "product"
        '
        'DataColumn14
        '
        Me.DataColumn14.Caption = "Produk"
        Me.DataColumn14.ColumnName = "desc"
        '
        'DataColumn15
        '
        Me.DataColumn15.Caption = "Jumlah"
        Me.DataColumn15.ColumnName = "qty"
        Me.DataColumn15.DataType = GetType(Decimal)
        '
        'DataColumn16
        '
        Me.DataColumn16.Caption = "Harga"
        Me.DataColumn16.ColumnName = "price"
        Me.DataColumn16.DataType = GetType(Decimal)
        '
        'DataColumn17
        '
        Me.DataColumn17.Caption = "Disc %"
        Me.DataColumn17.ColumnName = "disc"
        Me.DataColumn17.DataType = GetType(Decimal)
        '
        'DataColumn18
        '
        Me.DataColumn18.Caption = "Disc Rp"
        Me.DataColumn18.ColumnName = "disca"
        Me.DataColumn18.DataType = GetType(Decimal)
        '
        'DataColumn19
        '
        Me.DataColumn19.Caption = "Total"
        Me.DataColumn19.ColumnName = "total"
        Me.DataColumn19.DataType = GetType(Decimal)
        '
        'FrmQEditPO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 490)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpTo)
        Me.Controls.Add(Me.BtnView)
        Me.Controls.Add(Me.GridHdr)
        Me.Controls.Add(Me.GridDtl)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnExit)
        Me.Name = "FrmQEditPO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Koreksi Cepat PO"
        CType(Me.GridHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDtl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtHdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSDtl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnView As System.Windows.Forms.Button
    Friend WithEvents GridHdr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridDtl As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents DSHdr As System.Data.DataSet
    Friend WithEvents DtHdr As System.Data.DataTable
    Friend WithEvents DSDtl As System.Data.DataSet
    Friend WithEvents DtDtl As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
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
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
End Class
