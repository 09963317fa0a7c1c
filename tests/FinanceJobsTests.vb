''' <summary>
''' Receivables and payables: the payment, receipt, bank book, opening AR and bank
''' deposit screens save their records, and the AR reports fill their data, driven through the
''' screen as the main window opens it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FinanceJobsTests

    <SetUp>
    Public Sub ShowMainWindow()
        MainWindow()
    End Sub

    <TearDown>
    Public Sub CloseScreens()
        CloseOpenScreens()
    End Sub

    ''' <summary>Releases a key on the control, as the user does, and returns the messages it raised.</summary>
    Private Function KeyUp(ByVal ctl As Control, ByVal key As Keys) As List(Of String)
        Return Messages(Sub() PressKey(ctl, key))
    End Function

    <Test>
    Public Sub PaymentOfPurchaseOrderIsSaved()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T4S1', 'T4 Supplier')")
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, tagihan, dt_due_pay) VALUES ('01', 940001, @p0, 'T4PO', 'T4S1', 500000, @p1)", Now.Date, Now.Date.AddDays(30))
        Try
            Dim frm As FrmPembayaran = OpenScreen(Of FrmPembayaran)("bayar")
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            frm.TboxPO.Text = "940001"
            Assert.IsEmpty(KeyUp(frm.TboxPO, Keys.Enter))
            Assert.AreEqual(500000D, frm.CEdtTagih.Value)
            frm.CEdtBayar.Value = 200000D
            Assert.IsEmpty(KeyUp(frm.CEdtBayar, Keys.D0))
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(200000D, Exec("SELECT pembayaran FROM trhapfa WHERE branch='01' AND po_no='940001' AND cd_sup='T4S1' AND po_sup='T4PO'"))
        Finally
            Exec("DELETE FROM trhapfa WHERE po_no='940001'")
            Exec("DELETE FROM trhpofa WHERE trno=940001")
            Exec("DELETE FROM master_supplier WHERE code='T4S1'")
        End Try
    End Sub

    <Test>
    Public Sub OpeningReceivableIsSavedAndDeleted()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Try
            Dim frm As FrmSaAr = OpenScreen(Of FrmSaAr)("saar")
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            frm.CboSales.Text = "T4 Sales"
            frm.CEdtTagih.Value = 750000D
            frm.TBoxRem.Text = "T4 saldo awal"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim trno As Object = Exec("SELECT trno FROM trharsafa WHERE branch='01' AND cd_sales='T4SL' AND tagihan=750000 AND jenis='1' AND Remarks='T4 saldo awal'")
            Assert.IsNotNull(trno)

            frm.TBoxNo.Text = CStr(trno)
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            texts = ClickTool(frm, "Delete")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah dihapus", texts(0))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trharsafa WHERE cd_sales='T4SL'"))
        Finally
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    ''' <summary>An approval left set by another screen lets no save through a closed day: the day's
    ''' check runs and asks for its own approval.</summary>
    <Test>
    Public Sub OpeningReceivableOnAClosedDayIsRefusedWithAnApprovalLeftSet()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO master_closing_harian (branch, `date`) VALUES ('01', @p0)", Now.Date)
        Dim shtspecial As Short = intspecial
        Try
            Dim frm As FrmSaAr = OpenScreen(Of FrmSaAr)("saar")
            intspecial = 0
            BooPOSEdit = True
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            frm.CboSales.Text = "T4 Sales"
            frm.CEdtTagih.Value = 750000D
            StringAssert.Contains("telah di closing", ClickTool(frm, "save").Last)
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trharsafa WHERE cd_sales='T4SL'"))
        Finally
            intspecial = shtspecial
            BooPOSEdit = False
            Exec("DELETE FROM master_closing_harian WHERE branch='01' AND `date`=@p0", Now.Date)
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub ReceiptOfOpeningReceivableIsSavedWithItsLine()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trharsafa (branch, trno, trdate, cd_sales, tagihan, penerimaan) VALUES ('01', 940001, @p0, 'T4SL', 300000, 100000)", Now.Date)
        Try
            Dim frm As FrmPenerimaan = OpenScreen(Of FrmPenerimaan)("terima")
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            Assert.IsEmpty(Messages(Sub() frm.CboSales.Text = "T4 Sales"))
            Assert.AreEqual(1, frm.DTAR.Rows.Count)
            Assert.AreEqual(200000D, frm.CEdtBayar.Value)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim trno As Object = Exec("SELECT trno FROM trharfa WHERE branch='01' AND cd_sales='T4SL' AND penerimaan=200000 AND cash=200000")
            Assert.IsNotNull(trno)
            Assert.AreEqual(200000D, Exec("SELECT pembayaran FROM trdarfa WHERE branch='01' AND trno=@p0 AND inv_cons='APA' AND inv_no=940001 AND type_cust='4' AND cd_cust='T4SL'", trno))
        Finally
            Exec("DELETE d FROM trdarfa d JOIN trharfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.cd_sales='T4SL'")
            Exec("DELETE FROM trharfa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub BankBookDayIsSavedWithItsLines()
        Exec("INSERT INTO master_bank (branch, code, name, norek) VALUES ('01', 9401, 'T4 Bank', 'T4REK1')")
        Exec("INSERT INTO msbbkfa (branch, trdate, norek, bbq, ebq) VALUES ('01', @p0, 'T4REK1', 0, 1000000)", Now.Date.AddDays(-1))
        Try
            Dim frm As FrmBukuBank = OpenScreen(Of FrmBukuBank)("bukubank")
            Assert.IsEmpty(Messages(Sub() frm.CboRekening.Text = "T4REK1"))
            Assert.AreEqual(1000000D, frm.CEdtSA.Value)
            frm.TBoxRem.Text = "T4 buku"
            Assert.IsEmpty(KeyUp(frm.TBoxRem, Keys.K))
            Dim row As DataRow = frm.DTBukuBank.NewRow
            row(0) = "1" : row(1) = "T4 setoran" : row(4) = 250000D : row(8) = 1
            frm.DTBukuBank.Rows.Add(row)
            frm.phitung()
            Assert.AreEqual(1250000D, frm.CEdtSak.Value)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(250000D, Exec("SELECT debet FROM trhbbkfa WHERE branch='01' AND norek='T4REK1' AND trdate=@p0 AND remarks='T4 buku'", Now.Date))
            Assert.AreEqual(250000D, Exec("SELECT debet FROM trdbbkfa WHERE branch='01' AND norek='T4REK1' AND trdate=@p0 AND Remarks='T4 setoran'", Now.Date))
        Finally
            Exec("DELETE FROM trdbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM trhbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM msbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM master_bank WHERE code=9401")
        End Try
    End Sub
    <Test>
    Public Sub BankBookLinesDeletedFromALoadedDayLeaveItsTotals()
        Exec("INSERT INTO master_bank (branch, code, name, norek) VALUES ('01', 9401, 'T4 Bank', 'T4REK1')")
        Exec("INSERT INTO trhbbkfa (branch, trdate, norek, debet, credit) VALUES ('01', @p0, 'T4REK1', 350000, 50000)", Now.Date)
        Exec("INSERT INTO trdbbkfa (branch, trdate, norek, nourut, debet, credit, Remarks) VALUES ('01', @p0, 'T4REK1', '1', 250000, 0, 'T4 a'), ('01', @p0, 'T4REK1', '2', 100000, 0, 'T4 b'), ('01', @p0, 'T4REK1', '3', 0, 50000, 'T4 c')", Now.Date)
        Try
            Dim frm As FrmBukuBank = OpenScreen(Of FrmBukuBank)("bukubank")
            Assert.IsEmpty(Messages(Sub() frm.CboRekening.Text = "T4REK1"))
            Dim dgv As DataGridView = Shown(frm.GrdBuku)
            Assert.AreEqual(3, dgv.Rows.Count)
            dgv.CurrentCell = dgv.Rows(1).Cells(1)
            Assert.IsEmpty(DeleteRows(frm.GrdBuku, 1, 2))
            Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM trdbbkfa WHERE norek='T4REK1'"))
            Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM trhbbkfa h JOIN trdbbkfa d ON d.branch=h.branch AND d.trdate=h.trdate AND d.norek=h.norek WHERE h.norek='T4REK1' AND h.debet=d.debet AND h.credit=d.credit"))
        Finally
            Exec("DELETE FROM trdbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM trhbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM master_bank WHERE code=9401")
        End Try
    End Sub
    <Test>
    Public Sub BankDepositOfTheDaysCashReceiptsIsSaved()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO master_bank (branch, code, name, norek) VALUES ('01', 9401, 'T4 Bank', 'T4REK1')")
        Exec("INSERT INTO trharfa (branch, trno, trdate, cd_sales, cash, penerimaan) VALUES ('01', 940001, @p0, 'T4SL', 150000, 150000)", Now.Date)
        Exec("INSERT INTO trdarfa (branch, trno, cash, pembayaran, inv_cons, inv_no, type_cust, cd_cust) VALUES ('01', 940001, 150000, 150000, 'APA', 940002, '4', 'T4SL')")
        Try
            Dim frm As FrmSetoranBank = OpenScreen(Of FrmSetoranBank)("setorbank")
            Assert.AreEqual(1, frm.DTSetor.Rows.Count)
            Assert.AreEqual(150000D, frm.CEdtSetor.Value)
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            Assert.IsEmpty(Messages(Sub()
                                        frm.CboSales.Text = "T4 Sales"
                                        frm.CBoBank.Text = "T4 Bank"
                                    End Sub))
            Assert.IsEmpty(KeyUp(frm.CBoBank, Keys.K))
            Assert.AreEqual("T4REK1", frm.TBoxNoRek.Text)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("APK.", texts(0))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim trno As Object = Exec("SELECT trno FROM trhsbkfa WHERE branch='01' AND penyetor='T4SL' AND cd_bank='9401' AND no_rek='T4REK1' AND setoran=150000")
            Assert.IsNotNull(trno)
            Assert.AreEqual(150000D, Exec("SELECT setoran FROM trdsbkfa WHERE branch='01' AND trno=@p0 AND no_terima=940001 AND inv_cons='APA' AND inv_no=940002 AND cd_cust='T4SL'", trno))
        Finally
            Exec("DELETE d FROM trdsbkfa d JOIN trhsbkfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.penyetor='T4SL'")
            Exec("DELETE FROM trhsbkfa WHERE penyetor='T4SL'")
            Exec("DELETE FROM trdarfa WHERE trno=940001")
            Exec("DELETE FROM trharfa WHERE trno=940001")
            Exec("DELETE FROM master_bank WHERE code=9401")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub BankDepositPrintRefusesAReversedRange()
        Dim frm As FrmSetoranBank = OpenScreen(Of FrmSetoranBank)("setorbank")
        Dim before As Form() = MainWindow().MdiChildren
        Assert.IsEmpty(ClickTool(frm, "print"))
        Dim prn As FrmSetoranBankPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmSetoranBankPrint).Single
        prn.TBoxNo1.Text = "940002"
        prn.TBoxNo2.Text = "940001"
        Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
        Assert.AreEqual("Salah Masukkan No Setoran", prn.ErrProv.GetError(prn.TBoxNo1))
        Assert.IsNull(prn.CRptV.ReportSource)
    End Sub
    ''' <summary>The aging report puts each open invoice's balance in the column of its age in days
    ''' up to the chosen date: 0-1, 2, 3, 4-7, 8-30, over 30.</summary>
    <Test>
    Public Sub AgingReportPutsEachInvoiceInTheBucketOfItsAge()
        Dim buckets As New Dictionary(Of Integer, String) From {{0, "h1"}, {1, "h1"}, {2, "h2"}, {3, "h3"}, {4, "h3.7"}, {7, "h3.7"}, {8, "h8.30"}, {30, "h8.30"}, {31, "h>30"}}
        Dim dtto As Date = Now.Date
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO master_customer (branch, code, name) VALUES ('01', 'T4C1', 'T4 Customer')")
        For Each age As Integer In buckets.Keys
            Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, cd_sales, tagihan, penerimaan) VALUES ('01', @p0, @p1, '3', 'T4C1', 'T4SL', @p2, 100)", 940100 + age, dtto.AddDays(-age), 1000 + age)
        Next
        Try
            Dim frm As FrmARAging = OpenScreen(Of FrmARAging)("lappiutangaraging")
            frm.DTPTgl1.Value = dtto
            Assert.IsEmpty(Messages(Sub()
                                        frm.CboSales.Text = "T4 Sales"
                                        frm.BtnPreview.PerformClick()
                                    End Sub))
            Dim rows As DataRowCollection = ReportData(frm.CRptV).Tables("DtAging").Rows
            Assert.AreEqual(buckets.Count, rows.Count)
            For Each row As DataRow In rows
                Dim age As Integer = CInt(CStr(row("trno")).Split("."c)(1)) - 940100
                For Each col As String In {"h1", "h2", "h3", "h3.7", "h8.30", "h>30"}
                    Assert.AreEqual(If(col = buckets(age), 900D + age, 0D), row(col), "age " & age & " " & col)
                Next
            Next
        Finally
            Exec("DELETE FROM trhinvfa WHERE cd_cust='T4C1'")
            Exec("DELETE FROM master_customer WHERE code='T4C1'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub SaveIsRefusedOutsideAnOpenPeriod()
        Exec("UPDATE master_periode SET status='C' WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Try
            Dim frm As FrmSaAr = OpenScreen(Of FrmSaAr)("saar")
            Assert.IsEmpty(KeyUp(frm.TBoxNo, Keys.Enter))
            frm.CboSales.Text = "T4 Sales"
            frm.CEdtTagih.Value = 750000D
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah di tutup", texts(0))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trharsafa WHERE cd_sales='T4SL'"))
        Finally
            Exec("UPDATE master_periode SET status='O' WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub

    <Test>
    Public Sub OpeningReceivablePrintListsTheChosenEntries()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trharsafa (branch, trno, trdate, cd_sales, jenis, tagihan, Remarks) VALUES ('01', 940001, @p0, 'T4SL', '2', 300000, 'T4 admin')", Now.Date)
        Try
            Dim frm As FrmSaAr = OpenScreen(Of FrmSaAr)("saar")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim prn As FrmSaArPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmSaArPrint).Single
            prn.TBoxByrNo1.Text = "940001"
            prn.TBoxByrNo2.Text = "940001"
            Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
            Dim rows As DataRowCollection = ReportData(prn.CRptV).Tables("dtsaar").Rows
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"APA.940001", "T4 Sales", "T4 admin", "(A\R) ADMIN"}, {rows(0)(0), rows(0)(2), rows(0)(3), rows(0)(5)})
            Assert.AreEqual(300000D, rows(0)(4))
        Finally
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub ReceiptPrintDetailsTheLinesOfTheChosenReceipt()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trharfa (branch, trno, trdate, cd_sales, cash, penerimaan, remarks) VALUES ('01', 940001, @p0, 'T4SL', 150000, 150000, 'T4 terima')", Now.Date)
        Exec("INSERT INTO trdarfa (branch, trno, cash, pembayaran, inv_cons, inv_no, type_cust, cd_cust, dt_due_pay) VALUES ('01', 940001, 150000, 150000, 'APA', 940002, '4', 'T4SL', @p0)", Now.Date)
        Try
            Dim frm As FrmPenerimaan = OpenScreen(Of FrmPenerimaan)("terima")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim prn As FrmPenerimaanPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmPenerimaanPrint).Single
            prn.TBoxByrNo1.Text = "940001"
            prn.TBoxByrNo2.Text = "940001"
            prn.RBtn2.Checked = True
            Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
            Dim rows As DataRowCollection = ReportData(prn.CRptV).Tables("DTPenerimaan").Rows
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"APN.940001", "T4 Sales", "APA.940002", "T4 terima", "No. Saldo Awal (A/R)", "T4 Sales"}, {rows(0)(0), rows(0)(2), rows(0)(3), rows(0)(5), rows(0)(10), rows(0)(11)})
            Assert.AreEqual({150000D, 150000D, 150000D}, {rows(0)(7), rows(0)(9), rows(0)(12)})
        Finally
            Exec("DELETE FROM trdarfa WHERE trno=940001")
            Exec("DELETE FROM trharfa WHERE trno=940001")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub PayablesReportShowsThePurchaseAndItsPayment()
        Exec("INSERT INTO master_supplier (branch, code, name, category) VALUES ('01', 'T4S1', 'T4 Supplier', 94)")
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, tagihan) VALUES ('01', 940001, @p0, 'T4PO', 'T4S1', 500000)", Now.Date)
        Exec("INSERT INTO trhapfa (branch, trno, trdate, po_cons, po_no, cd_sup, pembayaran) VALUES ('01', 940002, @p0, 'AAF', '940001', 'T4S1', 200000)", Now.Date)
        Try
            Dim frm As FrmAP = OpenScreen(Of FrmAP)("LapHutangAp")
            frm.DTPTgl1.Value = New Date(Now.Year, Now.Month, 1)
            frm.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("dtap").Rows.Cast(Of DataRow).Where(Function(r) r(5).Equals("T4PO")).ToArray
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual({"AAF.940001", "T4 Supplier"}, {rows(0)(3), rows(0)(12)})
            Assert.AreEqual({500000D, 200000D}, {rows(0)("rpbeli"), rows(0)("rpbank")})
        Finally
            Exec("DELETE FROM trhapfa WHERE trno=940002")
            Exec("DELETE FROM trhpofa WHERE trno=940001")
            Exec("DELETE FROM master_supplier WHERE code='T4S1'")
        End Try
    End Sub
    <Test>
    Public Sub PayablesScreenListsTheSuppliersOfTheBranchCategoryAsBranches()
        Exec("INSERT INTO master_supplier (branch, code, name, category) VALUES ('01', 'T4S1', 'T4 Cabang', 1), ('01', 'T4S2', 'T4 Supplier', DEFAULT)")
        Try
            Dim frm As FrmAP = OpenScreen(Of FrmAP)("LapHutangAp")
            Dim codes As Object() = CType(frm.CboBra1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(1)).ToArray
            Assert.Contains("T4S1", codes)
            CollectionAssert.DoesNotContain(codes, "T4S2")
        Finally
            Exec("DELETE FROM master_supplier WHERE code IN ('T4S1', 'T4S2')")
        End Try
    End Sub
    <Test>
    Public Sub DepositReportBalancesEachSalespersonsDepositsAndUsage()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1), ('01', 'T4S2', 'T4 Sales 2', 1)")
        Exec("INSERT INTO api_sales_ar_limit (branch, code, deposit_bbq) VALUES ('01', 'T4SL', 100000)")
        Exec("INSERT INTO api_sales_deposit (branch, trno, tgl, jenis, kd_sls, deposit) VALUES ('01', 940001, @p0, '1', 'T4SL', 50000), ('01', 940002, @p0, '2', 'T4SL', 20000)", Now.Date)
        Exec("INSERT INTO sdb_sms (branch, trno, tgl, cd_sls, total, status) VALUES ('01', 940001, @p0, 'T4SL', 30000, 'S'), ('01', 940002, @p0, 'T4S2', 10000, 'S'), ('01', 940003, @p0, 'T4S2', 5000, 'G')", Now.Date)
        Try
            Dim frm As FrmApiSDDepositPrint = OpenScreen(Of FrmApiSDDepositPrint)("apisd1")
            frm.Dtp1.Value = Now.Date
            frm.Dtp2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtDep1").Rows.Cast(Of DataRow).Where(Function(r) CStr(r(0)).StartsWith("T4")).OrderBy(Function(r) r(0)).ToArray
            Assert.AreEqual(2, rows.Length)
            Assert.AreEqual({"T4 Sales", 100000D, 50000D, 20000D, 30000D, 100000D}, rows(0).ItemArray.Take(6).ToArray)
            Assert.AreEqual({10000D, -10000D}, {rows(1)(4), rows(1)(5)})
        Finally
            Exec("DELETE FROM sdb_sms WHERE trno BETWEEN 940001 AND 940003")
            Exec("DELETE FROM api_sales_deposit WHERE trno BETWEEN 940001 AND 940002")
            Exec("DELETE FROM api_sales_ar_limit WHERE code='T4SL'")
            Exec("DELETE FROM master_sales WHERE code IN ('T4SL', 'T4S2')")
        End Try
    End Sub
    <Test>
    Public Sub OpeningReceivableReportShowsTheBalanceAndItsReceipt()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trharsafa (branch, trno, trdate, cd_sales, jenis, tagihan, penerimaan) VALUES ('01', 940001, @p0, 'T4SL', '1', 300000, 0), ('01', 940003, @p0, 'T4SL', '2', 50000, 0)", Now.Date)
        Exec("INSERT INTO trharfa (branch, trno, trdate, cd_sales, cash, penerimaan) VALUES ('01', 940002, @p0, 'T4SL', 100000, 100000)", Now.Date)
        Exec("INSERT INTO trdarfa (branch, trno, cash, pembayaran, inv_cons, inv_no, type_cust, cd_cust) VALUES ('01', 940002, 100000, 100000, 'APA', 940001, '4', 'T4SL')")
        Try
            Dim frm As FrmLapPiuSAAR = OpenScreen(Of FrmLapPiuSAAR)("LapPiutangSaar")
            frm.RBtn1.Checked = True
            Assert.IsEmpty(Messages(Sub()
                                        frm.CboSales.Text = "T4 Sales"
                                        frm.BtnPreview.PerformClick()
                                    End Sub))
            Dim rows As DataRowCollection = ReportData(frm.CRptV).Tables("DtSaldoAwalAr").Rows
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"APA.940001", "T4 Sales", "APN.940002"}, {rows(0)(0), rows(0)(2), rows(0)(8)})
            Assert.AreEqual({300000D, 100000D, 200000D}, {rows(0)(3), rows(0)(5), rows(0)(6)})
        Finally
            Exec("DELETE FROM trdarfa WHERE trno=940002")
            Exec("DELETE FROM trharfa WHERE trno=940002")
            Exec("DELETE FROM trharsafa WHERE cd_sales='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub BankDepositReportListsTheDepositsOfThePeriod()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trhsbkfa (branch, trno, trdate, penyetor, tgl_setor, setoran) VALUES ('01', 940001, @p0, 'T4SL', @p0, 150000), ('01', 940002, @p1, 'T4SL', @p1, 70000)", Now.Date, Now.Date.AddDays(-10))
        Try
            Dim frm As FrmLapPiuSetBank = OpenScreen(Of FrmLapPiuSetBank)("LapPiutangSetBank")
            frm.DTPTgl1.Value = Now.Date.AddDays(-1)
            frm.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub()
                                        frm.CboSales.Text = "T4 Sales"
                                        frm.BtnPreview.PerformClick()
                                    End Sub))
            Dim rows As DataRowCollection = ReportData(frm.CRptV).Tables("DtSBank").Rows
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"T4 Sales", "940001", 150000D}, {rows(0)(0), rows(0)(2), rows(0)(6)})
        Finally
            Exec("DELETE FROM trhsbkfa WHERE penyetor='T4SL'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    <Test>
    Public Sub BankBookPrintRunsTheBalanceFromTheOpeningBalance()
        Exec("INSERT INTO master_bank (branch, code, name, norek) VALUES ('01', 9401, 'T4 Bank', 'T4REK1')")
        Exec("INSERT INTO msbbkfa (branch, trdate, norek, bbq, ebq) VALUES ('01', @p0, 'T4REK1', 0, 1000000)", Now.Date.AddDays(-1))
        Exec("INSERT INTO trhbbkfa (branch, trdate, norek, debet, credit) VALUES ('01', @p0, 'T4REK1', 250000, 100000)", Now.Date)
        Exec("INSERT INTO trdbbkfa (branch, trdate, norek, nourut, debet, credit, Remarks) VALUES ('01', @p0, 'T4REK1', '1', 250000, 0, 'T4 masuk'), ('01', @p0, 'T4REK1', '2', 0, 100000, 'T4 keluar')", Now.Date)
        Try
            Dim frm As FrmBukuBank = OpenScreen(Of FrmBukuBank)("bukubank")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim prn As FrmBukuBankPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmBukuBankPrint).Single
            prn.DTPTgl1.Value = Now.Date
            prn.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub()
                                        prn.CboRekening.Text = "T4REK1"
                                        prn.BtnPreview.PerformClick()
                                    End Sub))
            Dim rows As DataRowCollection = ReportData(prn.CRptV).Tables("DtBukuBank").Rows
            Assert.AreEqual(2, rows.Count)
            Assert.AreEqual({"T4 masuk", "T4 keluar"}, {rows(0)(2), rows(1)(2)})
            Assert.AreEqual({1250000D, 1150000D}, {rows(0)(8), rows(1)(8)})
        Finally
            Exec("DELETE FROM trdbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM trhbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM msbbkfa WHERE norek='T4REK1'")
            Exec("DELETE FROM master_bank WHERE code=9401")
        End Try
    End Sub
    <Test>
    Public Sub PaymentPrintListsTheChosenPayment()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T4S1', 'T4 Supplier')")
        Exec("INSERT INTO trhapfa (branch, trno, trdate, po_cons, po_no, po_sup, cd_sup, pembayaran, Remarks, dt_due_pay) VALUES ('01', 940002, @p0, 'POF', '940001', 'T4PO', 'T4S1', 200000, 'T4 bayar', @p0)", Now.Date)
        Try
            Dim frm As FrmPembayaran = OpenScreen(Of FrmPembayaran)("bayar")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim prn As FrmPembayaranPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmPembayaranPrint).Single
            prn.TBoxByrNo1.Text = "940002"
            prn.TBoxByrNo2.Text = "940002"
            Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
            Dim rows As DataRowCollection = ReportData(prn.CRptV).Tables(0).Rows
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"APB.940002", "T4 Supplier", "T4PO", "POF.940001", "T4 bayar"}, {rows(0)(0), rows(0)(2), rows(0)(3), rows(0)(4), rows(0)(5)})
            Assert.AreEqual(200000D, rows(0)(7))
        Finally
            Exec("DELETE FROM trhapfa WHERE trno=940002")
            Exec("DELETE FROM master_supplier WHERE code='T4S1'")
        End Try
    End Sub
    <Test>
    Public Sub OutstandingPurchaseReportListsLinesStillToBeReceived()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T4S1', 'T4 Supplier')")
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T4P1', 'T4 Barang 1'), ('T4P2', 'T4 Barang 2')")
        Exec("INSERT INTO trhpofa (branch, trno, trdate, cd_sup, jenis_po) VALUES ('01', 940001, @p0, 'T4S1', '1')", Now.Date)
        Exec("INSERT INTO trdpofa (branch, trno, product, qty, price, qty_del, qty_issue, qty_receive) VALUES ('01', 940001, 'T4P1', 10, 5000, 2, 3, 1), ('01', 940001, 'T4P2', 10, 5000, 2, 3, 5)")
        Try
            Dim frm As FrmLapOutStanding = OpenScreen(Of FrmLapOutStanding)("LapPembelian1")
            frm.Dtp1.Value = Now.Date
            frm.Dtp2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtOutSPO").Rows.Cast(Of DataRow).Where(Function(r) CStr(r(8)).StartsWith("T4")).ToArray
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual({"T4 Supplier", "T4P1", "T4 Barang 1"}, {rows(0)(7), rows(0)(8), rows(0)(9)})
            Assert.AreEqual({10D, 3D, 3D}, {rows(0)(10), rows(0)(11), rows(0)(12)})
        Finally
            Exec("DELETE FROM trdpofa WHERE trno=940001")
            Exec("DELETE FROM trhpofa WHERE trno=940001")
            Exec("DELETE FROM master_product WHERE product IN ('T4P1', 'T4P2')")
            Exec("DELETE FROM master_supplier WHERE code='T4S1'")
        End Try
    End Sub
    <Test>
    Public Sub SmsRequestRecapListsTheDaysRequestsByDenomination()
        Exec("INSERT INTO sdb_sms (branch, trno, tgl, nm_sls, hp, rs, namars, m5, m12, m100, saldo, h5, h12, h100, total) VALUES ('01', 940001, @p0, 'T4 Sales', '0811', 'T4RS', 'T4 Outlet', 2, 3, 1, 50000, 10000, 36000, 98000, 194000), ('01', 940002, @p1, 'T4 Sales', '0812', 'T4RS', 'T4 Outlet', 9, 9, 9, 0, 0, 0, 0, 0)", Now.Date, Now.Date.AddDays(-1))
        Try
            Dim frm As FrmApiSDRekap = OpenScreen(Of FrmApiSDRekap)("apisd3")
            frm.Dtp1.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtMinta").Rows.Cast(Of DataRow).Where(Function(r) r("rs").Equals("T4RS")).ToArray
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual({"0811", "T4 Sales", "T4 Outlet"}, {rows(0)("hp"), rows(0)("nama"), rows(0)("namars")})
            Assert.AreEqual({2, 3, 1, 10000, 36000, 98000}, {rows(0)("m5"), rows(0)("m12"), rows(0)("m100"), rows(0)("h5"), rows(0)("h12"), rows(0)("h100")})
            Assert.AreEqual(50000D, rows(0)("saldo"))
        Finally
            Exec("DELETE FROM sdb_sms WHERE trno BETWEEN 940001 AND 940002")
        End Try
    End Sub
    ''' <summary>The rows of today's receivables report for the salesperson typed in, which shows no
    ''' message.</summary>
    Private Function ReceivablesRows(ByVal strsales As String) As DataRowCollection
        Dim frm As FrmAR = OpenScreen(Of FrmAR)("LapPiutangAR")
        frm.DTPTgl1.Value = Now.Date
        frm.DTPTgl2.Value = Now.Date
        Assert.IsEmpty(Messages(Sub()
                                    frm.CBoSales.Text = strsales
                                    frm.BtnPreview.PerformClick()
                                End Sub))
        Return ReportData(frm.CRptV).Tables("DtAR").Rows
    End Function

    <Test>
    Public Sub ReceivablesReportShowsTheInvoiceAndItsCashReceipt()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, type_sales, cd_sales, no_faktur, tagihan) VALUES ('01', 940001, @p0, '3', 'T4C1', '4', 'T4SL', 'T4F1', 500000)", Now.Date)
        Exec("INSERT INTO trharfa (branch, trno, trdate, cd_sales, cash, penerimaan) VALUES ('01', 940002, @p0, 'T4SL', 200000, 200000)", Now.Date)
        Exec("INSERT INTO trdarfa (branch, trno, cash, pembayaran, inv_cons, inv_no, type_cust, cd_cust) VALUES ('01', 940002, 200000, 200000, 'INV', 940001, '3', 'T4C1')")
        Try
            Dim rows As DataRowCollection = ReceivablesRows("T4 Sales")
            Assert.AreEqual(1, rows.Count)
            Assert.AreEqual({"T4 Sales", "T4F1", "INV.940001"}, {rows(0)("sales"), rows(0)("nofaktur"), rows(0)("no_inv")})
            Assert.AreEqual({500000D, 200000D, 0D}, {rows(0)("rpjual"), rows(0)("rpkas"), rows(0)("rpbank")})
        Finally
            Exec("DELETE FROM trdarfa WHERE trno=940002")
            Exec("DELETE FROM trharfa WHERE trno=940002")
            Exec("DELETE FROM trhinvfa WHERE trno=940001")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    ''' <summary>A typed salesperson that the list doesn't hold picks no row: the report runs for all
    ''' salespeople.</summary>
    <Test>
    Public Sub ReceivablesReportTakesAllSalespeopleForAnUnlistedName()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, type_sales, cd_sales, no_faktur, tagihan) VALUES ('01', 940001, @p0, '3', 'T4C1', '4', 'T4SL', 'T4F1', 500000)", Now.Date)
        Try
            Dim rows As DataRow() = ReceivablesRows("T4 Nobody").Cast(Of DataRow).Where(Function(r) r("no_inv").Equals("INV.940001")).ToArray
            Assert.AreEqual({"T4 Sales"}, rows.Select(Function(r) r("sales")).ToArray)
        Finally
            Exec("DELETE FROM trhinvfa WHERE trno=940001")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    ''' <summary>The daily cash recap counts a receipt for an invoice of the same day as a cash sale and
    ''' one for an older invoice as a paid-off receivable.</summary>
    <Test>
    Public Sub DailyCashRecapSplitsCashSalesFromPaidReceivables()
        Exec("INSERT INTO master_sales (branch, code, name, status) VALUES ('01', 'T4SL', 'T4 Sales', 1)")
        Exec("INSERT INTO master_customer (branch, code, name) VALUES ('01', 'T4C1', 'T4 Customer')")
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, type_sales, cd_sales, tagihan) VALUES ('01', 940001, @p0, '3', 'T4C1', '4', 'T4SL', 100000), ('01', 940003, @p1, '3', 'T4C1', '4', 'T4SL', 80000)", Now.Date, Now.Date.AddDays(-10))
        Exec("INSERT INTO trharfa (branch, trno, trdate, cd_sales, cash, penerimaan) VALUES ('01', 940002, @p0, 'T4SL', 150000, 150000)", Now.Date)
        Exec("INSERT INTO trdarfa (branch, trno, cash, pembayaran, inv_cons, inv_no, type_cust, cd_cust) VALUES ('01', 940002, 100000, 100000, 'INV', 940001, '3', 'T4C1'), ('01', 940002, 50000, 50000, 'INV', 940003, '3', 'T4C1')")
        Try
            Dim frm As FrmLapRekapTunaiHarian = OpenScreen(Of FrmLapRekapTunaiHarian)("LapPiutangRekapHarian")
            frm.DTPTgl1.Value = Now.Date
            frm.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtRekapTerimaUangHarian").Rows.Cast(Of DataRow).Where(Function(r) r("sales").Equals("T4 Sales")).ToArray
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual({100000D, 50000D, 150000D}, {rows(0)("jual_tunai"), rows(0)("lunas_ar"), rows(0)("total_uang")})
        Finally
            Exec("DELETE FROM trdarfa WHERE trno=940002")
            Exec("DELETE FROM trharfa WHERE trno=940002")
            Exec("DELETE FROM trhinvfa WHERE cd_cust='T4C1'")
            Exec("DELETE FROM master_customer WHERE code='T4C1'")
            Exec("DELETE FROM master_sales WHERE code='T4SL'")
        End Try
    End Sub
    ''' <summary>The gross profit report costs each sale at the cost price in force on its date (less
    ''' 10% tax) and sets it against the net sale after line and invoice discounts.</summary>
    <Test>
    Public Sub GrossProfitReportCostsTheSaleAtTheCostPriceOfItsDate()
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T4P1', 'T4 Barang 1')")
        Exec("INSERT INTO master_product_modal_detail (branch, product, `date`, hrg_modal) VALUES ('01', 'T4P1', @p0, 11000), ('01', 'T4P1', @p1, 22000)", Now.Date.AddDays(-10), Now.Date.AddDays(5))
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust, disc) VALUES ('01', 940001, @p0, '3', 'T4C1', 10)", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, qty, price, disca) VALUES ('01', 940001, 'T4P1', 3, 15000, 1000)")
        Try
            Dim frm As FrmARHpLrk = OpenScreen(Of FrmARHpLrk)("LapPiutangHpLrk")
            frm.DTPTgl1.Value = Now.Date
            frm.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtHpLrk").Rows.Cast(Of DataRow).Where(Function(r) r(6).Equals("T4P1")).ToArray
            Assert.AreEqual(1, rows.Length)
            Assert.AreEqual({3D, 30000D, 39600D, 10000D, 9600D, 3200D}, {rows(0)(19), rows(0)(10), rows(0)(22), rows(0)(11), rows(0)(14), rows(0)(15)})
        Finally
            Exec("DELETE FROM trdinvfa WHERE trno=940001")
            Exec("DELETE FROM trhinvfa WHERE trno=940001")
            Exec("DELETE FROM master_product_modal_detail WHERE product='T4P1'")
            Exec("DELETE FROM master_product WHERE product='T4P1'")
        End Try
    End Sub
    ''' <summary>A product sold that the branch's product tree doesn't hold counts in the grand total.</summary>
    <Test>
    Public Sub GrossProfitReportTotalsAProductOutsideTheTree()
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T4P1', 'T4 Barang 1')")
        Exec("INSERT INTO master_product_modal_detail (branch, product, `date`, hrg_modal) VALUES ('01', 'T4P1', @p0, 11000)", Now.Date.AddDays(-10))
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, type_cust, cd_cust) VALUES ('01', 940001, @p0, '3', 'T4C1')", Now.Date)
        Exec("INSERT INTO trdinvfa (branch, trno, product, qty, price) VALUES ('01', 940001, 'T4P1', 3, 15000)")
        Try
            Dim frm As FrmARHpLrk = OpenScreen(Of FrmARHpLrk)("LapPiutangHpLrk")
            frm.DTPTgl1.Value = Now.Date
            frm.DTPTgl2.Value = Now.Date
            Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
            Dim total As DataRow = ReportData(frm.CRptV).Tables("DtHpLrk").Rows.Cast(Of DataRow).Single(Function(r) r(7).ToString.Contains("T O T A L"))
            Assert.AreEqual(30000D, total(10))
        Finally
            Exec("DELETE FROM trdinvfa WHERE trno=940001")
            Exec("DELETE FROM trhinvfa WHERE trno=940001")
            Exec("DELETE FROM master_product_modal_detail WHERE product='T4P1'")
            Exec("DELETE FROM master_product WHERE product='T4P1'")
        End Try
    End Sub
    <Test>
    Public Sub SmsTransactionSearchCountsAndTotalsTheDaysTransactions()
        Exec("INSERT INTO sdb_sms (branch, trno, tgl, rs, status, total, m5, saldo) VALUES ('01', 940001, @p0, 'T4RS1', 'S', 30000, 2, 0), ('01', 940002, @p0, 'T4RS2', 'P', 15000, 1, 5000), ('01', 940003, @p0, 'T4RS1', 'G', 0, 0, 0), ('01', 940004, @p1, 'T4RS1', 'S', 99000, 9, 0)", Now.Date, Now.Date.AddDays(-1))
        Try
            Dim frm As FrmApiSdTrx = OpenScreen(Of FrmApiSdTrx)("apisd2")
            frm.DtpTrx.Value = Now.Date
            frm.TBoxHp.Text = "T4RS%"
            Assert.IsEmpty(Messages(Sub() frm.BtnSearch.PerformClick()))
            Assert.AreEqual(3, frm.GrdTrx.Rows.Count)
            StringAssert.StartsWith("Jumlah Trx = 3  S = 1 P = 1 G = 1  TOTAL = 45,000 ", frm.LblStatus.Text)
            StringAssert.Contains(" N5 = 3 ", frm.LblStatus.Text)
            StringAssert.EndsWith(" Saldo = 5,000", frm.LblStatus.Text)
        Finally
            Exec("DELETE FROM sdb_sms WHERE trno BETWEEN 940001 AND 940004")
        End Try
    End Sub

    ''' <summary>A supplier typed that is not in the list is marked on its box, with no preview.</summary>
    <Test>
    Public Sub OutstandingPurchaseReportMarksASupplierNotInTheList()
        Dim frm As FrmLapOutStanding = OpenScreen(Of FrmLapOutStanding)("LapPembelian1")
        frm.CBoSup.Text = "T4 Tidak Ada"
        Assert.IsEmpty(Messages(Sub() frm.BtnPreview.PerformClick()))
        Assert.AreEqual("Supplier tidak ditemukan", frm.ErrProv.GetError(frm.CBoSup))
        Assert.AreEqual(Cursors.Default, frm.Cursor)
    End Sub
End Class
