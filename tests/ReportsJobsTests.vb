Imports CrystalDecisions.Windows.Forms

''' <summary>
''' The sales, purchase, stock, receipt and Isat report screens: with a few rows set up here, the
''' preview fills the report's typed dataset and the viewer shows it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReportsJobsTests

    <SetUp>
    Public Sub LogIn()
        MainWindow()
    End Sub

    ''' <summary>Opens the screen, clicks Preview (after the set-up) and returns the table of that
    ''' name that the viewer shows, with the texts of the message boxes on the way.</summary>
    Private Function Preview(ByVal strkey As String, ByVal strtable As String, ByRef msgs As List(Of String), Optional ByVal setup As Action(Of Form) = Nothing) As DataTable
        Dim texts As List(Of String) = Nothing
        Dim frm As Form = OpenScreens(strkey, texts).Single
        Try
            If setup IsNot Nothing Then setup(frm)
            Dim btn As Button = frm.Controls.Find("BtnPreview", True).Single
            msgs = Messages(Sub() btn.PerformClick())
            msgs.AddRange(texts)
            Dim viewer As CrystalReportViewer = frm.Controls.Find("CRptV", True).Single
            Return viewer.Controls.OfType(Of TabControl).Single.TabPages.Cast(Of TabPage).Where(Function(p) p.Text = strtable).Select(Function(p) CType(p.Controls.OfType(Of DataGridView).Single.DataSource, DataTable)).Single
        Finally
            frm.Close()
        End Try
    End Function

    Private Sub FromToday(ByVal frm As Form)
        For Each strname As String In {"DTpTglA", "DTpTglB"}
            CType(frm.Controls.Find(strname, True).Single, DateTimePicker).Value = Today
        Next
    End Sub

    Private Sub AddSales()
        Exec("insert into master_sales (`branch`,`code`,`name`) values ('01','T5S','T5 Sales')")
    End Sub

    ''' <summary>Two invoices of today by a salesperson of its own: 95001 an operator sale (type 004),
    ''' 95004 a gathering sale (type 010); runs the test and removes what it added.</summary>
    Private Sub WithInvoices(ByVal test As Action)
        AddSales()
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`cd_sales`,`tagihan`,`disca`) values ('01',95001,@p0,'004','T5S',90000,10000),('01',95004,@p0,'010','T5S',30000,0)", Today)
        Try
            test()
        Finally
            Exec("delete from trhinvfa where branch='01' and trno in (95001,95004)")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    <Test>
    Public Sub SalesReportListsTheInvoicesOfThePeriod()
        WithInvoices(Sub()
                         Dim msgs As List(Of String) = Nothing
                         Dim dt As DataTable = Preview("LapPjlPenjualan", "DTPenjualan", msgs, AddressOf FromToday)
                         Assert.IsEmpty(msgs)
                         Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(5).ToString.EndsWith(".95001"))
                         Assert.AreEqual("T5 Sales", row(1))
                         ' The gross amount adds the header discount back onto the bill.
                         Assert.AreEqual(100000D, CDec(row(14)))
                         Assert.AreEqual(90000D, CDec(row(15)))
                         Assert.AreEqual(1, dt.Rows.Cast(Of DataRow).Count(Function(r) r(5).ToString.EndsWith(".95004")))
                     End Sub)
    End Sub

    <Test>
    Public Sub SalesReportKeepsOnlyTheCheckedTypes()
        WithInvoices(Sub()
                         Dim msgs As List(Of String) = Nothing
                         Dim dt As DataTable = Preview("LapPjlPenjualan", "DTPenjualan", msgs, Sub(frm)
                                                                                                 FromToday(frm)
                                                                                                 CType(frm, FrmPjOptionPrint).CBGathering.Checked = True
                                                                                             End Sub)
                         Assert.IsEmpty(msgs)
                         Assert.AreEqual({"95004"}, dt.Rows.Cast(Of DataRow).Where(Function(r) r(1).ToString = "T5 Sales").Select(Function(r) r(5).ToString.Split("."c).Last).ToArray)
                     End Sub)
    End Sub

    <Test>
    Public Sub CashSalesReportOfATypedSalespersonListedNowhereShowsNoEarlierSalesperson()
        WithInvoices(Sub()
                         Dim texts As List(Of String) = Nothing
                         Dim frm As FrmPjTunaiPrint = CType(OpenScreens("LapPjlPenjualanTunaiAR", texts).Single, FrmPjTunaiPrint)
                         Try
                             FromToday(frm)
                             For Each pick In {New With {.name = "T5 Sales", .count = 1}, New With {.name = "T5 Nobody", .count = 0}}
                                 frm.CboSales.Text = pick.name
                                 Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
                                 Dim viewer As CrystalReportViewer = frm.Controls.Find("CRptV", True).Single
                                 Dim dt As DataTable = viewer.Controls.OfType(Of TabControl).Single.TabPages.Cast(Of TabPage).Where(Function(p) p.Text = "DTPenjualan").Select(Function(p) CType(p.Controls.OfType(Of DataGridView).Single.DataSource, DataTable)).Single
                                 Assert.AreEqual(pick.count, dt.Rows.Cast(Of DataRow).Count(Function(r) r(5).ToString.EndsWith(".95001")), pick.name)
                             Next
                         Finally
                             frm.Close()
                         End Try
                     End Sub)
    End Sub

    <Test>
    Public Sub ReceiptReportListsThePaymentsOfThePeriodLessThoseBefore()
        AddSales()
        Exec("insert into master_customer (`branch`,`code`,`name`) values ('01','T5C','T5 Customer')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_cust`,`cd_cust`,`cd_sales`,`tagihan`) values ('01',95002,@p0,'3','T5C','T5S',50000)", Today.AddDays(-1))
        For Each pay In {New With {.trno = 95002, .dt = Today, .amount = 20000}, New With {.trno = 95003, .dt = Today.AddDays(-1), .amount = 10000}}
            Exec("insert into trharfa (`branch`,`trno`,`trdate`,`penerimaan`) values ('01',@p0,@p1,@p2)", pay.trno, pay.dt, pay.amount)
            Exec("insert into trdarfa (`branch`,`trno`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`pembayaran`,`cash`,`dt_due_pay`) values ('01',@p0,'INV',95002,'3','T5C',@p1,@p1,@p2)", pay.trno, pay.amount, Today)
        Next
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPiutangPenerimaan", "DTUangTerima", msgs, AddressOf FromToday)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(4).ToString = "T5 Customer")
            Assert.AreEqual({"INV.95002", "T5 Sales"}, {row(2), row(8)})
            ' The bill still open at the start date: 50000 less the 10000 paid the day before.
            Assert.AreEqual(40000D, CDec(row(5)))
            Assert.AreEqual(20000D, CDec(row(6)))
        Finally
            Exec("delete from trdarfa where branch='01' and trno in (95002,95003)")
            Exec("delete from trharfa where branch='01' and trno in (95002,95003)")
            Exec("delete from trhinvfa where branch='01' and trno=95002")
            Exec("delete from master_customer where branch='01' and code='T5C'")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    <Test>
    Public Sub SalesRecapOfASalespersonListsASupplierInvoicePaidInThePeriod()
        AddSales()
        Exec("insert into master_supplier (`branch`,`code`,`name`) values ('01','T5P','T5 Supplier')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_cust`,`cd_cust`,`cd_sales`,`tagihan`) values ('01',95005,@p0,'004','2','T5P','T5S',50000)", Today.AddDays(-1))
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95005,'I10',5,10000)")
        Exec("insert into trharfa (`branch`,`trno`,`trdate`,`cd_sales`,`penerimaan`) values ('01',95005,@p0,'T5S',30000)", Today)
        Exec("insert into trdarfa (`branch`,`trno`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`pembayaran`,`cash`) values ('01',95005,'INV',95005,'2','T5P',30000,30000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPjlRekapSales", "DtRekapTerimaUang", msgs, Sub(frm)
                                                                                          CType(frm, FrmPjSalesRekap).DTPTgl1.Value = Today
                                                                                          CType(frm, FrmPjSalesRekap).DTPTgl2.Value = Today
                                                                                          CType(frm, FrmPjSalesRekap).CboSales.Text = "T5 Sales"
                                                                                      End Sub)
            Assert.IsEmpty(msgs)
            ' Yesterday's invoice shows on the day it was paid, as a collection of the payment.
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r("no_inv").ToString = "INV.95005")
            Assert.AreEqual(Today, CDate(row("tgl")))
            Assert.AreEqual(30000D, CDec(row("Lunas1_ar_tunai")))
        Finally
            Exec("delete from trdarfa where branch='01' and trno=95005")
            Exec("delete from trharfa where branch='01' and trno=95005")
            Exec("delete from trdinvfa where branch='01' and trno=95005")
            Exec("delete from trhinvfa where branch='01' and trno=95005")
            Exec("delete from master_supplier where branch='01' and code='T5P'")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    <Test>
    Public Sub SalesRecapAsksForTheSalespersonWhenTheTypedNameMatchesNone()
        Dim frm As FrmPjSalesRekap = OpenScreen(Of FrmPjSalesRekap)("LapPjlRekapSales")
        Try
            frm.CboSales.Text = "T5 Nobody"
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Assert.AreEqual("Kode Sales tidak ketemu, tolong cek lagi", frm.ErrProv.GetError(frm.CboSales))
            Assert.AreEqual(Cursors.Default, frm.Cursor)
        Finally
            frm.Close()
        End Try
    End Sub

    <Test>
    Public Sub CanvasserRecapPricesTheLineOfNoQuantityOfA014InvoiceBesideAnotherType()
        AddSales()
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_sales`,`cd_sales`) values ('01',95006,@p0,'004','4','T5S'),('01',95007,@p0,'014','4','T5S')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95006,'I10',2,10000),('01',95007,'I10',0,10000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPiutangRekapHarianCanvasser", "DTRekapSales", msgs, Sub(frm)
                                                                                                   CType(frm, FrmpJsalesRekap1).DTPTgl1.Value = Today
                                                                                                   CType(frm, FrmpJsalesRekap1).DTPTgl2.Value = Today
                                                                                               End Sub)
            Assert.IsEmpty(msgs)
            ' 2 at 10000 on the 004 invoice, and the 014 invoice's line of no quantity at its price.
            Assert.AreEqual(30000D, CDec(dt.Rows.Cast(Of DataRow).Single(Function(r) r("sales").ToString = "T5 Sales")("totalvchrp")))
        Finally
            Exec("delete from trdinvfa where branch='01' and trno in (95006,95007)")
            Exec("delete from trhinvfa where branch='01' and trno in (95006,95007)")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    <Test>
    Public Sub IsatOutletReportListsTheActiveOutletsOfTheCluster()
        Exec("insert into master_customer (`branch`,`code`,`name`,`wilayah`,`category`,`status`,`addr`,`city`,`zip`,`phone`,`owner_name`,`Operator_Id`,`isat_server`) values ('01','T5D','T5 Outlet','T5W',2,1,'Jl T5','Kota','123','456','T5 Owner','OP5','1')")
        Exec("insert into master_customer_sev (`branch`,`cd_cust`,`msisdn2`,`jenis`) values ('01','T5D','0815','2')")
        Exec("insert into master_wilayah (`branch`,`code`,`name`,`subcluster`) values ('01','T5W','T5 Wil','T5SC')")
        Exec("insert into master_wilayah_cluster (`branch`,`subcluster`,`cluster`,`area`,`sales_area`,`jenis_cluster`) values ('01','T5SC','T5CL','T5A','T5SA','1')")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("lapisat3", "DtSev", msgs)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(11).ToString = "T5 Outlet")
            Assert.AreEqual({"T5A", "T5SA", "T5CL", "T5SC", "0815", "T5 Owner", "OP5"}, {row(2), row(3), row(4), row(9), row(10), row(12), row(13)})
            Assert.AreEqual("Jl T5 Kota zip 123 Tlp 456", row(15))
            Assert.AreEqual("Yes", row(16))
        Finally
            Exec("delete from master_wilayah_cluster where branch='01' and subcluster='T5SC'")
            Exec("delete from master_wilayah where branch='01' and code='T5W'")
            Exec("delete from master_customer_sev where branch='01' and cd_cust='T5D'")
            Exec("delete from master_customer where branch='01' and code='T5D'")
        End Try
    End Sub

    <Test>
    Public Sub PurchaseReportValuesTheReceiptsAtTheirOrderPrice()
        Exec("insert into master_product (`product`,`desc`) values ('T5P','T5 Product')")
        Exec("insert into trhpofa (`branch`,`trno`,`trdate`,`po_no`) values ('01',95010,@p0,'T5PO')", Today)
        Exec("insert into trdpofa (`branch`,`trno`,`product`,`qty`,`price`,`disc`) values ('01',95010,'T5P',5,1000,10)")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`) values ('01',95010,@p0,'1','001','POF','95010')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',95010,'T5P',3)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPblPembelian", "Pembelian", msgs, AddressOf FromToday)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(2).ToString = "T5P")
            Assert.AreEqual({"T5 Product", "POF.95010", "T5PO"}, {row(3), row(7), row(11)})
            ' 3 received at the order's 1000 less its 10% discount.
            Assert.AreEqual({3D, 1000D, 2700D, 10D}, {CDec(row(4)), CDec(row(5)), CDec(row(6)), CDec(row(8))})
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95010")
            Exec("delete from trhsrnfa where branch='01' and trno=95010")
            Exec("delete from trdpofa where branch='01' and trno=95010")
            Exec("delete from trhpofa where branch='01' and trno=95010")
            Exec("delete from master_product where product='T5P'")
        End Try
    End Sub

    <Test>
    Public Sub GoodsInReportListsTheReceiptsWithTheirSupplier()
        Exec("insert into master_product (`product`,`desc`) values ('T5P','T5 Product')")
        Exec("insert into master_supplier (`branch`,`code`,`name`) values ('01','T5SUP','T5 Supplier')")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`type_from`,`cd_from`,`sjno`) values ('01',95011,@p0,'1','001','2','T5SUP','T5SJ')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',95011,'T5P',4)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapInventory1", "DtMasuk", msgs, Sub(frm)
                                                                               CType(frm, FrmLapPemasukkanPrint).Dtp1.Value = Today
                                                                               CType(frm, FrmLapPemasukkanPrint).Dtp2.Value = Today
                                                                           End Sub)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(10).ToString = "T5 Supplier")
            Assert.AreEqual({"WPB.95011", "T5SJ", "T5P", "T5 Product"}, {row(5), row(9), row(12), row(13)})
            Assert.AreEqual(4D, CDec(row(14)))
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95011")
            Exec("delete from trhsrnfa where branch='01' and trno=95011")
            Exec("delete from master_supplier where branch='01' and code='T5SUP'")
            Exec("delete from master_product where product='T5P'")
        End Try
    End Sub
    <Test>
    Public Sub CanvasserReportJoinsTheStaffRecordOfEachActiveClusterSalesperson()
        Exec("insert into master_sales (`branch`,`code`,`name`,`nik`,`addr`,`status`) values ('01','T5S','T5 Sales','T5NIK','Jl Sales',1)")
        Exec("insert into master_wilayah_cluster (`branch`,`subcluster`,`cluster`,`area`,`sales_area`,`jenis_cluster`,`sales`) values ('01','T5SC','T5CL','T5A','T5SA','1','T5S')")
        ExecIn(StrdbPersonalia, "insert into master_jabatan (`code`,`name`) values ('T5J','T5 Jabatan')")
        ExecIn(StrdbPersonalia, "insert into apk_pribadi (`branch`,`nik`,`namek`,`cd_jab`,`alamat`,`tmplahir`,`tgl_lhr`,`jns_kl`,`no_ktp`,`tgl_mskkrj`) values ('01','T5NIK','T5 Sales','T5J','Jl Rumah','Medan',@p0,'2','T5KTP',@p0)", Today)
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("lapisat22", "DtCanvasser", msgs)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(19).ToString = "T5NIK")
            Assert.AreEqual({"T5A", "T5SA", "T5CL", "T5 Sales", "T5KTP", "Jl Rumah", "Wanita"}, {row(2), row(3), row(4), row(5), row(6), row(11), row(13)})
            Assert.AreEqual(Today, CDate(row(8)))
            StringAssert.StartsWith("Medan, ", row(12).ToString)
        Finally
            ExecIn(StrdbPersonalia, "delete from apk_pribadi where branch='01' and nik='T5NIK'")
            ExecIn(StrdbPersonalia, "delete from master_jabatan where code='T5J'")
            Exec("delete from master_wilayah_cluster where branch='01' and subcluster='T5SC'")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub
    <Test>
    Public Sub StockReportAddsThePeriodsReceiptsAndIssuesToTheOpeningStock()
        Exec("insert into master_product (`product`,`desc`) values ('T5P','T5 Product')")
        Exec("insert into master_stock_detail (`branch`,`location`,`product`,`bbq`,`bbq_rp`) values ('01','T5L','T5P',10,10000)")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`) values ('01',95012,@p0,'1','002')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95012,'T5P',4,1100)")
        Exec("insert into trhsinfa (`branch`,`trno`,`trdate`,`jenis_sin`,`type`) values ('01',95012,@p0,'1','003')", Today)
        Exec("insert into trdsinfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95012,'T5P',3,1100)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapInvPersediaan", "DtPersediaanGlobal", msgs, Sub(frm)
                                                                                               CType(frm, FrmInvPersediaanPrint).DTPTgl1.Value = Today
                                                                                               CType(frm, FrmInvPersediaanPrint).DTPTgl2.Value = Today
                                                                                           End Sub)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(3).ToString = "T5P")
            ' Opening 10, 4 received and 3 issued in the period (valued without the 10% tax): 11 left.
            Assert.AreEqual({10D, 4D, 3D, 11D}, {CDec(row(5)), CDec(row(9)), CDec(row(13)), CDec(row(15))})
            Assert.AreEqual({4000D, 3000D, 11000D}, {CDec(row(10)), CDec(row(14)), CDec(row(16))})
        Finally
            Exec("delete from trdsinfa where branch='01' and trno=95012")
            Exec("delete from trhsinfa where branch='01' and trno=95012")
            Exec("delete from trdsrnfa where branch='01' and trno=95012")
            Exec("delete from trhsrnfa where branch='01' and trno=95012")
            Exec("delete from master_stock_detail where branch='01' and product='T5P'")
            Exec("delete from master_product where product='T5P'")
        End Try
    End Sub
    <Test>
    Public Sub ProductStockReportTakesEarlierTransfersOutOffTheOpeningStock()
        Dim start As Date = Exec("select date_from from master_periode where branch='01' and (status='O' or status='C') order by date_from desc limit 1")
        Exec("insert into master_product (`product`,`desc`) values ('T5P','T5 Product')")
        Exec("insert into master_supplier (`branch`,`code`,`name`) values ('01','T5U','T5 Supplier')")
        Exec("insert into master_stock_detail (`branch`,`location`,`product`,`bbq_mutasi`) values ('01','T5L','T5P',10)")
        ' 3 sent out on the period's first day, before the report starts, and 2 on the day it starts.
        Exec("insert into trhsinfa (`branch`,`trno`,`trdate`,`jenis_sin`,`type`,`cd_to`) values ('01',95013,@p0,'1','001','T5U'),('01',95014,@p1,'1','001','T5U')", start, start.AddDays(1))
        Exec("insert into trdsinfa (`branch`,`trno`,`product`,`qty`) values ('01',95013,'T5P',3),('01',95014,'T5P',2)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapInvPersediaan", "DtPersediaanGlobal", msgs, Sub(frm)
                                                                                               Dim f As FrmInvPersediaanPrint = frm
                                                                                               f.RBtn3.PerformClick()
                                                                                               f.CboProduk.ActiveRow = f.CboProduk.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Value = "T5P")
                                                                                               f.DTPTgl1.Value = start.AddDays(1)
                                                                                               f.DTPTgl2.Value = start.AddDays(1)
                                                                                           End Sub)
            Assert.IsEmpty(msgs)
            ' Opening 10 less the 3 sent out before the start: 7; the 2 of the day leave 5.
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single
            Assert.AreEqual({7D, 5D}, {CDec(row(5)), CDec(row(15))})
        Finally
            Exec("delete from trdsinfa where branch='01' and trno in (95013,95014)")
            Exec("delete from trhsinfa where branch='01' and trno in (95013,95014)")
            Exec("delete from master_stock_detail where branch='01' and product='T5P'")
            Exec("delete from master_supplier where branch='01' and code='T5U'")
            Exec("delete from master_product where product='T5P'")
        End Try
    End Sub
    <Test>
    Public Sub ElectricSalesReportListsTheTopUpsOfTheChosenKind()
        AddSales()
        Exec("insert into master_customer (`branch`,`code`,`name`) values ('01','T5C','T5 Customer')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_cust`,`cd_cust`,`cd_sales`) values ('01',95005,@p0,'3','T5C','T5S'),('01',95006,@p0,'3','T5C','T5S')", Today)
        ' A TLD top-up (type 1) and an RS one (type 3), which the TLD report leaves out.
        Exec("insert into trdinvfb (`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`Qty`,`bayar`) values ('01',95005,'1','0815','0816',@p0,5000,4900),('01',95006,'3','0815','0817',@p0,2000,1950)", Today)
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPjlPenjualanSEV", "DTSEV", msgs)
            Assert.IsEmpty(msgs)
            Dim rows As DataRow() = dt.Rows.Cast(Of DataRow).Where(Function(r) r(15).ToString = "T5 Customer").ToArray
            Assert.AreEqual({"INV.95005"}, rows.Select(Function(r) r(0).ToString).ToArray)
            Assert.AreEqual({"0815", "0816", "T5 Sales"}, {rows(0)(3), rows(0)(4), rows(0)(14)})
            Assert.AreEqual({5000D, 4900D}, {CDec(rows(0)(7)), CDec(rows(0)(9))})
            ' Ticking both SDc and SDe keeps the SDc top-up.
            dt = Preview("LapPjlPenjualanSEV", "DTSEV", msgs, Sub(frm)
                                                               CType(frm, FrmPjSEVPrint).CBSDC.Checked = True
                                                               CType(frm, FrmPjSEVPrint).CBSDE.Checked = True
                                                           End Sub)
            Assert.AreEqual({"INV.95005"}, dt.Rows.Cast(Of DataRow).Where(Function(r) r(15).ToString = "T5 Customer").Select(Function(r) r(0).ToString).ToArray)
        Finally
            Exec("delete from trdinvfb where branch='01' and trno in (95005,95006)")
            Exec("delete from trhinvfa where branch='01' and trno in (95005,95006)")
            Exec("delete from master_customer where branch='01' and code='T5C'")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    <Test>
    Public Sub ElectricUnitRecapAddsARepeatLineOfAnInvoiceIntoItsRow()
        Exec("insert into master_sev_sd (`branch`,`msisdn`,`jenis`,`name`) values ('01','T58D','1','T58 SDe')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_cust`,`cd_cust`) values ('01',95584,@p0,'3','T58C')", Today)
        ' Two lines of one voucher from the SDe, to two numbers, on an invoice with no faktur number.
        Exec("insert into trdinvfc (`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`product`,`qty`,`price`) values ('01',95584,'3','T58D','0858','T58V',2,5000),('01',95584,'3','T58D','0859','T58V',3,5000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPjlPenjualanSEV", "DtSevUnit", msgs, Sub(frm)
                                                                                      FromToday(frm)
                                                                                      CType(frm, FrmPjSEVPrint).RBtnJns2.Checked = True
                                                                                      CType(frm, FrmPjSEVPrint).RBSDeRekap.Checked = True
                                                                                  End Sub)
            Assert.IsEmpty(msgs)
            Assert.AreEqual({5D}, dt.Rows.Cast(Of DataRow).Where(Function(r) r(2).ToString.EndsWith(".95584")).Select(Function(r) CDec(r(10))).ToArray)
        Finally
            Exec("delete from trdinvfc where branch='01' and trno=95584")
            Exec("delete from trhinvfa where branch='01' and trno=95584")
            Exec("delete from master_stock_detail1 where branch='01' and msisdn='T58D'")
            Exec("delete from master_sev_sd where branch='01' and msisdn='T58D'")
        End Try
    End Sub

    <Test>
    Public Sub SalesRecapListsTheVouchersOfTheChosenTypeWithTheCustomerAndSalesNames()
        AddSales()
        Exec("insert into master_customer (`branch`,`code`,`name`) values ('01','T5C','T5 Customer')")
        Exec("insert into master_product_category (`code`,`name`) values (9501,'Voucher')")
        Exec("insert into master_product_tipe (`code`,`name`) values (9501,'T5 Tipe')")
        Exec("insert into master_product (`product`,`desc`,`category`,`tipe`) values ('T5V','T5 Voucher','9501','9501')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_sales`,`cd_sales`,`type_cust`,`cd_cust`) values ('01',95007,@p0,'4','T5S','3','T5C')", Today)
        Exec("insert into trdinvfc (`branch`,`trno`,`product`,`qty`,`tagihan`) values ('01',95007,'T5V',2,22000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapPjlRekap", "DtRekapJual", msgs, Sub(frm)
                                                                                  Dim f As FrmPjRekapPrint = frm
                                                                                  f.DTPTgl1.Value = Today
                                                                                  f.DTPTgl2.Value = Today
                                                                                  f.CBoProd.Text = "Voucher T5 Tipe"
                                                                              End Sub)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = dt.Rows.Cast(Of DataRow).Single(Function(r) r(4).ToString.EndsWith(".95007"))
            Assert.AreEqual({"T5 Tipe", "T5 Sales", "T5 Customer", "T5V"}, {row(3), row(8), row(9), row(10)})
            ' The bill without its 10% tax.
            Assert.AreEqual({2D, 20000D}, {CDec(row(11)), Math.Round(CDec(row(12)))})
        Finally
            Exec("delete from trdinvfc where branch='01' and trno=95007")
            Exec("delete from trhinvfa where branch='01' and trno=95007")
            Exec("delete from master_product where product='T5V'")
            Exec("delete from master_product_tipe where code=9501")
            Exec("delete from master_product_category where code=9501")
            Exec("delete from master_customer where branch='01' and code='T5C'")
            Exec("delete from master_sales where branch='01' and code='T5S'")
        End Try
    End Sub

    ''' <summary>Isat to Distributor, voucher: the serials received for each day and PO are packed
    ''' into runs, and a serial that breaks a run, or starts the next PO, begins a run of its own.</summary>
    <Test>
    Public Sub IsatDistributionReportPacksTheReceivedSerialsIntoRunsPerPurchaseOrder()
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T6VF','T6 Voucher','1')")
        Exec("insert into trhpofa (`branch`,`trno`,`trdate`,`po_no`,`cd_sup`) values ('01',96101,@p0,'T6PA','00001'),('01',96102,@p0,'T6PB','00001')", Today)
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_no`) values ('01',96101,@p0,'1','001','96101'),('01',96102,@p0,'1','001','96102')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',96101,'T6VF',4),('01',96102,'T6VF',2)")
        ' T620X has no number where the others have one, so it ends the run like a gap.
        Exec("insert into trdserfa (`branch`,`form_code`,`trno`,`product`,`sn`) values ('01','WPB','96101','T6VF','T6100'),('01','WPB','96101','T6VF','T6101'),('01','WPB','96101','T6VF','T6105'),('01','WPB','96102','T6VF','T6200'),('01','WPB','96102','T6VF','T6201'),('01','WPB','96102','T6VF','T620X')")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("lapisat1", "DtDistribusi", msgs, Sub(frm)
                                                                                Dim frmd As FrmDistribusi = CType(frm, FrmDistribusi)
                                                                                frmd.CBoxLaporan.Text = "Isat to Distributor"
                                                                                frmd.RBtn2.Checked = True
                                                                                frmd.Dtp1.Value = Today
                                                                                frmd.Dtp2.Value = Today
                                                                            End Sub)
            Assert.IsEmpty(msgs)
            Dim runs As String() = dt.Rows.Cast(Of DataRow).Where(Function(r) r("iccid1").ToString <> "").Select(Function(r) r("po").ToString & " " & r("iccid1").ToString & " " & r("iccid2").ToString & " " & r("jlh").ToString).ToArray
            CollectionAssert.AreEquivalent({"T6PA T6100 T6101 4", "T6PA T6105 - 0", "T6PB T6200 T6201 2"}, runs)
        Finally
            Exec("delete from trdserfa where branch='01' and trno in ('96101','96102')")
            Exec("delete from trdsrnfa where branch='01' and trno in (96101,96102)")
            Exec("delete from trhsrnfa where branch='01' and trno in (96101,96102)")
            Exec("delete from trhpofa where branch='01' and trno in (96101,96102)")
            Exec("delete from master_product where product='T6VF'")
        End Try
    End Sub

    ''' <summary>Electric stock report (TLD, or the SDe of the typed name) of today, with the texts of
    ''' the message boxes.</summary>
    Private Function SevStock(ByVal strsde As String, ByRef msgs As List(Of String)) As DataTable
        Return Preview("LapInvPersediaanSev", "DtPersediaanSev", msgs, Sub(frm)
                                                                            Dim f As FrmInvPersediaanSEVPrint = frm
                                                                            If strsde <> "" Then f.RBtn2.PerformClick() : f.CBoSDe.Text = strsde
                                                                            f.DTPTgl1.Value = Today
                                                                            f.DTPTgl2.Value = Today
                                                                        End Sub)
    End Function

    ''' <summary>A TLD number and two SDe numbers of branch 01; runs the test and removes them and the
    ''' electric rows it added.</summary>
    Private Sub WithSevNumbers(ByVal test As Action)
        Exec("insert into master_sev_tld (`branch`,`msisdn`,`name`) values ('01','T5T1','T5 TLD')")
        Exec("insert into master_sev_sd (`branch`,`msisdn`,`jenis`,`name`) values ('01','T5D1','1','T5 SDe A'),('01','T5D2','1','T5 SDe B')")
        Try
            test()
        Finally
            Exec("delete from trhsinefa where branch='01' and trno=95032")
            Exec("delete from trdinvfb where branch='01' and trno=95031")
            Exec("delete from trhinvfa where branch='01' and trno=95031")
            Exec("delete from master_sev_sd where branch='01' and msisdn in ('T5D1','T5D2')")
            Exec("delete from master_sev_tld where branch='01' and msisdn='T5T1'")
        End Try
    End Sub

    <Test>
    Public Sub SevStockReportTakesTheSalesToTldAndToSdeOffTogether()
        WithSevNumbers(Sub()
                           Exec("insert into trhinvfa (`branch`,`trno`,`trdate`) values ('01',95031,@p0)", Today)
                           Exec("insert into trdinvfb (`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`Qty`) values ('01',95031,'7','T5F','T5T1',@p0,10),('01',95031,'2','T5F','T5D1',@p0,20)", Today)
                           Dim msgs As List(Of String) = Nothing
                           Dim row As DataRow = SevStock("", msgs).Rows.Cast(Of DataRow).Single(Function(r) r(4).ToString.Trim = "Jumlah Pengurangan SEV")
                           Assert.IsEmpty(msgs)
                           ' 10 sold to the TLD (D1) and 20 to the SDe (D3).
                           Assert.AreEqual(30D, CDec(row(6)))
                       End Sub)
    End Sub

    <Test>
    Public Sub SevStockReportOfAnSdeListsItsTransfersToOtherSde()
        WithSevNumbers(Sub()
                           Exec("insert into trhsinefa (`branch`,`trno`,`trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`) values ('01',95032,@p0,'3','T5D1','T5D2',7)", Today)
                           Dim msgs As List(Of String) = Nothing
                           Dim row As DataRow = SevStock("T5 SDe A", msgs).Rows.Cast(Of DataRow).Single(Function(r) r(4).ToString.Trim = "Jumlah Mutasi SDe")
                           Assert.IsEmpty(msgs)
                           Assert.AreEqual(7D, CDec(row(6)))
                       End Sub)
    End Sub

    <Test>
    Public Sub SevStockReportAsksForTheSdeWhenTheTypedNameMatchesNone()
        WithSevNumbers(Sub()
                           Dim msgs As List(Of String) = Nothing
                           Assert.AreEqual(0, SevStock("T5 no SDe", msgs).Rows.Count)
                           Assert.AreEqual(1, msgs.Where(Function(m) m.EndsWith("SDe tidak boleh kosong")).Count, String.Join("|", msgs))
                       End Sub)
    End Sub
    <Test>
    Public Sub StockReportFlagsTheBlankRowAboveTheGrandTotalAsAHeading()
        Exec("insert into master_product (`product`,`desc`) values ('T5P','T5 Product')")
        Exec("insert into master_stock_detail (`branch`,`location`,`product`,`bbq`,`bbq_rp`) values ('01','T5L','T5P',10,10000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapInvPersediaan", "DtPersediaanGlobal", msgs)
            Assert.IsEmpty(msgs)
            Assert.AreEqual(1, CInt(dt.Rows.Cast(Of DataRow).Single(Function(r) r(4).ToString = " ")(18)))
        Finally
            Exec("delete from master_stock_detail where branch='01' and product='T5P'")
            Exec("delete from master_product where product='T5P'")
        End Try
    End Sub
    <Test>
    Public Sub StockReportStartDateKeepsTheFocusUntilEnter()
        Dim frm As FrmInvPersediaanPrint = OpenScreen(Of FrmInvPersediaanPrint)("LapInvPersediaan")
        Try
            frm.DTPTgl1.Focus()
            PressKey(frm.DTPTgl1, Keys.D1)
            Assert.IsTrue(frm.DTPTgl1.Focused)
            PressKey(frm.DTPTgl1, Keys.Enter)
            Assert.IsTrue(frm.DTPTgl2.Focused)
        Finally
            frm.Close()
        End Try
    End Sub

    <Test>
    Public Sub GoodsInReportKeepsTwoLinesThatDifferOnlyInTheirColli()
        Exec("insert into master_product (`product`,`desc`) values ('T48P','T48 Product')")
        Exec("insert into master_supplier (`branch`,`code`,`name`) values ('01','T48SUP','T48 Supplier')")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`type_from`,`cd_from`) values ('01',95485,@p0,'1','001','2','T48SUP')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`colli`,`qty`) values ('01',95485,'T48P','BOX',4),('01',95485,'T48P','PCS',4)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim dt As DataTable = Preview("LapInventory1", "DtMasuk", msgs, Sub(frm)
                                                                               CType(frm, FrmLapPemasukkanPrint).Dtp1.Value = Today
                                                                               CType(frm, FrmLapPemasukkanPrint).Dtp2.Value = Today
                                                                           End Sub)
            Assert.IsEmpty(msgs)
            Assert.AreEqual({4D, 4D}, dt.Rows.Cast(Of DataRow).Where(Function(r) r(5).ToString = "WPB.95485").Select(Function(r) CDec(r(14))).ToArray)
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95485")
            Exec("delete from trhsrnfa where branch='01' and trno=95485")
            Exec("delete from master_supplier where branch='01' and code='T48SUP'")
            Exec("delete from master_product where product='T48P'")
        End Try
    End Sub
End Class
