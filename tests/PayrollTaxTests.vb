''' <summary>
''' Payroll jobs: salary components, THR after a salary run, the extra pay for tax and
''' PPh 21 by PTKP status, on the seeded components, PTKP and brackets.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PayrollTaxTests

    ''' <summary>Employees 20001 (TK/0) and 20002 (K/2) of the branch with a tax number, paid a fixed
    ''' 10,000,000 of component 1, and the pay period January of this year.</summary>
    Private Sub Staff()
        ClearStaff()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, cd_branch, sts_kywn, pelamar, tgl_mskkrj, pph, npwp) VALUES " &
               "(@p0, '20001', 'T20 Ani', @p0, '1', 1, '2000-01-01', 'TK/0', '01.234.567.8-901.000'), (@p0, '20002', 'T20 Budi', @p0, '1', 1, '2000-01-01', 'K/2', '02.345.678.9-012.000')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal (branch, nik, hitung) VALUES (@p0, '20001', '1'), (@p0, '20002', '1')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_nilai (branch, nik, cd_kom, kom_faktor, nilai, dt_efective) VALUES (@p0, '20001', 1, '+', 10000000, '2000-01-01'), (@p0, '20002', 1, '+', 10000000, '2000-01-01')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO master_periode_salary (branch, `year`, `month`, date_from, date_to, tgl_hitung_gaji) VALUES (@p0, @p1, 1, @p2, @p3, @p2)", strgbra, Now.Year, New Date(Now.Year, 1, 1), New Date(Now.Year, 1, 31))
    End Sub

    Private Sub ClearStaff()
        For Each strtable As String In {"apk_pribadi", "krwn_sal", "krwn_sal_nilai", "krwn_sal_byr", "absensi1", "krwn_sal_byr_pjk", "krwn_pjk_byr", "krwn_pjk_byr1"}
            ExecIn(StrdbPersonalia, "DELETE FROM " & strtable & " WHERE nik IN ('20001', '20002')")
        Next
        ExecIn(StrdbPersonalia, "DELETE FROM master_periode_salary WHERE `year`=@p0 AND `month`=1", Now.Year)
    End Sub

    <Test>
    Public Sub NewSalaryComponentsTakeTheCodesAfterTheFixedOnes()
        MainWindow()
        ExecIn(StrdbPersonalia, "DELETE FROM master_komponen_sal WHERE Nama LIKE 'T20 %'")
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.TabCtr1.ActiveTab = frm.TabCtr1.Tabs("3")
            For Each strname As String In {"T20 Uang Makan", "T20 Uang Lembur"}
                Assert.IsEmpty(ClickTool(frm, "New"))
                frm.TBoxSetKompNama.Text = strname
                PressKey(frm.TBoxSetKompNama, Keys.A)
                Dim texts As List(Of String) = ClickTool(frm, "Save")
                Assert.AreEqual(1, texts.Count, String.Join("|", texts))
                StringAssert.Contains("telah disimpan", texts(0))
            Next
            Dim intcode As Integer = CInt(ExecIn(StrdbPersonalia, "select code from master_komponen_sal where branch=@p0 and Nama='T20 Uang Makan'", strgbra))
            Assert.Greater(intcode, 42)
            Assert.AreEqual(intcode + 1, ExecIn(StrdbPersonalia, "select code from master_komponen_sal where branch=@p0 and Nama='T20 Uang Lembur'", strgbra))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM master_komponen_sal WHERE Nama LIKE 'T20 %'")
        End Try
    End Sub

    <Test>
    Public Sub ThrAfterASalaryRunIsWrittenInThePeriodOfItsPayDateAndTaxedAsThr()
        MainWindow()
        Staff()
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoHitGjPeriod.ActiveRow = frm.CBoHitGjPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = CStr(Now.Year) AndAlso r.Cells(2).Text = "1")
            Dim texts As List(Of String) = PersonnelJobsTests.ClickConfirmed(frm.BtnHitGjHitung, "Konfirmasi Hitung Gaji")
            StringAssert.Contains("Perhitungan Gaji Selesai", String.Join("|", texts))
            frm.CBoxTHR.Text = "Lebaran"
            frm.DtpHitThr.Value = New Date(Now.Year, 1, 20)
            frm.DtpHitThrbyr.Value = New Date(Now.Year, 1, 25)
            texts = PersonnelJobsTests.ClickConfirmed(frm.BtnTHRHitGjHitung, "Konfirmasi Hitung THR")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Perhitungan THR Selesai", texts(0))
            Assert.AreEqual(Now.Year & "/1 10000000", ExecIn(StrdbPersonalia, "select concat(`year`, '/', `month`, ' ', round(total)) from krwn_sal_byr where nik='20001' and cd_kom=11 and keterangan='Lebaran'"))
            frm.Close()
            Dim frmpajak As FrmHitungPajak = OpenScreen(Of FrmHitungPajak)("PayrollPajak2")
            frmpajak.CboPeriod.ActiveRow = frmpajak.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = Now.Year & "01")
            Assert.IsEmpty(Messages(Sub() frmpajak.BtnPphGrossup.PerformClick()))
            texts = ClickTool(frmpajak, "save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Telah disimpan", texts(0))
            ' By the year, grossed up (the tax T is paid as an allowance and taxed too), 6,000,000 job
            ' costs: the pay's tax is 1/12 of the tax on 120,000,000 + T, the THR's tax is the tax on
            ' 130,000,000 + T less that on 120,000,000 + T. TK/0 (PTKP 54,000,000): T = 3,000,000 +
            ' 15% of (T + 0) = 3,529,412, with the THR 3,000,000 + 15% of (T + 10,000,000) = 5,294,118.
            ' K/2 (67,500,000): T = 5% of (T + 46,500,000) = 2,447,368, with the THR 5% of
            ' (T + 56,500,000) = 2,973,684. Nothing is other income (`12`).
            Const TaxOnPayTK0 As Integer = 294118, TaxOnThrTK0 As Integer = 1764706
            Const TaxOnPayK2 As Integer = 203947, TaxOnThrK2 As Integer = 526316
            Dim strtax As String = "select concat_ws(' ', st, `1`, `4`, `6`, `7`, `12`) from krwn_pjk_byr where branch=@p0 and `year`=@p1 and `month`=1 and nik=@p2"
            Assert.AreEqual("TK/0 10000000 10000000 " & TaxOnPayTK0 & " " & TaxOnThrTK0 & " 0", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20001"))
            Assert.AreEqual("K/2 10000000 10000000 " & TaxOnPayK2 & " " & TaxOnThrK2 & " 0", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20002"))
            frmpajak.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub ExtraPayForTaxIsSavedUnderItsComponentAndPeriod()
        MainWindow()
        Staff()
        Try
            Dim frm As FrmGajiPajak = OpenScreen(Of FrmGajiPajak)("PayrollPajak1")
            frm.CBoGjPeriod.SelectedItem = Now.Year & "01"
            Assert.IsEmpty(Messages(Sub() frm.CBoGjKd.ActiveRow = frm.CBoGjKd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = "Premi")))
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = frm.GrdGaji.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text.Trim = "20001")
            TypeIn(frm.GrdGaji, row.Index, 3, "750000")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual("17 + 750000", ExecIn(StrdbPersonalia, "select concat_ws(' ', cd_kom, kom_faktor, round(total)) from krwn_sal_byr_pjk where branch=@p0 and `year`=@p1 and `month`=1 and nik='20001'", strgbra, Now.Year))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub DeletingAnEmployeesRowOfExtraPayKeepsHisOtherComponents()
        MainWindow()
        Staff()
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_byr_pjk (branch, `year`, `month`, nik, cd_kom, kom_faktor, total) VALUES (@p0, @p1, 1, '20001', 17, '+', 750000), (@p0, @p1, 1, '20001', 12, '+', 500000)", strgbra, Now.Year)
        Try
            Dim frm As FrmGajiPajak = OpenScreen(Of FrmGajiPajak)("PayrollPajak1")
            frm.CBoGjPeriod.SelectedItem = Now.Year & "01"
            Assert.IsEmpty(Messages(Sub() frm.CBoGjKd.ActiveRow = frm.CBoGjKd.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = "Premi")))
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = frm.GrdGaji.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text.Trim = "20001")
            Shown(frm.GrdGaji).CurrentCell = Shown(frm.GrdGaji).Rows(row.Index).Cells(1)
            Assert.IsEmpty(DeleteRows(frm.GrdGaji, row.Index))
            ' Only the Premi (17) row goes; the Tunjangan 1 (12) of the same period stays.
            Assert.AreEqual("12", ExecIn(StrdbPersonalia, "select group_concat(cd_kom) from krwn_sal_byr_pjk where branch=@p0 and `year`=@p1 and `month`=1 and nik='20001'", strgbra, Now.Year))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub Pph21OfTheMonthFollowsEachStaffsPtkpStatus()
        MainWindow()
        Staff()
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_byr (branch, `year`, `month`, nik, cd_kom, kom_faktor, total) VALUES (@p0, @p1, 1, '20001', 1, '+', 10000000), (@p0, @p1, 1, '20002', 1, '+', 10000000)", strgbra, Now.Year)
        Try
            Dim frm As FrmHitungPajak = OpenScreen(Of FrmHitungPajak)("PayrollPajak2")
            frm.CboPeriod.ActiveRow = frm.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = Now.Year & "01")
            Assert.IsEmpty(Messages(Sub() frm.BtnPphGrossup.PerformClick()))
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Telah disimpan", texts(0))
            ' Grossed up, the tax paid as an allowance is taxed too: a year's 120,000,000 plus the tax,
            ' less 6,000,000 job costs and the PTKP, taxed 5% to 60,000,000 and 15% above, by the
            ' month. TK/0: 63,529,412 taxed 3,529,412; K/2: 48,947,368 taxed 2,447,368.
            Dim strtax As String = "select concat_ws(' ', st, `1`, `5`, `6`, `10`) from krwn_pjk_byr where branch=@p0 and `year`=@p1 and `month`=1 and nik=@p2"
            Assert.AreEqual("TK/0 10000000 294118 294118 4500000", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20001"))
            Assert.AreEqual("K/2 10000000 203947 203947 5625000", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20002"))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub Pph21OfTheMonthCountsEachBasicPayOnceAndNoNegativeTaxableIncome()
        MainWindow()
        Staff()
        ' 20001's 10,000,000 paid as two basic pay components (1 and 27); 20002 paid under the PTKP.
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_byr (branch, `year`, `month`, nik, cd_kom, kom_faktor, total) VALUES (@p0, @p1, 1, '20001', 1, '+', 6000000), (@p0, @p1, 1, '20001', 27, '+', 4000000), (@p0, @p1, 1, '20002', 1, '+', 4000000)", strgbra, Now.Year)
        Try
            Dim frm As FrmHitungPajak = OpenScreen(Of FrmHitungPajak)("PayrollPajak2")
            frm.CboPeriod.ActiveRow = frm.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text = Now.Year & "01")
            Assert.IsEmpty(Messages(Sub() frm.BtnPphGrossup.PerformClick()))
            StringAssert.Contains("Telah disimpan", String.Join("|", ClickTool(frm, "save")))
            ' Taxed as the single 10,000,000 above; K/2's 48,000,000 a year less job costs is under
            ' its PTKP, so its taxable income (`11`) is 0.
            Dim strtax As String = "select concat_ws(' ', st, `1`, `5`, `6`, `10`, `11`) from krwn_pjk_byr where branch=@p0 and `year`=@p1 and `month`=1 and nik=@p2"
            Assert.AreEqual("TK/0 10000000 294118 294118 4500000 5294118", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20001"))
            Assert.AreEqual("K/2 4000000 0 0 5625000 0", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20002"))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    ''' <summary>Opens PPh 21 (PayrollPajak2) on its year tab, with a click on the tab as a user gives it.</summary>
    Private Function YearTab() As FrmHitungPajak
        Dim frm As FrmHitungPajak = OpenScreen(Of FrmHitungPajak)("PayrollPajak2")
        frm.TabCtr3.ActiveTab = frm.TabCtr3.Tabs("3")
        Assert.IsEmpty(Messages(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.TabCtr3, {EventArgs.Empty})))
        Return frm
    End Function

    <Test>
    Public Sub A1PrintHandsTheEmployeesYearToTheForm()
        MainWindow()
        Staff()
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_pjk_byr1 (branch, `year`, nik, st, `1`, `6`, masa, lama) VALUES (@p0, @p1, '20001', 'TK/0', 120000000, 3529412, '0112', 12)", strgbra, Now.Year)
        Try
            Dim frm As FrmHitungPajak = YearTab()
            frm.TBoxPNama.Text = "T20 Penandatangan"
            frm.TBoxPnpwp.Text = "01.234.567.8-901.000"
            frm.TBoxPtempat.Text = "Medan"
            ' The print button of the employee's row (column 14) hands the row, all 28 values, to the A1 form.
            Assert.IsEmpty(TopUpTests.ClickButton(frm.GridPph1, 0, 14))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub YearRecalculationTaxesAPartYearWithItsThr()
        MainWindow()
        Staff()
        ' Months 3 to 8 saved: 20001 paid 10,000,000 a month and a THR of 10,000,000 in August;
        ' 20002 paid 5,000,000 a month.
        For intmonth As Integer = 3 To 8
            ExecIn(StrdbPersonalia, "INSERT INTO krwn_pjk_byr (branch, `year`, `month`, nik, st, `1`, `4`) VALUES (@p0, @p1, @p2, '20001', 'TK/0', 10000000, @p3), (@p0, @p1, @p2, '20002', 'K/2', 5000000, 0)", strgbra, Now.Year, intmonth, If(intmonth = 8, 10000000, 0))
        Next
        Try
            Dim frm As FrmHitungPajak = YearTab()
            Dim texts As List(Of String) = AnsweringYes(Sub() GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.BtnHitungLagi, {EventArgs.Empty}))
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Telah disimpan", texts(0))
            ' Grossed up over 6 months (job costs capped at 3,000,000), TK/0: the pay's 60,000,000
            ' taxed T = 5% of (T + 3,000,000) = 157,895; with the THR T = 5% of (T + 13,000,000) =
            ' 684,210, so the THR's tax is 526,315 and the taxable income 13,684,210. K/2's 30,000,000
            ' is under its PTKP: taxable income 0. The months run from March to August.
            Dim strtax As String = "select concat_ws(' ', `1`, `4`, `6`, `7`, `11`, lama, masa) from krwn_pjk_byr1 where branch=@p0 and `year`=@p1 and nik=@p2"
            Assert.AreEqual("60000000 10000000 157895 526315 13684210 6 0308", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20001"))
            Assert.AreEqual("30000000 0 0 0 0 6 0308", ExecIn(StrdbPersonalia, strtax, strgbra, Now.Year, "20002"))
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub JamsostekListsTheSharesOfThePayOfAnEmployeeWithJht()
        MainWindow()
        Staff()
        ExecIn(StrdbPersonalia, "UPDATE apk_pribadi SET jht='1' WHERE nik='20001'")
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoHitGjPeriod.ActiveRow = frm.CBoHitGjPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = CStr(Now.Year) AndAlso r.Cells(2).Text = "1")
            StringAssert.Contains("Perhitungan Gaji Selesai", String.Join("|", PersonnelJobsTests.ClickConfirmed(frm.BtnHitGjHitung, "Konfirmasi Hitung Gaji")))
            Dim before As Form() = frm.MdiParent.MdiChildren
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim frmprint As FrmGajiPrint = CType(frm.MdiParent.MdiChildren.Except(before).Single, FrmGajiPrint)
            frmprint.CboBra.ActiveRow = frmprint.CboBra.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = strgbra)
            frmprint.CboPeriod.ActiveRow = frmprint.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text.StartsWith(Now.Year & "  Januari"))
            frmprint.RBtn6.Checked = True
            Assert.IsEmpty(Messages(AddressOf frmprint.BtnPreview.PerformClick))
            ' Of a fixed 10,000,000: the employee's 2% and the company's 3.7%, 0.24% and 0.3%.
            Dim jht As DataRow = ReportData(frmprint.CRptV).Tables("DtJht").Rows.Cast(Of DataRow).Single
            Assert.AreEqual("2-0001 T20 Ani 200000 370000 24000 30000 10000000", String.Join(" ", jht.ItemArray.Select(Function(o) If(TypeOf o Is Decimal, CDec(o).ToString("0"), o))))
            frmprint.Close()
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub

    <Test>
    Public Sub PayThrAndYearlyTaxListsEachStartAnEmployeesSumAtZero()
        MainWindow()
        Staff()
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoHitGjPeriod.ActiveRow = frm.CBoHitGjPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = CStr(Now.Year) AndAlso r.Cells(2).Text = "1")
            StringAssert.Contains("Perhitungan Gaji Selesai", String.Join("|", PersonnelJobsTests.ClickConfirmed(frm.BtnHitGjHitung, "Konfirmasi Hitung Gaji")))
            frm.CBoxTHR.Text = "Lebaran"
            frm.DtpHitThr.Value = New Date(Now.Year, 1, 20)
            frm.DtpHitThrbyr.Value = New Date(Now.Year, 1, 25)
            StringAssert.Contains("Perhitungan THR Selesai", String.Join("|", PersonnelJobsTests.ClickConfirmed(frm.BtnTHRHitGjHitung, "Konfirmasi Hitung THR")))
            Dim before As Form() = frm.MdiParent.MdiChildren
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim frmprint As FrmGajiPrint = CType(frm.MdiParent.MdiChildren.Except(before).Single, FrmGajiPrint)
            frmprint.CboBra.ActiveRow = frmprint.CboBra.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = strgbra)
            frmprint.CboPeriod.ActiveRow = frmprint.CboPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(0).Text.StartsWith(Now.Year & "  Januari"))
            ' January's pay (global), the THR and the year's list for tax each sum the employee's rows from zero.
            Dim row As Func(Of String, DataRow) = Function(strtable) ReportData(frmprint.CRptV).Tables(strtable).Rows.Cast(Of DataRow).Single(Function(r) r("nik").ToString = "2-0001")
            frmprint.RBtn1.Checked = True
            Assert.IsEmpty(Messages(AddressOf frmprint.BtnPreview.PerformClick))
            Assert.AreEqual(10000000, row("DtGaji")("totl_gaji"))
            frmprint.RBtn4.Checked = True
            Assert.IsEmpty(Messages(AddressOf frmprint.BtnPreview.PerformClick))
            Assert.AreEqual(10000000, row("DtGaji")("totl_gaji"))
            ' The year's pay, the THR as other income, and twelve months worked.
            frmprint.RBtn5.PerformClick()
            Assert.IsEmpty(Messages(AddressOf frmprint.BtnPreview.PerformClick))
            Assert.AreEqual("10000000 10000000 12", String.Format("{0:0} {1:0} {2}", row("DtGajiPajak")("Gaji"), row("DtGajiPajak")("Tunjangan"), row("DtGajiPajak")("masa_kerja")))
            frmprint.Close()
            frm.Close()
        Finally
            ClearStaff()
        End Try
    End Sub
End Class
