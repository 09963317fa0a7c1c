''' <summary>
''' The GL import (menu key GL5) of receipts, goods in and out between branches and SDB
''' deposits: the day's documents of the kind chosen become balanced journals on the ledger's
''' accounts, and the day is marked as posted. (Sales: ClosingTests.)
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class TrxImportTests

    Private Shared ReadOnly Day As Date = New Date(Now.Year, Now.Month, 1).AddDays(4)

    <SetUp>
    Public Sub Seed()
        MainWindow()
        Clean()
        For Each strname As String In {"126000010001 T26 Kas Kecil", "126000010002 T26 Piutang Dagang", "126000010003 T26 Persediaan", "126000010004 T26 Piutang Cabang",
                                       "126000010005 T26 Bank", "226000010001 T26 Hutang Cabang", "226000010002 T26 Deposit SDB"}
            ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account) VALUES (LEFT(@p0,1),MID(@p0,2,2),MID(@p0,4,3),RIGHT(@p0,4),@p1,@p0)", strname.Substring(0, 12), strname.Substring(13))
        Next
        ExecIn(StrdbGL, "INSERT INTO master_setup1 (branch,rek_cash_in_transit,rek_bank) VALUES ('01','126-000-01-0001','126-000-01-0005')")
        ExecIn(StrdbGL, "INSERT INTO product_rekening (branch,product,rek_persediaan) VALUES ('01','T26P','126-000-01-0003')")
        Exec("INSERT INTO master_branch (branch,code,name,rek_hutang_dagang,rek_piutang_dagang) VALUES ('01','T26B','T26 Cabang','226-000-01-0001','126-000-01-0004')")
        Exec("INSERT INTO master_product_modal_detail (branch,product,`date`,hrg_modal) VALUES ('01','T26P',@p0,1100)", Day.AddDays(-4))
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        For Each strsql As String In {"DELETE FROM trharfa WHERE trno BETWEEN 926000 AND 926999", "DELETE FROM trhinvfa WHERE trno BETWEEN 926000 AND 926999",
                                      "DELETE FROM trhsrnfa WHERE trno BETWEEN 926000 AND 926999", "DELETE FROM trhsinfa WHERE trno BETWEEN 926000 AND 926999",
                                      "DELETE FROM api_sales_deposit WHERE trno BETWEEN 926000 AND 926999", "DELETE FROM master_stock_detail WHERE product='T26P'",
                                      "DELETE FROM master_product_modal_detail WHERE product='T26P'", "DELETE FROM master_sales WHERE code LIKE 'T26%'",
                                      "DELETE FROM master_customer WHERE code='T26C'", "DELETE FROM master_branch WHERE code='T26B'"}
            Exec(strsql)
        Next
        For Each strsql As String In {"DELETE FROM trdjvfa WHERE branch='01' AND trno IN (SELECT trno FROM trhjvfa WHERE branch='01' AND trdate=@p0)", "DELETE FROM trhjvfa WHERE branch='01' AND trdate=@p0",
                                      "DELETE FROM trdjbfa WHERE branch='01' AND trno IN (SELECT trno FROM trhjbfa WHERE branch='01' AND trdate=@p0)", "DELETE FROM trhjbfa WHERE branch='01' AND trdate=@p0",
                                      "DELETE FROM master_closing_harian WHERE branch='01' AND `date`=@p0", "DELETE FROM master_setup1 WHERE branch='01'",
                                      "DELETE FROM product_rekening WHERE product='T26P'", "DELETE FROM master_rek_sub2 WHERE name LIKE 'T26%'"}
            ExecIn(StrdbGL, strsql, Day)
        Next
    End Sub

    ''' <summary>Receipt 926001 of 210,000 on invoice 926001 of customer T26C.</summary>
    Private Shared Sub SeedReceipt()
        Exec("INSERT INTO master_sales (branch,code,name,status,level,jenis) VALUES ('01','T26S','T26 Sales',1,'1','Sales')")
        Exec("INSERT INTO master_customer (branch,code,name,rek_piutang_dagang) VALUES ('01','T26C','T26 Toko','126-000-01-0002')")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_cust,cd_cust,cd_sales,tagihan) VALUES ('01',926001,@p0,'002','3','T26C','T26S',210000)", Day)
        Exec("INSERT INTO trharfa (branch,trno,trdate,cd_sales,cash,penerimaan) VALUES ('01',926001,@p0,'T26S',210000,210000)", Day)
        Exec("INSERT INTO trdarfa (branch,trno,cash,pembayaran,inv_cons,inv_no,type_cust,cd_cust) VALUES ('01',926001,210000,210000,'INV',926001,'3','T26C')")
    End Sub

    ''' <summary>GL5, the kind chosen, the day ticked or not, PROSES and SAVE answered Yes.</summary>
    Private Shared Function Import(ByVal strkind As String, ByVal blntick As Boolean) As FrmTrxImport
        Dim frm As FrmTrxImport = OpenScreen(Of FrmTrxImport)("GL5")
        frm.CBoxJenis.SelectedItem = strkind
        If blntick Then frm.ChkLBox.SetItemChecked(frm.ChkLBox.Items.IndexOf(Day.Day), True)
        Dim texts As List(Of String) = AnsweringYes(Sub() frm.BtnProses.PerformClick())
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        texts = AnsweringYes(Sub() frm.BtnSave.PerformClick())
        Assert.AreEqual(If(blntick, {": Data telah selesai di Posting"}, {}), texts.ToArray)
        Return frm
    End Function

    ''' <summary>The day's journals, each as its amounts = its lines: debit/credit of a voucher,
    ''' the bank account and total of a bank journal.</summary>
    Private Shared Function Journals() As Object
        Return ExecIn(StrdbGL, "SELECT CONCAT_WS(' | '," &
                      "(SELECT GROUP_CONCAT(h.debet,'/',h.kredit,' = ',(SELECT GROUP_CONCAT(d.norek,' ',d.debet,'/',d.kredit ORDER BY d.norek) FROM trdjvfa d WHERE d.branch=h.branch AND d.trno=h.trno) ORDER BY h.trno SEPARATOR '; ') FROM trhjvfa h WHERE h.branch='01' AND h.trdate=@p0)," &
                      "(SELECT GROUP_CONCAT(h.norek,' ',h.total,' = ',(SELECT GROUP_CONCAT(d.norek,' ',d.jumlah ORDER BY d.norek) FROM trdjbfa d WHERE d.branch=h.branch AND d.trno=h.trno) ORDER BY h.trno SEPARATOR '; ') FROM trhjbfa h WHERE h.branch='01' AND h.trdate=@p0))", Day)
    End Function

    Private Shared Sub AssertPosted(ByVal frm As FrmTrxImport, ByVal strjenis As String, ByVal strjournals As String)
        Assert.AreEqual(strjournals, Journals())
        Assert.AreEqual(strjenis, ExecIn(StrdbGL, "SELECT GROUP_CONCAT(jenis_trx) FROM master_closing_harian WHERE branch='01' AND `date`=@p0", Day), "the day is marked")
        Assert.IsFalse(frm.ChkLBox.Items.Contains(Day.Day), "the posted day is not offered again")
    End Sub

    <Test>
    Public Sub ReceiptsOfTheDayPostTransitAgainstTheCustomersReceivable()
        SeedReceipt()
        AssertPosted(Import("Perlunasan", True), "APN", "210000.00/210000.00 = 126000010001 210000.00/0.00,126000010002 0.00/210000.00")
    End Sub

    <Test>
    Public Sub NothingTickedPostsNothingAndLeavesTheDayOffered()
        SeedReceipt()
        Dim frm As FrmTrxImport = Import("Perlunasan", False)
        Assert.AreEqual("", Journals())
        Assert.AreEqual(0L, ExecIn(StrdbGL, "SELECT COUNT(*) FROM master_closing_harian WHERE branch='01' AND `date`=@p0", Day))
        Assert.IsTrue(frm.ChkLBox.Items.Contains(Day.Day))
    End Sub

    ''' <summary>The ledger month closed while the screen is open: the next kind chosen lists the days
    ''' of the next month, the day posted in this one among them.</summary>
    <Test>
    Public Sub AfterTheMonthIsClosedTheDaysOfTheNextMonthAreOffered()
        SeedReceipt()
        Dim frm As FrmTrxImport = Import("Perlunasan", True)
        frm.CBoxJenis.SelectedItem = "Penjualan"
        Dim month1 As Date = Day.AddDays(-4)
        ExecIn(StrdbGL, "UPDATE master_periode SET status=IF(date_from=@p0,'C','O') WHERE branch='01' AND date_from IN (@p0,@p1)", month1, month1.AddMonths(1))
        Try
            frm.CBoxJenis.SelectedItem = "Perlunasan"
            Assert.AreEqual(month1.AddMonths(1).Month, frm.DTPPeriod.Value.Month)
            Assert.IsTrue(frm.ChkLBox.Items.Contains(Day.Day))
        Finally
            ExecIn(StrdbGL, "UPDATE master_periode SET status=IF(date_from=@p0,'O','') WHERE branch='01' AND date_from IN (@p0,@p1)", month1, month1.AddMonths(1))
        End Try
    End Sub

    <Test>
    Public Sub GoodsInFromABranchPostStockAgainstWhatIsOwedToIt()
        ' The two kinds PMutasiM takes: goods (jenis 1, type 006) and electric (jenis 2, type 003); 10 and 5 at a cost of 1,100.
        Exec("INSERT INTO trhsrnfa (branch,trno,trdate,jenis_srn,type,cd_from) VALUES ('01',926201,@p0,'1','006','T26B'),('01',926202,@p0,'2','003','T26B')", Day)
        Exec("INSERT INTO trdsrnfa (branch,trno,product,qty) VALUES ('01',926201,'T26P',10),('01',926202,'T26P',5)")
        AssertPosted(Import("Mutasi Masuk", True), "WPB", "10000.00/10000.00 = 126000010003 10000.00/0.00,226000010001 0.00/10000.00; " &
                     "5000.00/5000.00 = 126000010003 5000.00/0.00,226000010001 0.00/5000.00")
    End Sub

    <Test>
    Public Sub GoodsOutToABranchPostWhatItOwesAgainstStock()
        ' The two kinds PMutasiK takes: goods (jenis 1, type 006) and electric (jenis 2, type 001).
        Exec("INSERT INTO trhsinfa (branch,trno,trdate,jenis_sin,type,cd_to) VALUES ('01',926301,@p0,'1','006','T26B'),('01',926302,@p0,'2','001','T26B')", Day)
        Exec("INSERT INTO trdsinfa (branch,trno,product,qty) VALUES ('01',926301,'T26P',10),('01',926302,'T26P',5)")
        AssertPosted(Import("Mutasi Keluar", True), "WKB", "10000.00/10000.00 = 126000010003 0.00/10000.00,126000010004 10000.00/0.00; " &
                     "5000.00/5000.00 = 126000010003 0.00/5000.00,126000010004 5000.00/0.00")
    End Sub

    <Test>
    Public Sub SdbDepositsPostBankJournalsOnTheSalesDepositAccount()
        Exec("INSERT INTO master_sales (branch,code,name,status,level,jenis,rek_deposit) VALUES ('01','T26D','T26 SDB',1,'1','SDB','226-000-01-0002')")
        Exec("INSERT INTO api_sales_deposit (branch,trno,tgl,jenis,kd_sls,deposit) VALUES ('01',926101,@p0,'1','T26D',50000),('01',926102,@p0,'1','T26D',75000)", Day)
        AssertPosted(Import("Deposit SDB", True), "DPU", "126000010005 50000.00 = 226000010002 50000.00; 126000010005 75000.00 = 226000010002 75000.00")
    End Sub

    ''' <summary>On a fresh seed the second kind's journals follow the first's numbers.</summary>
    <Test>
    Public Sub TwoKindsInARowTakeTheirOwnJournalNumbers()
        Exec("INSERT INTO trhsrnfa (branch,trno,trdate,jenis_srn,type,cd_from) VALUES ('01',926201,@p0,'1','006','T26B')", Day)
        Exec("INSERT INTO trdsrnfa (branch,trno,product,qty) VALUES ('01',926201,'T26P',10)")
        Exec("INSERT INTO trhsinfa (branch,trno,trdate,jenis_sin,type,cd_to) VALUES ('01',926301,@p0,'1','006','T26B')", Day)
        Exec("INSERT INTO trdsinfa (branch,trno,product,qty) VALUES ('01',926301,'T26P',10)")
        Import("Mutasi Masuk", True)
        Import("Mutasi Keluar", True)
        Assert.AreEqual(2L, ExecIn(StrdbGL, "SELECT COUNT(DISTINCT trno) FROM trhjvfa WHERE branch='01' AND trdate=@p0", Day))
    End Sub

    ''' <summary>The Excel tab's SAVE (Umum) posts the rows in its grid, as the sheet's reader puts them there.</summary>
    <Test>
    Public Sub ExcelTabSavesABalancedJournalFromItsGridRows()
        Dim frm As FrmTrxImport = OpenScreen(Of FrmTrxImport)("GL5")
        frm.TabC.Tabs(1).Selected = True
        frm.CBoxEJenis.SelectedItem = "Umum"
        frm.Dttrx.Rows.Add(1, 0, Day, "T26-X1", "", "T26 excel", 0D, "1")
        frm.DtTrxd.Rows.Add("126-000-01-0001", "T26 Kas Kecil", 500D, 0D, "kas", 0, 1, "R1")
        frm.DtTrxd.Rows.Add("126-000-01-0002", "T26 Piutang Dagang", 0D, 500D, "", 0, 1, "R1")
        ' With no kind chosen nothing is posted, and the rows stay for the kind chosen next.
        frm.CBoxEJenis.Text = ""
        Assert.AreEqual({": Pilih Jenis Transaksi: Bank atau Umum"}, AnsweringYes(Sub() frm.BtnESave.PerformClick()).ToArray)
        frm.CBoxEJenis.Text = "Umum"
        Dim texts As List(Of String) = AnsweringYes(Sub() frm.BtnESave.PerformClick())
        Assert.AreEqual({": Data telah selesai di Posting"}, texts.ToArray)
        Assert.AreEqual("500.00/500.00 = 126000010001 500.00/0.00,126000010002 0.00/500.00", Journals())
    End Sub
End Class
