' On load the form sizes itself to its MDI parent, defines the columns of DtNorek and
' DtProductPrc, and calls ptampil, which runs again whenever the DTPPeriod date changes.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports NorneMex.ModFunction
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form


    Private Sub FrmTrxImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Width is capped at 900 and otherwise matches the parent, while height stays 504: a
        ' 1200-wide parent gives 900x504, a 750-wide one 750x504. The cast needs the form to be an
        ' MDI child of FrmMain.
        If CType(MdiParent, FrmMain).Width >= 900 Then : Size = New Size(900, 504) : Else : Size = New Size(CType(MdiParent, FrmMain).Width, 504) : End If

        ' No DataType is set on these seven columns, so they hold strings.
        Dim DtcID, DtcQTY, DtcRAK, DtcBin, DtcCodeP, DtcValue, Dtcsn As DataColumn
        DtcID = New DataColumn
        DtcQTY = New DataColumn
        DtcRAK = New DataColumn
        DtcBin = New DataColumn
        DtcCodeP = New DataColumn
        DtcValue = New DataColumn
        Dtcsn = New DataColumn
        DtcID.ColumnName = "produk"
        DtcQTY.ColumnName = "persediaan"
        DtcRAK.ColumnName = "penjualan"
        DtcBin.ColumnName = "hpp"
        DtcCodeP.ColumnName = "npersediaan"
        DtcValue.ColumnName = "npenjualan"
        Dtcsn.ColumnName = "nhpp"

        Dim DtcPrdName, DtcTgl, DtcHarga As DataColumn
        DtcPrdName = New DataColumn
        DtcTgl = New DataColumn
        DtcHarga = New DataColumn
        DtcPrdName.Caption = "Product"
        DtcPrdName.ColumnName = "product"
        DtcTgl.Caption = "tgl"
        DtcTgl.ColumnName = "tgl"
        DtcHarga.Caption = "harga"
        DtcHarga.DataType = Type.GetType("System.Decimal")
        ' Adding the same column name twice to a table throws, so these adds rely on the tables
        ' having no such columns yet.
        DtNorek.Columns.Add(DtcID)
        DtNorek.Columns.Add(DtcQTY)
        DtNorek.Columns.Add(DtcRAK)
        DtNorek.Columns.Add(DtcBin)
        DtNorek.Columns.Add(DtcCodeP)
        DtNorek.Columns.Add(DtcValue)
        DtNorek.Columns.Add(Dtcsn)

        DtProductPrc.Columns.Add(DtcPrdName)
        DtProductPrc.Columns.Add(DtcTgl)
        DtProductPrc.Columns.Add(DtcHarga)

        ' ptampil first runs only after both tables have their columns.
        ptampil()

    End Sub

    Private Sub DTPPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPPeriod.ValueChanged
        ' Refreshes the display for the newly chosen period.
        If Not IsNothing(DTPPeriod.Value) Then ptampil()
    End Sub


End Class
