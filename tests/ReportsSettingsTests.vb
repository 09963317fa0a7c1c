Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Reports and settings screens: each opened from its menu key on entered data, the
''' rows, totals and parameters it hands its viewer, and the settings it saves.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReportsSettingsTests

    <SetUp>
    Public Sub LogIn()
        MainWindow()
    End Sub

    ''' <summary>Opens the report screen, sets it up, clicks Preview and returns the report its
    ''' viewer shows, with the messages on the way.</summary>
    Private Function Preview(Of T As Form)(ByVal strkey As String, ByRef msgs As List(Of String), Optional ByVal setup As Action(Of T) = Nothing) As ReportDocument
        Dim frm As T = OpenScreen(Of T)(strkey)
        Try
            If setup IsNot Nothing Then setup(frm)
            msgs = Messages(Sub() CType(frm.Controls.Find("BtnPreview", True).Single, Button).PerformClick())
            Return CType(CType(frm.Controls.Find("CRptV", True).Single, CrystalReportViewer).ReportSource, ReportDocument)
        Finally
            frm.Close()
        End Try
    End Function

    Private Function Table(ByVal rpt As ReportDocument, ByVal strname As String) As DataRow()
        Return CType(rpt.GetType.GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataSet).Tables(strname).Rows.Cast(Of DataRow).ToArray
    End Function

    Private Function Param(ByVal rpt As ReportDocument, ByVal strname As String) As Object
        Return rpt.DataDefinition.ParameterFields.Single(Function(p) p.Name = strname).Value
    End Function

    Private Sub Today2(ByVal frm As Form, ByVal ParamArray strnames() As String)
        For Each strname As String In strnames
            CType(frm.Controls.Find(strname, True).Single, DateTimePicker).Value = Today
        Next
    End Sub

    ''' <summary>The constant that the goods-in and payment screens write for a form code.</summary>
    Private Function Constanta(ByVal strcode As String) As String
        Return Exec("select constanta from master_transaction where code=@p0", strcode)
    End Function

    <Test>
    Public Sub DepositVoucherMeetsThePurchaseOrderWithItsPaymentAndReceipt()
        Exec("insert into master_product (`product`,`desc`) values ('T15P','T15 Product')")
        Exec("insert into trhpofa (`branch`,`trno`,`trdate`,`tagihan`) values ('01',95150,@p0,500000)", Today)
        Exec("insert into trdpofa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95150,'T15P',5,1000)")
        Exec("insert into trhapfa (`branch`,`trno`,`trdate`,`po_cons`,`po_no`,`pembayaran`) values ('01',95151,@p0,@p1,'95150',200000)", Today, Constanta("POF"))
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`) values ('01',95152,@p0,'1','001',@p1,'95150')", Today, Constanta("POF"))
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',95152,'T15P',3)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPblnDepositVch)("LapPblPembelianDepositV", msgs, Sub(frm) Today2(frm, "DTpTgl1", "DTpTgl2"))
            Assert.IsEmpty(msgs)
            Dim row As DataRow = Table(rpt, "DtDepositVch").Single(Function(r) r(3).ToString = "AAF.95150")
            Assert.AreEqual({"BAP.95151", "CAA.95152"}, {row(6), row(9)})
            ' The order's bill, its payment and the 3 received at the order's 1000.
            Assert.AreEqual({500000D, 200000D, 3000D}, {CDec(row(5)), CDec(row(8)), CDec(row(11))})
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95152")
            Exec("delete from trhsrnfa where branch='01' and trno=95152")
            Exec("delete from trhapfa where branch='01' and trno=95151")
            Exec("delete from trdpofa where branch='01' and trno=95150")
            Exec("delete from trhpofa where branch='01' and trno=95150")
            Exec("delete from master_product where product='T15P'")
        End Try
    End Sub

    <Test>
    Public Sub ElectricCommissionReportNumbersTheCommissionsWithTheirConstant()
        Exec("insert into trhsrnefb (`branch`,`trno`,`trdate`,`to`,`to_MSISDN`,`dt_topup`,`Qty`) values ('01',95153,@p0,'1','0815153',@p0,25000)", Today)
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPjKmSEVPrint)("LapPjlKomisiSev", msgs, Sub(frm) Today2(frm, "DTpTglA", "DTpTglB"))
            Assert.IsEmpty(msgs)
            Assert.AreEqual("WOS", Param(rpt, "Jcode"))
            Dim row As DataRow = Table(rpt, "DTKMSEV").Single(Function(r) r(4).ToString = "0815153")
            Assert.AreEqual("WOS.95153", row(0))
            Assert.AreEqual(25000D, CDec(row(6)))
        Finally
            Exec("delete from trhsrnefb where branch='01' and trno=95153")
        End Try
    End Sub

    <Test>
    Public Sub ReceiptReportNumbersTheReceiptsAndTheirOrdersWithTheirConstants()
        Exec("insert into master_sales (`branch`,`code`,`name`) values ('01','T15S','T15 Sales')")
        Exec("insert into master_customer (`branch`,`code`,`name`) values ('01','T15C','T15 Customer')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_cust`,`cd_cust`,`cd_sales`,`tagihan`,`ref_no`) values ('01',95154,@p0,'3','T15C','T15S',50000,95150)", Today)
        Exec("insert into trharfa (`branch`,`trno`,`trdate`,`penerimaan`) values ('01',95155,@p0,20000)", Today)
        Exec("insert into trdarfa (`branch`,`trno`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`pembayaran`,`cash`,`dt_due_pay`) values ('01',95155,'INV',95154,'3','T15C',20000,20000,@p0)", Today)
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPjUangTPrint)("LapPiutangPenerimaan", msgs, Sub(frm) Today2(frm, "DTpTglA", "DTpTglB"))
            Assert.IsEmpty(msgs)
            Assert.AreEqual("APN", Param(rpt, "Jcode"))
            Dim row As DataRow = Table(rpt, "DTUangTerima").Single(Function(r) r(4).ToString = "T15 Customer")
            Assert.AreEqual({"APN.95155", "INV.95154", "AAF.95150"}, {row(0), row(2), row(3)})
            ' A salesperson text that matches no row lists none of the previous print's
            ' salesperson; a receipt number found after one not found loses the error mark.
            Dim scr As FrmPjUangTPrint = OpenScreen(Of FrmPjUangTPrint)("LapPiutangPenerimaan")
            Try
                Today2(scr, "DTpTglA", "DTpTglB")
                Dim customers = Function(strsales As String)
                                    scr.CboSales.Text = strsales
                                    scr.BtnPreview.PerformClick()
                                    Return Table(CType(scr.CRptV.ReportSource, ReportDocument), "DTUangTerima").Select(Function(r) r(4).ToString).ToArray
                                End Function
                Assert.AreEqual({"T15 Customer"}, customers("T15 Sales"))
                Assert.IsEmpty(customers("T15 Nobody"))
                scr.TBoxInvA.Text = "95999"
                PressKey(scr.TBoxInvA, Keys.Enter)
                Assert.AreEqual("No. Terima tidak ketemu", scr.ErrProv.GetError(scr.TBoxInvA))
                scr.TBoxInvA.Text = "95155"
                PressKey(scr.TBoxInvA, Keys.Enter)
                Assert.AreEqual({"", "95155"}, {scr.ErrProv.GetError(scr.TBoxInvA), scr.TBoxInvB.Text})
            Finally
                scr.Close()
            End Try
        Finally
            Exec("delete from trdarfa where branch='01' and trno=95155")
            Exec("delete from trharfa where branch='01' and trno=95155")
            Exec("delete from trhinvfa where branch='01' and trno=95154")
            Exec("delete from master_customer where branch='01' and code='T15C'")
            Exec("delete from master_sales where branch='01' and code='T15S'")
        End Try
    End Sub

    <Test>
    Public Sub SettingInsentifSavesTheTargetPointsAndTheMinimums()
        Dim frm As FrmInsentif = OpenScreen(Of FrmInsentif)("penjualan42")
        Try
            Assert.AreEqual(9, frm.GrdTarget.Rows.Count)
            Dim introw As Integer = frm.GrdTarget.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "AVPP").Index
            TypeIn(frm.GrdTarget, introw, 2, "15")
            TypeIn(frm.GrdTarget, introw, 3, "5")
            frm.TBoxRSOTMIN.Value = 40
            Assert.AreEqual({":  Data telah disimpan"}, ClickTool(frm, "save").ToArray)
            Assert.AreEqual("15.00|5.00", Exec("select concat(sales_point,'|',tl_point) from master_target where branch='01' and line=5"))
            Assert.AreEqual(40D, Exec("select rs_aktif_ot_min from master_setup where branch='01'"))
        Finally
            frm.Close()
            Exec("update master_target set sales_point=0, tl_point=0 where branch='01'")
            Exec("update master_setup set rs_aktif_ot_min=0 where branch='01'")
        End Try
    End Sub

    <Test>
    Public Sub SettingTargetKomisiSavesTheWeightsAndTargets()
        Dim frm As FrmKomisi = OpenScreen(Of FrmKomisi)("penjualan532")
        Try
            Assert.AreEqual(8, frm.GrdTarget.Rows.Count)
            Dim introw As Integer = frm.GrdTarget.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "Aktivitas").Index
            TypeIn(frm.GrdTarget, introw, 2, "20")
            TypeIn(frm.GrdTarget, introw, 3, "300")
            Assert.AreEqual({":  Data telah disimpan"}, ClickTool(frm, "save").ToArray)
            Assert.AreEqual("20.00|300.00", Exec("select concat(bobot,'|',perunggu) from mu_target where branch='01' and line=7"))
        Finally
            frm.Close()
            Exec("update mu_target set bobot=0, perunggu=0 where branch='01'")
        End Try
    End Sub

    <Test>
    Public Sub PurchaseRecapListsTheReceiptsFromTheBranchSuppliers()
        Dim intcat As Object = Exec("insert into master_product_category (`name`) values ('T15 Cat'); select last_insert_id()")
        Dim inttipe As Object = Exec("insert into master_product_tipe (`name`) values ('T15 Tipe'); select last_insert_id()")
        Exec("insert into master_product (`product`,`desc`,`category`,`tipe`) values ('T15P','T15 Product',@p0,@p1)", intcat, inttipe)
        ' Seven more products of the type make a group of eight, which fits one row.
        For intp As Integer = 2 To 8
            Exec("insert into master_product (`product`,`desc`,`category`,`tipe`) values (@p0,'T15 Product',@p1,@p2)", "T15P" & intp, intcat, inttipe)
        Next
        ' A supplier of the branch suppliers' category, which the branch's setup row holds (1).
        Exec("insert into master_supplier (`branch`,`code`,`name`,`category`) values ('01','T15SUP','T15 Cabang',1)")
        Exec("insert into trhpofa (`branch`,`trno`,`trdate`,`po_no`) values ('01',95170,@p0,'T15PO')", Today)
        Exec("insert into trdpofa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95170,'T15P',5,1000)")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`,`sjno`,`cd_from`) values ('01',95171,@p0,'1','001',@p1,'95170','T15SJ','T15SUP')", Today, Constanta("POF"))
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',95171,'T15P',3)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPblnRekap)("LapPblRekap", msgs, Sub(frm)
                                                                                      Today2(frm, "DTPTgl1", "DTPTgl2")
                                                                                      frm.RbtnJenis2.Checked = True
                                                                                  End Sub)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = Table(rpt, "DtRekapBeli").Single(Function(r) r(4).ToString = "T15PO")
            Assert.AreEqual({"T15 Cat", "T15SJ", "WPB.95171", "T15P", "T15P8"}, {row(3), row(5), row(6), row(9), row(30)})
            ' 3 received at the order's 1000.
            Assert.AreEqual({3D, 3000D}, {CDec(row(10)), CDec(row(11))})
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95171")
            Exec("delete from trhsrnfa where branch='01' and trno=95171")
            Exec("delete from trdpofa where branch='01' and trno=95170")
            Exec("delete from trhpofa where branch='01' and trno=95170")
            Exec("delete from master_supplier where branch='01' and code='T15SUP'")
            Exec("delete from master_product where product like 'T15P%'")
            Exec("delete from master_product_tipe where name='T15 Tipe'")
            Exec("delete from master_product_category where name='T15 Cat'")
        End Try
    End Sub

    <Test>
    Public Sub DepositStarterPackTotalsTheDepositsOfTheRegionsBranches()
        Exec("insert into master_region (`code`,`name`) values ('T15R','T15 Region')")
        Exec("insert into master_region_detail (`kd_region`,`kd_branch`,`bbq_deposit`) values ('T15R','T15B',100)")
        Exec("insert into trhdpstfa (`branch`,`trno`,`trdate`,`jenis`) values ('01',95156,@p0,'1'),('01',95157,@p0,'2')", Today)
        Exec("insert into trddpstfa (`branch`,`trno`,`kd_branch`,`qty`,`kebutuhan`,`pembayaran`) values ('01',95156,'T15B',50,0,0),('01',95157,'T15B',0,30,20)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPblnDepositSP)("LapPblPembelianDepositSP", msgs)
            Assert.IsEmpty(msgs)
            Dim rows As DataRow() = Table(rpt, "DtDepositSP").Where(Function(r) r(22).ToString = "T15 Region").ToArray
            Assert.AreEqual({"T15 Region", "T15B", "TOTAL"}, rows.Select(Function(r) r(2).ToString.Trim).ToArray)
            ' The opening deposit and the deposit of the period, then the need and the payment.
            For Each row As DataRow In rows.Skip(1)
                Assert.AreEqual({150D, 30D, 20D, 0D}, {row(3), row(12), row(13), row(21)})
            Next
        Finally
            Exec("delete from trddpstfa where branch='01' and trno in (95156,95157)")
            Exec("delete from trhdpstfa where branch='01' and trno in (95156,95157)")
            Exec("delete from master_region_detail where kd_region='T15R'")
            Exec("delete from master_region where code='T15R'")
        End Try
    End Sub

    <Test>
    Public Sub StockDetailListsTheInvoicesAndTakesTheirReturnsBack()
        Exec("insert into master_product (`product`,`desc`) values ('T15P','T15 Product')")
        ' An ordinary invoice, which refers to nothing, and a return of 4 that refers to it.
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`) values ('01',95158,@p0,'004')", Today)
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`) values ('01',95159,@p0,'008','INV',95158)", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`colli`,`qty`) values ('01',95158,'T15P','PCS',10),('01',95159,'T15P','PCS',4)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmInvPersediaanPrint)("LapInvPersediaan", msgs, Sub(frm)
                                                                                                 Today2(frm, "DTPTgl1", "DTPTgl2")
                                                                                                 frm.RBtn2.Checked = True
                                                                                             End Sub)
            Assert.IsEmpty(msgs)
            Dim row As DataRow = Table(rpt, "DtPersediaanDetail").Single(Function(r) r(5).ToString = "INV.95158")
            Assert.AreEqual({-6D, 10D}, {row(9), row(11)})
        Finally
            Exec("delete from trdinvfa where branch='01' and trno in (95158,95159)")
            Exec("delete from trhinvfa where branch='01' and trno in (95158,95159)")
            Exec("delete from master_product where product='T15P'")
        End Try
    End Sub

    <Test>
    Public Sub SalesEvaluationShowsTheSalesOfTheBranchOutlet()
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T15P','T15 Product',1)")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_sales`,`cd_sales`) values ('01',95160,@p0,'1','01')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`) values ('01',95160,'T15P',5)")
        Try
            Dim msgs As List(Of String) = Nothing
            ' The multi-brand server, as its menu item sets it, is this machine's, which holds no such user: the report says so.
            StrBCSvr = "127.0.0.1"
            Dim rpt As ReportDocument = Preview(Of FrmPJEvaluasiPrint)("lappjlslsep", msgs, Sub(frm) Today2(frm, "DTPTgl1", "DTPTgl2"))
            StringAssert.Contains("Access denied for user 'reportuser'", msgs.Single)
            Assert.IsInstanceOf(Of RptPjEvaluasiPrint)(rpt)
            Dim row As DataRow = Table(rpt, "DtEvaluasi").Single(Function(r) r(0).ToString = "OWN OUTLET")
            Assert.AreEqual(5D, row("dep_vch_real"))
        Finally
            Exec("delete from trdinvfa where branch='01' and trno=95160")
            Exec("delete from trhinvfa where branch='01' and trno=95160")
            Exec("delete from master_product where product='T15P'")
        End Try
    End Sub

    ''' <summary>Shows the day's orders of the Trx List, activates the order and clicks the item of
    ''' its context menu, as a user does; returns the messages.</summary>
    Private Function OrderAction(ByVal frm As FrmApiSdTrx, ByVal item As ToolStripMenuItem) As List(Of String)
        frm.RBtn1.Checked = True
        frm.TBoxHp.Text = "T15RS"
        Return Messages(Sub()
                            frm.BtnSearch.PerformClick()
                            frm.GrdTrx.ActiveRow = frm.GrdTrx.Rows(0)
                            item.PerformClick()
                        End Sub)
    End Function

    ''' <summary>Set GAGAL fails the branch's pending order and gives its total back to the
    ''' salesperson's deposit limit; ReTOPUP queues it again and takes the total back.</summary>
    Private Sub FailsAndTopsUpAgain(ByVal frm As FrmApiSdTrx, ByVal strbra As String, ByVal inttrno As Integer)
        Dim msgs As List(Of String) = OrderAction(frm, frm.SetTransaksiGAGALToolStripMenuItem1)
        Assert.IsFalse(msgs.Any(Function(m) m.Contains("Error")), String.Join("|", msgs))
        Assert.AreEqual("G", Exec("select status from sdb_sms where branch=@p0 and trno=@p1", strbra, inttrno))
        Assert.AreEqual(130000D, Exec("select deposit_limit from api_sales_ar_limit where branch=@p0 and code='T15S'", strbra))
        msgs = OrderAction(frm, frm.SetReTopupToolStripMenuItem1)
        Assert.IsFalse(msgs.Any(Function(m) m.Contains("Error")), String.Join("|", msgs))
        Assert.AreEqual("P", Exec("select status from sdb_sms where branch=@p0 and trno=@p1", strbra, inttrno))
        Assert.AreEqual(100000D, Exec("select deposit_limit from api_sales_ar_limit where branch=@p0 and code='T15S'", strbra))
    End Sub

    <Test>
    Public Sub TransaksiListFailsAPendingOrderAndTopsItUpAgain()
        Exec("insert into api_sales_ar_limit (`branch`,`code`,`deposit_limit`) values ('01','T15S',100000)")
        Exec("insert into sdb_sms (branch, trno, tgl, rs, cd_sls, status, total) values ('01', 95161, @p0, 'T15RS', 'T15S', 'P', 30000)", Today.AddDays(-1))
        Dim frm As FrmApiSdTrx = OpenScreen(Of FrmApiSdTrx)("apisd2")
        Try
            frm.DtpTrx.Value = Today.AddDays(-1)
            FailsAndTopsUpAgain(frm, "01", 95161)
        Finally
            frm.Close()
            Exec("delete from sdb_sms where branch='01' and trno=95161")
            Exec("delete from api_sales_ar_limit where branch='01' and code='T15S'")
        End Try
    End Sub

    <Test>
    Public Sub TransaksiListFailsAndTopsUpAnOrderOfTheBranchItLists()
        Exec("insert into master_branch (`branch`,`code`,`name`) values ('01','T15B','T15 Cabang')")
        Exec("insert into master_group_branch (`group`,`branch`) values ('ADM','T15B')")
        Exec("insert into api_sales_ar_limit (`branch`,`code`,`deposit_limit`) values ('T15B','T15S',100000)")
        Exec("insert into sdb_sms (branch, trno, tgl, rs, cd_sls, status, total) values ('T15B', 95162, @p0, 'T15RS', 'T15S', 'P', 30000)", Today.AddDays(-1))
        Dim frm As FrmApiSdTrx = OpenScreen(Of FrmApiSdTrx)("apisd2")
        Try
            frm.DtpTrx.Value = Today.AddDays(-1)
            frm.CboBra.Text = "T15 Cabang"
            FailsAndTopsUpAgain(frm, "T15B", 95162)
        Finally
            frm.Close()
            Exec("delete from sdb_sms where branch='T15B' and trno=95162")
            Exec("delete from api_sales_ar_limit where branch='T15B' and code='T15S'")
            Exec("delete from master_group_branch where `group`='ADM' and branch='T15B'")
            Exec("delete from master_branch where code='T15B'")
        End Try
    End Sub

    <Test>
    Public Sub TransaksiListShowsTheGatewayTopUpsAndResendsAnSms()
        Exec("insert into api_isatgw_summary (`branch`,`notrx`,`tgl`,`time`,`msisdn`,`denom`,`status`) values ('01','T15X1',@p0,'10:00:00','0815162',5000,'SUKSES'),('01','T15X2',@p0,'10:05:00','0815162',10000,'GAGAL')", Today)
        Exec("insert into api_sms_out (`branch`,`tanggal`,`msisdn`,`msg`,`status`) values ('01',@p0,'0815162','T15 pesan',3)", Today)
        Dim frm As FrmApiSdTrx = OpenScreen(Of FrmApiSdTrx)("apisd2")
        Try
            frm.DtpTrx.Value = Today
            frm.TBoxHp.Text = "0815162"
            frm.RBtn2.Checked = True
            Assert.IsEmpty(Messages(Sub() frm.BtnSearch.PerformClick()))
            Assert.AreEqual(2, frm.GrdTrx.Rows.Count)
            StringAssert.StartsWith("Jumlah Trx = 2  S = 1 P = 0 G = 1", frm.LblStatus.Text)
            frm.RBtn3.Checked = True
            Assert.IsEmpty(Messages(Sub() frm.BtnSearch.PerformClick()))
            Assert.AreEqual(1, frm.GrdTrx.Rows.Count)
            Assert.AreEqual("Gagal", frm.GrdTrx.Rows(0).Cells(5).Text)
            frm.GrdTrx.ActiveRow = frm.GrdTrx.Rows(0)
            Dim msgs As List(Of String) = Messages(Sub() frm.SetResendSMSToolStripMenuItem.PerformClick())
            Assert.IsFalse(msgs.Any(Function(m) m.Contains("Error")), String.Join("|", msgs))
            ' Back in the queue.
            Assert.AreEqual(0, Exec("select status from api_sms_out where branch='01' and msisdn='0815162'"))
        Finally
            frm.Close()
            Exec("delete from api_sms_out where branch='01' and msisdn='0815162'")
            Exec("delete from api_isatgw_summary where branch='01' and notrx like 'T15X%'")
        End Try
    End Sub

    <Test>
    Public Sub JourneyPlanOpeningBalancePrintsTheOutletsBalances()
        Exec("insert into master_sales (`branch`,`code`,`name`,`status`) values ('01','T15S','T15 Sales',1)")
        Exec("insert into master_customer (`branch`,`code`,`name`,`sales`) values ('01','T15C','T15 Outlet','T15S')")
        Exec("insert into master_customer_sev (`branch`,`cd_cust`,`msisdn2`) values ('01','T15C','0815163')")
        Exec("insert into saldo_awal_rs (`branch`,`tgl`,`jam`,`rs`,`product`,`bbq`,`sd_name`) values ('01',@p0,'080000','0815163','25',3,'T15 SD')", Today)
        ' A second number of the outlet holds two denominations, merged into one report row.
        Exec("insert into master_customer_sev (`branch`,`cd_cust`,`msisdn2`) values ('01','T15C','0815164')")
        Exec("insert into saldo_awal_rs (`branch`,`tgl`,`jam`,`rs`,`product`,`bbq`,`sd_name`) values ('01',@p0,'080000','0815164','25',3,'T15 SD'),('01',@p0,'080000','0815164','5',2,'T15 SD')", Today)
        Dim frm As FrmSalesJP = OpenScreen(Of FrmSalesJP)("sales3")
        Dim before As Form() = MainWindow().MdiChildren
        Try
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim prn As FrmSalesJPPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmSalesJPPrint).Single
            prn.RBtn2.Checked = True
            prn.DtpTgl.Value = Today
            Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
            Dim rpt As ReportDocument = CType(prn.CRptV.ReportSource, ReportDocument)
            prn.Close()
            Dim row As DataRow = Table(rpt, "dtjpsa").Single(Function(r) r(8).ToString = "0815163")
            ' 3 of the 25 thousand denomination.
            Assert.AreEqual({"T15 Outlet", "T15 SD"}, {row(9), row(32)})
            Assert.AreEqual({3D, 75000D}, {CDec(row(21)), CDec(row(24))})
            ' 3 of 25 thousand and 2 of 5 thousand.
            row = Table(rpt, "dtjpsa").Single(Function(r) r(8).ToString = "0815164")
            Assert.AreEqual({2D, 3D, 85000D}, {CDec(row(19)), CDec(row(21)), CDec(row(24))})
        Finally
            frm.Close()
            Exec("delete from saldo_awal_rs where branch='01' and rs in ('0815163','0815164')")
            Exec("delete from master_customer_sev where branch='01' and cd_cust='T15C'")
            Exec("delete from master_customer where branch='01' and code='T15C'")
            Exec("delete from master_sales where branch='01' and code='T15S'")
        End Try
    End Sub

    <Test>
    Public Sub SalesProgramAndPostMartListTheResultsOfThePickedDay()
        Exec("insert into master_sales (`branch`,`code`,`name`,`status`) values ('01','T15S','T15 Sales',1)")
        Try
            For Each key In {New With {.menu = "penjualan43", .table = "trhktmfa"}, New With {.menu = "penjualan44", .table = "trhposmfa"}}
                Exec("insert into " & key.table & " (`branch`,`trdate`,`cd_sales`,`nilai`) values ('01','2031-02-03','T15S',7)")
                Dim frm As Form = OpenScreen(Of Form)(key.menu)
                Try
                    ' Picking the day lists the salespeople with what was saved for that day.
                    CType(frm.Controls.Find("DTPTgl", True).Single, DateTimePicker).Value = New Date(2031, 2, 3)
                    Dim grid As UltraGrid = CType(frm.Controls.Find("GrdPostMart", True).Single, UltraGrid)
                    Dim introw As Integer = grid.Rows.Cast(Of UltraGridRow).Single(Function(r) r.Cells(1).Text = "T15S").Index
                    Assert.AreEqual("7", grid.Rows(introw).Cells(3).Text.Split("."c)(0), key.menu)
                    TypeIn(grid, introw, 3, "9")
                    Assert.AreEqual({": Data telah disimpan "}, ClickTool(frm, "save").ToArray, key.menu)
                    Assert.AreEqual(9D, Exec("select nilai from " & key.table & " where branch='01' and trdate='2031-02-03' and cd_sales='T15S'"), key.menu)
                Finally
                    frm.Close()
                    Exec("delete from " & key.table & " where cd_sales='T15S'")
                End Try
            Next
        Finally
            Exec("delete from master_sales where branch='01' and code='T15S'")
        End Try
    End Sub

    <Test>
    Public Sub SalesSummaryAddsNothingForAFreeLineOfAManualPriceInvoice()
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_cust`) values ('01',95480,@p0,'014','3'),('01',95481,@p0,'014','3')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95480,'T48A',2,1100),('01',95481,'T48B',1,0)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPJSumPrint)("LapPjlSum", msgs, Sub(frm) Today2(frm, "DTPTgl1", "DTPTgl2"))
            Assert.IsEmpty(msgs)
            Dim rows As DataRow() = Table(rpt, "DtSumJualN")
            ' 2 at 1,100 is 2,000 net of VAT; the free line of the next invoice adds nothing.
            Assert.AreEqual({2000D, 0D}, {CDec(rows.Single(Function(r) r(3).ToString = "T48A")(10)), CDec(rows.Single(Function(r) r(3).ToString = "T48B")(10))})
        Finally
            Exec("delete from trdinvfa where branch='01' and trno in (95480,95481)")
            Exec("delete from trhinvfa where branch='01' and trno in (95480,95481)")
        End Try
    End Sub

    <Test>
    Public Sub DepositVoucherSumsEveryLineOfEachReceiptOfTheOrderIntoItsRow()
        Exec("insert into master_product (`product`,`desc`) values ('T48P','T48 Product')")
        Exec("insert into trhpofa (`branch`,`trno`,`trdate`,`tagihan`) values ('01',95480,@p0,500000)", Today)
        Exec("insert into trdpofa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95480,'T48P',9,1000)")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`,`ref_cons`,`ref_no`) values ('01',95481,@p0,'1','001',@p1,'95480'),('01',95482,@p0,'1','001',@p1,'95480')", Today, Constanta("POF"))
        ' Two receipts of the order, each with two lines; the first's lines differ only in their colli.
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`colli`,`qty`) values ('01',95481,'T48P','BOX',2),('01',95481,'T48P','PCS',2),('01',95482,'T48P','BOX',1),('01',95482,'T48P','PCS',3)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPblnDepositVch)("LapPblPembelianDepositV", msgs, Sub(frm) Today2(frm, "DTpTgl1", "DTpTgl2"))
            Assert.IsEmpty(msgs)
            Dim rows As String() = Table(rpt, "DtDepositVch").Where(Function(r) r(3).ToString = "AAF.95480").Select(Function(r) r(9).ToString & " " & CDec(r(11)).ToString("0")).ToArray
            Assert.AreEqual({"CAA.95481 4000", "CAA.95482 4000"}, rows)
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno in (95481,95482)")
            Exec("delete from trhsrnfa where branch='01' and trno in (95481,95482)")
            Exec("delete from trdpofa where branch='01' and trno=95480")
            Exec("delete from trhpofa where branch='01' and trno=95480")
            Exec("delete from master_product where product='T48P'")
        End Try
    End Sub

    <Test>
    Public Sub TerritorySalesCountsTheCategory3BuyersAndGivesAFourWeekFebruaryNoFifthWeek()
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T50A','T50 Other',1),('T50C','T50 Voucher',3)")
        Exec("insert into master_wilayah (`branch`,`code`,`name`,`subcluster`) values ('01','T50W','T50 Wil','T50SC')")
        Exec("insert into master_wilayah_cluster (`branch`,`subcluster`,`cluster`,`area`,`sales_area`,`jenis_cluster`) values ('01','T50SC','T50CL','T50A','T50SA','1')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`cd_cust`,`cd_wil`) values ('01',95500,@p0,'001','T50X','T50W'),('01',95501,@p0,'001','T50Y','T50W')", Today)
        Exec("insert into trdinvfc (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95500,'T50A',1,1000),('01',95501,'T50C',1,1000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPjSevWil)("lappjlslter", msgs, Sub(frm) frm.DtpTgl.Value = Today)
            Assert.IsEmpty(msgs)
            ' Of the two customers invoiced in the month, only the one whose invoice holds a category 3 line bought.
            Assert.AreEqual(1, Table(rpt, "DtSevCluster").Single(Function(r) r("wilayah_kd").ToString = "T50W")("T_outlet"))
            ' February 2026 starts on a Sunday: its fourth week ends on the 28th, and there is no fifth.
            rpt = Preview(Of FrmPjSevWil)("lappjlslter", msgs, Sub(frm) frm.DtpTgl.Value = New Date(2026, 2, 1))
            Assert.AreEqual({"W4 - 22 / 28", "W5 - 0 / 0"}, {Param(rpt, "w4"), Param(rpt, "w5")})
        Finally
            Exec("delete from trdinvfc where branch='01' and trno in (95500,95501)")
            Exec("delete from trhinvfa where branch='01' and trno in (95500,95501)")
            Exec("delete from master_wilayah_cluster where branch='01' and subcluster='T50SC'")
            Exec("delete from master_wilayah where branch='01' and code='T50W'")
            Exec("delete from master_product where product in ('T50A','T50C')")
        End Try
    End Sub

    <Test>
    Public Sub GrossProfitAddsNothingForAFreeLineOfAManualPriceInvoice()
        Exec("insert into master_product (`product`,`desc`) values ('T50GA','T50 GP A'),('T50GB','T50 GP B')")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_cust`) values ('01',95531,@p0,'014','3'),('01',95532,@p0,'014','3')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95531,'T50GA',2,1100),('01',95532,'T50GB',1,0)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPjGPPrint)("LapPjlPenjualanGP", msgs)
            Assert.IsEmpty(msgs)
            Dim rows As DataRow() = Table(rpt, "DtGP")
            ' Today's profit column: 2 at 1,100 at no cost is 2,000 net of VAT; the free line of the next invoice adds nothing.
            Dim intcol As Integer = 2 * Today.Day + 4
            Assert.AreEqual({2000D, 0D}, {CDec(rows.Single(Function(r) r(4).ToString = "T50GA")(intcol)), CDec(rows.Single(Function(r) r(4).ToString = "T50GB")(intcol))})
        Finally
            Exec("delete from trdinvfa where branch='01' and trno in (95531,95532)")
            Exec("delete from trhinvfa where branch='01' and trno in (95531,95532)")
            Exec("delete from master_product where product in ('T50GA','T50GB')")
        End Try
    End Sub

    ''' <summary>Sales &amp; GP by day for today, read from the main database typed into the period's
    ''' Database cell: the day's net sales, quantity and gross profit of the product's row.</summary>
    Private Function SalesGPToday(ByVal strproduct As String, ByRef msgs As List(Of String)) As Decimal()
        Dim rpt As ReportDocument = Preview(Of FrmPJSlsGPPrint)("lappjlslsgp", msgs, Sub(frm)
                                                                                          frm.RBtn2.Checked = True
                                                                                          frm.Dtp1.Value = Today
                                                                                          frm.DtPeriod.Rows(0)(1) = StrdbMain
                                                                                      End Sub)
        Dim row As DataRow = Table(rpt, "DtSGP").Single(Function(r) r(2).ToString = strproduct)
        Return {0, 1, 2}.Select(Function(i) Math.Round(CDec(row(Today.Day * 3 + i)), 2)).ToArray
    End Function

    <Test>
    Public Sub SalesAndGPTakesAStockOutAndItsReturnAtCostWithNoSales()
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T58P','T58 Kartu',1)")
        Exec("insert into master_product_tree (`branch`,`name`,`product`,`group`) values ('01','T58 Kartu','T58P',0)")
        Exec("insert into master_product_modal_detail (`branch`,`product`,`date`,`hrg_modal`) values ('01','T58P',@p0,1100)", Today.AddDays(-1))
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_cust`) values ('01',95581,@p0,'001','3')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95581,'T58P',1,2200)")
        ' 3 taken out for other use (Keluar Lain-lain) and 1 of them received back.
        Exec("insert into trhsinfa (`branch`,`trno`,`trdate`,`jenis_sin`,`type`) values ('01',95581,@p0,'1','006')", Today)
        Exec("insert into trdsinfa (`branch`,`trno`,`product`,`qty`) values ('01',95581,'T58P',3)")
        Exec("insert into trhsrnfa (`branch`,`trno`,`trdate`,`jenis_srn`,`type`) values ('01',95581,@p0,'1','006')", Today)
        Exec("insert into trdsrnfa (`branch`,`trno`,`product`,`qty`) values ('01',95581,'T58P',1)")
        Try
            Dim msgs As List(Of String) = Nothing
            ' The sale of 1 at 2,000 net of VAT and 1,000 cost; the 2 kept out cost 2,000 and sell nothing.
            Assert.AreEqual({2000D, 3D, -1000D}, SalesGPToday("T58P", msgs))
            Assert.IsEmpty(msgs)
            ' The grand total adds up the groups, here the one product's.
            Assert.AreEqual({2000D, 3D, -1000D}, SalesGPToday("GRAND TOTAL", msgs))
        Finally
            Exec("delete from trdsrnfa where branch='01' and trno=95581")
            Exec("delete from trhsrnfa where branch='01' and trno=95581")
            Exec("delete from trdsinfa where branch='01' and trno=95581")
            Exec("delete from trhsinfa where branch='01' and trno=95581")
            Exec("delete from trdinvfa where branch='01' and trno=95581")
            Exec("delete from trhinvfa where branch='01' and trno=95581")
            Exec("delete from master_stock_detail where product='T58P'")
            Exec("delete from master_stock_branch where product='T58P'")
            Exec("delete from master_product_modal_detail where product='T58P'")
            Exec("delete from backup_master_product_modal_detail where product='T58P'")
            Exec("delete from master_product_tree where branch='01' and product='T58P'")
            Exec("delete from master_product where product='T58P'")
        End Try
    End Sub

    <Test>
    Public Sub SalesAndGPAddsNothingForAFreeLineOfAManualPriceInvoice()
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T58A','T58 A',1),('T58B','T58 B',1)")
        Exec("insert into master_product_tree (`branch`,`name`,`product`,`group`) values ('01','T58 Kartu','T58A',0),('01','T58 Kartu','T58B',0)")
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type`,`type_cust`) values ('01',95582,@p0,'014','3'),('01',95583,@p0,'014','3')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95582,'T58A',2,1100),('01',95583,'T58B',1,0)")
        Try
            Dim msgs As List(Of String) = Nothing
            Assert.AreEqual({0D, 1D, 0D}, SalesGPToday("T58B", msgs))
            Assert.IsEmpty(msgs)
        Finally
            Exec("delete from trdinvfa where branch='01' and trno in (95582,95583)")
            Exec("delete from trhinvfa where branch='01' and trno in (95582,95583)")
            Exec("delete from master_stock_detail where product in ('T58A','T58B')")
            Exec("delete from master_stock_branch where product in ('T58A','T58B')")
            Exec("delete from master_product_tree where branch='01' and product in ('T58A','T58B')")
            Exec("delete from master_product where product in ('T58A','T58B')")
        End Try
    End Sub

    ''' <summary>The periods the Sales &amp; GP screen's period grid lists.</summary>
    Private Function Periods(ByVal frm As FrmPJSlsGPPrint) As String()
        Return frm.GrdPeriod.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells(0).Text).ToArray
    End Function

    <Test>
    Public Sub SalesAndGPListsThePeriodsOfItsModeAcrossTheYearEnd()
        Dim frm As FrmPJSlsGPPrint = OpenScreen(Of FrmPJSlsGPPrint)("lappjlslsgp")
        Try
            Assert.IsEmpty(Messages(Sub()
                                        frm.Dtp1.Value = New Date(2025, 11, 15)
                                        frm.Dtp2.Value = New Date(2026, 2, 10)
                                    End Sub))
            Assert.AreEqual({"202511", "202512", "202601", "202602"}, Periods(frm))
            ' The same dates by day read the start's month; back by year, every month again.
            Assert.IsEmpty(Messages(Sub() frm.RBtn2.PerformClick()))
            Assert.AreEqual({"202511"}, Periods(frm))
            Assert.IsEmpty(Messages(Sub() frm.RBtn1.PerformClick()))
            Assert.AreEqual({"202511", "202512", "202601", "202602"}, Periods(frm))
        Finally
            frm.Close()
        End Try
    End Sub

    <Test>
    Public Sub InvoiceSerialReportKeepsACheckedCategoryWithAHyphenInItsName()
        Exec("insert into master_product_category (`name`) values ('T50-Kartu')")
        Dim strkat As String = Exec("select `code` from master_product_category where `name`='T50-Kartu'").ToString
        Exec("insert into master_product (`product`,`desc`,`category`) values ('T50NF','T50 NoFaktur',@p0)", strkat)
        Exec("insert into trhinvfa (`branch`,`trno`,`trdate`,`type_cust`) values ('01',95533,@p0,'3')", Today)
        Exec("insert into trdinvfa (`branch`,`trno`,`product`,`qty`,`price`) values ('01',95533,'T50NF',3,5000)")
        Try
            Dim msgs As List(Of String) = Nothing
            Dim rpt As ReportDocument = Preview(Of FrmPjNoFaktur)("LapPjlNoSeriFaktur", msgs, Sub(frm) Today2(frm, "DTpTglA", "DTpTglB"))
            Assert.IsEmpty(msgs)
            Dim row As DataRow = Table(rpt, "DtPenj").Single(Function(r) r(6).ToString = "T50NF")
            Assert.AreEqual(3D, CDec(row(8)))
        Finally
            Exec("delete from trdinvfa where branch='01' and trno=95533")
            Exec("delete from trhinvfa where branch='01' and trno=95533")
            Exec("delete from master_product where product='T50NF'")
            Exec("delete from master_product_category where `name`='T50-Kartu'")
        End Try
    End Sub
End Class
