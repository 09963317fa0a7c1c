Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The jobs of the ledger and tools screens, driven through the screens the menu opens:
''' the chart of accounts, journal vouchers, opening balances, the ledger reports and the closings.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LedgerJobsTests

    ''' <summary>Clicks the toolbar tool of that index the way a user does: its item on the form's tool strips.</summary>
    Private Shared Function ClickTool(ByVal frm As Form, ByVal mgr As UltraToolbarsManager, ByVal index As Integer) As List(Of String)
        Return TestDb.ClickTool(frm, mgr.Tools(index).Key)
    End Function

    ''' <summary>Opens the ledger period of branch '01' holding today, with that status.</summary>
    Private Shared Sub SetPeriod(ByVal strstatus As String)
        ExecIn(StrdbGL, "DELETE FROM master_periode WHERE branch='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        ExecIn(StrdbGL, "INSERT INTO master_periode (branch,`year`,`month`,date_from,date_to,status) VALUES ('01',@p0,@p1,@p2,@p3,@p4)",
               Now.Year, Now.Month, New Date(Now.Year, Now.Month, 1), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1), strstatus)
    End Sub

    ''' <summary>The profit formulas and the branch's current-year profit account (equity), and a cash account (D) with an opening balance of 1000 and a journal of 300 against income (K), this month.</summary>
    Private Shared Sub SeedLedger()
        ExecIn(StrdbGL, "INSERT INTO master_tabel_rek (code,name,jenis_rek,jenis_sal) VALUES ('1','T7 Aktiva','N','D'),('3','T7 Modal','N','K'),('4','T7 Pendapatan','R','K')")
        ExecIn(StrdbGL, "INSERT INTO master_rek (kd_tbl_rek,code,name) VALUES ('1','97','T7 Kas'),('3','97','T7 Laba'),('4','97','T7 Penjualan')")
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub (kd_tbl_rek,kd_rek,code,name,jenis_sal) VALUES ('1','97','700','T7 Kas Kecil','D'),('3','97','700','T7 Laba Berjalan','K'),('4','97','700','T7 Jasa','K')")
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account) VALUES ('1','97','700','0001','T7 Kas Cab','197700010001'),('3','97','700','0001','T7 LR Cab','397700010001'),('4','97','700','0001','T7 Jasa Cab','497700010001')")
        ExecIn(StrdbGL, "INSERT INTO master_setup (rumus_rlkotor,rumus_rlusaha,rumus_rlpbersih) VALUES ('4-5','6','7-8')")
        ExecIn(StrdbGL, "INSERT INTO master_setup1 (branch,rek_lr_thn_berjalan,rek_lr_thn_ditahan,kode_rek_equitas) VALUES ('01','397-700-01-0001','','3')")
        ExecIn(StrdbGL, "INSERT INTO trhsafa (branch,period,jenis_sa,norek,debet,kredit) VALUES ('01',@p0,'1','197700010001',1000,0)", New Date(Now.Year, Now.Month, 1))
        ExecIn(StrdbGL, "INSERT INTO trhjvfa (branch,trno,trdate,jenis_jurnal,Remarks,debet,kredit) VALUES ('01','97001',@p0,'1','T7 jurnal',300,300)", Now.Date)
        ExecIn(StrdbGL, "INSERT INTO trdjvfa (branch,trno,norek,debet,kredit) VALUES ('01','97001','197700010001',300,0),('01','97001','497700010001',0,300)")
    End Sub

    <SetUp>
    Public Sub Start()
        MainWindow()
    End Sub

    <TearDown>
    Public Sub CleanUp()
        CloseOpenScreens()
        ExecIn(StrdbGL, "DELETE FROM master_tabel_rek WHERE code LIKE 'T7%' OR name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek_sub WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE '_977%'")
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trhjvfa WHERE Remarks LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trhsafa WHERE norek LIKE 'T7%' OR norek LIKE '_977%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek_sub2 WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_proyek WHERE code LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_bank WHERE bank LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trdjbfa WHERE Remarks LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trhjbfa WHERE Remarks LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_department WHERE code LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_setup")
        ExecIn(StrdbGL, "DELETE FROM master_setup1 WHERE branch='01'")
        ExecIn(StrdbGL, "DELETE FROM saldo_rekening WHERE norek LIKE '_977%'")
        SetPeriod("O")
        Exec("DELETE FROM master_branch WHERE code='97'")
        Exec("DELETE FROM master_product_price_plan_detail WHERE product='T7X'")
        Exec("DELETE FROM master_product_price_plan WHERE name='T7 Plan'")
        Exec("DELETE FROM trdinvfa WHERE product='T7X'")
        Exec("DELETE FROM trhinvfa WHERE trno IN ('97001','97002') AND cd_cust IN ('T7C','97')")
        Exec("DELETE FROM trdpofa WHERE branch='97'")
        Exec("DELETE FROM trhpofa WHERE branch='97'")
        Exec("DELETE FROM master_closing_harian WHERE branch='01' AND YEAR(`date`)=2031")
        Exec("DELETE FROM master_customer_sev WHERE cd_cust IN ('T7SD','T7RS')")
        Exec("DELETE FROM master_customer WHERE code IN ('T7SD','T7RS','T7C')")
        Exec("DELETE FROM trdinvfc WHERE product='T7X'")
        Exec("DELETE FROM trdinvfb WHERE from_MSISDN='0897003'")
        Exec("DELETE FROM trhinvfa WHERE trno=97003 AND cd_cust='T7C'")
        Exec("DELETE FROM master_sev_tld WHERE msisdn='0897003'")
    End Sub

    <Test>
    Public Sub ChartOfAccountsSavesAGroup()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        frm.BtnTNew.PerformClick()
        frm.TBoxTKode.Text = "T7"
        frm.TBoxTNama.Text = "T7 Aktiva"
        frm.CBoxTJenis1.Text = "Neraca"
        frm.CBoxTJenis2.Text = "Debet"
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7 Aktiva|N|D", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',name,jenis_rek,jenis_sal) FROM master_tabel_rek WHERE code='T7'"))
    End Sub

    ''' <summary>A group or an account whose code is taken is refused and stays on the screen to be corrected.</summary>
    <Test>
    Public Sub ChartOfAccountsKeepsAnEntryItFailsToSave()
        ExecIn(StrdbGL, "INSERT INTO master_tabel_rek (code,name,jenis_rek,jenis_sal) VALUES ('T7','T7 Aktiva','N','D')")
        ExecIn(StrdbGL, "INSERT INTO master_rek (kd_tbl_rek,code,name) VALUES ('T7','97','T7 Kas')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        frm.BtnTNew.PerformClick()
        frm.TBoxTKode.Text = "T7"
        frm.TBoxTNama.Text = "T7 Harta"
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Duplicate"))
        Assert.AreEqual("T7|T7 Harta", frm.TBoxTKode.Text & "|" & frm.TBoxTNama.Text)
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
        frm.BtnRNew.PerformClick()
        frm.CBoRKode.ActiveRow = frm.CBoRKode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = "T7")
        frm.TBoxRNo.Text = "97"
        frm.TBoxRNama.Text = "T7 Kas Besar"
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Duplicate"))
        Assert.AreEqual("T7|97|T7 Kas Besar", frm.CBoRKode.Text & "|" & frm.TBoxRNo.Text & "|" & frm.TBoxRNama.Text)
    End Sub

    ''' <summary>A group or a sub-account picked after one of another type shows with save off until an edit.</summary>
    <Test>
    Public Sub ChartOfAccountsShowsAPickedEntryWithSaveOff()
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRekening = CType(OpenScreens("MasterGL2", texts).Single, FrmGLRekening)
        ClickTool(frm, frm.TBarM, 0)
        For Each introw As Integer In {0, 1}
            frm.GrdTblRek.ActiveRow = frm.GrdTblRek.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(2).Text = {"T7 Aktiva", "T7 Modal"}(introw))
        Next
        Assert.AreEqual("Kredit", frm.CBoxTJenis2.Text)
        Assert.IsFalse(frm.TBarM.Tools(1).SharedProps.Enabled, "group")
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("2")
        For Each introw As Integer In {0, 1}
            frm.GrdSRek.ActiveRow = frm.GrdSRek.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(3).Text = {"T7 Kas Kecil", "T7 Laba Berjalan"}(introw))
        Next
        Assert.AreEqual("Kredit", frm.CBoxRJenis.Text)
        Assert.IsFalse(frm.TBarM.Tools(1).SharedProps.Enabled, "sub-account")
    End Sub

    <Test>
    Public Sub JournalVoucherSavesBalancedLines()
        SetPeriod("O")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalVch = CType(OpenScreens("GL2", texts).Single, FrmGLJurnalVch)
        frm.TBoxKet.Text = "T7 jurnal"
        frm.DTDetail.Rows.Add("T71100", "", 150D, 0D, "", "kas")
        frm.DTDetail.Rows.Add("T74100", "", 0D, 150D, "", "pendapatan")
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("150.00|150.00|1", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',debet,kredit,jenis_jurnal) FROM trhjvfa WHERE branch='01' AND Remarks='T7 jurnal'"))
        Assert.AreEqual(2, CInt(ExecIn(StrdbGL, "SELECT COUNT(*) FROM trdjvfa d JOIN trhjvfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks='T7 jurnal'")))
    End Sub

    <Test>
    Public Sub JournalVoucherRefusesUnbalancedLinesAndAClosedPeriod()
        SetPeriod("O")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalVch = CType(OpenScreens("GL2", texts).Single, FrmGLJurnalVch)
        frm.TBoxKet.Text = "T7 jurnal"
        frm.DTDetail.Rows.Add("T71100", "", 150D, 0D, "", "")
        frm.DTDetail.Rows.Add("T74100", "", 0D, 100D, "", "")
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Some.Contains("Total Debet dan Kredit harus sama"))
        SetPeriod("C")
        frm.DTDetail.Rows(1)("kredit") = 150D
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Some.Contains("telah di tutup"))
        Assert.AreEqual(0, CInt(ExecIn(StrdbGL, "SELECT COUNT(*) FROM trhjvfa WHERE Remarks='T7 jurnal'")))
    End Sub

    <Test>
    Public Sub OpeningBalanceSaves()
        SetPeriod("O")
        ExecIn(StrdbGL, "INSERT INTO master_proyek (code,name,cab) VALUES ('T7P','T7 proyek','01'),('T7Q','T7 proyek 2','01')")
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account,kd_proyek) VALUES ('1','10','100','T7','T7 Kas','T71100','T7P')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLSA = CType(OpenScreens("GL1", texts).Single, FrmGLSA)
        Assert.IsEmpty(texts)
        Assert.That(CType(frm.CBoRKode.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0)), Has.Member("T71100"))
        frm.CBoRKode.Value = "T71100"
        frm.TBoxDebet.Value = 250D
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("250.00|0.00|1", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',debet,kredit,jenis_sa) FROM trhsafa WHERE branch='01' AND norek='T71100' AND period=@p0", New Date(Now.Year, Now.Month, 1)))
    End Sub

    <Test>
    Public Sub DailyClosingClosesTheDayAndEditingItAsksForAuthorisation()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosingD = CType(OpenScreens("ClosingD", texts).Single, FrmClosingD)
        frm.DTPPeriod.Value = New Date(2031, 3, 1)
        frm.ChkLBox.SetItemChecked(frm.ChkLBox.Items.IndexOf(15), True)
        texts = AnsweringYes(Sub() frm.BtnOK.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual(1, CInt(Exec("SELECT COUNT(*) FROM master_closing_harian WHERE branch='01' AND `date`='2031-03-15'")))
        Assert.IsFalse(frm.ChkLBox.Items.Contains(15))
        Dim ikt As Integer
        texts = Messages(Sub() ikt = New ObteNiaTra().F_edit(New Date(2031, 3, 15)))
        Assert.AreEqual(1, ikt)
        Assert.AreEqual(1, texts.Count, "FrmLoginE asks for the authorisation")
        Messages(Sub() ikt = New ObteNiaTra().F_edit(New Date(2031, 3, 16)))
        Assert.AreEqual(0, ikt)
    End Sub

    ''' <summary>Previews the trial balance (LapGL25) from dtfrom to dtto and returns its rows, one an account.</summary>
    Private Function TrialBalance(ByVal dtfrom As Date, ByVal dtto As Date) As DataRowCollection
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLTrialBalancePrint = CType(OpenScreens("LapGL25", texts).Single, FrmGLTrialBalancePrint)
        frm.DTPTgl1.Value = dtfrom
        frm.DTPTgl2.Value = dtto
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Return ReportData(frm.CRptV).Tables("DtJurTrx").Rows
    End Function

    <Test>
    Public Sub TrialBalanceShowsTheClosingBalances()
        SeedLedger()
        Dim rows As DataRowCollection = TrialBalance(New Date(Now.Year, Now.Month, 1), Now.Date)
        Assert.AreEqual(1300D, rows.Cast(Of DataRow).Single(Function(r) r("subrek") = "197-700-01-0001")("sak"))
        Assert.AreEqual(300D, rows.Cast(Of DataRow).Single(Function(r) r("subrek") = "497-700-01-0001")("sak"))
    End Sub

    ''' <summary>An account's opening rows of two months and its carried balance all reach its one row.</summary>
    <Test>
    Public Sub TrialBalanceAddsEveryOpeningRowOfAnAccount()
        SeedLedger()
        ExecIn(StrdbGL, "INSERT INTO trhsafa (branch,period,jenis_sa,norek,debet,kredit) VALUES ('01',@p0,'1','197700010001',500,0)", New Date(Now.Year, Now.Month, 1).AddMonths(-1))
        ExecIn(StrdbGL, "INSERT INTO saldo_rekening (branch,period,norek,debet,kredit) VALUES ('01',@p0,'197700010001',200,0)", New Date(Now.Year, Now.Month, 1))
        Dim rows As DataRowCollection = TrialBalance(New Date(Now.Year, Now.Month, 1).AddMonths(-1), Now.Date)
        Assert.AreEqual(2000D, rows.Cast(Of DataRow).Single(Function(r) r("subrek") = "197-700-01-0001")("sak"))
    End Sub

    ''' <summary>A journal of the start month dated before the start day counts once, in the opening balance.</summary>
    <Test>
    Public Sub TrialBalanceCountsAnEntryBeforeTheStartDayOnce()
        SeedLedger()
        ExecIn(StrdbGL, "UPDATE trhjvfa SET trdate=@p0 WHERE Remarks='T7 jurnal'", New Date(Now.Year, Now.Month, 1))
        Dim rows As DataRowCollection = TrialBalance(New Date(Now.Year, Now.Month, 2), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1))
        Assert.AreEqual(1300D, rows.Cast(Of DataRow).Single(Function(r) r("subrek") = "197-700-01-0001")("sak"))
        Assert.AreEqual(300D, rows.Cast(Of DataRow).Single(Function(r) r("subrek") = "497-700-01-0001")("sak"))
    End Sub

    Private Shared Sub PickThisMonth(ByVal cbo As Infragistics.Win.UltraWinGrid.UltraCombo)
        For i As Integer = 0 To cbo.Rows.Count - 1
            If cbo.Rows(i).Cells(1).Text = Now.ToString("yyyyMM") Then cbo.ActiveRow = cbo.Rows(i)
        Next
    End Sub

    <Test>
    Public Sub BalanceSheetShowsTheMonthsBalanceAccounts()
        SetPeriod("O")
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLNeraca = CType(OpenScreens("LapGL21", texts).Single, FrmGLNeraca)
        PickThisMonth(frm.CboPeriod)
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtNeracat").Select()
        Assert.AreEqual({"197700", "397700"}, rows.Select(Function(r) r("lvl3")).OrderBy(Function(k) k).ToArray, "the income account is not a balance sheet account")
        Assert.AreEqual(1300D, rows.Single(Function(r) r("lvl3") = "197700")(7), "the opening cash and the month's")
        Assert.AreEqual(300D, rows.Single(Function(r) r("lvl3") = "397700")(7), "the month's profit in equity")
    End Sub

    <Test>
    Public Sub ProfitAndLossShowsTheMonthsIncome()
        SetPeriod("O")
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLRugiLaba = CType(OpenScreens("LapGL31", texts).Single, FrmGLRugiLaba)
        PickThisMonth(frm.CboPeriod)
        frm.Rbtn1.Checked = True
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtRugiLaba").Select()
        Assert.AreEqual(1, rows.Length, "the cash account is not a profit and loss account")
        Assert.AreEqual("497700", rows(0)(5))
        Assert.AreEqual(300D, rows(0)(7))
    End Sub

    <Test>
    Public Sub ProjectsBanksAndDepartmentsSave()
        Dim texts As List(Of String) = Nothing
        Dim cab As FrmGLCab = CType(OpenScreens("MasterGL1", texts).Single, FrmGLCab)
        cab.BtnUNew.PerformClick()
        cab.TBoxKode.Text = "T7P"
        cab.TBoxNama.Text = "T7 proyek"
        cab.CboCab.Text = "Pusat"
        texts = ClickTool(cab, cab.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7 proyek|01", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',name,cab) FROM master_proyek WHERE code='T7P'"))
        Dim bank As FrmGLBank = CType(OpenScreens("MasterGL3", texts).Single, FrmGLBank)
        bank.BtnUNew.PerformClick()
        bank.TBoxNama.Text = "T7 Bank"
        bank.TBoxNorek.Text = "123"
        bank.TBoxRem.Text = "giro"
        texts = ClickTool(bank, bank.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("123|giro", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',norek,remarks) FROM master_bank WHERE bank='T7 Bank'"))
        Dim dep As FrmGLDep = CType(OpenScreens("MasterGL4", texts).Single, FrmGLDep)
        dep.BtnUNew.PerformClick()
        dep.TBoxKode.Text = "T7D"
        dep.TBoxNama.Text = "T7 Gudang"
        texts = ClickTool(dep, dep.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7 Gudang", ExecIn(StrdbGL, "SELECT name FROM master_department WHERE code='T7D'"))
    End Sub

    <Test>
    Public Sub ProjectsBanksAndDepartmentsSaveANewRowAfterAnEditedOne()
        ExecIn(StrdbGL, "INSERT INTO master_proyek (code,name,cab) VALUES ('T7P','T7 proyek','01'),('T7Q','T7 tanpa cabang','')")
        ExecIn(StrdbGL, "INSERT INTO master_bank (bank,norek) VALUES ('T7 Bank','123')")
        ExecIn(StrdbGL, "INSERT INTO master_department (code,name) VALUES ('T7D','T7 Gudang')")
        Dim texts As List(Of String) = Nothing
        Dim cab As FrmGLCab = CType(OpenScreens("MasterGL1", texts).Single, FrmGLCab)
        cab.GrdLokasi.ActiveRow = cab.GrdLokasi.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T7P")
        ' A project with no branch, picked after one with a branch, keeps no branch when renamed.
        cab.GrdLokasi.ActiveRow = cab.GrdLokasi.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T7Q")
        cab.TBoxNama.Text = "T7 tanpa cabang lagi"
        PressKey(cab.TBoxNama, Keys.A)
        Assert.That(ClickTool(cab, cab.TBarM, 1), Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        cab.TBoxKode.Text = "T7R"
        cab.TBoxNama.Text = "T7 proyek baru"
        PressKey(cab.TBoxNama, Keys.A)
        Assert.That(ClickTool(cab, cab.TBarM, 1), Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7P:01|T7Q:|T7R:", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(CONCAT(code,':',cab) ORDER BY code SEPARATOR '|') FROM master_proyek WHERE code LIKE 'T7%'"))
        Dim bank As FrmGLBank = CType(OpenScreens("MasterGL3", texts).Single, FrmGLBank)
        bank.GrdBank.ActiveRow = bank.GrdBank.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T7 Bank")
        ClickTool(bank, bank.TBarM, 0)
        bank.TBoxNama.Text = "T7 Bank Baru"
        PressKey(bank.TBoxNama, Keys.A)
        Assert.That(ClickTool(bank, bank.TBarM, 1), Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual(2L, ExecIn(StrdbGL, "SELECT COUNT(*) FROM master_bank WHERE bank LIKE 'T7 Bank%'"))
        Dim dep As FrmGLDep = CType(OpenScreens("MasterGL4", texts).Single, FrmGLDep)
        dep.GrdJabatan.ActiveRow = dep.GrdJabatan.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T7D")
        dep.TBoxNama.Text = "T7 Gudang Satu"
        PressKey(dep.TBoxNama, Keys.A)
        Assert.That(ClickTool(dep, dep.TBarM, 1), Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        dep.TBoxKode.Text = "T7E"
        dep.TBoxNama.Text = "T7 Gudang Dua"
        PressKey(dep.TBoxNama, Keys.A)
        Assert.That(ClickTool(dep, dep.TBarM, 1), Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7 Gudang Satu|T7 Gudang Dua", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(name ORDER BY code SEPARATOR '|') FROM master_department WHERE code LIKE 'T7%'"))
    End Sub

    <Test>
    Public Sub BankJournalSavesItsLinesAndTotal()
        SetPeriod("O")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalBank = CType(OpenScreens("GL3", texts).Single, FrmGLJurnalBank)
        frm.CBoBank.Text = "T7-123"
        frm.TBoxKet.Text = "T7 bank"
        frm.RBtnJns2.Checked = True
        frm.DTDetail.Rows.Add("T7-4100", "", 120D, "", "T7 a")
        frm.DTDetail.Rows.Add("T7-4200", "", 80D, "", "T7 b")
        texts = ClickTool(frm, frm.TBarM, 1)
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("T7123|2|200.00", ExecIn(StrdbGL, "SELECT CONCAT_WS('|',norek,jenis_jurnal,total) FROM trhjbfa WHERE branch='01' AND Remarks='T7 bank'"))
        Assert.AreEqual("T74100:120.00,T74200:80.00", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(d.norek,':',d.jumlah ORDER BY d.norek) FROM trdjbfa d JOIN trhjbfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks='T7 bank'"))
    End Sub

    <Test>
    Public Sub JournalVoucherPrintShowsTheBranchsVoucherOnceAndRefusesANumberWithASpace()
        SeedLedger()
        ExecIn(StrdbGL, "INSERT INTO trhjvfa (branch,trno,trdate,jenis_jurnal,Remarks,debet,kredit) VALUES ('97','97001',@p0,'1','T7 other branch',70,70)", Now.Date)
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalVch = CType(OpenScreens("GL2", texts).Single, FrmGLJurnalVch)
        ClickTool(frm, frm.TBarM, 3)
        Dim prn As FrmGLJurnalVchPrint = MainWindow().MdiChildren.OfType(Of FrmGLJurnalVchPrint).Single
        prn.TBoxvNo1.Text = "97001"
        Messages(Sub() PressKey(prn.TBoxvNo1, Keys.Enter))
        texts = Messages(Sub() prn.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRow() = ReportData(prn.CRptV).Tables("dtjurvouc").Select()
        Assert.AreEqual({"T7 jurnal", "T7 jurnal"}, rows.Select(Function(r) r(11)).ToArray, "the voucher's two lines, not joined to the other branch's voucher of that number")
        prn.TBoxvNo2.Text = "97 001"
        texts = Messages(Sub() prn.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual("No. Jurnal salah input", prn.ErrProv.GetError(prn.TBoxvNo2))
    End Sub

    <Test>
    Public Sub BankJournalPrintShowsTheBranchsVoucherOnceAndRefusesANumberWithASpace()
        ExecIn(StrdbGL, "INSERT INTO trhjbfa (branch,trno,trdate,jenis_jurnal,norek,Remarks,total) VALUES ('01','97002',@p0,'1','197700010001','T7 bank',50),('97','97002',@p0,'1','197700010001','T7 other branch',70)", Now.Date)
        ExecIn(StrdbGL, "INSERT INTO trdjbfa (branch,trno,norek,jumlah,Remarks) VALUES ('01','97002','497700010001',50,'T7 jasa')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalBank = CType(OpenScreens("GL3", texts).Single, FrmGLJurnalBank)
        ClickTool(frm, frm.TBarM, 3)
        Dim prn As FrmGLJurnalBankPrint = MainWindow().MdiChildren.OfType(Of FrmGLJurnalBankPrint).Single
        prn.TBoxBankNo1.Text = "97002"
        Messages(Sub() PressKey(prn.TBoxBankNo1, Keys.Enter))
        texts = Messages(Sub() prn.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRowCollection = ReportData(prn.CRptV).Tables("dtjurbank").Rows
        Assert.AreEqual(1, rows.Count, "the other branch's voucher of that number is not joined")
        Assert.AreEqual("T7 bank|Masuk", rows(0)(9) & "|" & rows(0)(7))
        prn.TBoxBankNo2.Text = "97 002"
        texts = Messages(Sub() prn.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual("No. Jurnal salah input", prn.ErrProv.GetError(prn.TBoxBankNo2))
    End Sub

    <Test>
    Public Sub JournalBookListsTheVoucherAndBankJournalLines()
        SeedLedger()
        ExecIn(StrdbGL, "INSERT INTO trhjbfa (branch,trno,trdate,jenis_jurnal,norek,Remarks,total) VALUES ('01','97002',@p0,'2','197700010001','T7 bank',50)", Now.Date)
        ExecIn(StrdbGL, "INSERT INTO trdjbfa (branch,trno,norek,jumlah,Remarks) VALUES ('01','97002','497700010001',50,'T7 jasa')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLTrxJurnalPrint = CType(OpenScreens("LapGL11", texts).Single, FrmGLTrxJurnalPrint)
        frm.DTPTgl1.Value = New Date(Now.Year, Now.Month, 1)
        frm.DTPTgl2.Value = Now.Date
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As New List(Of String)
        For Each r As DataRow In ReportData(frm.CRptV).Tables("DtJurTrx").Rows
            rows.Add(r(1).ToString & " " & r(2).ToString & " " & Val(r(8).ToString) & "/" & Val(r(9).ToString))
        Next
        rows.Sort()
        Assert.AreEqual({"97001 197-700-01-0001 300/0", "97001 497-700-01-0001 0/300", "97002 197-700-01-0001 0/50", "97002 497-700-01-0001 50/0"}, rows)
    End Sub

    <Test>
    Public Sub LedgerBookRunsTheAccountsBalanceFromItsOpeningBalance()
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLBukuBesarPrint = CType(OpenScreens("LapGL12", texts).Single, FrmGLBukuBesarPrint)
        frm.DTPTgl1.Value = New Date(Now.Year, Now.Month, 1)
        frm.DTPTgl2.Value = Now.Date
        frm.CBoRKode.Text = "197-700-01-0001"
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtJurTrx").Select("", "cab,subrek,tgl,tglwkt,trno1,trno")
        Assert.AreEqual({"Saldo Awal", ""}, rows.Select(Function(r) r(7).ToString).ToArray)
        Assert.AreEqual({1000D, 1300D}, rows.Select(Function(r) CDec(r(13))).ToArray)
    End Sub

    <Test>
    Public Sub MonthClosingClosesThePeriodAndCarriesTheBalances()
        SetPeriod("O")
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosingGL = CType(OpenScreens("GL4", texts).Single, FrmClosingGL)
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Value = Now.Year AndAlso r.Cells(2).Value = Now.Month)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Closing Selesai"))
        Assert.AreEqual("C", ExecIn(StrdbGL, "SELECT status FROM master_periode WHERE branch='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month))
        Assert.AreEqual("197700010001 1300.00/0.00;397700010001 0.00/300.00", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(norek,' ',debet,'/',kredit ORDER BY norek SEPARATOR ';') FROM saldo_rekening WHERE period=@p0 AND norek IN ('197700010001','397700010001')", New Date(Now.Year, Now.Month, 1).AddMonths(1)), "the cash and the month's profit open the next month")
    End Sub

    <Test>
    Public Sub MonthClosingCarriesTheOnlyAccountsBalance()
        SetPeriod("O")
        SeedLedger()
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE '_977%'")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmClosingGL = CType(OpenScreens("GL4", texts).Single, FrmClosingGL)
        frm.CboPeriode.ActiveRow = frm.CboPeriode.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Value = Now.Year AndAlso r.Cells(2).Value = Now.Month)
        texts = AnsweringYes(Sub() frm.BtnOk.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Closing Selesai"))
        Assert.AreEqual("197700010001 1000.00/0.00", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(norek,' ',debet,'/',kredit ORDER BY norek SEPARATOR ';') FROM saldo_rekening WHERE period=@p0", New Date(Now.Year, Now.Month, 1).AddMonths(1)), "a month with one account's opening balance carries it")
    End Sub

    <Test>
    Public Sub InterBranchSalesCheckSetsTheOrderingBranchsPurchaseOrderBesideTheSale()
        Exec("INSERT INTO master_branch (branch,code,name) VALUES ('97','97','T7 Cabang')")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_cust,cd_cust,ref_no) VALUES ('01','97001',@p0,'005','1','97','97005')", Now.Date)
        Exec("INSERT INTO trdinvfa (branch,trno,product,qty,price) VALUES ('01','97001','T7X',5,100)")
        Exec("INSERT INTO trhpofa (branch,trno,trdate) VALUES ('97',97005,@p0)", Now.Date)
        Exec("INSERT INTO trdpofa (branch,trno,product,qty,price) VALUES ('97',97005,'T7X',4,90)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckPenjAntarCab = CType(OpenScreens("MtoolsPenjAntarCab", texts).Single, FrmCheckPenjAntarCab)
        frm.DTPTgl.Value = Now
        texts = Messages(Sub() frm.BtnChk.PerformClick())
        Assert.IsEmpty(texts)
        Dim row As DataRow = ReportData(frm.CRptV).Tables("DtCinv").Select("trno='97001'").Single
        Assert.AreEqual("97005|T7 Cabang|5 x 100|4 x 90", String.Format("{0}|{1}|{2:0} x {3:0}|{4:0} x {5:0}", row("nopo"), row("to_branch"), CDec(row("qty")), CDec(row("price")), CDec(row("qty_po")), CDec(row("price_po"))))
    End Sub

    ''' <summary>Adds the price plan "T7 Plan" (T7X at 100 for 1 to 10) and opens the price check on it.</summary>
    Private Function PriceCheckOnT7Plan() As FrmCheckHargaJual
        Exec("INSERT INTO master_product_price_plan (branch,code,name) VALUES ('01',97,'T7 Plan')")
        Exec("INSERT INTO master_product_price_plan_detail (branch,cd_plan,product,jumlah1,jumlah2,hrg_jual,line_price_plan) SELECT '01',97,'T7X',1,10,100,line FROM master_product_price_plan WHERE name='T7 Plan'")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckHargaJual = CType(OpenScreens("MtoolsHrgJual", texts).Single, FrmCheckHargaJual)
        frm.CboHarga.ActiveRow = frm.CboHarga.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = "T7 Plan")
        Return frm
    End Function

    <Test>
    Public Sub PriceCheckListsTheSalesOffThePlansPrice()
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type_cust,cd_cust) VALUES ('01','97001',@p0,'3','T7C'),('01','97002',@p0,'3','T7C')", Now.Date)
        Exec("INSERT INTO trdinvfa (branch,trno,product,qty,price) VALUES ('01','97001','T7X',5,100),('01','97002','T7X',5,120)")
        Dim frm As FrmCheckHargaJual = PriceCheckOnT7Plan()
        frm.DTPTgl.Value = Now
        Dim texts As List(Of String) = Messages(Sub() frm.BtnCheck.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRow() = ReportData(frm.CRptV).Tables("DtHargaJual").Select("product='T7X'")
        Assert.AreEqual(1, rows.Length, "the sale at the plan's price is not listed")
        Assert.AreEqual("97002", rows(0)(0))
        Assert.AreEqual(" Jlh = 1 s/d 10 ; Hrg =100", rows(0)(5).ToString.Replace(".00", ""))
    End Sub

    <Test>
    Public Sub InterBranchSalesCheckListsTwoEqualLinesOfAnInvoice()
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type,type_cust,cd_cust,ref_no) VALUES ('01','97001',@p0,'005','1','97','97005')", Now.Date)
        Exec("INSERT INTO trdinvfa (branch,trno,product,qty,price) VALUES ('01','97001','T7X',5,100),('01','97001','T7X',5,100)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckPenjAntarCab = CType(OpenScreens("MtoolsPenjAntarCab", texts).Single, FrmCheckPenjAntarCab)
        frm.DTPTgl.Value = Now
        texts = Messages(Sub() frm.BtnChk.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual(2, ReportData(frm.CRptV).Tables("DtCinv").Select("trno='97001'").Length)
    End Sub

    ''' <summary>On the Server (RSc) channel, a category-6 customer whose code also stands in another
    ''' branch lists its off-price line once.</summary>
    <Test>
    Public Sub PriceCheckOnTheServerChannelListsALineOnce()
        Exec("INSERT INTO master_customer (branch,code,name,category) VALUES ('01','T7C','T7 Server',6),('97','T7C','T7 Server',6)")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type_cust,cd_cust) VALUES ('01','97001',@p0,'3','T7C')", Now.Date)
        Exec("INSERT INTO trdinvfc (branch,trno,topup_type,product,qty,price) VALUES ('01','97001','3','T7X',5,120)")
        Dim frm As FrmCheckHargaJual = PriceCheckOnT7Plan()
        frm.Rbtn4.PerformClick()
        frm.DTPTgl.Value = Now
        Dim texts As List(Of String) = Messages(Sub() frm.BtnCheck.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual(1, ReportData(frm.CRptV).Tables("DtHargaJual").Select("product='T7X'").Length)
    End Sub

    ''' <summary>A customer typed but not picked from the list is asked for again, not a crash.</summary>
    <Test>
    Public Sub PriceCheckAsksForACustomerFromTheList()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckHargaJual = CType(OpenScreens("MtoolsHrgJual", texts).Single, FrmCheckHargaJual)
        frm.CboPelanggan.Text = "T7 Nobody"
        texts = Messages(Sub() frm.BtnCheck.PerformClick())
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("Pilih pelanggan"))
        Assert.AreEqual(Cursors.Default, frm.Cursor)
    End Sub

    ''' <summary>The XL check pairs each POS balance transfer with one export row: two equal transfers
    ''' of a TLD number, in POS and in the export, leave nothing to report.</summary>
    <Test>
    Public Sub SevCheckPairsTwoEqualBalanceTransfers()
        Exec("INSERT INTO master_sev_tld (branch,msisdn,name) VALUES ('01','0897003','T7 TLD')")
        Exec("INSERT INTO trhinvfa (branch,trno,trdate,type_cust,cd_cust) VALUES ('01',97003,@p0,'3','T7C')", Now.Date)
        Exec("INSERT INTO trdinvfb (branch,trno,topup_type,from_MSISDN,to_MSISDN,Qty) VALUES ('01',97003,'1','0897003','0897004',50000),('01',97003,'1','0897003','0897004',50000)")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckSEV = CType(OpenScreens("MtoolsCheckSev", texts).Single, FrmCheckSEV)
        frm.RBtnOp2.Checked = True
        frm.RBtn1.PerformClick()
        frm.Dtlevel.Select("msisdnpos='0897003'").Single()("Pilih") = 1
        ' The two rows that PXL reads from the operator's sheet (Jet is absent under Mono).
        For i As Integer = 1 To 2
            frm.DTIndosat.Rows.Add(i, "", Now, Now, "0897003", "0897004", "SALDO", "", 50000)
        Next
        frm.DTPTgl.Value = Now
        texts = Messages(Sub() frm.BtnCheck.PerformClick())
        Assert.IsEmpty(texts)
        Assert.AreEqual(0, ReportData(frm.CRptV).Tables("DtSev").Rows.Count)
    End Sub

    ''' <summary>The price check's SDc and RSc choices list the customers with SEV numbers of that kind
    ''' (jenis 1, 2) by their names.</summary>
    <Test>
    Public Sub PriceCheckListsSDcAndRScCustomersByName()
        Exec("INSERT INTO master_customer (branch,code,name) VALUES ('01','T7SD','T7 Toko SD'),('01','T7RS','T7 Toko RS')")
        Exec("INSERT INTO master_customer_sev (branch,cd_cust,msisdn2,jenis) VALUES ('01','T7SD','0897001','1'),('01','T7RS','0897002','2')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmCheckHargaJual = CType(OpenScreens("MtoolsHrgJual", texts).Single, FrmCheckHargaJual)
        For Each choice As KeyValuePair(Of RadioButton, String) In {New KeyValuePair(Of RadioButton, String)(frm.RBtn2, "T7 Toko SD|T7SD"), New KeyValuePair(Of RadioButton, String)(frm.RBtn3, "T7 Toko RS|T7RS")}
            choice.Key.PerformClick()
            Assert.AreEqual(choice.Value, String.Join(",", frm.CboPelanggan.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells(0).Text & "|" & r.Cells(1).Text)), choice.Key.Text)
        Next
    End Sub

    ''' <summary>The ledger book offers the accounts of each project of the user's branch.</summary>
    <Test>
    Public Sub LedgerBookOffersTheAccountsOfEveryProjectOfTheBranch()
        ExecIn(StrdbGL, "INSERT INTO master_proyek (code,name,cab) VALUES ('T7P','T7 proyek','01'),('T7Q','T7 proyek 2','01')")
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account,kd_proyek) VALUES ('1','10','100','T7','T7 Kas P','110100010001','T7P'),('1','10','100','T8','T7 Kas Q','110100020001','T7Q')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLBukuBesarPrint = CType(OpenScreens("LapGL12", texts).Single, FrmGLBukuBesarPrint)
        Assert.IsEmpty(texts)
        Assert.AreEqual({"110-100-01-0001", "110-100-02-0001"}, CType(frm.CBoRKode.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray)
    End Sub
End Class
