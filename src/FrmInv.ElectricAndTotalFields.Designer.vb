Partial Class FrmInv
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridInvS As Infragistics.Win.UltraWinGrid.UltraGrid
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NUDLama As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBoxNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TboxCons As System.Windows.Forms.TextBox
    Friend WithEvents TboxRef As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CboCons As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CBoWilayah As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboTipe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboPelanggan As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboSales As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CEdtTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtDisc As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtDiscA As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtGTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CEdtCek As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtCredit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtEBank As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CEdtCash As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents ErrProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents CMnProduk As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents DataColumn42 As System.Data.DataColumn
    Friend WithEvents DataColumn44 As System.Data.DataColumn
    Friend WithEvents DataColumn45 As System.Data.DataColumn
    Friend WithEvents DataColumn43 As System.Data.DataColumn
    Friend WithEvents DataColumn46 As System.Data.DataColumn
    Friend WithEvents DataColumn47 As System.Data.DataColumn
    Friend WithEvents DataColumn48 As System.Data.DataColumn

End Class
