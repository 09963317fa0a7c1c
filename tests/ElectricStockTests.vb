Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' An invoice's electric lines move what their number holds (its saldo, its vouchers) as
''' the month closing counts them, a deleted invoice takes them with it, and a transfer credits its
''' receiver only where the closing does.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ElectricStockTests
    Private Const Sd As String = "0831001"

    ''' <summary>Customer, salesperson and area of the invoices; SDe 0831001 with saldo 100,000 and
    ''' 10 each of vouchers T31A and T31B; TLD 0831000 with saldo 1,000,000.</summary>
    <SetUp>
    Public Sub ElectricData()
        MainWindow()
        Clean()
        Exec("INSERT INTO master_customer (branch, code, name, status, category) VALUES ('01', 'T31C', 'T31 Pelanggan', 1, 1)")
        Exec("INSERT INTO master_sales (branch, code, name, status, level) VALUES ('01', 'T31S', 'T31 Sales', 1, 'T3')")
        Exec("INSERT INTO master_wilayah (branch, code, name) VALUES ('01', 'T31W', 'T31 Wilayah')")
        Exec("INSERT INTO master_product (product, `desc`, category) VALUES ('T31A', 'T31 Voucher A', 3), ('T31B', 'T31 Voucher B', 3)")
        Exec("INSERT INTO master_sev_tld (branch, msisdn, name, saldo) VALUES ('01', '0831000', 'T31 TLD', 1000000)")
        Exec("INSERT INTO master_sev_sd (branch, msisdn, name, jenis, msisdn_tld, saldo) VALUES ('01', @p0, 'T31 SDe', '1', '0831000', 100000)", Sd)
        Exec("INSERT INTO master_stock_detail1 (branch, msisdn, product, qty) VALUES ('01', @p0, 'T31A', 10), ('01', @p0, 'T31B', 10)", Sd)
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        For Each strsql As String In {"DELETE FROM trhinvfa WHERE cd_cust='T31C'", "DELETE FROM trhsinefa WHERE from_MSISDN='0831000'",
                                      "DELETE FROM master_customer WHERE code='T31C'", "DELETE FROM master_sales WHERE code='T31S'",
                                      "DELETE FROM master_wilayah WHERE code='T31W'", "DELETE FROM master_product WHERE product LIKE 'T31%'",
                                      "DELETE FROM master_sev_tld WHERE msisdn='0831000'", "DELETE FROM master_sev_sd WHERE msisdn='0831001'",
                                      "DELETE FROM master_stock_detail1 WHERE msisdn='0831001'", "DELETE FROM master_branch WHERE code='T31'"}
            Exec(strsql)
        Next
    End Sub

    ''' <summary>A new invoice to T31C of the electric lines that fill is given, totalled as the screen
    ''' totals them, saved; its number.</summary>
    Private Shared Function SaveInvoice(ByVal frm As FrmInv, ByVal fill As Action, ByVal dectotal As Decimal) As Object
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "End User"
        frm.CboCons.Text = "INV"
        frm.CboPelanggan.Text = "T31 Pelanggan"
        frm.CboSales.Text = "T31 Sales"
        frm.CBoWilayah.Text = "T31 Wilayah"
        frm.TBoxNoFaktur.Text = "T31-0001"
        frm.TBoxNoFaktur1.Text = "TG"
        fill()
        frm.CEdtTotal.Value = dectotal
        frm.CEdtCredit.Value = dectotal
        frm.CEdtCash.Value = 0D
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Return Exec("SELECT trno FROM trhinvfa WHERE branch='01' AND cd_cust='T31C'")
    End Function

    ''' <summary>Opens the saved invoice again by its number, as a user types it.</summary>
    Private Shared Sub OpenAgain(ByVal frm As FrmInv, ByVal trno As Object)
        frm.TBoxNo.Text = trno.ToString
        Dim texts As List(Of String) = Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter))
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
    End Sub

    Private Shared Sub DeleteInvoice(ByVal frm As FrmInv, ByVal trno As Object)
        OpenAgain(frm, trno)
        StringAssert.Contains("telah dihapus", String.Join(vbLf, ClickTool(frm, "delete")))
    End Sub

    ''' <summary>An electric line (tab Electric) of that amount from SDe 0831001 to a reseller.</summary>
    Private Shared Sub AddElectric(ByVal frm As FrmInv, ByVal decamount As Decimal)
        Dim row As DataRow = frm.DTSEV.NewRow
        row(0) = frm.DTSEV.Rows.Count + 1 : row(1) = "SDe->RSe" : row(2) = Sd : row(3) = "0831RS" : row(5) = Now.Date : row(6) = "0900"
        row(7) = decamount : row(10) = decamount : row(12) = "Pulsa" : row(13) = 1S
        frm.DTSEV.Rows.Add(row)
    End Sub

    ''' <summary>An electric-unit line (tab Electric Unit) of vouchers from SDe 0831001 at 5,000.</summary>
    Private Shared Sub AddUnits(ByVal frm As FrmInv, ByVal strproduct As String, ByVal decqty As Decimal)
        Dim row As DataRow = frm.DTINV1.NewRow
        row(0) = frm.DTINV1.Rows.Count + 1 : row(1) = "SDe->RSe" : row(2) = Sd : row(3) = "0831RS"
        row(4) = Exec("SELECT `desc` FROM master_product WHERE product=@p0", strproduct) : row(5) = 5000D : row(6) = decqty
        row(7) = decqty * 5000 : row(10) = decqty * 5000 : row(11) = strproduct : row(12) = 5000D : row(14) = 1S
        row(21) = Now.Date : row(22) = "0900"
        frm.DTINV1.Rows.Add(row)
    End Sub

    Private Shared Function Saldo() As Object
        Return Exec("SELECT saldo FROM master_sev_sd WHERE branch='01' AND msisdn=@p0", Sd)
    End Function

    ''' <summary>Electric lines of 20,000 and 15,000 from the SDe leave it 65,000; the first edited to
    ''' 25,000, 60,000; the invoice deleted takes its lines and gives the saldo back.</summary>
    <Test>
    Public Sub ElectricLinesMoveTheSendingNumbersSaldo()
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        Dim trno As Object = SaveInvoice(frm, Sub()
                                                  AddElectric(frm, 20000D)
                                                  AddElectric(frm, 15000D)
                                              End Sub, 35000D)
        Assert.AreEqual(65000D, Saldo(), "saved")
        OpenAgain(frm, trno)
        Dim introw As Integer = frm.GridInvS.Rows.Cast(Of UltraGridRow).Single(Function(r) CDec(r.Cells(7).Value) = 20000D).Index
        Dim texts As List(Of String) = Messages(Sub()
                                                    TypeIn(frm.GridInvS, introw, 7, "25000")
                                                    PressKey(frm.GridInvS, Keys.Enter)
                                                End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(40000D, frm.CEdtTotal.Value)
        frm.CEdtCredit.Value = 40000D
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Assert.AreEqual(25000D, Exec("SELECT MAX(Qty) FROM trdinvfb WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(60000D, Saldo(), "edited")
        DeleteInvoice(frm, trno)
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdinvfb WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(100000D, Saldo(), "deleted")
    End Sub

    ''' <summary>Electric-unit lines of 3 T31A and 2 T31B from the SDe leave it 7 and 8; the invoice
    ''' deleted takes its lines and gives them back.</summary>
    <Test>
    Public Sub ElectricUnitLinesMoveTheNumbersVouchers()
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        Dim trno As Object = SaveInvoice(frm, Sub()
                                                  AddUnits(frm, "T31A", 3D)
                                                  AddUnits(frm, "T31B", 2D)
                                              End Sub, 25000D)
        Dim stock As Func(Of Object) = Function() Exec("SELECT GROUP_CONCAT(qty ORDER BY product) FROM master_stock_detail1 WHERE branch='01' AND msisdn=@p0", Sd)
        Assert.AreEqual("7.00,8.00", stock(), "saved")
        DeleteInvoice(frm, trno)
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdinvfc WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual("10.00,10.00", stock(), "deleted")
    End Sub

    ''' <summary>Electric and electric-unit lines topped up yesterday keep that date; loaded again
    ''' beside a goods line of 3 x 1,000 less 500, the unit line of 5,000 keeps its own net.</summary>
    <Test>
    Public Sub ElectricLinesKeepTheirTopUpDateAndLoadBesideADiscountedGoodsLine()
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T31G', 'T31 Barang')")
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        Dim trno As Object = SaveInvoice(frm, Sub()
                                                  Dim row As DataRow = frm.DTINV.NewRow
                                                  row("Produk") = "T31 Barang" : row("produk1") = "T31G" : row("Colli") = "" : row("Lokasi") = "T31L"
                                                  row("Harga") = 1000D : row("Quantity") = 3D : row("DiscT") = 500D : row("Netto") = 2500D : row("harga_asli") = 1000D : row("new") = 1S
                                                  frm.DTINV.Rows.Add(row)
                                                  AddElectric(frm, 20000D)
                                                  AddUnits(frm, "T31A", 1D)
                                                  frm.DTSEV.Rows(0)(5) = Now.Date.AddDays(-1)
                                                  frm.DTINV1.Rows(0)(21) = Now.Date.AddDays(-1)
                                              End Sub, 27500D)
        Assert.AreEqual(Now.Date.AddDays(-1), Exec("SELECT dt_topup FROM trdinvfb WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(Now.Date.AddDays(-1), Exec("SELECT dt_topup FROM trdinvfc WHERE branch='01' AND trno=@p0", trno))
        OpenAgain(frm, trno)
        Assert.AreEqual(5000D, frm.DTINV1.Rows(0)(10))
    End Sub

    ''' <summary>A transfer of 250,000 from the TLD to the SDe for another branch (T31, whose own number
    ''' it is) takes the amount from the TLD; the SDe is not credited, as the closing does not credit
    ''' it.</summary>
    <Test>
    Public Sub TransferToAnotherBranchsNumberLeavesItsSaldo()
        Exec("INSERT INTO master_branch (branch, code, name, jenis) VALUES ('01', 'T31', 'T31 Cabang', '1')")
        Dim frm As FrmKeluarSEV = OpenScreen(Of FrmKeluarSEV)("sinsev")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.RBtn1.Checked = True
        frm.Cboke.Text = "T31 Cabang"
        frm.CBOMSIDNDari.Text = "0831000"
        frm.CBOMSIDNKe.Text = Sd
        frm.CEdtJlh.Value = 250000
        PressKey(frm.CEdtJlh, Keys.D0)
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Assert.AreEqual("T31", Exec("SELECT to_branch FROM trhsinefa WHERE branch='01' AND from_MSISDN='0831000'"))
        Assert.AreEqual(750000D, Exec("SELECT saldo FROM master_sev_tld WHERE branch='01' AND msisdn='0831000'"))
        Assert.AreEqual(100000D, Saldo())
    End Sub

    ''' <summary>Enter on the discount type of a pulsa line paying 100,000 with 5% (105,000 sent)
    ''' leaves its amounts as they are.</summary>
    <Test>
    Public Sub ElectricLineKeepsItsAmountsWhenItsDiscountTypeIsPassed()
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        PressKey(frm.TBoxNo, Keys.Enter)
        AddElectric(frm, 100000D)
        frm.DTSEV.Rows(0)(7) = 105000D : frm.DTSEV.Rows(0)(8) = 5D : frm.DTSEV.Rows(0)(9) = 5000D
        frm.GridInvS.Rows(0).Cells(12).Activate()
        Assert.IsEmpty(Messages(Sub() PressKey(frm.GridInvS, Keys.Enter)))
        Assert.AreEqual({105000D, 5000D, 100000D}, {frm.DTSEV.Rows(0)(7), frm.DTSEV.Rows(0)(9), frm.DTSEV.Rows(0)(10)})
    End Sub
End Class
