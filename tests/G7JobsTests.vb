Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The jobs of the ledger and tools screens (group 7), driven through the screens the menu opens:
''' the chart of accounts, journal vouchers, opening balances, the ledger reports and the closings.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class G7JobsTests

    ''' <summary>Clicks the toolbar tool of that index the way a user does: its item on the form's tool strips.</summary>
    Private Shared Function ClickTool(ByVal frm As Form, ByVal mgr As UltraToolbarsManager, ByVal index As Integer) As List(Of String)
        Dim strkey As String = mgr.Tools(index).Key
        Dim item As ToolStripItem = Strips(frm).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Name = strkey)
        Return Messages(Sub()
                            item.PerformClick()
                            Application.DoEvents()
                        End Sub)
    End Function

    Private Shared Function Strips(ByVal ctl As Control) As IEnumerable(Of ToolStrip)
        Return ctl.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is ToolStrip, {CType(c, ToolStrip)}, Strips(c)))
    End Function

    ''' <summary>Runs the action answering Yes to the question it asks; returns the texts of the other boxes.</summary>
    Private Shared Function AnsweringYes(ByVal action As Action) As List(Of String)
        Dim yes As New Timer With {.Interval = 50}
        AddHandler yes.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                     Dim btn As Button = frm.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                                     If frm.Modal AndAlso btn IsNot Nothing Then btn.PerformClick()
                                 Next
                             End Sub
        yes.Start()
        Try
            Return Messages(action)
        Finally
            yes.Stop()
        End Try
    End Function

    ''' <summary>Opens the ledger period of branch '01' holding today, with that status.</summary>
    Private Shared Sub SetPeriod(ByVal strstatus As String)
        ExecIn(StrdbGL, "DELETE FROM master_periode WHERE branch='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        ExecIn(StrdbGL, "INSERT INTO master_periode (branch,`year`,`month`,date_from,date_to,status) VALUES ('01',@p0,@p1,@p2,@p3,@p4)",
               Now.Year, Now.Month, New Date(Now.Year, Now.Month, 1), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1), strstatus)
    End Sub

    ''' <summary>The data the screen handed to the report its viewer shows.</summary>
    Private Shared Function ReportData(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataSet
        Return CType(viewer.ReportSource.GetType.GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(viewer.ReportSource), DataSet)
    End Function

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
        For Each frm As Form In MainWindow().MdiChildren
            frm.Close()
        Next
        ExecIn(StrdbGL, "DELETE FROM master_tabel_rek WHERE code LIKE 'T7%' OR name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek_sub WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE '_977%'")
        ExecIn(StrdbGL, "DELETE FROM trdjvfa WHERE norek LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trhjvfa WHERE Remarks LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM trhsafa WHERE norek LIKE 'T7%' OR norek LIKE '_977%'")
        ExecIn(StrdbGL, "DELETE FROM master_rek_sub2 WHERE name LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_proyek WHERE code LIKE 'T7%'")
        ExecIn(StrdbGL, "DELETE FROM master_setup")
        ExecIn(StrdbGL, "DELETE FROM master_setup1 WHERE branch='01'")
        ExecIn(StrdbGL, "DELETE FROM master_periode WHERE branch='01' AND `year`=@p0 AND `month`=@p1", Now.Year, Now.Month)
        Exec("DELETE FROM master_closing_harian WHERE branch='01' AND YEAR(`date`)=2031")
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
        ExecIn(StrdbGL, "INSERT INTO master_proyek (code,name,cab) VALUES ('T7P','T7 proyek','01')")
        ExecIn(StrdbGL, "INSERT INTO master_rek_sub2 (kd_tbl_rek,kd_rek,sub_kd_rek,code,name,account,kd_proyek) VALUES ('1','10','100','T7','T7 Kas','T71100','T7P')")
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLSA = CType(OpenScreens("GL1", texts).Single, FrmGLSA)
        Assert.IsEmpty(texts)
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

    <Test>
    Public Sub TrialBalanceShowsTheClosingBalances()
        SeedLedger()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLTrialBalancePrint = CType(OpenScreens("LapGL25", texts).Single, FrmGLTrialBalancePrint)
        frm.DTPTgl1.Value = New Date(Now.Year, Now.Month, 1)
        frm.DTPTgl2.Value = Now.Date
        texts = Messages(Sub() frm.BtnPreview.PerformClick())
        Assert.IsEmpty(texts)
        Dim rows As DataRowCollection = ReportData(frm.CRptV).Tables("DtJurTrx").Rows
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
End Class
