Imports Infragistics.Win.UltraWinGrid

''' <summary>The jobs of the sales screens: the invoice save and the rules it rests on.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SalesJobsTests

    ''' <summary>A customer, salesperson, area, location and product with 10 in stock, and the open
    ''' period of the current month (as seeded), for branch '01'.</summary>
    Private Shared Sub SalesData()
        MainWindow()
        CleanSalesData()
        Exec("DELETE FROM `master_periode` WHERE `branch`='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO `master_periode` (`branch`,`year`,`month`,`date_from`,`date_to`,`status`) VALUES ('01',@p0,@p1,@p2,@p3,'O')", Now.Year, Now.Month, Now.Date.AddDays(1 - Now.Day), Now.Date.AddDays(1 - Now.Day).AddMonths(1).AddDays(-1))
        Exec("INSERT INTO `master_customer` (`branch`,`code`,`name`,`status`) VALUES ('01','T3C','T3 Pelanggan',1)")
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`) VALUES ('01','T3S','T3 Sales',1,'T3')")
        Exec("INSERT INTO `master_wilayah` (`branch`,`code`,`name`) VALUES ('01','T3W','T3 Wilayah')")
        Exec("INSERT INTO `master_location` (`branch`,`code`,`name`) VALUES ('01','T3L','T3 Gudang')")
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Exec("INSERT INTO `master_stock_detail` (`branch`,`location`,`product`,`colli`,`qty`) VALUES ('01','T3L','T3P','',10)")
    End Sub

    Private Shared Sub CleanSalesData()
        Exec("DELETE FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Exec("UPDATE `master_periode` SET `status`='O' WHERE `branch`='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Exec("DELETE FROM `master_customer` WHERE `code`='T3C'")
        Exec("DELETE FROM `master_sales` WHERE `code`='T3S'")
        Exec("DELETE FROM `master_wilayah` WHERE `code`='T3W'")
        Exec("DELETE FROM `master_location` WHERE `code`='T3L'")
        Exec("DELETE FROM `master_product` WHERE `product`='T3P'")
        Exec("DELETE FROM `master_stock_detail` WHERE `product`='T3P'")
        Exec("DELETE FROM `master_product_price` WHERE `product`='T3P'")
        Exec("DELETE FROM `master_product_insentif` WHERE `product`='T3P'")
        Exec("DELETE FROM `mu_product_komisi` WHERE `product`='T3P'")
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        CleanSalesData()
    End Sub

    ''' <summary>A new credit invoice of 3 x 1000 filled in on the screen: a user enters its header,
    ''' a goods line and the payment split.</summary>
    Private Shared Function NewInvoice(ByVal strfaktur As String) As FrmInv
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmInv = CType(OpenScreens("inv", texts).Single, FrmInv)
        Assert.IsEmpty(texts)
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "D1 / Grosir"
        frm.CboCons.Text = "INV"
        frm.CboPelanggan.Text = "T3 Pelanggan"
        frm.CboSales.Text = "T3 Sales"
        frm.CBoWilayah.Text = "T3 Wilayah"
        frm.TBoxNoFaktur.Text = strfaktur
        frm.TBoxNoFaktur1.Text = "TG"
        frm.DTINV.Rows.Add(frm.DTINV.NewRow)
        Dim row As DataRow = frm.DTINV.Rows(0)
        row("Produk") = "T3 Produk" : row("produk1") = "T3P" : row("Colli") = "" : row("Lokasi") = "T3L"
        row("Harga") = 1000D : row("Quantity") = 3D : row("Netto") = 3000D : row("harga_asli") = 1000D : row("new") = 1S
        frm.CEdtTotal.Value = 3000D
        frm.CEdtCredit.Value = 3000D
        frm.CEdtCash.Value = 0D
        Return frm
    End Function

    <Test>
    Public Sub InvoiceSaveStoresItsLinesTakesTheStockAndMakesTheReceivable()
        SalesData()
        Dim frm As FrmInv = NewInvoice("T3-0001")
        Dim texts As List(Of String) = ClickTool(frm, "save")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah disimpan", texts(0))
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C' AND `no_faktur`='T3-0001'")
        Assert.IsNotNull(trno)
        Assert.AreEqual(3000D, Exec("SELECT `tagihan` FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual(3000D, Exec("SELECT `pay_credit` FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual("T3S", Exec("SELECT `cd_sales` FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual(3D, Exec("SELECT SUM(`qty`) FROM `trdinvfa` WHERE `branch`='01' AND `trno`=@p0 AND `product`='T3P' AND `price`=1000", trno))
        Assert.AreEqual(7D, Exec("SELECT `qty` FROM `master_stock_detail` WHERE `branch`='01' AND `location`='T3L' AND `product`='T3P'"))
    End Sub

    <Test>
    Public Sub ASavedInvoiceLoadsByItsNumberAndItsDeleteGivesTheStockBack()
        SalesData()
        Assert.AreEqual(1, ClickTool(NewInvoice("T3-0003"), "save").Count)
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmInv = CType(OpenScreens("inv", texts).Single, FrmInv)
        frm.TBoxNo.Text = trno.ToString
        texts = Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter))
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual("T3-0003", frm.TBoxNoFaktur.Text)
        Assert.AreEqual("T3 Pelanggan", frm.CboPelanggan.Text)
        Assert.AreEqual(3000D, frm.CEdtCredit.Value)
        Assert.AreEqual(1, frm.DTINV.Rows.Count)
        Assert.AreEqual(3D, frm.DTINV.Rows(0)("Quantity"))
        texts = ClickTool(frm, "delete")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah dihapus", texts(0))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual(10D, Exec("SELECT `qty` FROM `master_stock_detail` WHERE `branch`='01' AND `product`='T3P'"))
    End Sub

    <Test>
    Public Sub DeletingTwoSelectedGoodsLinesOfASavedInvoiceDeletesBothAndGivesTheirStockBack()
        SalesData()
        ' A product without serial numbers, as the product screen saves it.
        Exec("UPDATE `master_product` SET `seri`='0' WHERE `product`='T3P'")
        Dim frm As FrmInv = NewInvoice("T3-0004")
        frm.DTINV.Rows.Add(frm.DTINV.NewRow)
        Dim row As DataRow = frm.DTINV.Rows(1)
        row("Produk") = "T3 Produk" : row("produk1") = "T3P" : row("Colli") = "" : row("Lokasi") = "T3L"
        row("Harga") = 1000D : row("Quantity") = 2D : row("Netto") = 2000D : row("harga_asli") = 1000D : row("new") = 1S
        frm.CEdtTotal.Value = 5000D
        frm.CEdtCredit.Value = 5000D
        frm.CEdtCash.Value = 0D
        Assert.AreEqual(1, ClickTool(frm, "save").Count)
        Assert.AreEqual(5D, Exec("SELECT `qty` FROM `master_stock_detail` WHERE `branch`='01' AND `product`='T3P'"))
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Dim texts As List(Of String) = Nothing
        frm = CType(OpenScreens("inv", texts).Single, FrmInv)
        frm.TBoxNo.Text = trno.ToString
        texts = Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter))
        Assert.AreEqual(2, frm.DTINV.Rows.Count, String.Join(vbLf, texts))
        ' The user selects both lines by their row selectors and presses Delete.
        Shown(frm.GridInv).CurrentCell = Shown(frm.GridInv).Rows(1).Cells(1)
        texts = DeleteRows(frm.GridInv, 0, 1)
        Assert.AreEqual(0, frm.GridInv.Rows.Count, String.Join(vbLf, texts))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `trdinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual(10D, Exec("SELECT `qty` FROM `master_stock_detail` WHERE `branch`='01' AND `product`='T3P'"))
        Assert.AreEqual(0D, Exec("SELECT `tagihan` FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
    End Sub

    <Test>
    Public Sub InvoicePrintPreviewHandsItsHeaderAndGoodsLinesToTheReport()
        SalesData()
        Dim frm As FrmInv = NewInvoice("T3-0004")
        Assert.AreEqual(1, ClickTool(frm, "save").Count)
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Assert.IsEmpty(ClickTool(frm, "print"))
        Dim frmp As FrmInvPrint = MainWindow().MdiChildren.OfType(Of FrmInvPrint).Single
        frmp.TBoxINVNo1.Text = trno.ToString
        Dim texts As List(Of String) = Messages(Sub() frmp.BtnPreview.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Dim rpt As Object = frmp.CRptV.ReportSource
        Dim ds As DataSet = CType(rpt.GetType.GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataSet)
        Assert.AreEqual(1, ds.Tables("dtinv").Rows.Count)
        StringAssert.EndsWith("." & trno.ToString, ds.Tables("dtinv").Rows(0)(2).ToString)
        Assert.AreEqual(1, ds.Tables("dtinvfisik").Rows.Count)
        Assert.AreEqual("T3 Produk", ds.Tables("dtinvfisik").Rows(0)(1).ToString.Trim)
        Assert.AreEqual(3D, ds.Tables("dtinvfisik").Rows(0)(4))
    End Sub

    <Test>
    Public Sub InvoiceSaveIsRefusedInAClosedPeriodAndForAFakturNumberTaken()
        SalesData()
        Exec("UPDATE `master_periode` SET `status`='C' WHERE `branch`='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Dim frm As FrmInv = NewInvoice("T3-0002")
        Dim texts As List(Of String) = ClickTool(frm, "save")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah di tutup", texts(0))
        Exec("UPDATE `master_periode` SET `status`='O' WHERE `branch`='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO `trhinvfa` (`branch`,`trno`,`trdate`,`cd_cust`,`kd_cbg`,`no_faktur`) VALUES ('01',999003,@p0,'T3C','TG','T3-0002')", Now.Date)
        texts = ClickTool(frm, "save")
        Assert.IsEmpty(texts)
        Assert.AreEqual("No Faktur ini sudah di input, silahkan input yang lain", frm.ErrProv.GetError(frm.TBoxNoFaktur))
        Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'"))
        Assert.AreEqual(10D, Exec("SELECT `qty` FROM `master_stock_detail` WHERE `branch`='01' AND `product`='T3P'"))
    End Sub

    <Test>
    Public Sub ElectricCommissionIsSavedLoadedAndDeletedWhileTheBalanceHoldsIt()
        MainWindow()
        Exec("DELETE FROM `trhsrnefb` WHERE `branch`='01' AND `cd_from`='T3SUP'")
        Exec("DELETE FROM `master_supplier` WHERE `code`='T3SUP'")
        Exec("DELETE FROM `master_sev_tld` WHERE `msisdn`='T3081'")
        Exec("INSERT INTO `master_supplier` (`branch`,`code`,`name`) VALUES ('01','T3SUP','T3 Pemasok')")
        Exec("INSERT INTO `master_sev_tld` (`branch`,`msisdn`,`name`,`hrg_modal`,`saldo`) VALUES ('01','T3081','T3 TLD',0.98,40000)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmKomisiSEV = CType(OpenScreens("komisisev", texts).Single, FrmKomisiSEV)
        Assert.IsEmpty(texts)
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboDari.Text = "T3 Pemasok"
        frm.RBtn1.Checked = True
        frm.CBOMSIDNKe.Text = "T3081"
        frm.CEdtJlh.Value = 50000D
        texts = ClickTool(frm, "save")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah disimpan", texts(0))
        Dim trno As Object = Exec("SELECT `trno` FROM `trhsrnefb` WHERE `branch`='01' AND `cd_from`='T3SUP' AND `to`='1' AND `to_MSISDN`='T3081' AND `Qty`=50000")
        Assert.IsNotNull(trno)
        ' The number has passed on all but 40,000 of its saldo.
        Exec("UPDATE `master_sev_tld` SET `saldo`=40000 WHERE `msisdn`='T3081'")
        frm.TBoxNo.Text = trno.ToString
        texts = Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter))
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(50000D, frm.CEdtJlh.Value)
        ' Deleting is offered only while the number's balance still holds the amount.
        Assert.IsFalse(frm.TBarM.Tools(2).SharedProps.Enabled)
        Exec("UPDATE `master_sev_tld` SET `saldo`=60000 WHERE `msisdn`='T3081'")
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        texts = ClickTool(frm, "delete")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah dihapus", texts(0))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `trhsrnefb` WHERE `branch`='01' AND `cd_from`='T3SUP'"))
        Exec("DELETE FROM `master_supplier` WHERE `code`='T3SUP'")
        Exec("DELETE FROM `master_sev_tld` WHERE `msisdn`='T3081'")
    End Sub

    ''' <summary>A commission saved with the balance update (upd_sa 1) to one TLD, moved to another
    ''' TLD, takes its whole amount off the first one's bbq onto the second; moved back and deleted,
    ''' it takes it off the TLD it was saved to.</summary>
    <Test>
    Public Sub CommissionMovedToAnotherNumberMovesItsBalanceUpdate()
        MainWindow()
        Exec("INSERT INTO `master_supplier` (`branch`,`code`,`name`) VALUES ('01','T3SU2','T3 Pemasok 2')")
        Exec("INSERT INTO `master_sev_tld` (`branch`,`msisdn`,`name`,`bbq`) VALUES ('01','T3085','T3 TLD A',50000),('01','T3086','T3 TLD B',0)")
        Exec("INSERT INTO `trhsrnefb` (`branch`,`trno`,`trdate`,`dt_topup`,`cd_from`,`to`,`to_MSISDN`,`Qty`,`upd_sa`) VALUES ('01',930013,@p0,@p0,'T3SU2','1','T3085',50000,'1')", Now.Date)
        Try
            Dim frm As FrmKomisiSEV = OpenScreen(Of FrmKomisiSEV)("komisisev")
            Dim bbq As Func(Of Object()) = Function() {Exec("SELECT `bbq` FROM `master_sev_tld` WHERE `msisdn`='T3085'"), Exec("SELECT `bbq` FROM `master_sev_tld` WHERE `msisdn`='T3086'")}
            frm.TBoxNo.Text = "930013"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            Assert.IsTrue(frm.CBoxupdate.Checked)
            frm.CBOMSIDNKe.Text = "T3086"
            PressKey(frm.CBOMSIDNKe, Keys.D6)
            StringAssert.Contains("telah disimpan", String.Join(vbLf, ClickTool(frm, "save")))
            Assert.AreEqual({0D, 50000D}, bbq())
            frm.TBoxNo.Text = "930013"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            frm.CBOMSIDNKe.Text = "T3085"
            PressKey(frm.CBOMSIDNKe, Keys.D5)
            StringAssert.Contains("telah dihapus", String.Join(vbLf, ClickTool(frm, "delete")))
            Assert.AreEqual({0D, 0D}, bbq())
        Finally
            Exec("DELETE FROM `trhsrnefb` WHERE `branch`='01' AND `trno`=930013")
            Exec("DELETE FROM `master_sev_tld` WHERE `msisdn` IN ('T3085','T3086')")
            Exec("DELETE FROM `master_supplier` WHERE `code`='T3SU2'")
        End Try
    End Sub

    <Test>
    Public Sub CommissionPreviewNamesTheNumberItWasPaidTo()
        MainWindow()
        Exec("INSERT INTO `master_sev_tld` (`branch`,`msisdn`,`name`) VALUES ('01','T3082','T3 TLD')")
        Exec("INSERT INTO `trhsrnefb` (`branch`,`trno`,`trdate`,`to`,`to_MSISDN`,`Qty`) VALUES ('01',930001,@p0,'1','T3082',50000)", Now.Date)
        Try
            Dim texts As List(Of String) = Nothing
            Dim frm As FrmKomisiSEV = CType(OpenScreens("komisisev", texts).Single, FrmKomisiSEV)
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim frmp As FrmKomisiSEVPrint = MainWindow().MdiChildren.OfType(Of FrmKomisiSEVPrint).Single
            frmp.TBoxNo1.Text = "930001"
            frmp.TBoxNo2.Text = "930001"
            Assert.IsEmpty(Messages(Sub() frmp.BtnPreview.PerformClick()))
            Dim row As DataRow = ReportData(frmp.CRptV).Tables("dtkomisisev").Rows.Cast(Of DataRow).Single
            Assert.AreEqual({"T3082 ( TLD )", "T3 TLD"}, {row(4), row(5)})
        Finally
            Exec("DELETE FROM `trhsrnefb` WHERE `branch`='01' AND `trno`=930001")
            Exec("DELETE FROM `master_sev_tld` WHERE `msisdn`='T3082'")
        End Try
    End Sub

    <Test>
    Public Sub TierPriceIsTheFirstTierHoldingTheQuantityElseZero()
        SalesData()
        Exec("INSERT INTO `master_product_price` (`branch`,`product`,`jumlah1`,`jumlah2`,`hrg_jual`) VALUES ('01','T3P',1,9,1000),('01','T3P',10,99,900),('01','T3P',50,200,800)")
        Dim objfun As New ObteNiaTra
        Dim texts As List(Of String) = Messages(Sub()
                                                    Assert.AreEqual(1000D, objfun.F_Harga("T3P", 9, "fisik"))
                                                    Assert.AreEqual(900D, objfun.F_Harga("T3P", 10, "fisik"))
                                                    Assert.AreEqual(900D, objfun.F_Harga("T3P", 60, "fisik"))
                                                    Assert.AreEqual(800D, objfun.F_Harga("T3P", 150, "fisik"))
                                                    Assert.AreEqual(0D, objfun.F_Harga("T3P", 500, "fisik"))
                                                    Assert.AreEqual(0D, objfun.F_Harga("T3X", 5, "fisik"))
                                                End Sub)
        Assert.IsEmpty(texts)
    End Sub

    <Test>
    Public Sub OperationalCostBandIsSaved()
        MainWindow()
        Exec("DELETE FROM `mu_operational` WHERE `jam1`='T3:01'")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmBOperasional = CType(OpenScreens("penjualan531", texts).Single, FrmBOperasional)
        Assert.IsEmpty(texts)
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.GridHJual, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Dim introw As Integer = frm.GridHJual.Rows.Count - 1
        TypeIn(frm.GridHJual, introw, 0, "T3:01")
        TypeIn(frm.GridHJual, introw, 1, "T3:02")
        TypeIn(frm.GridHJual, introw, 2, "2500")
        texts = ClickTool(frm, "save")
        Assert.AreEqual({":  Data telah disimpan"}, texts.ToArray)
        Assert.AreEqual(2500D, Exec("SELECT `nilai` FROM `mu_operational` WHERE `branch`='01' AND `jam1`='T3:01' AND `jam2`='T3:02'"))
        Exec("DELETE FROM `mu_operational` WHERE `jam1`='T3:01'")
    End Sub

    <Test>
    Public Sub OperationalCostBandsSelectedTogetherAreDeleted()
        MainWindow()
        Exec("INSERT INTO `mu_operational` (`branch`,`jam1`,`jam2`,`nilai`) VALUES ('01','T3:11','T3:12',100),('01','T3:21','T3:22',200)")
        Try
            Dim texts As List(Of String) = Nothing
            Dim frm As FrmBOperasional = CType(OpenScreens("penjualan531", texts).Single, FrmBOperasional)
            Assert.IsEmpty(texts)
            Dim rows As UltraGridRow() = frm.GridHJual.Rows.Cast(Of UltraGridRow).Where(Function(r) {"T3:11", "T3:21"}.Contains(r.Cells(0).Text)).ToArray
            Assert.AreEqual(2, rows.Length)
            frm.GridHJual.ActiveRow = rows(0)
            Shown(frm.GridHJual).EndEdit()
            texts = DeleteRows(frm.GridHJual, rows.Select(Function(r) r.Index).ToArray)
            Assert.IsFalse(texts.Any(Function(m) m.Contains("Error")), String.Join("|", texts))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `mu_operational` WHERE `jam1` IN ('T3:11','T3:21')"))
        Finally
            Exec("DELETE FROM `mu_operational` WHERE `jam1` IN ('T3:11','T3:21')")
        End Try
    End Sub

    <Test>
    Public Sub ProductIncentiveIsSaved()
        MainWindow()
        CleanSalesData()
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmInsentif = CType(OpenScreens("penjualan42", texts).Single, FrmInsentif)
        Assert.IsEmpty(texts)
        Dim introw As Integer = frm.GrdProduk.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "T3P").Index
        TypeIn(frm.GrdProduk, introw, 3, "150")
        TypeIn(frm.GrdProduk, introw, 4, "50")
        texts = ClickTool(frm, "save")
        Assert.AreEqual({":  Data telah disimpan"}, texts.ToArray)
        Assert.AreEqual(150D, Exec("SELECT `sales_insentif` FROM `master_product_insentif` WHERE `branch`='01' AND `product`='T3P'"))
        Assert.AreEqual(50D, Exec("SELECT `tl_insentif` FROM `master_product_insentif` WHERE `branch`='01' AND `product`='T3P'"))
    End Sub

    <Test>
    Public Sub ProductIncentiveSetBackToZeroAndAFinalRangeFromZeroAreSaved()
        MainWindow()
        CleanSalesData()
        Exec("DELETE FROM `master_target_final` WHERE `branch`='01'")
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmInsentif = CType(OpenScreens("penjualan42", texts).Single, FrmInsentif)
        Assert.IsEmpty(texts)
        Dim T3PRow = Function() frm.GrdProduk.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "T3P").Index
        TypeIn(frm.GrdProduk, T3PRow(), 3, "150")
        Assert.AreEqual({":  Data telah disimpan"}, ClickTool(frm, "save").ToArray)
        ' The incentive back to 0, and the first final range, which the grid starts at 0.
        TypeIn(frm.GrdProduk, T3PRow(), 3, "0")
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.GridFinal, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        TypeIn(frm.GridFinal, 0, 1, "50")
        TypeIn(frm.GridFinal, 0, 2, "5")
        Assert.AreEqual({":  Data telah disimpan"}, ClickTool(frm, "save").ToArray)
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `master_product_insentif` WHERE `branch`='01' AND `product`='T3P'"))
        Assert.AreEqual(5D, Exec("SELECT `fin_point` FROM `master_target_final` WHERE `branch`='01' AND `point1`=0 AND `point2`=50"))
        Exec("DELETE FROM `master_target_final` WHERE `branch`='01'")
    End Sub

    ''' <summary>Enters a value for salesperson T3S on a day of the screen opened by strkey and saves it.</summary>
    Private Shared Function SaveDailyValue(ByVal strkey As String) As List(Of String)
        SalesData()
        Dim texts As List(Of String) = Nothing
        Dim frm As Form = OpenScreens(strkey, texts).Single
        Assert.IsEmpty(texts)
        Dim dtp As DateTimePicker = CType(frm.Controls.Find("DTPTgl", True).Single, DateTimePicker)
        dtp.Value = New Date(2031, 1, 15)
        ' Mono's picker does not raise TextChanged for a new value as .NET's does.
        GetType(Control).GetMethod("OnTextChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dtp, {EventArgs.Empty})
        Dim grid As UltraGrid = CType(frm.Controls.Find("GrdPostMart", True).Single, UltraGrid)
        Dim introw As Integer = grid.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "T3S").Index
        TypeIn(grid, introw, 3, "7")
        Return ClickTool(frm, "save")
    End Function

    <Test>
    Public Sub KtmAndPostMartResultsOfTheDayAreSaved()
        MainWindow()
        Exec("DELETE FROM `trhktmfa` WHERE `cd_sales`='T3S'")
        Exec("DELETE FROM `trhposmfa` WHERE `cd_sales`='T3S'")
        Assert.AreEqual({": Data telah disimpan "}, SaveDailyValue("penjualan43").ToArray)
        Assert.AreEqual(7D, Exec("SELECT `nilai` FROM `trhktmfa` WHERE `branch`='01' AND `trdate`='2031-01-15' AND `cd_sales`='T3S'"))
        Assert.AreEqual({": Data telah disimpan "}, SaveDailyValue("penjualan44").ToArray)
        Assert.AreEqual(7D, Exec("SELECT `nilai` FROM `trhposmfa` WHERE `branch`='01' AND `trdate`='2031-01-15' AND `cd_sales`='T3S'"))
        Exec("DELETE FROM `trhktmfa` WHERE `cd_sales`='T3S'")
        Exec("DELETE FROM `trhposmfa` WHERE `cd_sales`='T3S'")
    End Sub

    <Test>
    Public Sub ProductCommissionIsSaved()
        MainWindow()
        CleanSalesData()
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmKomisi = CType(OpenScreens("penjualan532", texts).Single, FrmKomisi)
        Assert.IsEmpty(texts)
        Dim introw As Integer = frm.GrdProduk.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "T3P").Index
        TypeIn(frm.GrdProduk, introw, 3, "125")
        texts = ClickTool(frm, "save")
        Assert.AreEqual({":  Data telah disimpan"}, texts.ToArray)
        Assert.AreEqual(125D, Exec("SELECT `komisi` FROM `mu_product_komisi` WHERE `branch`='01' AND `product`='T3P'"))
    End Sub

    <Test>
    Public Sub CommissionOfAPayPeriodIsCalculatedSavedAndDeleted()
        MainWindow()
        Dim intyear As Integer = Now.Year - 1
        Dim strperiode As String = intyear & "11"
        Dim CleanUp = Sub()
                          Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
                          Exec("DELETE FROM `mu_sis` WHERE `cd_sls`='T3K'")
                          Exec("DELETE FROM `mu_hit_komisi` WHERE `branch`='01' AND `periode`=@p0", strperiode)
                          Exec("DELETE FROM `mu_hit_komisi_det1` WHERE `branch`='01' AND `periode`=@p0", strperiode)
                          ExecIn(StrdbPersonalia, "DELETE FROM `master_periode_salary` WHERE `branch`='01' AND `year`=@p0 AND `month`=11", intyear)
                          ExecIn(StrdbPersonalia, "DELETE FROM `absensi` WHERE `nik`='T3N'")
                      End Sub
        CleanUp()
        ExecIn(StrdbPersonalia, "INSERT INTO `master_periode_salary` (`branch`,`year`,`month`,`date_from`,`date_to`) VALUES ('01',@p0,11,@p1,@p2)", intyear, New Date(intyear, 11, 1), New Date(intyear, 11, 30))
        ExecIn(StrdbPersonalia, "INSERT INTO `absensi` (`branch`,`trdate`,`nik`,`jam_msk`) VALUES ('01',@p0,'T3N','08:00')", New Date(intyear, 11, 3))
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`,`nik`) VALUES ('01','T3K','T3 Komisi',1,'1','T3N')")
        Exec("INSERT INTO `mu_sis` (`branch`,`trdate`,`cd_sls`,`visit`,`sell`,`survey`) VALUES ('01',@p0,'T3K',5,3,2)", New Date(intyear, 11, 3))
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmHitKomisi = CType(OpenScreens("penjualan52", texts).Single, FrmHitKomisi)
        Assert.IsEmpty(texts)
        texts = Messages(Sub()
                             frm.CboPeriod.Text = strperiode
                             frm.BtnHit.PerformClick()
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        texts = ClickTool(frm, "save")
        Assert.AreEqual({": Data Telah di SIMPAN"}, texts.ToArray)
        Assert.AreEqual("T3N", Exec("SELECT `nik` FROM `mu_hit_komisi` WHERE `branch`='01' AND `periode`=@p0 AND `cd_sls`='T3K'", strperiode))
        Assert.AreEqual(1D, Exec("SELECT `hari` FROM `mu_hit_komisi` WHERE `branch`='01' AND `periode`=@p0 AND `cd_sls`='T3K'", strperiode))
        Assert.AreEqual("08:00", Exec("SELECT `jam` FROM `mu_hit_komisi_det1` WHERE `branch`='01' AND `periode`=@p0 AND `nik`='T3N'", strperiode))
        texts = Messages(Sub()
                             frm.CboPeriod.Text = ""
                             frm.CboPeriod.Text = strperiode
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.IsEmpty(ClickTool(frm, "delete"))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `mu_hit_komisi` WHERE `branch`='01' AND `periode`=@p0", strperiode))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `mu_hit_komisi_det1` WHERE `branch`='01' AND `periode`=@p0", strperiode))
        CleanUp()
    End Sub

    <Test>
    Public Sub WeeklyIncentiveIsCalculatedFromTheSalesSavedAndDeleted()
        MainWindow()
        Dim dtf1 As New Date(Now.Year - 1, 11, 10)
        Dim CleanUp = Sub()
                          Exec("DELETE FROM `trhinvfa` WHERE `branch`='01' AND `trno`=999031")
                          Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
                          Exec("DELETE FROM `master_product` WHERE `product`='T3P'")
                          Exec("DELETE FROM `master_product_insentif` WHERE `product`='T3P'")
                          Exec("DELETE FROM `trdinsfb` WHERE `sales`='T3 Komisi'")
                      End Sub
        CleanUp()
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`,`nik`) VALUES ('01','T3K','T3 Komisi',1,'1','T3N')")
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Exec("INSERT INTO `master_product_insentif` (`branch`,`product`,`sales_insentif`,`tl_insentif`) VALUES ('01','T3P',150,50)")
        Exec("INSERT INTO `trhinvfa` (`branch`,`trno`,`trdate`,`cd_cust`,`cd_sales`,`type_sales`,`type`) VALUES ('01',999031,@p0,'T3C','T3K','4','002')", dtf1.AddDays(1))
        Exec("INSERT INTO `trdinvfa` (`branch`,`trno`,`product`,`qty`,`price`) VALUES ('01',999031,'T3P',3,1000)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmHitInsentif = CType(OpenScreens("penjualan41", texts).Single, FrmHitInsentif)
        Assert.IsEmpty(texts)
        texts = Messages(Sub()
                             frm.DtpFr1.Value = dtf1
                             frm.BtnHit.PerformClick()
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Dim strweek As String = frm.TBoxNo.Text
        texts = ClickTool(frm, "save")
        Assert.AreEqual({":  Data telah disimpan"}, texts.ToArray)
        Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM `trhinsfa` WHERE `branch`='01' AND `week`=@p0 AND `trdate1`=@p1", strweek, dtf1))
        Assert.AreEqual(450D, Exec("SELECT `total` FROM `trdinsfb` WHERE `branch`='01' AND `week`=@p0 AND `sales`='T3 Komisi' AND `product`='T3P'", strweek))
        frm.TBoxNo.Text = strweek
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        Assert.AreEqual({":  Data telah dihapus "}, ClickTool(frm, "delete").ToArray)
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `trhinsfa` WHERE `branch`='01' AND `week`=@p0", strweek))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `trdinsfb` WHERE `branch`='01' AND `week`=@p0", strweek))
        CleanUp()
    End Sub

    <Test>
    Public Sub WeeklyIncentiveOfAMonthsFirstWeekIsScoredWithAnEmptyAttendanceBox()
        MainWindow()
        ' January 2031 starts on a Wednesday, so its first week runs from the 1st to the 4th.
        Dim dtf1 As New Date(2031, 1, 4)
        Dim CleanUp = Sub()
                          Exec("DELETE FROM `trhinvfa` WHERE `branch`='01' AND `trno`=999032")
                          Exec("DELETE FROM `master_customer` WHERE `code`='T3KC'")
                          Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
                          Exec("DELETE FROM `master_product` WHERE `product`='T3P'")
                      End Sub
        CleanUp()
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`,`nik`) VALUES ('01','T3K','T3 Komisi',1,'1','T3N')")
        Exec("INSERT INTO `master_customer` (`branch`,`code`,`name`,`status`,`category`,`sales`) VALUES ('01','T3KC','T3 Pelanggan',1,2,'T3K')")
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3P','T3 Produk')")
        Exec("INSERT INTO `trhinvfa` (`branch`,`trno`,`trdate`,`cd_cust`,`cd_sales`,`type_sales`,`type`) VALUES ('01',999032,@p0,'T3KC','T3K','4','002')", dtf1)
        Exec("INSERT INTO `trdinvfa` (`branch`,`trno`,`product`,`qty`,`price`) VALUES ('01',999032,'T3P',3,1000)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmHitInsentif = CType(OpenScreens("penjualan41", texts).Single, FrmHitInsentif)
        Assert.IsEmpty(texts)
        texts = Messages(Sub()
                             frm.DtpFr1.Value = dtf1
                             frm.TBoxHadir.Text = ""
                             frm.BtnHit.PerformClick()
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual("20310101", frm.TBoxNo.Text)
        Assert.AreEqual(1, frm.DtHit.Rows.Count)
        CleanUp()
    End Sub

    <Test>
    Public Sub AchievementOfAPayPeriodIsCalculatedSavedAndDeleted()
        MainWindow()
        Dim intyear As Integer = Now.Year - 1
        Dim strperiode As String = intyear & "11"
        ' The period's first month is read from the month closing's archive (the branch and yyyyMM).
        Dim strdbmonth As String = strgbra & strperiode
        Dim CleanUp = Sub()
                          Exec("DROP DATABASE IF EXISTS `" & strdbmonth & "`")
                          Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
                          Exec("DELETE FROM `mu_sis` WHERE `cd_sls`='T3K'")
                          Exec("DELETE FROM `mu_hit_prestasi` WHERE `branch`='01' AND `periode`=@p0", strperiode)
                          ExecIn(StrdbPersonalia, "DELETE FROM `master_periode_salary` WHERE `branch`='01' AND `year`=@p0 AND `month`=11", intyear)
                      End Sub
        CleanUp()
        Exec("CREATE DATABASE `" & strdbmonth & "`")
        For Each strtable As String In {"trhinvfa", "trdinvfa", "master_sales", "master_product"}
            Exec("CREATE TABLE `" & strdbmonth & "`.`" & strtable & "` LIKE `" & strtable & "`")
        Next
        ExecIn(StrdbPersonalia, "INSERT INTO `master_periode_salary` (`branch`,`year`,`month`,`date_from`,`date_to`) VALUES ('01',@p0,11,@p1,@p2)", intyear, New Date(intyear, 11, 1), New Date(intyear, 11, 30))
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`,`nik`,`prestasi`) VALUES ('01','T3K','T3 Komisi',1,'1','T3N','perunggu')")
        Exec("INSERT INTO `mu_sis` (`branch`,`trdate`,`cd_sls`,`nik`,`visit`,`crc`,`survey`,`sell`) VALUES ('01',@p0,'T3K','T3N',8,4,4,4),('01',@p1,'T3K','T3N',4,4,4,8)", New Date(intyear, 11, 3), New Date(intyear, 11, 4))
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmHitPrestasi = CType(OpenScreens("penjualan54", texts).Single, FrmHitPrestasi)
        Assert.IsEmpty(texts)
        texts = Messages(Sub()
                             frm.CboPeriod.Text = strperiode
                             frm.BtnHit.PerformClick()
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.IsEmpty(ClickTool(frm, "save"))
        ' The activity is the four counters over 4, per day: (20 + 20) / 4 / 2.
        Assert.AreEqual(5D, Exec("SELECT `t7` FROM `mu_hit_prestasi` WHERE `branch`='01' AND `periode`=@p0 AND `cd_sls`='T3K'", strperiode))
        Assert.AreEqual("perunggu", Exec("SELECT `prestasi_lama` FROM `mu_hit_prestasi` WHERE `branch`='01' AND `periode`=@p0 AND `cd_sls`='T3K'", strperiode))
        texts = Messages(Sub()
                             frm.CboPeriod.Text = ""
                             frm.CboPeriod.Text = strperiode
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(1, frm.DtSales.Rows.Count)
        Assert.IsEmpty(ClickTool(frm, "delete"))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `mu_hit_prestasi` WHERE `branch`='01' AND `periode`=@p0", strperiode))
        CleanUp()
    End Sub

    <Test>
    Public Sub DailySisScoresAreSavedChangedAndDeleted()
        MainWindow()
        Dim dttgl As New Date(2031, 1, 15)
        Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
        Exec("DELETE FROM `mu_sis` WHERE `cd_sls`='T3K'")
        Exec("INSERT INTO `master_sales` (`branch`,`code`,`name`,`status`,`level`,`nik`) VALUES ('01','T3K','T3 Komisi',1,'1','T3N')")
        Dim texts As List(Of String) = Nothing
        Dim frm As Frmsis = CType(OpenScreens("penjualan51", texts).Single, Frmsis)
        Assert.IsEmpty(texts)
        Dim EnterScores = Sub(strvisit As String)
                              frm.DTPTgl.Value = dttgl
                              Assert.IsEmpty(Messages(Sub() frm.BtnGen.PerformClick()))
                              Dim introw As Integer = frm.DtAbsen.Rows.IndexOf(frm.DtAbsen.Select("cd_sls='T3K'").Single)
                              TypeIn(frm.GrdAbsen, introw, 3, strvisit)
                              TypeIn(frm.GrdAbsen, introw, 6, "2")
                          End Sub
        EnterScores("5")
        texts = ClickTool(frm, "Save")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah disimpan", texts(0))
        Assert.AreEqual(5D, Exec("SELECT `visit` FROM `mu_sis` WHERE `branch`='01' AND `trdate`=@p0 AND `cd_sls`='T3K' AND `nik`='T3N' AND `sell`=2", dttgl))
        ' A saved day loads again and its change updates the row.
        EnterScores("9")
        Assert.AreEqual(1, ClickTool(frm, "Save").Count)
        Assert.AreEqual(9D, Exec("SELECT `visit` FROM `mu_sis` WHERE `branch`='01' AND `trdate`=@p0 AND `cd_sls`='T3K'", dttgl))
        frm.DTPTgl.Value = dttgl
        texts = ClickTool(frm, "Delete")
        Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
        StringAssert.Contains("telah dihapus", texts(0))
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM `mu_sis` WHERE `cd_sls`='T3K'"))
        Exec("DELETE FROM `master_sales` WHERE `code`='T3K'")
    End Sub

    ''' <summary>A nik with records under two salesperson codes on one day: the daily report still
    ''' lists the niks read after it.</summary>
    <Test>
    Public Sub DailySisReportListsTheNiksAfterOneWithTwoRecordsOnADay()
        MainWindow()
        Dim dttgl As New Date(2031, 1, 16)
        Exec("DELETE FROM `mu_sis` WHERE `trdate`=@p0", dttgl)
        Exec("INSERT INTO `mu_sis` (`branch`,`trdate`,`cd_sls`,`nik`,`visit`) VALUES ('01',@p0,'T3K','T3N',1),('01',@p0,'T3L','T3N',2),('01',@p0,'T3M','T3O',3)", dttgl)
        Try
            Dim texts As List(Of String) = Nothing
            Dim frm As Frmsis = CType(OpenScreens("penjualan51", texts).Single, Frmsis)
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim frmp As FrmSisPrint = MainWindow().MdiChildren.OfType(Of FrmSisPrint).Single
            frmp.DTPTgl1.Value = dttgl
            frmp.DTPTgl2.Value = dttgl
            frmp.RBtn1.Checked = True
            texts = Messages(Sub() frmp.BtnPreview.PerformClick())
            Assert.IsEmpty(texts, String.Join(vbLf, texts))
            Assert.AreEqual({"T3N", "T3O"}, ReportData(frmp.CRptV).Tables("DtSis").Rows.Cast(Of DataRow).Select(Function(r) r("nik").ToString).OrderBy(Function(s) s).ToArray)
        Finally
            CloseOpenScreens()
            Exec("DELETE FROM `mu_sis` WHERE `trdate`=@p0", dttgl)
        End Try
    End Sub

    ''' <summary>The invoice previewed in the print screen its print tool opens, with no message.</summary>
    Private Shared Function PrintPreview(ByVal frm As FrmInv, ByVal trno As Object) As DataSet
        Assert.IsEmpty(ClickTool(frm, "print"))
        Dim frmp As FrmInvPrint = MainWindow().MdiChildren.OfType(Of FrmInvPrint).Single
        frmp.TBoxINVNo1.Text = trno.ToString
        Dim texts As List(Of String) = Messages(Sub() frmp.BtnPreview.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Return ReportData(frmp.CRptV)
    End Function

    ''' <summary>Each goods line prints all its serials: a run, one after a gap, and the next line's.</summary>
    <Test>
    Public Sub InvoicePrintListsEverySerialOfEachGoodsLine()
        SalesData()
        Exec("INSERT INTO `master_product` (`product`,`desc`) VALUES ('T3Q','T3 Produk Q')")
        Exec("INSERT INTO `master_stock_detail` (`branch`,`location`,`product`,`colli`,`qty`) VALUES ('01','T3L','T3Q','',10)")
        Try
            Dim frm As FrmInv = NewInvoice("T3-0005")
            frm.DTINV.Rows.Add(frm.DTINV.NewRow)
            Dim row As DataRow = frm.DTINV.Rows(1)
            row("Produk") = "T3 Produk Q" : row("produk1") = "T3Q" : row("Colli") = "" : row("Lokasi") = "T3L"
            row("Harga") = 1000D : row("Quantity") = 1D : row("Netto") = 1000D : row("harga_asli") = 1000D : row("new") = 1S
            frm.CEdtTotal.Value = 4000D
            frm.CEdtCredit.Value = 4000D
            frm.CEdtCash.Value = 0D
            Assert.AreEqual(1, ClickTool(frm, "save").Count)
            Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
            Exec("INSERT INTO `trdserfa` (`branch`,`form_code`,`trno`,`product`,`location`,`sn`) VALUES ('01','INV',@p0,'T3P','T3L','SN1001'),('01','INV',@p0,'T3P','T3L','SN1002'),('01','INV',@p0,'T3P','T3L','SN1005'),('01','INV',@p0,'T3Q','T3L','SQ2001')", trno)
            Dim lines As DataTable = PrintPreview(frm, trno).Tables("dtinvfisik")
            Assert.AreEqual({"SN : SN1001-2, SN1005", "SN : SQ2001"}, lines.Rows.Cast(Of DataRow).OrderBy(Function(r) r(10)).Select(Function(r) r(9).ToString).ToArray)
        Finally
            Exec("DELETE FROM `trdserfa` WHERE `branch`='01' AND `product` IN ('T3P','T3Q')")
            Exec("DELETE FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
            Exec("DELETE FROM `master_stock_detail` WHERE `product`='T3Q'")
            Exec("DELETE FROM `master_product` WHERE `product`='T3Q'")
        End Try
    End Sub

    ''' <summary>An electric-unit line saved without a top-up date, as the Excel invoice saves it,
    ''' prints with the date blank, and its invoice's header is marked as having electric-unit lines.</summary>
    <Test>
    Public Sub InvoicePrintShowsAnElectricUnitLineWithNoTopUpDate()
        SalesData()
        Dim frm As FrmInv = NewInvoice("T3-0006")
        Assert.AreEqual(1, ClickTool(frm, "save").Count)
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Exec("INSERT INTO `trdinvfc` (`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`product`,`qty`,`price`,`original_price`) VALUES ('01',@p0,'2','0813T3SD','0813T3RS','T3P',1,5000,5000)", trno)
        Try
            Dim units As DataTable = PrintPreview(frm, trno).Tables("dtsevunit")
            Assert.AreEqual(1, units.Rows.Count)
            Assert.AreEqual({"0813T3RS", "T3 Produk"}, {units.Rows(0)(2), units.Rows(0)(6)})
            Assert.IsTrue(IsDBNull(units.Rows(0)(4)))
            Assert.AreEqual(1S, units.DataSet.Tables("dtinv").Rows(0)("print_sevunit"))
        Finally
            Exec("DELETE FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
            Exec("DELETE FROM `master_stock_detail1` WHERE `msisdn`='0813T3SD'")
        End Try
    End Sub

    ''' <summary>A goods line's quantity changed in the invoice screen's quick edit where the decimal
    ''' separator is a comma (id-ID): the line and the invoice's total are saved.</summary>
    <Test>
    Public Sub QuickEditSavesAGoodsLinesNewAmountWhereTheDecimalSeparatorIsAComma()
        SalesData()
        Dim frm As FrmInv = NewInvoice("T3-0007")
        Assert.AreEqual(1, ClickTool(frm, "save").Count)
        Dim trno As Object = Exec("SELECT `trno` FROM `trhinvfa` WHERE `branch`='01' AND `cd_cust`='T3C'")
        Dim texts As New List(Of String)
        Dim driver As New Timer With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    Dim dlg As FrmInvQEdit = Application.OpenForms.OfType(Of FrmInvQEdit).FirstOrDefault(Function(f) f.Visible)
                                    If dlg Is Nothing Then Return
                                    driver.Stop()
                                    texts.AddRange(Messages(Sub()
                                                                dlg.TabCtrl.SelectedTab = dlg.TabCtrl.Tabs("2")
                                                                Dim introw As Integer = dlg.GridInv.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(18).Value.ToString = trno.ToString).Index
                                                                TypeIn(dlg.GridInv, introw, 4, "2")
                                                                PressKey(dlg.GridInv, Keys.Enter)
                                                                dlg.BtnSave.PerformClick()
                                                            End Sub))
                                    dlg.Close()
                                End Sub
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("id-ID")
        Try
            driver.Start()
            frm.Btnedit.PerformClick()
        Finally
            driver.Stop()
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        StringAssert.Contains("berhasil disimpan", String.Join(vbLf, texts))
        Assert.AreEqual(2D, Exec("SELECT `qty` FROM `trdinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
        Assert.AreEqual(2000D, Exec("SELECT `tagihan` FROM `trhinvfa` WHERE `branch`='01' AND `trno`=@p0", trno))
    End Sub

    ''' <summary>A commission to an SDe, loaded after one to a TLD, shows the cost it was saved with.</summary>
    <Test>
    Public Sub CommissionToAnSDeLoadedAfterOneToATldKeepsItsCost()
        MainWindow()
        Exec("INSERT INTO `trhsrnefb` (`branch`,`trno`,`trdate`,`dt_topup`,`to`,`to_MSISDN`,`Qty`,`modal`) VALUES ('01',930011,@p0,@p0,'1','T3083',1000,0.98),('01',930012,@p0,@p0,'2','T3084',1000,0.97)", Now.Date)
        Try
            Dim frm As FrmKomisiSEV = OpenScreen(Of FrmKomisiSEV)("komisisev")
            For Each strtrno As String In {"930011", "930012"}
                frm.TBoxNo.Text = strtrno
                Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            Next
            Assert.AreEqual(0.97D, frm.CEdtModal.Value)
        Finally
            Exec("DELETE FROM `trhsrnefb` WHERE `branch`='01' AND `trno` IN (930011,930012)")
        End Try
    End Sub
End Class
