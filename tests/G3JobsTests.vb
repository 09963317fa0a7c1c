Imports Infragistics.Win.UltraWinGrid

''' <summary>The jobs of the sales screens (group 3): the invoice save and the rules it rests on.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class G3JobsTests

    ''' <summary>Clicks the tool of the screen's toolbar whose key is strkey, as a user does.</summary>
    Private Shared Function ClickTool(ByVal frm As Form, ByVal strkey As String) As List(Of String)
        Dim item As ToolStripItem = ToolItems(frm).First(Function(i) i.Name = strkey)
        Assert.IsTrue(item.Enabled, strkey & " is not enabled")
        Return Messages(Sub()
                            item.PerformClick()
                            Application.DoEvents()
                        End Sub)
    End Function

    Private Shared Function ToolItems(ByVal ctl As Control) As IEnumerable(Of ToolStripItem)
        Dim own As IEnumerable(Of ToolStripItem) = If(TypeOf ctl Is ToolStrip, CType(ctl, ToolStrip).Items.Cast(Of ToolStripItem), Enumerable.Empty(Of ToolStripItem))
        Return own.Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) ToolItems(c)))
    End Function

    ''' <summary>Types text into a cell of the grid's editor, as a user does.</summary>
    Private Shared Sub TypeIn(ByVal ugrid As UltraGrid, ByVal introw As Integer, ByVal intcol As Integer, ByVal strtext As String)
        Dim dgv As DataGridView = CType(GetType(UltraGridBase).GetField("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ugrid), DataGridView)
        dgv.CurrentCell = dgv.Rows(introw).Cells(intcol)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = strtext
        dgv.EndEdit()
    End Sub

    Private Shared Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>A customer, salesperson, area, location and product with 10 in stock, and the open
    ''' period of the current month (as seeded), for branch '01'.</summary>
    Private Shared Sub SalesData()
        MainWindow()
        CleanSalesData()
        Exec("DELETE FROM `master_periode` WHERE `branch`='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO `master_periode` (`branch`,`year`,`month`,`date_from`,`date_to`,`status`) VALUES ('01',@p0,@p1,@p2,@p3,'O')", Now.Year, Now.Month, Now.Date.AddDays(1 - Now.Day), Now.Date.AddDays(1 - Now.Day).AddMonths(1).AddDays(-1))
        Exec("INSERT INTO `master_transaction_tipe` (`form_code`,`code`,`name`) VALUES ('INV','001','T3 Tunai')")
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
        Exec("DELETE FROM `master_transaction_tipe` WHERE `form_code`='INV' AND `name`='T3 Tunai'")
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
        For Each frm As Form In MainWindow().MdiChildren
            frm.Close()
        Next
        CleanSalesData()
    End Sub

    ''' <summary>A new credit invoice of 3 x 1000 filled in on the screen: a user enters its header,
    ''' a goods line and the payment split.</summary>
    Private Shared Function NewInvoice(ByVal strfaktur As String) As FrmInv
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmInv = CType(OpenScreens("inv", texts).Single, FrmInv)
        Assert.IsEmpty(texts)
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.CboTipe.Text = "T3 Tunai"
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
End Class
