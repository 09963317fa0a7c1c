Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' An invoice's lines and their amounts, what a receipt or payment leaves owing, the
''' invoice screen's buttons and the screens they open, and editing a daily request; driven
''' through the screens as the main window opens them.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class InvoiceOwedTests

    <SetUp>
    Public Sub Seed()
        MainWindow()
        Clean()
        Exec("INSERT INTO master_customer (branch, code, name, status, category) VALUES ('01', 'T14C', 'T14 Pelanggan', 1, 1)")
        Exec("INSERT INTO master_sales (branch, code, name, status, level, hp) VALUES ('01', 'T14S', 'T14 Sales', 1, 'T3', '0814001')")
        Exec("INSERT INTO master_wilayah (branch, code, name) VALUES ('01', 'T14W', 'T14 Wilayah')")
        Exec("INSERT INTO master_location (branch, code, name) VALUES ('01', 'T14L', 'T14 Gudang')")
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T14U', 'T14 Supplier')")
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T14A', 'T14 Produk A'), ('T14B', 'T14 Produk B')")
        Exec("INSERT INTO master_stock_detail (branch, location, product, colli, qty) VALUES ('01', 'T14L', 'T14A', '', 10), ('01', 'T14L', 'T14B', '', 10)")
        Exec("INSERT INTO master_product_price (branch, product, jumlah1, jumlah2, hrg_jual) VALUES ('01', 'T14B', 1, 99, 500)")
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        For Each strsql As String In {"DELETE FROM trhinvfa WHERE cd_cust='T14C'", "DELETE FROM trdinvfc WHERE to_MSISDN='0814RS'",
                                      "DELETE FROM trharfa WHERE cd_sales='T14S'", "DELETE FROM trharsafa WHERE cd_sales='T14S'",
                                      "DELETE FROM trhapfa WHERE cd_sup='T14U'", "DELETE FROM trhpofa WHERE cd_sup='T14U'",
                                      "DELETE FROM trdppjfa WHERE product LIKE 'T14%'", "DELETE FROM trhppjfa WHERE sales='T14S'",
                                      "DELETE FROM trdppjfb WHERE product LIKE 'T14%'", "DELETE FROM api_bulk WHERE nohp='0814001'",
                                      "DELETE FROM master_customer WHERE code LIKE 'T14%'",
                                      "DELETE FROM master_customer_sev WHERE cd_cust LIKE 'T14%'", "DELETE FROM master_sev_sd WHERE msisdn='0814SD'",
                                      "DELETE FROM master_stock_detail1 WHERE msisdn='0814SD'", "DELETE FROM master_sales WHERE code='T14S'",
                                      "DELETE FROM master_wilayah WHERE code='T14W'", "DELETE FROM master_location WHERE code='T14L'",
                                      "DELETE FROM master_supplier WHERE code='T14U'", "DELETE FROM master_product WHERE product LIKE 'T14%'",
                                      "DELETE FROM master_stock_detail WHERE product LIKE 'T14%'", "DELETE FROM master_product_price WHERE product LIKE 'T14%'",
                                      "DELETE FROM master_product_category WHERE code=9914", "DELETE FROM trdinvfb WHERE to_MSISDN='0814RS'",
                                      "DELETE FROM trhposfa WHERE cd_sup='T14U'", "DELETE FROM trhfakfa WHERE pbkp_addr='T14C'"}
            Exec(strsql)
        Next
    End Sub

    Private Shared Function KeyUp(ByVal ctl As Control, ByVal key As Keys) As List(Of String)
        Return Messages(Sub() PressKey(ctl, key))
    End Function

    Private Shared Function Header(ByVal strtable As String, ByVal strcol As String, ByVal trno As Object) As Object
        Return Exec("SELECT `" & strcol & "` FROM `" & strtable & "` WHERE branch='01' AND trno=@p0", trno)
    End Function

    ''' <summary>A goods line of the invoice grid as a user enters it.</summary>
    Private Shared Sub AddLine(ByVal frm As FrmInv, ByVal strname As String, ByVal strcode As String, ByVal decqty As Decimal, ByVal decprice As Decimal, ByVal decdisc As Decimal)
        Dim row As DataRow = frm.DTINV.NewRow
        row("Produk") = strname : row("produk1") = strcode : row("Colli") = "" : row("Lokasi") = "T14L"
        row("Harga") = decprice : row("Quantity") = decqty : row("Total") = decqty * decprice : row("DiscT") = decdisc
        row("Netto") = decqty * decprice - decdisc : row("harga_asli") = decprice : row("new") = 1S
        frm.DTINV.Rows.Add(row)
    End Sub

    <Test>
    Public Sub InvoiceWithTwoProductsSavesOpensEditsAndDeletes()
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        frm.CboTipe.Text = "End User"
        frm.CboCons.Text = "INV"
        frm.CboPelanggan.Text = "T14 Pelanggan"
        frm.CboSales.Text = "T14 Sales"
        frm.CBoWilayah.Text = "T14 Wilayah"
        frm.TBoxNoFaktur.Text = "T14-0001"
        frm.TBoxNoFaktur1.Text = "TG"
        AddLine(frm, "T14 Produk A", "T14A", 3, 1000, 100)
        AddLine(frm, "T14 Produk B", "T14B", 2, 500, 0)
        frm.CEdtTotal.Value = 3900D
        frm.CEdtCredit.Value = 3900D
        frm.CEdtCash.Value = 0D
        Dim texts As List(Of String) = ClickTool(frm, "save")
        StringAssert.Contains("telah disimpan", String.Join(vbLf, texts))
        Dim trno As Object = Exec("SELECT trno FROM trhinvfa WHERE branch='01' AND cd_cust='T14C'")
        Assert.AreEqual(2900D, Exec("SELECT tagihan FROM trdinvfa WHERE branch='01' AND trno=@p0 AND product='T14A'", trno))
        Assert.AreEqual(1000D, Exec("SELECT tagihan FROM trdinvfa WHERE branch='01' AND trno=@p0 AND product='T14B'", trno))

        frm.TBoxNo.Text = trno.ToString
        texts = KeyUp(frm.TBoxNo, Keys.Enter)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(2, frm.DTINV.Rows.Count)
        Dim introw As Integer = frm.GridInv.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(10).Text = "T14B").Index
        texts = Messages(Sub() TypeIn(frm.GridInv, introw, 5, "4"))
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        texts = ClickTool(frm, "save")
        StringAssert.Contains("telah disimpan", String.Join(vbLf, texts))
        Assert.AreEqual(4D, Exec("SELECT qty FROM trdinvfa WHERE branch='01' AND trno=@p0 AND product='T14B'", trno))
        Assert.AreEqual(2000D, Exec("SELECT tagihan FROM trdinvfa WHERE branch='01' AND trno=@p0 AND product='T14B'", trno))
        Assert.AreEqual(6D, Exec("SELECT qty FROM master_stock_detail WHERE branch='01' AND product='T14B'"))
        Assert.AreEqual(4900D, Header("trhinvfa", "tagihan", trno))

        frm.TBoxNo.Text = trno.ToString
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        texts = ClickTool(frm, "delete")
        StringAssert.Contains("telah dihapus", String.Join(vbLf, texts))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdinvfa WHERE branch='01' AND trno=@p0", trno))
        Assert.AreEqual(10D, Exec("SELECT qty FROM master_stock_detail WHERE branch='01' AND product='T14B'"))
    End Sub

    <Test>
    Public Sub SalesDetailReportShowsTheNetAmountOfGoodsAndElectricLines()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type, type_cust, cd_cust, cd_sales, tagihan) VALUES ('01', 940146, @p0, '001', '3', 'T14C', 'T14S', 7800)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price, disca) VALUES ('01', 940146, 'T14A', 'T14L', 3, 1000, 100)")
        Exec("INSERT INTO trdinvfb (branch, trno, topup_type, from_MSISDN, to_MSISDN, Qty, bayar) VALUES ('01', 940146, '1', '0814SD', '0814RS', 5000, 4900)")
        Dim frm As FrmPjCabangPrint = OpenScreen(Of FrmPjCabangPrint)("LapPjlPenjualanCabang")
        frm.DTpTglA.Value = Now.Date
        frm.DTpTglB.Value = Now.Date
        frm.CboTampilan.Text = "DETAIL"
        frm.ChkFisik.Checked = True
        frm.ChkSev.Checked = True
        frm.ChkLPlg.SetItemChecked(frm.ChkLPlg.Items.IndexOf("All"), True)
        Dim texts As List(Of String) = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DTPenjualan").Select("no_inv1='940146'", "Produk")
        Assert.AreEqual({"0814RS", "T14A"}, rows.Select(Function(r) r(7)).ToArray)
        Assert.AreEqual({4900D, 2900D}, rows.Select(Function(r) CDec(r(12))).ToArray)
    End Sub

    ''' <summary>A new receipt with T14 Sales picked, who owes invoice 940141 (4,000) and opening AR
    ''' 940142 (750,000).</summary>
    Private Function NewReceipt() As FrmPenerimaan
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, type_sales, cd_sales, no_faktur, tagihan, pay_credit) VALUES ('01', 940141, @p0, '3', 'T14C', '4', 'T14S', 'T14F', 4000, 4000)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price) VALUES ('01', 940141, 'T14A', 'T14L', 4, 1000)")
        Exec("INSERT INTO trharsafa (branch, trno, trdate, cd_sales, tagihan) VALUES ('01', 940142, @p0, 'T14S', 750000)", Now.Date)
        Dim frm As FrmPenerimaan = OpenScreen(Of FrmPenerimaan)("terima")
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        Assert.IsEmpty(Messages(Sub() frm.CboSales.Text = "T14 Sales"))
        Return frm
    End Function

    <Test>
    Public Sub ReceiptLowersWhatItsInvoiceAndOpeningArOweAndItsDeletePutsItBack()
        Dim frm As FrmPenerimaan = NewReceipt()
        Assert.AreEqual(2, frm.DTAR.Rows.Count)
        Dim texts As List(Of String) = ClickTool(frm, "save")
        StringAssert.Contains("telah disimpan", String.Join(vbLf, texts))
        Assert.AreEqual(4000D, Header("trhinvfa", "penerimaan", 940141))
        Assert.AreEqual(750000D, Header("trharsafa", "penerimaan", 940142))
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        Assert.IsEmpty(Messages(Sub() frm.CboSales.Text = "T14 Sales"))
        Assert.AreEqual(0, frm.DTAR.Rows.Count)

        frm.TBoxNo.Text = Exec("SELECT trno FROM trharfa WHERE branch='01' AND cd_sales='T14S'").ToString
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        texts = ClickTool(frm, "delete")
        StringAssert.Contains("telah dihapus", String.Join(vbLf, texts))
        Assert.AreEqual(0D, Header("trhinvfa", "penerimaan", 940141))
        Assert.AreEqual(0D, Header("trharsafa", "penerimaan", 940142))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdarfa WHERE branch='01' AND inv_no IN (940141, 940142)"))
    End Sub

    <Test>
    Public Sub ReceiptLinesSelectedTogetherAndDeletedLeaveTheDatabase()
        Dim frm As FrmPenerimaan = NewReceipt()
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Dim trno As Object = Exec("SELECT trno FROM trharfa WHERE branch='01' AND cd_sales='T14S'")
        Try
            frm.TBoxNo.Text = trno.ToString
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            Assert.AreEqual(2, frm.DTAR.Rows.Count)
            Dim texts As List(Of String) = DeleteRows(frm.GrdAR, 0, 1)
            Assert.IsEmpty(texts, String.Join(vbLf, texts))
            Assert.AreEqual(0, frm.DTAR.Rows.Count)
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdarfa WHERE branch='01' AND trno=@p0", trno))
            Assert.AreEqual(0D, Header("trharfa", "penerimaan", trno))
        Finally
            Exec("DELETE FROM trdarfa WHERE branch='01' AND trno=@p0", trno)
        End Try
    End Sub

    ''' <summary>Enters a payment of the amount on the PO of that form code (its constant is the PO type
    ''' the user picks) and number, and saves it.</summary>
    Private Shared Sub Pay(ByVal frm As FrmPembayaran, ByVal strcode As String, ByVal strpo As String, ByVal decamt As Decimal)
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        frm.CboCons.Text = CStr(Exec("SELECT constanta FROM master_transaction WHERE code=@p0", strcode))
        frm.TboxPO.Text = strpo
        Assert.IsEmpty(KeyUp(frm.TboxPO, Keys.Enter))
        frm.CEdtBayar.Value = decamt
        Assert.IsEmpty(KeyUp(frm.CEdtBayar, Keys.D0))
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
    End Sub

    <Test>
    Public Sub PaymentsLowerWhatTheirPoOwesAndEditAndDeletePutItBack()
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, tagihan, dt_due_pay) VALUES ('01', 940143, @p0, 'T14PO', 'T14U', 800000, @p0)", Now.Date)
        Dim frm As FrmPembayaran = OpenScreen(Of FrmPembayaran)("bayar")
        Pay(frm, "POF", "940143", 300000D)
        Pay(frm, "POF", "940143", 200000D)
        Assert.AreEqual(500000D, Header("trhpofa", "pembayaran", 940143))
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        frm.TboxPO.Text = "940143"
        Assert.IsEmpty(KeyUp(frm.TboxPO, Keys.Enter))
        Assert.AreEqual(300000D, frm.CEdtTagih.Value)

        Dim trno As Object = Exec("SELECT trno FROM trhapfa WHERE branch='01' AND cd_sup='T14U' AND pembayaran=200000")
        frm.TBoxNo.Text = trno.ToString
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        frm.CEdtBayar.Value = 250000D
        Assert.IsEmpty(KeyUp(frm.CEdtBayar, Keys.D0))
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Assert.AreEqual(550000D, Header("trhpofa", "pembayaran", 940143))

        frm.TBoxNo.Text = trno.ToString
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        StringAssert.Contains("telah dihapus", String.Join(vbLf, ClickTool(frm, "delete")))
        Assert.AreEqual(300000D, Header("trhpofa", "pembayaran", 940143))

        Exec("INSERT INTO trhposfa (branch, trno, trdate, po_no, cd_sup, tagihan, dt_due_pay) VALUES ('01', 940147, @p0, 'T14POS', 'T14U', 90000, @p0)", Now.Date)
        Pay(frm, "POS", "940147", 90000D)
        Assert.AreEqual(90000D, Header("trhposfa", "pembayaran", 940147))
        Assert.AreEqual(300000D, Header("trhpofa", "pembayaran", 940143))
    End Sub

    ''' <summary>Clicks a button of the invoice screen and returns the screen it opened.</summary>
    Private Shared Function OpenFromInvoice(Of T As Form)(ByVal btn As Func(Of FrmInv, Button)) As T
        Dim frm As FrmInv = OpenScreen(Of FrmInv)("inv")
        Dim before As Form() = MainWindow().MdiChildren
        Dim texts As List(Of String) = Messages(Sub()
                                                    btn(frm).PerformClick()
                                                    Application.DoEvents()
                                                End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Return MainWindow().MdiChildren.Except(before).OfType(Of T).Single
    End Function

    ''' <summary>Print Faktur Pajak with the month's tax invoices generated from an invoice to T14C,
    ''' numbered on from 40: the layout chosen is previewed, and its row of T14C returned.</summary>
    Private Shared Function PreviewTaxInvoices(ByVal rbtn As Func(Of FrmInvAllPrint, RadioButton)) As DataRow
        Exec("UPDATE master_product SET category='2' WHERE product='T14A'")
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type, type_cust, cd_cust, tagihan) VALUES ('01', 940145, @p0, '001', '3', 'T14C', 4000)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price) VALUES ('01', 940145, 'T14A', 'T14L', 4, 1000)")
        Dim frm As FrmInvAllPrint = OpenFromInvoice(Of FrmInvAllPrint)(Function(f) f.BtnFaktur)
        rbtn(frm).Checked = True
        Dim texts As List(Of String) = AnsweringYes(Sub() frm.BtnGenerate.PerformClick(), "40", "T14 Ttd", "30-04-2010")
        Assert.AreEqual({": Proses Generate Sudah selesai"}, texts.ToArray)
        Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
        Return ReportData(frm.CRptV).Tables("DtFakturPajak").Rows.Cast(Of DataRow).Single(Function(r) r(5).ToString = "T14C")
    End Function

    <Test>
    Public Sub TaxInvoicesOfTheMonthAreGeneratedAndListed()
        Dim row As DataRow = PreviewTaxInvoices(Function(f) f.RBtn2)
        Assert.AreEqual({"00000041", "30-04-2010", "T14 Ttd"}, {row(0), row(11), row(12)})
        Assert.AreEqual({4000D, 4000D}, {row(7), row(10)})
    End Sub

    <Test>
    Public Sub TaxInvoiceIsPreviewedWithItsWholeSerial()
        Dim row As DataRow = PreviewTaxInvoices(Function(f) f.RBtn1)
        Assert.AreEqual({"010.000." & Now.ToString("yy") & "-00000041", "Jakarta, 30-04-2010", "T14 Ttd"}, {row(0), row(11), row(12)})
    End Sub

    <Test>
    Public Sub TaxInvoiceIsPreviewedByTheRunningNumberTyped()
        PreviewTaxInvoices(Function(f) f.RBtn1)
        Dim frm As FrmInvAllPrint = MainWindow().MdiChildren.OfType(Of FrmInvAllPrint).Single
        frm.TBoxINVNo1.Text = "41"
        PressKey(frm.TBoxINVNo1, Keys.Enter)
        Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
        Assert.AreEqual({"T14C"}, ReportData(frm.CRptV).Tables("DtFakturPajak").Rows.Cast(Of DataRow).Select(Function(r) r(5).ToString).ToArray)
    End Sub

    <Test>
    Public Sub TaxInvoicesWithCentsAreGeneratedWhereTheDecimalSeparatorIsAComma()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price) VALUES ('01', 940145, 'T14A', 'T14L', 1, 0.5)")
            Dim row As DataRow = PreviewTaxInvoices(Function(f) f.RBtn2)
            Assert.AreEqual({4000.5D, 4000.5D}, {row(7), row(10)})
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Reseller 0814RS of customer T14C, whose SD 0814SD holds 10 of denomination 5, and
    ''' 0814XX of an inactive customer through the same SD.</summary>
    Private Shared Sub SeedResellers()
        Exec("INSERT INTO master_customer (branch, code, name, status, category) VALUES ('01', 'T14X', 'T14 Tutup', 0, 1)")
        Exec("INSERT INTO master_sev_sd (branch, msisdn, jenis, name) VALUES ('01', '0814SD', '1', 'T14 SD')")
        Exec("INSERT INTO master_customer_sev (branch, cd_cust, msisdn2, jenis, msisdn1) VALUES ('01', 'T14C', '0814RS', '2', '0814SD'), ('01', 'T14X', '0814XX', '2', '0814SD')")
        Exec("INSERT INTO master_stock_detail1 (branch, msisdn, product, qty) VALUES ('01', '0814SD', '5', 10)")
    End Sub

    <Test>
    Public Sub ExcelBcInvoiceIsMadeFromTheSheetsRowThroughTheResellersSd()
        SeedResellers()
        Dim frm As FrmInvExcel1 = OpenFromInvoice(Of FrmInvExcel1)(Function(f) f.BtnExcel1)
        ' The rows the sheet gives (the Excel read itself has no host here).
        Dim row As DataRow = frm.DTIndosat.NewRow
        row(0) = 1 : row(1) = "0814RS" : row(2) = "T14S" : row(5) = 2 : row(17) = 4900 : row(26) = 4800
        frm.DTIndosat.Rows.Add(row)
        Dim texts As List(Of String) = Messages(Sub() frm.BtnInv.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual({"SUKSES", "0814SD"}, {row(33), row(12)})
        Assert.AreEqual(9800D, Exec("SELECT tagihan FROM trdinvfc WHERE branch='01' AND trno=@p0 AND from_MSISDN='0814SD' AND product='5' AND harga_modal=4800", row(14)))
    End Sub

    <Test>
    Public Sub BulkTopupQueuesEachLineForTheCanvasser()
        Dim frm As FrmInvBulk = OpenFromInvoice(Of FrmInvBulk)(Function(f) f.BtnBulk)
        frm.TBoxHpBulk.Text = "0814001"
        frm.TBoxPesanBulk.Text = "T14 satu" & vbCrLf & vbCrLf & "T14 dua"
        Dim texts As List(Of String) = AnsweringYes(Sub() frm.BtnBulk.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual("T14 satu|T14 dua", Exec("SELECT GROUP_CONCAT(msg ORDER BY id SEPARATOR '|') FROM api_bulk WHERE branch='01' AND nohp='0814001'"))
    End Sub

    ''' <summary>A row of the Excel screen's grid, as the user types it: 2 of denomination 5 to the reseller.</summary>
    Private Shared Function ExcelRow(ByVal frm As FrmInvExcel, ByVal strrs As String) As DataRow
        Dim row As DataRow = frm.DTIndosat.NewRow
        row(0) = frm.DTIndosat.Rows.Count + 1 : row(1) = strrs : row(3) = 2 : row(11) = "T14S"
        frm.DTIndosat.Rows.Add(row)
        Return row
    End Function

    <Test>
    Public Sub ExcelInvoiceIsMadeThroughTheResellersSdAndRefusedWithoutOne()
        SeedResellers()
        Dim frm As FrmInvExcel = OpenFromInvoice(Of FrmInvExcel)(Function(f) f.BtnExcel)
        frm.TBoxC5.Text = "4900"
        Dim good As DataRow = ExcelRow(frm, "0814RS")
        Dim closed As DataRow = ExcelRow(frm, "0814XX")
        Dim unknown As DataRow = ExcelRow(frm, "0814ZZ")
        Dim texts As List(Of String) = Messages(Sub() frm.BtnInv.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual({"SUKSES", "0814SD"}, {good(10), good(12)})
        Assert.AreEqual("RS tidak aktif", closed(10))
        Assert.AreEqual("SD tidak ketemu", unknown(10))
        Assert.AreEqual(9800D, Exec("SELECT tagihan FROM trdinvfc WHERE branch='01' AND trno=@p0 AND from_MSISDN='0814SD' AND to_MSISDN='0814RS' AND product='5'", good(8)))
    End Sub

    <Test>
    Public Sub ExcelInvoiceIsMadeWithAPriceBoxLeftBlank()
        SeedResellers()
        Dim frm As FrmInvExcel = OpenFromInvoice(Of FrmInvExcel)(Function(f) f.BtnExcel)
        ' A blank box, like 0, leaves its denomination to the price plan.
        frm.TBoxC2.Text = "" : frm.TBoxC5.Text = "4900"
        Dim good As DataRow = ExcelRow(frm, "0814RS")
        Dim texts As List(Of String) = Messages(Sub() frm.BtnInv.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(9800D, Exec("SELECT tagihan FROM trdinvfc WHERE branch='01' AND trno=@p0 AND to_MSISDN='0814RS' AND product='5'", good(8)))
    End Sub

    <Test>
    Public Sub DailyRequestEditsItsRemarksAndOpeningLine()
        Exec("INSERT INTO master_product_category (code, name) VALUES (9914, 'T14 Kategori')")
        Exec("UPDATE master_product SET category=9914 WHERE product='T14A'")
        Exec("INSERT INTO trdppjfb (branch, product, name) VALUES ('01', 'T14A', 'T14')")
        Exec("INSERT INTO trhppjfa (branch, trno, trdate, type_sales, sales, Remarks) VALUES ('01', 940144, @p0, '4', 'T14S', 'T14 awal')", Now.Date)
        Exec("INSERT INTO trdppjfa (branch, trno, location, product, colli, saldo_awal) VALUES ('01', 940144, 'T14L', 'T14A', '', 2)")
        Dim frm As FrmJualHarian = OpenScreen(Of FrmJualHarian)("sinjual")
        frm.TBoxNo.Text = "940144"
        Dim texts As List(Of String) = KeyUp(frm.TBoxNo, Keys.Enter)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        frm.TBoxKet.Text = "T14 ubah"
        ' A changed opening quantity is approved as the user leaves the cell (admin may approve).
        texts = Messages(Sub()
                             TypeIn(frm.Gridsa, 0, 4, "3")
                             PressKey(frm.Gridsa, Keys.Right)
                         End Sub)
        texts.AddRange(ClickTool(frm, "save"))
        StringAssert.Contains("telah disimpan", String.Join(vbLf, texts))
        Assert.AreEqual("T14 ubah", Exec("SELECT Remarks FROM trhppjfa WHERE branch='01' AND trno=940144"))
        Assert.AreEqual(TestUser, Exec("SELECT user_update FROM trhppjfa WHERE branch='01' AND trno=940144"))
        Assert.AreEqual(3D, Exec("SELECT saldo_awal FROM trdppjfa WHERE branch='01' AND trno=940144 AND product='T14A'"))
        Assert.AreEqual(TestUser, Exec("SELECT user_update FROM trdppjfa WHERE branch='01' AND trno=940144 AND product='T14A'"))
    End Sub

    <Test>
    Public Sub DailyRequestSavesRemarksChangedByOneKey()
        Exec("INSERT INTO master_product_category (code, name) VALUES (9914, 'T14 Kategori')")
        Exec("UPDATE master_product SET category=9914 WHERE product='T14A'")
        Exec("INSERT INTO trdppjfb (branch, product, name) VALUES ('01', 'T14A', 'T14')")
        Exec("INSERT INTO trhppjfa (branch, trno, trdate, type_sales, sales, Remarks) VALUES ('01', 940147, @p0, '4', 'T14S', 'T14 awal')", Now.Date)
        Exec("INSERT INTO trdppjfa (branch, trno, location, product, colli, saldo_awal) VALUES ('01', 940147, 'T14L', 'T14A', '', 2)")
        Dim frm As FrmJualHarian = OpenScreen(Of FrmJualHarian)("sinjual")
        frm.TBoxNo.Text = "940147"
        Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
        ' One key typed at the end of the remarks: down, its character, up.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.TBoxKet, {New KeyEventArgs(Keys.X)})
        frm.TBoxKet.AppendText("x")
        Assert.IsEmpty(KeyUp(frm.TBoxKet, Keys.X))
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Assert.AreEqual("T14 awalx", Exec("SELECT Remarks FROM trhppjfa WHERE branch='01' AND trno=940147"))
    End Sub

    <Test>
    Public Sub DailyRequestPrintCountsAProductOnTwoLinesOnceInItsSetTotal()
        Exec("INSERT INTO trdppjfb (branch, product, name) VALUES ('01', 'T14A', 'T14')")
        Exec("INSERT INTO trhppjfa (branch, trno, trdate, type_sales, sales) VALUES ('01', 940148, @p0, '4', 'T14S')", Now.Date)
        Exec("INSERT INTO trdppjfa (branch, trno, location, product, colli, saldo_awal, jual) VALUES ('01', 940148, 'T14L', 'T14A', 'C1', 2, 0), ('01', 940148, 'T14L', 'T14A', 'C2', 3, 1)")
        Dim frm As FrmJualHarian = OpenScreen(Of FrmJualHarian)("sinjual")
        Assert.IsEmpty(ClickTool(frm, "print"))
        Dim frmp As FrmJualHarianPrint = MainWindow().MdiChildren.OfType(Of FrmJualHarianPrint).Single
        frmp.TBoxNo1.Text = "940148"
        frmp.TBoxNo2.Text = "940148"
        Assert.IsEmpty(Messages(Sub() frmp.BtnPreview.PerformClick()))
        Dim rows As DataRow() = ReportData(frmp.CRptV).Tables("dtjualharian").Select().Where(Function(r) r(1).ToString = "940148").ToArray
        Dim total As DataRow = rows.Single(Function(r) r(8).ToString = "TTL T14")
        Assert.AreEqual({5D, 4D}, {total(17), total(18)})
    End Sub

    ''' <summary>A PO as the PO screen saves it, with no due date, is paid.</summary>
    <Test>
    Public Sub PaymentOfAPoWithNoDueDate()
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, dt_del, tagihan) VALUES ('01', 940481, @p0, 'T14PO', 'T14U', @p0, 5000)", Now.Date)
        Pay(OpenScreen(Of FrmPembayaran)("bayar"), "POF", "940481", 5000D)
        Assert.AreEqual(5000D, Header("trhpofa", "pembayaran", 940481))
    End Sub

    <Test>
    Public Sub SalesDetailReportOfAnInvoiceNumberKeepsItsTwoLikeLines()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type, type_cust, cd_cust, cd_sales, tagihan) VALUES ('01', 940149, @p0, '001', '3', 'T14C', 'T14S', 2000)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price) VALUES ('01', 940149, 'T14A', 'T14L', 1, 1000), ('01', 940149, 'T14A', 'T14L', 1, 1000)")
        Dim frm As FrmPjCabangPrint = OpenScreen(Of FrmPjCabangPrint)("LapPjlPenjualanCabang")
        frm.DTpTglA.Value = Now.Date
        frm.TBoxInvA.Text = "940149"
        frm.CboTampilan.Text = "DETAIL"
        frm.ChkFisik.Checked = True
        frm.ChkSev.Checked = True
        frm.ChkLPlg.SetItemChecked(frm.ChkLPlg.Items.IndexOf("All"), True)
        Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
        Assert.AreEqual(2, ReportData(frm.CRptV).Tables("DTPenjualan").Select("no_inv1='940149'").Length)
    End Sub

    <Test>
    Public Sub BranchDetailReportOfGoodsKeepsToBranchInvoices()
        Exec("INSERT INTO master_customer (branch, code, name, status, category) VALUES ('01', '01', 'T14 Pelanggan 01', 1, 1)")
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type, type_cust, cd_cust, cd_sales, tagihan) VALUES ('01', 940501, @p0, '001', '1', '01', 'T14S', 1000), ('01', 940502, @p0, '001', '3', '01', 'T14S', 2000)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, location, qty, price, tagihan) VALUES ('01', 940501, 'T14A', 'T14L', 1, 1000, 1000), ('01', 940502, 'T14B', 'T14L', 4, 500, 2000)")
        Try
            Dim frm As FrmPjCabangPrint = OpenScreen(Of FrmPjCabangPrint)("LapPjlPenjualanCabang")
            frm.RBtnCab.Checked = True
            frm.DTpTglA.Value = Now.Date
            frm.CboTampilan.Text = "DETAIL"
            frm.ChkFisik.Checked = True
            frm.ChkSev.Checked = False
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DTPenjualan").Select("no_inv1 IN ('940501', '940502')")
            Assert.AreEqual({"T14A"}, rows.Select(Function(r) r(7)).ToArray)
        Finally
            Exec("DELETE FROM trdinvfa WHERE branch='01' AND trno IN (940501, 940502)")
            Exec("DELETE FROM trhinvfa WHERE branch='01' AND trno IN (940501, 940502)")
            Exec("DELETE FROM master_customer WHERE code='01' AND name='T14 Pelanggan 01'")
        End Try
    End Sub

    <Test>
    Public Sub SupplierReportOfANameMatchingNoSupplierLeavesOutTheLastSuppliersInvoices()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type, type_cust, cd_cust, cd_sales, tagihan) VALUES ('01', 940503, @p0, '001', '2', 'T14U', 'T14S', 1000)", Now.Date)
        Try
            Dim frm As FrmPjCabangPrint = OpenScreen(Of FrmPjCabangPrint)("LapPjlPenjualanCabang")
            frm.RBtnSupp.Checked = True
            frm.DTpTglA.Value = Now.Date
            frm.CboTampilan.Text = "GLOBAL"
            frm.ChkFisik.Checked = True
            frm.ChkSev.Checked = True
            frm.CboPlg.Text = "T14 Supplier"
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Assert.AreEqual(1, ReportData(frm.CRptV).Tables("DTPenjualan").Select("no_inv1='940503'").Length)
            ' Then a typed name that is no supplier's.
            frm.CboPlg.Text = "T14 Supplier Lain"
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Assert.AreEqual(0, ReportData(frm.CRptV).Tables("DTPenjualan").Select("no_inv1='940503'").Length)
        Finally
            Exec("DELETE FROM trhinvfa WHERE branch='01' AND trno=940503")
        End Try
    End Sub

    <Test>
    Public Sub ReceiptEditedToAnotherSalesmanSavesTheSalesman()
        Exec("INSERT INTO master_sales (branch, code, name, status, level, hp) VALUES ('01', 'T14T', 'T14 Sales Dua', 1, 'T3', '0814002')")
        Dim frm As FrmPenerimaan = NewReceipt()
        StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
        Dim trno As Object = Exec("SELECT trno FROM trharfa WHERE branch='01' AND cd_sales='T14S'")
        Try
            frm.TBoxNo.Text = trno.ToString
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            Assert.IsEmpty(Messages(Sub() frm.CboSales.Text = "T14 Sales Dua"))
            StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
            Assert.AreEqual("T14T", Header("trharfa", "cd_sales", trno))
        Finally
            Exec("DELETE FROM trharfa WHERE branch='01' AND trno=@p0", trno)
            Exec("DELETE FROM master_sales WHERE code='T14T'")
        End Try
    End Sub
End Class
