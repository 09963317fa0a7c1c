''' <summary>
''' The goods and electric documents move the stock and the electric balances when they
''' are saved, edited and deleted from their screens, and a saved document opens again.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StockMovesTests

    ''' <summary>The open period of this month, location L01, products P001 and P002, a TLD and an
    ''' SDe number.</summary>
    <SetUp>
    Public Sub StockData()
        MainWindow()
        Clean()
        Exec("DELETE FROM master_periode WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO master_periode (branch, year, month, date_from, date_to, status) VALUES ('01', @p0, @p1, @p2, @p3, 'O')",
             Now.Year, Now.Month, New Date(Now.Year, Now.Month, 1), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1))
        Exec("INSERT INTO master_location (branch, code, name) VALUES ('01', 'L01', 'Gudang L01')")
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('P001', 'Produk Satu'), ('P002', 'Produk Dua')")
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'S01', 'Pemasok Satu')")
        Exec("INSERT INTO master_sev_tld (branch, msisdn, name) VALUES ('01', '0811000111', 'TLD Satu')")
        Exec("INSERT INTO master_sev_sd (branch, msisdn, name, jenis, msisdn_tld) VALUES ('01', '0812000222', 'SDe Satu', '1', '0811000111')")
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        For Each strtable As String In {"trhsrnfa", "trhsafa", "trhsinfa", "trhsrnefa", "trhsinefa", "trdpofa", "trhpofa", "trhposfa", "trhsrnefb", "trhinvfa"}
            Exec("DELETE FROM " & strtable & " WHERE branch='01'")
        Next
        Exec("DELETE FROM trdserfa WHERE branch='01' AND form_code='WSA'")
        Exec("DELETE FROM master_stock_detail WHERE product IN ('P001', 'P002')")
        Exec("DELETE FROM master_location WHERE code='L01'")
        Exec("DELETE FROM master_product WHERE product IN ('P001', 'P002')")
        Exec("DELETE FROM master_supplier WHERE code='S01'")
        Exec("DELETE FROM master_sev_tld WHERE msisdn='0811000111'")
        Exec("DELETE FROM master_sev_sd WHERE msisdn='0812000222'")
        Exec("DELETE FROM master_customer WHERE code='T24C'")
        Exec("DELETE FROM master_sales WHERE code='T24S'")
        Exec("DELETE FROM master_wilayah WHERE code='T24W'")
    End Sub

    ''' <summary>The stock of a product at L01, colli PCS; Nothing when there is no row.</summary>
    Private Shared Function Stock(ByVal strproduct As String) As Object
        Return Exec("SELECT qty FROM master_stock_detail WHERE branch='01' AND location='L01' AND product=@p0 AND colli='PCS'", strproduct)
    End Function

    ''' <summary>Clicks the tool and expects the one message that tells it was done.</summary>
    Friend Shared Sub ClickDone(ByVal frm As Form, ByVal strtool As String, ByVal strdone As String)
        Dim texts As List(Of String) = ClickTool(frm, strtool)
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains(strdone, texts(0))
    End Sub

    ''' <summary>Saves the document filled in on the screen, opens it again by its number as a user
    ''' types it, makes the edit and saves, opens it again and deletes it; after each of the three
    ''' the balances read as expected.</summary>
    Private Shared Sub SaveEditDelete(ByVal frm As Form, ByVal strtable As String, ByVal edit As Action, ByVal balances As Func(Of Object), ParamArray expected() As Object)
        ClickDone(frm, "save", "telah disimpan")
        Assert.AreEqual(expected(0), balances(), "saved")
        Dim tbox As Control = frm.Controls.Find("TBoxNo", True).Single
        Dim strtrno As String = Exec("SELECT MAX(trno) FROM " & strtable & " WHERE branch='01'").ToString
        Dim openAgain As Action = Sub()
                                      tbox.Text = strtrno
                                      Assert.IsEmpty(Messages(Sub() PressKey(tbox, Keys.Enter)))
                                  End Sub
        openAgain()
        edit()
        ClickDone(frm, "save", "telah disimpan")
        Assert.AreEqual(expected(1), balances(), "edited")
        openAgain()
        ClickDone(frm, "delete", "telah dihapus")
        Assert.AreEqual(expected(2), balances(), "deleted")
    End Sub

    ''' <summary>srn with a new goods in WPB.1 (Terima Pinjaman, reference 1, from branch Pusat) into
    ''' the location picked as strke.</summary>
    Friend Shared Function NewGoodsIn(ByVal strke As String) As FrmMasuk
        Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "Terima Pinjaman"
        PressKey(frm.CboTipe, Keys.Space)
        frm.TboxRef.Text = "1"
        frm.CboDari.Text = "Cabang"
        frm.CboDari1.Text = "Pusat"
        frm.CboKe.Text = strke
        Return frm
    End Function

    ''' <summary>A goods line as a user picks it: the product, its colli, location and quantity.</summary>
    Friend Shared Sub AddLine(ByVal table As DataTable, ByVal strproduct As String, ByVal decqty As Decimal, ParamArray values() As Object)
        Dim row As DataRow = table.NewRow
        row("No") = table.Rows.Count + 1 : row("Produk") = Exec("SELECT `desc` FROM master_product WHERE product=@p0", strproduct)
        row("Colli") = "PCS" : row("Quantity") = decqty : row("produk1") = strproduct : row("new") = 1
        For i As Integer = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        table.Rows.Add(row)
    End Sub

    ''' <summary>Goods in WPB.1 (P001 3, P002 4 into L01) adds to the stock, making its rows; opened
    ''' again, P001 edited to 5 leaves 5; deleted, the stock is back to 0.</summary>
    <Test>
    Public Sub GoodsInMovesTheStock()
        Dim frm As FrmMasuk = NewGoodsIn("Gudang L01")
        AddLine(frm.DTMasuk, "P001", 3D, "Harga", 900D)
        AddLine(frm.DTMasuk, "P002", 4D, "Harga", 900D)
        SaveEditDelete(frm, "trhsrnfa", Sub() TypeIn(frm.GridMasuk, 0, 3, "5"), Function() {Stock("P001"), Stock("P002")}, {3D, 4D}, {5D, 4D}, {0D, 0D})
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdsrnfa WHERE branch='01'"))
    End Sub

    ''' <summary>Opening balance WSA.1 (P001 100 at L01) adds to the stock; edited to 120 it leaves
    ''' 120; deleted, 0.</summary>
    <Test>
    Public Sub OpeningBalanceMovesTheStock()
        Dim frm As FrmSA = OpenScreen(Of FrmSA)("srnsa")
        PressKey(frm.TBoxNo, Keys.Enter)
        AddLine(frm.DTsa, "P001", 100D, "Lokasi", "L01", "Harga", 700D)
        SaveEditDelete(frm, "trhsafa", Sub() TypeIn(frm.GrdSA, 0, 5, "120"), Function() Stock("P001"), 100D, 120D, 0D)
    End Sub

    ''' <summary>Both lines of a saved opening balance (P001 100, P002 50, not serialized), selected
    ''' together and deleted with the Delete key, leave trdsafa and the stock.</summary>
    <Test>
    Public Sub OpeningBalanceLinesDeletedTogetherLeaveTheStock()
        Exec("UPDATE master_product SET seri='0' WHERE product IN ('P001', 'P002')")
        Dim frm As FrmSA = OpenScreen(Of FrmSA)("srnsa")
        PressKey(frm.TBoxNo, Keys.Enter)
        AddLine(frm.DTsa, "P001", 100D, "Lokasi", "L01", "Harga", 700D)
        AddLine(frm.DTsa, "P002", 50D, "Lokasi", "L01", "Harga", 700D)
        ClickDone(frm, "save", "telah disimpan")
        frm.TBoxNo.Text = Exec("SELECT MAX(trno) FROM trhsafa WHERE branch='01'").ToString
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        Assert.IsEmpty(DeleteRows(frm.GrdSA, 0, 1))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdsafa WHERE branch='01'"))
        Assert.AreEqual({0D, 0D}, {Stock("P001"), Stock("P002")})
    End Sub

    ''' <summary>The serial A01 of a saved opening balance's line (P001 serialized) stays when the
    ''' number is typed on a new screen that is then closed, and goes when the line is deleted.</summary>
    <Test>
    Public Sub OpeningBalanceSerialsGoOnlyWithTheirLine()
        Exec("UPDATE master_product SET seri='1' WHERE product='P001'")
        Dim frm As FrmSA = OpenScreen(Of FrmSA)("srnsa")
        PressKey(frm.TBoxNo, Keys.Enter)
        AddLine(frm.DTsa, "P001", 1D, "Lokasi", "L01", "Harga", 700D)
        ClickDone(frm, "save", "telah disimpan")
        Dim strtrno As String = Exec("SELECT MAX(trno) FROM trhsafa WHERE branch='01'").ToString
        Exec("INSERT INTO trdserfa (branch, form_code, trno, product, colli, location, sn) VALUES ('01', 'WSA', @p0, 'P001', 'PCS', 'L01', 'A01')", strtrno)
        frm.TBoxNo.Text = strtrno
        Assert.IsEmpty(Messages(Sub() frm.Close()))
        Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM trdserfa WHERE branch='01' AND form_code='WSA'"), "closed")
        frm = OpenScreen(Of FrmSA)("srnsa")
        frm.TBoxNo.Text = strtrno
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        Assert.IsEmpty(DeleteRows(frm.GrdSA, 0))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdserfa WHERE branch='01' AND form_code='WSA'"), "line deleted")
    End Sub

    ''' <summary>Cetak of an opening balance hands the report its line with the product's name and
    ''' code.</summary>
    <Test>
    Public Sub OpeningBalancePrintFillsTheReport()
        Exec("INSERT INTO trhsafa (branch, trno, trdate, Remarks) VALUES ('01', 1, CURDATE(), 'Saldo awal')")
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty, price) VALUES ('01', 1, 'P001', 'PCS', 'L01', 100, 700)")
        Dim frm As FrmSA = OpenScreen(Of FrmSA)("srnsa")
        Dim before As Form() = MainWindow().MdiChildren
        Assert.IsEmpty(ClickTool(frm, "print"))
        Dim print As FrmSAPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmSAPrint).Single
        print.TBoxSANo1.Text = "1" : print.TBoxSANo2.Text = "1"
        Assert.IsEmpty(Messages(Sub() print.BtnPreview.PerformClick()))
        Dim row As DataRow = ReportData(print.CRptV).Tables("DtSA").Rows.Cast(Of DataRow).Single
        Assert.AreEqual({"Produk Satu", "L01", 100D, "P001"}, {row("product"), row("location"), row("qty"), row("product1")})
        ' Serials print per line as runs, whatever their shape: P001 A01-A02 and A04, P002 BX, B01 and BC1.
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty, price) VALUES ('01', 1, 'P002', 'PCS', 'L01', 3, 700)")
        Exec("INSERT INTO trdserfa (branch, form_code, trno, product, colli, location, sn) VALUES ('01', 'WSA', '1', 'P001', 'PCS', 'L01', 'A01'), ('01', 'WSA', '1', 'P001', 'PCS', 'L01', 'A02'), ('01', 'WSA', '1', 'P001', 'PCS', 'L01', 'A04'), ('01', 'WSA', '1', 'P002', 'PCS', 'L01', 'BX'), ('01', 'WSA', '1', 'P002', 'PCS', 'L01', 'B01'), ('01', 'WSA', '1', 'P002', 'PCS', 'L01', 'BC1')")
        Assert.IsEmpty(Messages(Sub() print.BtnPreview.PerformClick()))
        Assert.AreEqual({"P001 SN : A01-2, A04", "P002 SN : BX, B01, BC1"}, ReportData(print.CRptV).Tables("DtSA").Rows.Cast(Of DataRow).Select(Function(r) r("product1").ToString & " " & r(11).ToString).OrderBy(Function(t) t).ToArray)
    End Sub

    ''' <summary>Goods out WKB.1 of P001 from an opening balance of 10: its Jenis Referensi is MMM,
    ''' the quantity typed stays (the stock is there) and the stock goes to 8; edited to 3, 7;
    ''' deleted, 10.</summary>
    <Test>
    Public Sub GoodsOutMovesTheStock()
        Exec("INSERT INTO trhsafa (branch, trno, trdate) VALUES ('01', 1, CURDATE())")
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty) VALUES ('01', 1, 'P001', 'PCS', 'L01', 10)")
        Dim frm As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "Meminjamkan Barang"
        PressKey(frm.CboTipe, Keys.Space)
        Assert.AreEqual("MMM", frm.CboCons.Text)
        frm.TboxRef.Text = "1"
        frm.CboKe.Text = "Cabang"
        frm.CboKe1.Text = "Pusat"
        AddLine(frm.DTKeluar, "P001", 0D, "Lokasi", "L01", "modal", 500D)
        Assert.IsEmpty(Messages(Sub() TypeIn(frm.GridKeluar, 0, 4, "2")))
        SaveEditDelete(frm, "trhsinfa", Sub() TypeIn(frm.GridKeluar, 0, 4, "3"), Function() Stock("P001"), 8D, 7D, 10D)
    End Sub

    ''' <summary>Goods in type 001 against PO 1 (P001 10) counts 6 as delivered, so the PO offers 4
    ''' more and goods out type 001 (Retur Pembelian) finds the 6 to return.</summary>
    <Test>
    Public Sub GoodsInAgainstAnOrderCountsItsDelivery()
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, jenis_po) VALUES ('01', 1, CURDATE(), 'PO-1', 'S01', '1')")
        Exec("INSERT INTO trdpofa (branch, trno, product, qty, price) VALUES ('01', 1, 'P001', 10, 900)")
        Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "Pengadaan Barang"
        PressKey(frm.CboTipe, Keys.Space)
        frm.TboxRef.Text = "1"
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TboxRef, Keys.Enter)))
        frm.TBoxSJ.Text = "SJ-1"
        frm.CboKe.Text = "Gudang L01"
        Assert.IsEmpty(Messages(Sub() TypeIn(frm.GridMasuk, 0, 3, "6")))
        ClickDone(frm, "save", "telah disimpan")
        Assert.AreEqual(6D, Exec("SELECT qty_del FROM trdpofa WHERE branch='01' AND trno=1"))

        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "Pengadaan Barang"
        PressKey(frm.CboTipe, Keys.Space)
        frm.TboxRef.Text = "1"
        PressKey(frm.TboxRef, Keys.Enter)
        Assert.AreEqual(4D, frm.DTMasuk.Rows.Cast(Of DataRow).Single()(14))

        Dim out As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
        PressKey(out.TBoxNo, Keys.Enter)
        out.CboTipe.Text = "Retur Pembelian"
        PressKey(out.CboTipe, Keys.Space)
        out.TboxRef.Text = "1"
        Assert.IsEmpty(Messages(Sub() PressKey(out.TboxRef, Keys.Enter)))
        Assert.AreEqual({"P001", 6D}, out.DTKeluar.Rows.Cast(Of DataRow).Select(Function(r) {r(5), r(11)}).Single)
    End Sub

    ''' <summary>Electric in WPS.1 of 1,000,000 against electric order POS 1 onto TLD 0811000111:
    ''' the saldo and the order's delivered amount move; edited to 1,200,000 they follow; deleted,
    ''' both are back to 0.</summary>
    <Test>
    Public Sub ElectricInMovesTheSaldo()
        Exec("INSERT INTO trhposfa (branch, trno, trdate, cd_sup, qty, price) VALUES ('01', 1, CURDATE(), 'S01', 2000000, 1)")
        Dim frm As FrmMasukSEV = OpenScreen(Of FrmMasukSEV)("srnsev")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CBoTipe.Text = "Supplier"
        frm.TboxRef.Text = "1"
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TboxRef, Keys.Enter)))
        frm.RBtnKe1.Checked = True
        frm.CBOMSIDNKe.Text = "0811000111"
        frm.CEdtJlh.Value = 1000000
        PressKey(frm.CEdtJlh, Keys.D0)
        SaveEditDelete(frm, "trhsrnefa", Sub()
                                             frm.CEdtJlh.Value = 1200000
                                             PressKey(frm.CEdtJlh, Keys.D0)
                                         End Sub,
                       Function() {Exec("SELECT saldo FROM master_sev_tld WHERE msisdn='0811000111'"), Exec("SELECT qty_del FROM trhposfa WHERE trno=1")},
                       {1000000D, 1000000D}, {1200000D, 1200000D}, {0D, 0D})
    End Sub

    ''' <summary>Electric transfer WKS.1 of 250,000 from TLD 0811000111 (saldo 1,000,000) to SDe
    ''' 0812000222: the amount typed stays, and it moves from one saldo to the other; edited to
    ''' 300,000 it follows; deleted, the saldos are back.</summary>
    <Test>
    Public Sub ElectricTransferMovesBothSaldos()
        Exec("UPDATE master_sev_tld SET saldo=1000000 WHERE msisdn='0811000111'")
        Dim frm As FrmKeluarSEV = OpenScreen(Of FrmKeluarSEV)("sinsev")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.RBtn1.Checked = True
        frm.Cboke.Text = "Pusat"
        frm.CBOMSIDNDari.Text = "0811000111"
        frm.CBOMSIDNKe.Text = "0812000222"
        frm.CEdtJlh.Value = 250000
        PressKey(frm.CEdtJlh, Keys.D0)
        Assert.AreEqual(250000D, frm.CEdtJlh.Value)
        SaveEditDelete(frm, "trhsinefa", Sub()
                                             frm.CEdtJlh.Value = 300000
                                             PressKey(frm.CEdtJlh, Keys.D0)
                                         End Sub,
                       Function() {Exec("SELECT saldo FROM master_sev_tld WHERE msisdn='0811000111'"), Exec("SELECT saldo FROM master_sev_sd WHERE msisdn='0812000222'")},
                       {750000D, 250000D}, {700000D, 300000D}, {1000000D, 0D})
    End Sub

    ''' <summary>Commission WOS.1 of 100,000 from Pemasok Satu to TLD 0811000111, not yet saved.</summary>
    Private Function NewCommission() As FrmKomisiSEV
        Dim frm As FrmKomisiSEV = OpenScreen(Of FrmKomisiSEV)("komisisev")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboDari.Text = "Pemasok Satu"
        frm.RBtn1.Checked = True
        frm.CBOMSIDNKe.Text = "0811000111"
        frm.CEdtJlh.Value = 100000
        Return frm
    End Function

    ''' <summary>Commission WOS.1 of 100,000 from S01 to TLD 0811000111 raises its saldo; edited to
    ''' 150,000 it follows; deleted, the saldo is back to 0.</summary>
    <Test>
    Public Sub CommissionMovesTheSaldo()
        Dim frm As FrmKomisiSEV = NewCommission()
        PressKey(frm.CEdtJlh, Keys.D0)
        SaveEditDelete(frm, "trhsrnefb", Sub()
                                             frm.CEdtJlh.Value = 150000
                                             PressKey(frm.CEdtJlh, Keys.D0)
                                         End Sub,
                       Function() Exec("SELECT saldo FROM master_sev_tld WHERE msisdn='0811000111'"), 100000D, 150000D, 0D)
    End Sub

    ''' <summary>Commission WOS.1 of 100,000 to TLD 0811000111, edited in its cost alone, saves the
    ''' new cost.</summary>
    <Test>
    Public Sub CommissionEditedInItsCostAloneSavesIt()
        Dim frm As FrmKomisiSEV = NewCommission()
        SaveEditDelete(frm, "trhsrnefb", Sub()
                                             frm.CEdtModal.Value = 0.95D
                                             PressKey(frm.CEdtModal, Keys.D5)
                                         End Sub,
                       Function() Exec("SELECT modal FROM trhsrnefb WHERE branch='01'"), 0D, 0.95D, Nothing)
    End Sub

    ''' <summary>Goods issue WKB.1 (type 002) took 3 of P001's 10 at L01; an invoice of type 007 on
    ''' it, its line picked from the issue, leaves the stock at 7 when saved and when deleted.</summary>
    <Test>
    Public Sub InvoiceOnAGoodsIssueLeavesTheStock()
        Exec("INSERT INTO master_customer (branch, code, name, status, category) VALUES ('01', 'T24C', 'T24 Pelanggan', 1, 1)")
        Exec("INSERT INTO master_sales (branch, code, name, status, level) VALUES ('01', 'T24S', 'T24 Sales', 1, 'T3')")
        Exec("INSERT INTO master_wilayah (branch, code, name) VALUES ('01', 'T24W', 'T24 Wilayah')")
        Exec("INSERT INTO trhsafa (branch, trno, trdate) VALUES ('01', 1, CURDATE())")
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty) VALUES ('01', 1, 'P001', 'PCS', 'L01', 10)")
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, type) VALUES ('01', 1, CURDATE(), '002')")
        Exec("INSERT INTO trdsinfa (branch, trno, product, colli, location, qty) VALUES ('01', 1, 'P001', 'PCS', 'L01', 3)")
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "Meminjamkan"
        PressKey(frm.CboTipe, Keys.Space)
        Assert.AreEqual("WKB", frm.CboCons.Text)
        frm.TboxRef.Text = "1"
        frm.CboPelanggan.Text = "T24 Pelanggan"
        frm.CboSales.Text = "T24 Sales"
        frm.CBoWilayah.Text = "T24 Wilayah"
        frm.TBoxNoFaktur.Text = "T24-0001"
        frm.TBoxNoFaktur1.Text = "TG"
        Dim row As DataRow = frm.DTINV.NewRow
        row("Produk") = "Produk Satu" : row("produk1") = "P001" : row("Colli") = "PCS" : row("Lokasi") = "L01"
        row("Harga") = 1000D : row("Quantity") = 3D : row("Total") = 3000D : row("Netto") = 3000D : row("harga_asli") = 1000D : row("new") = 1S
        ' the issue's open quantity and its line, as picking the line from the issue fills them
        row(18) = 3D : row(25) = Exec("SELECT line FROM trdsinfa WHERE branch='01' AND trno=1")
        frm.DTINV.Rows.Add(row)
        frm.CEdtTotal.Value = 3000D
        frm.CEdtCredit.Value = 3000D
        frm.CEdtCash.Value = 0D
        ClickDone(frm, "save", "telah disimpan")
        Dim trno As Object = Exec("SELECT trno FROM trhinvfa WHERE branch='01' AND cd_cust='T24C'")
        Assert.AreEqual(3D, Exec("SELECT qty FROM trdinvfa WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(7D, Stock("P001"), "saved")
        frm.TBoxNo.Text = trno.ToString
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        ClickDone(frm, "delete", "telah dihapus")
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdinvfa WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(7D, Stock("P001"), "deleted")
    End Sub

    ''' <summary>Rekon Stok on the goods-in screen runs through a period that holds an opening balance
    ''' and says only that it is done.</summary>
    <Test>
    Public Sub StockReconciliationReadsTheOpeningBalances()
        Exec("INSERT INTO trhsafa (branch, trno, trdate, Remarks) VALUES ('01', 1, CURDATE(), 'Saldo awal')")
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty, price) VALUES ('01', 1, 'P001', 'PCS', 'L01', 100, 700)")
        Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
        Assert.AreEqual({": Rekon Stok selesai"}, Messages(Sub() frm.BtnRekon.PerformClick()))
    End Sub

    ''' <summary>Goods in WPB.1 of P001 2.5 at 900.5 saved where a comma is the decimal separator
    ''' (Indonesian) stores its line as typed and moves the stock.</summary>
    <Test>
    Public Sub GoodsInSavesOnACommaDecimalCulture()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            Dim frm As FrmMasuk = NewGoodsIn("Gudang L01")
            AddLine(frm.DTMasuk, "P001", 2.5D, "Harga", 900.5D)
            ClickDone(frm, "save", "telah disimpan")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.AreEqual("2.50 900.50", Exec("SELECT CONCAT(qty, ' ', price) FROM trdsrnfa WHERE branch='01' AND product='P001'"))
        Assert.AreEqual(2.5D, Stock("P001"))
    End Sub

    ''' <summary>Rekon Stok where a comma is the decimal separator writes the stock of P001 (2.5 in)
    ''' and the TLD's saldo, and says only that it is done.</summary>
    <Test>
    Public Sub StockReconciliationWritesOnACommaDecimalCulture()
        Dim frm As FrmMasuk = NewGoodsIn("Gudang L01")
        AddLine(frm.DTMasuk, "P001", 2.5D, "Harga", 900D)
        ClickDone(frm, "save", "telah disimpan")
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            Assert.AreEqual({": Rekon Stok selesai"}, Messages(Sub() frm.BtnRekon.PerformClick()))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.AreEqual(2.5D, Stock("P001"))
    End Sub

    ''' <summary>A saved goods-in line of P001, serialized, with its serials 93001 and 93002 chosen,
    ''' deleted with the Delete key takes its serials with it.</summary>
    <Test>
    Public Sub GoodsInLineDeletedTakesItsSerials()
        Exec("UPDATE master_product SET seri='1' WHERE product='P001'")
        ' a branch that asks no head-office code (notrxpass 1), as pof's save sets it
        Dim boopass As Boolean = BooPOSPass
        BooPOSPass = False
        Try
            Dim frm As FrmMasuk = NewGoodsIn("Gudang L01")
            AddLine(frm.DTMasuk, "P001", 2D, "Harga", 900D, "seri", "1")
            ClickDone(frm, "save", "telah disimpan")
            frm.TBoxNo.Text = Exec("SELECT MAX(trno) FROM trhsrnfa WHERE branch='01'").ToString
            Exec("INSERT INTO trdserfa (branch, form_code, trno, location, product, colli, sn) VALUES ('01', 'WPB', @p0, 'L01', 'P001', 'PCS', '93001'), ('01', 'WPB', @p0, 'L01', 'P001', 'PCS', '93002')", frm.TBoxNo.Text)
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            Assert.IsEmpty(DeleteRows(frm.GridMasuk, 0))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdserfa WHERE sn IN ('93001', '93002')"))
        Finally
            BooPOSPass = boopass
            Exec("DELETE FROM trdserfa WHERE sn IN ('93001', '93002')")
        End Try
    End Sub
End Class
