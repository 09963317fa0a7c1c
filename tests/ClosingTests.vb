''' <summary>
''' The month closing and its archive, the ledger closing, the chart of accounts' codes and product
''' accounts, and the POS journal import, each driven from its menu key.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ClosingTests

    Private Shared ReadOnly ThisMonth As New Date(Now.Year, Now.Month, 1)
    Private Shared ReadOnly Archive As String = "01" & ThisMonth.ToString("yyyyMM")

    ''' <summary>This month open and the next one not yet, in both databases, as the seed leaves them.</summary>
    Private Shared Sub ReopenThisMonth()
        For Each strdb As String In {StrdbMain, StrdbGL}
            ExecIn(strdb, "UPDATE master_periode SET status=IF(date_from=@p0,'O','') WHERE branch='01' AND date_from>=@p0", ThisMonth)
        Next
    End Sub

    ''' <summary>The ledger account (account number, name) of a group, with its account and sub-account levels.</summary>
    Private Shared Sub SeedAccount(ByVal straccount As String, ByVal strname As String)
        ExecIn(StrdbGL, "INSERT IGNORE INTO master_rek_sub (kd_tbl_rek,kd_rek,code,name) VALUES (LEFT(@p0,1),MID(@p0,2,2),MID(@p0,4,3),'T17 Sub')", straccount)
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account) VALUES (LEFT(@p0,1),MID(@p0,2,2),MID(@p0,4,3),RIGHT(@p0,4),@p1,@p0)", straccount, strname)
    End Sub

    <SetUp>
    Public Sub Start()
        MainWindow()
        ReopenThisMonth()
    End Sub

    <TearDown>
    Public Sub CleanUp()
        CloseOpenScreens()
        ReopenThisMonth()
        Exec("DROP DATABASE IF EXISTS `" & Archive & "`")
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        For Each strfile As String In IO.Directory.GetFiles(Environment.CurrentDirectory, "01*-*.txt")
            IO.File.Delete(strfile)
        Next
        Exec("DELETE FROM trhinvfa WHERE cd_sales='T17S'")
        Exec("DELETE FROM trdinvfc WHERE product='T17P'")
        Exec("DELETE FROM trdinvfa WHERE product='T17P'")
        Exec("DELETE FROM mu_saldo_awal WHERE cd_sls='T17S'")
        Exec("DELETE FROM master_sales WHERE code='T17S'")
        Exec("DELETE FROM master_customer WHERE code='T17C'")
        Exec("DELETE FROM master_product WHERE product='T17P'")
        For Each strtable As String In {"trhsinfa", "trhsrnfa", "trhsinefa", "trhppjfa", "trdppjfa", "trhinvfa", "trharfa", "trhsafa", "trhpofa", "trdpofa"}
            Exec("DELETE FROM " & strtable & " WHERE branch='01' AND trno=97024")
        Next
        Exec("DELETE FROM master_stock_branch WHERE product='T24P'")
        Exec("DELETE FROM master_stock_detail WHERE product='T24P'")
        Exec("DELETE FROM master_product WHERE product='T24P'")
        Exec("DELETE FROM master_sev_tld WHERE msisdn='T24TLD'")
        Exec("DELETE FROM master_sev_sd WHERE msisdn='T24SD'")
        Exec("DELETE FROM api_isatgw_summary WHERE notrx='T42'")
        ExecIn(StrdbPersonalia, "DELETE FROM master_periode_salary WHERE branch='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        For Each strtable As String In {"master_tabel_rek", "master_rek", "master_rek_sub", "master_rek_sub2"}
            ExecIn(StrdbGL, "DELETE FROM " & strtable & " WHERE name LIKE 'T17%'")
        Next
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE '_97%' OR trno IN (SELECT trno FROM trhjvfa WHERE branch='01' AND trdate=@p0)", ThisMonth.AddDays(2))
        ExecIn(StrdbGL, "DELETE FROM trhjvfa WHERE Remarks LIKE 'T17%' OR trdate=@p0", ThisMonth.AddDays(2))
        ExecIn(StrdbGL, "DELETE FROM master_setup")
        ExecIn(StrdbGL, "DELETE FROM master_setup1 WHERE branch='01'")
        ExecIn(StrdbGL, "DELETE FROM product_rekening WHERE product='T17P'")
        ExecIn(StrdbGL, "UPDATE master_running_number SET `number`=0 WHERE branch='01' AND formcode='JVC'")
        ExecIn(StrdbGL, "DELETE FROM master_closing_harian WHERE branch='01'")
    End Sub

    Private Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath, "ClosingTests")

    <Test>
    Public Sub MonthClosingEndsAndLeavesItsArchiveForHitungTargetAndSalesAndGP()
        Exec("INSERT INTO master_sales (branch,code,name,status,level,nik) VALUES ('01','T17S','T17 Canvas',1,'1','T17N')")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_sales,cd_sales,tagihan_sev) VALUES ('01',97017,@p0,'002','4','T17S',250)", ThisMonth.AddDays(21))
        Exec("INSERT INTO trdinvfc (branch,trno,product,qty,price,disca) VALUES ('01',97017,'T17P',5,50,0)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosing = CType(OpenScreens("Closing", texts).Single, FrmClosing)
        Assert.IsEmpty(texts)
        ' The setting closingbackup=1 (Myconfig.xml) makes the closing move the month to its archive.
        IO.Directory.CreateDirectory(Folder)
        frm.TBoxLokasi.Text = Folder
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(3).Value = ThisMonth)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        ' Without 7za.exe the transfer files before and after the closing are not packed: "Error code" twice, the closing goes on.
        Assert.That(texts, Has.None.Contains("Gagal").And.None.Contains("procedure"), String.Join(vbLf, texts))
        Assert.AreEqual("Closing Selesai", frm.Label3.Text)
        Assert.AreEqual("C", Exec("SELECT status FROM master_periode WHERE branch='01' AND date_from=@p0", ThisMonth))
        Assert.AreEqual("O", Exec("SELECT status FROM master_periode WHERE branch='01' AND date_from=@p0", ThisMonth.AddMonths(1)))
        Assert.AreEqual(250D, Exec("SELECT total_sev FROM mu_saldo_awal WHERE branch='01' AND period=@p0 AND cd_sls='T17S'", ThisMonth.AddMonths(1).ToString("yyyyMM")), "the canvassers' sales from the 21st open the next commission period")
        Assert.AreEqual(250D, ExecIn(Archive, "SELECT tagihan_sev FROM trhinvfa WHERE trno=97017"), "the month's sale in its archive")

        ExecIn(StrdbPersonalia, "INSERT INTO master_periode_salary (branch,`year`,`month`,date_from,date_to) VALUES ('01',@p0,@p1,@p2,@p3)", Now.Year, Now.Month, ThisMonth.AddDays(20), ThisMonth.AddMonths(1).AddDays(19))
        Dim hit As FrmHitPrestasi = CType(OpenScreens("penjualan54", texts).Single, FrmHitPrestasi)
        texts = Messages(Sub()
                             hit.CboPeriod.Text = ThisMonth.ToString("yyyyMM")
                             hit.BtnHit.PerformClick()
                         End Sub)
        Assert.IsEmpty(texts, String.Join(vbLf, texts))
        Assert.AreEqual(250D, hit.DtSales.Select("cd_sls='T17S'").Single()(12), "the sales of the period's first month, from the archive")

        Dim gp As FrmPJSlsGPPrint = CType(OpenScreens("lappjlslsgp", texts).Single, FrmPJSlsGPPrint)
        gp.Dtp1.Value = ThisMonth
        Assert.AreEqual(Archive, gp.DtPeriod.Rows(0)(1), "the Database cell names the archive")
    End Sub

    <Test>
    Public Sub MonthClosingCarriesStockAndSaldosForwardAndWhatItRemovesKeepsItsMove()
        Exec("INSERT INTO master_product (product,`desc`,category) VALUES ('T24P','T24 Kartu','1')")
        Exec("INSERT INTO master_stock_detail (branch,location,product,colli,qty,bbq) VALUES ('01','L24','T24P','',10,10)")
        Exec("INSERT INTO master_sev_tld (branch,msisdn,name,saldo,bbq) VALUES ('01','T24TLD','T24 TLD',1000,1000)")
        Exec("INSERT INTO master_sev_sd (branch,msisdn,jenis,name) VALUES ('01','T24SD','1','T24 SD')")
        ' A goods out of 4 and a goods in of 3, each used in full (qty2), and a transfer of 300 from
        ' the TLD to the SD: the closing carries them forward and then removes them.
        Exec("INSERT INTO trhsinfa (branch,trno,trdate,jenis_sin,type) VALUES ('01',97024,@p0,'1','002')", ThisMonth.AddDays(3))
        Exec("INSERT INTO trdsinfa (branch,trno,location,product,qty,qty2) VALUES ('01',97024,'L24','T24P',4,4)")
        Exec("INSERT INTO trhsrnfa (branch,trno,trdate,jenis_srn,type,location) VALUES ('01',97024,@p0,'1','002','L24')", ThisMonth.AddDays(4))
        Exec("INSERT INTO trdsrnfa (branch,trno,location,product,qty,qty2) VALUES ('01',97024,'L24','T24P',3,3)")
        Exec("INSERT INTO trhsinefa (branch,trno,trdate,jenis,branch1,from_MSISDN,to_MSISDN,Qty) VALUES ('01',97024,@p0,'1','01','T24TLD','T24SD',300)", ThisMonth.AddDays(5))
        ' A daily request whose lines are settled.
        Exec("INSERT INTO trhppjfa (branch,trno,trdate) VALUES ('01',97024,@p0)", ThisMonth.AddDays(5))
        Exec("INSERT INTO trdppjfa (branch,trno,product,saldo_awal,jual) VALUES ('01',97024,'T24P',2,2)")
        Exec("INSERT INTO api_sms_out (branch,tanggal,msisdn) VALUES ('01',@p0,'T24SD')", ThisMonth.AddDays(5))
        ' An invoice of 1 that takes the stock to 8, paid in full by a receipt.
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,tagihan) VALUES ('01',97024,@p0,'001',100)", ThisMonth.AddDays(6))
        Exec("INSERT INTO trdinvfa (branch,trno,location,product,qty,price) VALUES ('01',97024,'L24','T24P',1,100)")
        Exec("INSERT INTO trharfa (branch,trno,trdate,penerimaan) VALUES ('01',97024,@p0,100)", ThisMonth.AddDays(7))
        Exec("INSERT INTO trdarfa (branch,trno,pembayaran,inv_no) VALUES ('01',97024,100,97024)")
        Assert.AreEqual("8.00/700.00/300.00", Exec("SELECT CONCAT_WS('/',(SELECT qty FROM master_stock_detail WHERE product='T24P'),(SELECT saldo FROM master_sev_tld WHERE msisdn='T24TLD'),(SELECT saldo FROM master_sev_sd WHERE msisdn='T24SD'))"))
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosing = CType(OpenScreens("Closing", texts).Single, FrmClosing)
        IO.Directory.CreateDirectory(Folder)
        frm.TBoxLokasi.Text = Folder
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(3).Value = ThisMonth)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        Assert.That(texts, Has.None.Contains("error").IgnoreCase.And.None.Contains("Gagal"), String.Join(vbLf, texts))
        Assert.AreEqual("Closing Selesai", frm.Label3.Text)
        Assert.AreEqual("8.00/8.00", Exec("SELECT CONCAT(qty,'/',bbq) FROM master_stock_branch WHERE branch='01' AND product='T24P'"), "the branch's stock rebuilt from the carry-forward")
        Assert.AreEqual("8.00/8.00", Exec("SELECT CONCAT(qty,'/',bbq) FROM master_stock_detail WHERE product='T24P'"))
        Assert.AreEqual(100D, Exec("SELECT penerimaan FROM trhinvfa WHERE branch='01' AND trno=97024"), "what the invoice was paid")
        Assert.AreEqual("700.00/700.00", Exec("SELECT CONCAT(saldo,'/',bbq) FROM master_sev_tld WHERE msisdn='T24TLD'"))
        Assert.AreEqual("300.00/300.00", Exec("SELECT CONCAT(saldo,'/',bbq) FROM master_sev_sd WHERE msisdn='T24SD'"))
        For Each strtable As String In {"trhsinfa", "trdsinfa", "trhsrnfa", "trdsrnfa", "trhsinefa", "trhppjfa", "trdinvfa", "trdarfa"}
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM " & strtable & " WHERE branch='01' AND trno=97024"), strtable & " removed")
            Assert.AreEqual(1L, ExecIn(Archive, "SELECT COUNT(*) FROM " & strtable & " WHERE branch='01' AND trno=97024"), strtable & " in the archive")
        Next
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM api_sms_out"), "the SMS queues emptied")
    End Sub

    ''' <summary>Closes this month from the menu key and returns the messages shown.</summary>
    Private Shared Function CloseThisMonth() As List(Of String)
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosing = CType(OpenScreens("Closing", texts).Single, FrmClosing)
        IO.Directory.CreateDirectory(Folder)
        frm.TBoxLokasi.Text = Folder
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(3).Value = ThisMonth)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        Assert.AreEqual("Closing Selesai", frm.Label3.Text)
        Return texts
    End Function

    <Test>
    Public Sub MonthClosingCountsTheMonthsOpeningStockEntry()
        Exec("INSERT INTO master_product (product,`desc`,category) VALUES ('T24P','T24 Kartu','1')")
        Exec("INSERT INTO master_stock_detail (branch,location,product,colli,qty,bbq) VALUES ('01','L24','T24P','',10,10)")
        Exec("INSERT INTO trhsafa (branch,trno,trdate) VALUES ('01',97024,@p0)", ThisMonth.AddDays(3))
        Exec("INSERT INTO trdsafa (branch,trno,location,product,qty,price) VALUES ('01',97024,'L24','T24P',5,110)")
        Dim texts As List(Of String) = CloseThisMonth()
        Assert.That(texts, Has.None.Contains("error").IgnoreCase, String.Join(vbLf, texts))
        Assert.AreEqual("15.00/15.00", Exec("SELECT CONCAT(qty,'/',bbq) FROM master_stock_detail WHERE product='T24P'"))
    End Sub

    <Test>
    Public Sub MonthClosingArchiveKeepsARowWithATime()
        Exec("INSERT INTO api_isatgw_summary (branch,notrx,tgl,`time`,denom) VALUES ('01','T42',@p0,'10:30:00',5.5)", ThisMonth.AddDays(3))
        CloseThisMonth()
        Assert.AreEqual("10:30:00/5.50", ExecIn(Archive, "SELECT CONCAT(`time`,'/',denom) FROM api_isatgw_summary WHERE notrx='T42'"))
    End Sub

    <Test>
    Public Sub MonthClosingKeepsAnOrderWithAnOpenLine()
        ' Paid in full; its first line still waits for 5, its last one is received.
        Exec("INSERT INTO trhpofa (branch,trno,trdate) VALUES ('01',97024,@p0)", ThisMonth.AddDays(2))
        Exec("INSERT INTO trdpofa (branch,trno,product,qty) VALUES ('01',97024,'T24P',5)")
        Exec("INSERT INTO trdpofa (branch,trno,product,qty,qty_del) VALUES ('01',97024,'T24Q',2,2)")
        CloseThisMonth()
        Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM trhpofa WHERE branch='01' AND trno=97024"))
    End Sub

    <Test>
    Public Sub MonthClosingOfAllBranchesClosesEachBranchsSales()
        ' A second main branch, as FrmCompanyCab saves one, with a receipt of this month.
        Exec("INSERT INTO master_branch (branch,code,name) VALUES ('02','02','T42 Cabang')")
        Exec("INSERT INTO trharfa (branch,trno,trdate,penerimaan) VALUES ('02',97024,@p0,100)", ThisMonth.AddDays(7))
        Exec("INSERT INTO trdarfa (branch,trno,pembayaran,inv_no) VALUES ('02',97024,100,97024)")
        Dim NorneMex1 As New NorneMex.NorneMex
        Dim strall As String = NorneMex1.F_setting01("server", "allbranch", "", False)
        NorneMex1.F_setting01("server", "allbranch", "1", True)
        Try
            CloseThisMonth()
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdarfa WHERE branch='02' AND trno=97024"))
        Finally
            NorneMex1.F_setting01("server", "allbranch", strall, True)
            Exec("DELETE FROM trharfa WHERE branch='02' AND trno=97024")
            Exec("DELETE FROM master_branch WHERE branch='02'")
        End Try
    End Sub

    <Test>
    Public Sub LedgerClosingOpensTheNextMonth()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosingGL = CType(OpenScreens("GL4", texts).Single, FrmClosingGL)
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Value = Now.Year AndAlso r.Cells(2).Value = Now.Month)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        Assert.That(texts, Has.Some.Contains("Closing Selesai"))
        Assert.AreEqual("C", ExecIn(StrdbGL, "SELECT status FROM master_periode WHERE branch='01' AND date_from=@p0", ThisMonth))
        Assert.AreEqual("O", ExecIn(StrdbGL, "SELECT status FROM master_periode WHERE branch='01' AND date_from=@p0", ThisMonth.AddMonths(1)))
        Assert.AreEqual("O", New ObteNiaTra().F_PeriodGl(ThisMonth.AddMonths(1)), "an entry of the next month can be saved")
    End Sub

    <Test>
    Public Sub AccountSavedUnderItsGroupShowsInProfitAndLossAndBalanceSheet()
        ExecIn(StrdbGL, "INSERT INTO master_tabel_rek (code,name,jenis_rek,jenis_sal) VALUES ('2','T17 Kewajiban','N','K'),('4','T17 Pendapatan','R','K')")
        ExecIn(StrdbGL, "INSERT INTO master_setup (rumus_rlkotor,rumus_rlusaha,rumus_rlpbersih) VALUES ('4-5','6','7-8')")
        ExecIn(StrdbGL, "INSERT INTO master_setup1 (branch,kode_rek_equitas) VALUES ('01','3')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
        For Each strgroup As String In {"2", "4"}
            frm.BtnRNew.PerformClick()
            frm.CBoRKode.ActiveRow = frm.CBoRKode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = strgroup)
            frm.TBoxRNo.Text = "97"
            frm.TBoxRNama.Text = "T17 Rekening " & strgroup
            texts = ClickTool(frm, frm.TBarM.Tools(1).Key)
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Next
        Assert.AreEqual("2,4", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(kd_tbl_rek ORDER BY kd_tbl_rek) FROM master_rek WHERE code='97' AND name LIKE 'T17%'"))
        SeedAccount("297700010001", "T17 Hutang Cab")
        SeedAccount("497700010001", "T17 Jasa Cab")
        ExecIn(StrdbGL, "INSERT INTO trhjvfa (branch,trno,trdate,Remarks,debet,kredit) VALUES ('01','97017',@p0,'T17 jurnal',300,300)", Now.Date)
        ExecIn(StrdbGL, "INSERT INTO trdjvfa (branch,trno,norek,debet,kredit) VALUES ('01','97017','297700010001',300,0),('01','97017','497700010001',0,300)")

        Dim rl As FrmGLRugiLaba = CType(OpenScreens("LapGL31", texts).Single, FrmGLRugiLaba)
        rl.CboPeriod.ActiveRow = rl.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = Now.ToString("yyyyMM"))
        rl.Rbtn1.Checked = True
        texts = Messages(Sub() rl.BtnPreview.PerformClick())
        Assert.IsEmpty(texts, "RUGI / LABA")
        Assert.AreEqual({"497700"}, ReportData(rl.CRptV).Tables("DtRugiLaba").Select().Select(Function(r) r(5)).ToArray)
        Dim nr As FrmGLNeraca = CType(OpenScreens("LapGL21", texts).Single, FrmGLNeraca)
        nr.CboPeriod.ActiveRow = nr.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = Now.ToString("yyyyMM"))
        texts = Messages(Sub() nr.BtnPreview.PerformClick())
        Assert.IsEmpty(texts, "Neraca")
        Assert.AreEqual("T17 Rekening 2", ReportData(nr.CRptV).Tables("DtNeracat").Select("lvl3='297700'").Single()("lvl2nm"))
    End Sub

    <Test>
    Public Sub ProductAccountsSettingSaves()
        Exec("INSERT INTO master_product (product,`desc`) VALUES ('T17P','T17 Voucher')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        texts = Messages(Sub() frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4"))
        Assert.IsEmpty(texts)
        Dim introw As Integer = frm.DtPenting.Rows.IndexOf(frm.DtPenting.Select("product='T17P'").Single)
        TypeIn(frm.GrdProduk, introw, 1, "197700010001")
        TypeIn(frm.GrdProduk, introw, 2, "497700010001")
        TypeIn(frm.GrdProduk, introw, 3, "597700010001")
        texts = ClickTool(frm, frm.TBarM.Tools(1).Key)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("197700010001|497700010001|597700010001", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',rek_persediaan,rek_penjualan,rek_hpp) FROM product_rekening WHERE branch='01' AND product='T17P'"))
    End Sub

    <Test>
    Public Sub ProfitFormulasSettingSavesAChange()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4")
        For Each strformula As String In {"4-5", "4-5-6"}
            frm.TBoxLRKotor.Text = strformula
            texts = ClickTool(frm, frm.TBarM.Tools(1).Key)
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Next
        Assert.AreEqual("4-5-6", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(rumus_rlkotor) FROM master_setup"))
    End Sub

    <Test>
    Public Sub PosSalesImportMakesJournalsOfTheirOwnWithAnAccountOnEveryLine()
        Dim dtsale As Date = ThisMonth.AddDays(2)
        Exec("INSERT INTO master_sales (branch,code,name,status,level) VALUES ('01','T17S','T17 Sales',1,'1')")
        Exec("INSERT INTO master_customer (branch,code,name,rek_piutang_dagang) VALUES ('01','T17C','T17 Toko','197-700-01-0002')")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_cust,cd_cust,cd_sales,tagihan) VALUES ('01',97018,@p0,'002','3','T17C','T17S',110)", dtsale)
        Exec("INSERT INTO trdinvfa (branch,trno,product,qty,harga_modal,tagihan) VALUES ('01',97018,'T17P',1,55,110)")
        ' An invoice of type 014 (Harga Manual) of the day makes no journal.
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_cust,cd_cust,cd_sales,tagihan) VALUES ('01',97019,@p0,'014','3','T17C','T17S',220)", dtsale)
        Exec("INSERT INTO trdinvfa (branch,trno,product,qty,harga_modal,tagihan) VALUES ('01',97019,'T17P',2,55,220)")
        For Each strname As String In {"197700010001 T17 Persediaan", "197700010002 T17 Piutang", "297700010001 T17 PPN", "497700010001 T17 Penjualan", "597700010001 T17 HPP"}
            SeedAccount(strname.Substring(0, 12), strname.Substring(13))
        Next
        ExecIn(StrdbGL, "INSERT INTO master_setup1 (branch,rek_ppn_keluaran) VALUES ('01','297-700-01-0001')")
        ExecIn(StrdbGL, "INSERT INTO product_rekening (branch,product,rek_persediaan,rek_penjualan,rek_hpp) VALUES ('01','T17P','197700010001','497700010001','597700010001')")
        ' Voucher 1, entered earlier on GL2.
        ExecIn(StrdbGL, "UPDATE master_running_number SET `number`=1 WHERE branch='01' AND formcode='JVC'")
        ExecIn(StrdbGL, "INSERT INTO trhjvfa (branch,trno,trdate,Remarks) VALUES ('01','1',@p0,'T17 voucher')", dtsale)
        ExecIn(StrdbGL, "INSERT INTO trdjvfa (branch,trno,norek) VALUES ('01','1','T17')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmTrxImport = CType(OpenScreens("GL5", texts).Single, FrmTrxImport)
        frm.ChkLBox.SetItemChecked(frm.ChkLBox.Items.IndexOf(dtsale.Day), True)
        texts = AnsweringYes(Sub() frm.BtnProses.PerformClick())
        Assert.IsEmpty(texts)
        texts = AnsweringYes(Sub() frm.BtnSave.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("selesai di Posting"))
        Assert.AreEqual(1L, ExecIn(StrdbGL, "SELECT COUNT(*) FROM trdjvfa WHERE branch='01' AND trno='1'"), "voucher 1 keeps its own line")
        Assert.AreEqual("1;2:110.00/110.00;3:50.00/50.00", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(trno,IF(trno='1','',CONCAT(':',debet,'/',kredit)) ORDER BY trno SEPARATOR ';') FROM trhjvfa WHERE branch='01' AND trdate=@p0", dtsale))
        Assert.AreEqual("197700010001,197700010002,297700010001,497700010001,597700010001", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(norek ORDER BY norek) FROM trdjvfa WHERE branch='01' AND trno IN ('2','3')"))
        Assert.AreEqual(3, ExecIn(StrdbGL, "SELECT `number` FROM master_running_number WHERE branch='01' AND formcode='JVC'"))
        Assert.IsFalse(frm.ChkLBox.Items.Contains(dtsale.Day), "the posted day is not offered again")
    End Sub
End Class
