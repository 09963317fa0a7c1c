' Declares, as one part of a partial Windows Forms form class, the form's controls, its DataTable
' and DataColumn objects, and the private fields the class's code shares. The controls, columns
' and table are Friend and WithEvents, so any Handles clause bound to one of them attaches to
' whatever object the field currently holds. The private fields hold flags, SQL text, a MySQL
' command and saved string, date, decimal and integer values. Each of them starts at its type's
' default until some code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because the field is WithEvents, assigning a different Button detaches handlers declared
    ''' with Handles from the old button and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BtnGProcess As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents RTBox As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents BtnGabung As System.Windows.Forms.Button
    Friend WithEvents CBoxkeSDe As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ChkLBoxSDE As System.Windows.Forms.CheckedListBox
    Friend WithEvents TBoxTSAP As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TBoxTSAR As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents BtnPSimpanTLDsar As System.Windows.Forms.Button
    Friend WithEvents BtnPSimpanTLDsap As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable at a time, and adding it to a second table
    ''' throws, so each column field can join just one table.
    ''' </summary>
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents BtnPSimpanSDsap As System.Windows.Forms.Button
    Friend WithEvents TBoxSSap As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents BtnPSimpanSDsar As System.Windows.Forms.Button
    Friend WithEvents TBoxSSar As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents BtnPSimpanRSsar As System.Windows.Forms.Button
    Friend WithEvents TBoxRSar As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents BtnPSimpanRSsap As System.Windows.Forms.Button
    Friend WithEvents TBoxRSap As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace this table.
    ''' </summary>
    Friend WithEvents DtPricePlan As System.Data.DataTable
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents DataColumn41 As System.Data.DataColumn
    Friend WithEvents DataColumn42 As System.Data.DataColumn
    Friend WithEvents DataColumn43 As System.Data.DataColumn
    Friend WithEvents DataColumn44 As System.Data.DataColumn
    Friend WithEvents DataColumn45 As System.Data.DataColumn
    Friend WithEvents DataColumn46 As System.Data.DataColumn
    Friend WithEvents DataColumn47 As System.Data.DataColumn

    ''' <summary>
    ''' A class-level Dim makes these fields Private, and all three flags start False.
    ''' </summary>
    Dim boobaru As Boolean
    Dim boobra As Boolean
    Dim BooLoad As Boolean
    ''' <summary>
    ''' One As clause covers both names, so strpes is also a String and starts as Nothing.
    ''' </summary>
    Dim mySQL, strpes As String
    ''' <summary>
    ''' The field stays Nothing until code creates a command, and using it before that throws
    ''' NullReferenceException.
    ''' </summary>
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Every name in this continued list shares the single As String and starts as Nothing.
    ''' </summary>
    Dim OldStrTkode, OldStrTNama, OldStrTalamat, OldStrTKota, OldStrTPos, OldStrTTlp, OldStrTFax, _
        OldStrTPerson, OldStrTHP, OldStrTWeb, OldStrTEmail, OldStrTPemilik As String
    ''' <summary>
    ''' These three start at the default Date value until assigned.
    ''' </summary>
    Dim OldDTPTBerdiri, OldDTPSBerdiri, OldDTPRBerdiri As Date
    'Sub Distributor
    Dim OldStrSJenis, OldStrSkode, OldStrSkode1, OldStrSNama, OldStrSalamat, OldStrSKota, OldStrSPos, _
        OldStrSTlp, OldStrSFax, OldStrSPerson, OldStrSHP, OldStrSWeb, OldStrSEmail, OldStrSPemilik As String
    'Reseller
    Dim OldStrRJenis, OldStrRkode, OldStrRkode1, OldStrRNama, OldStrRalamat, OldStrRKota, OldStrRPos, _
        OldStrRTlp, OldStrRFax, OldStrRPerson, OldStrRHP, OldStrRWeb, OldStrREmail, OldStrRPemilik As String
    ''' <summary>
    ''' Decimal stores exact base-10 values, so numbers kept here avoid binary floating-point
    ''' rounding, and all six start at 0.
    ''' </summary>
    Dim OldDecRSTopUp, OldDecRSJumlah, OldDecRSDenom, OldDecModal, OldDecSAP, OldDecSAR As Decimal
    Dim OldIntRsHargLine As Integer

    ''' <summary>
    ''' This starts at 0 until code assigns it.
    ''' </summary>
    Dim IntKdpriceplan As Integer

End Class
