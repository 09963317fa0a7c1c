''' <summary>
''' Personnel and payroll jobs: the PPh 21 screen taxes income by its brackets.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PersonnelJobsTests

    <Test>
    Public Sub Pph21TaxesEachSliceOfIncomeAtItsBracketRate()
        Dim intyr As Integer = Now.Year
        MainWindow()
        ' The seeded brackets of the year are set aside (as year -yyyy) and put back afterwards.
        ExecIn(StrdbPersonalia, "UPDATE master_pph_iuran SET tahun=-tahun WHERE tahun=@p0", intyr)
        For Each b As Integer() In {New Integer() {0, 50000000, 5}, New Integer() {50000000, 250000000, 15}, New Integer() {250000000, 500000000, 25}, New Integer() {500000000, -1, 30}}
            ExecIn(StrdbPersonalia, "INSERT INTO master_pph_iuran (tahun, batas1, batas2, iuran_npwp, iuran_non_npwp) VALUES (@p0, @p1, @p2, @p3, 20)", intyr, b(0), b(1), b(2))
        Next
        Try
            Dim texts As List(Of String) = Nothing
            Dim frm As FrmHitungPajak = CType(OpenScreens("PayrollPajak2", texts).Single, FrmHitungPajak)
            Assert.IsEmpty(texts)
            ' Within the first bracket, then across two, three and all four.
            Assert.AreEqual(2000000D, frm.hitung_pajak(40000000, "01.234.567.8"))
            Assert.AreEqual(10000000D, frm.hitung_pajak(100000000, "01.234.567.8"))
            Assert.AreEqual(45000000D, frm.hitung_pajak(300000000, "01.234.567.8"))
            Assert.AreEqual(125000000D, frm.hitung_pajak(600000000, "01.234.567.8"))
            ' With no tax number the rate rises by its surcharge: 5% + 20% of it = 6%.
            Assert.AreEqual(2400000D, frm.hitung_pajak(40000000, ""))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM master_pph_iuran WHERE tahun=@p0", intyr)
            ExecIn(StrdbPersonalia, "UPDATE master_pph_iuran SET tahun=-tahun WHERE tahun=-@p0", intyr)
        End Try
    End Sub

    <Test>
    Public Sub AttendanceGeneratesTheDayForEachEmployeeStillWorking()
        MainWindow()
        ClearAttendance()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, cd_dep, sts_kywn, pelamar, tgl_mskkrj, tgl_klrkrj) VALUES (@p0, '96001', 'T6 Ani', 'D1', '1', 1, '2000-01-01', NULL), (@p0, '96003', 'T6 Cici', 'D1', '1', 1, '2000-01-01', '2025-02-28')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO master_jam_kerja (branch, hari, jam_msk, jam_klr) VALUES (@p0, '2', '0800', '1700')", strgbra)
        Try
            Dim frm As FrmAbensi = OpenScreen(Of FrmAbensi)("paea")
            frm.DTPTgl.Value = New Date(2025, 3, 4)
            Dim texts As List(Of String) = Messages(Sub() frm.BtnGen.PerformClick())
            Assert.IsEmpty(texts)
            ' A Tuesday with working hours: the employee who left in February gets no row.
            Assert.AreEqual("0800 A", ExecIn(StrdbPersonalia, "select concat(ojam_msk, ' ', status) from absensi where branch=@p0 and trdate='2025-03-04' and nik='96001'", strgbra))
            Assert.AreEqual(0L, ExecIn(StrdbPersonalia, "select count(*) from absensi where nik='96003'"))
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = frm.GrdAbsen.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text.Trim = "96001")
            Assert.AreEqual("T6 Ani", row.Cells(2).Value)
            ' Clocking in after the working hours' start marks the day late, and Save keeps it.
            TypeIn(frm.GrdAbsen, row.Index, 3, "0815")
            texts = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual("0815 L", ExecIn(StrdbPersonalia, "select concat(jam_msk, ' ', status) from absensi where branch=@p0 and trdate='2025-03-04' and nik='96001'", strgbra))
            frm.Close()
        Finally
            ClearAttendance()
        End Try
    End Sub

    <Test>
    Public Sub AttendanceRecapIsShownWhenTheMonthHasNoPayPeriod()
        MainWindow()
        Dim frm As FrmAbensi = OpenScreen(Of FrmAbensi)("paea")
        Assert.IsEmpty(ClickTool(frm, "Print"))
        ' The seed has no pay period, so the recap counts the picked dates' daily rows.
        Dim frmp As FrmAbsensiPrint = MainWindow().MdiChildren.OfType(Of FrmAbsensiPrint).Single
        frmp.RBtn2.Checked = True
        Assert.IsEmpty(Messages(Sub() frmp.BtnPreview.PerformClick()))
        Assert.IsNotNull(ReportData(frmp.CRptV).Tables("dtabsensi"))
        frmp.Close()
        frm.Close()
    End Sub

    Private Sub ClearAttendance()
        ExecIn(StrdbPersonalia, "DELETE FROM absensi WHERE branch=@p0 AND trdate='2025-03-04'", strgbra)
        ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik IN ('96001', '96003')")
        ExecIn(StrdbPersonalia, "DELETE FROM master_jam_kerja WHERE branch=@p0 AND hari='2'", strgbra)
    End Sub

    ''' <summary>Clicks the button and answers OK to the screen's OK/Cancel question (title starting
    ''' with strtitle); returns the texts of the other message boxes it showed.</summary>
    Friend Shared Function ClickConfirmed(ByVal btn As Control, ByVal strtitle As String) As List(Of String)
        Return Confirming(Sub()
                              btn.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(btn, {EventArgs.Empty})
                              Application.DoEvents()
                          End Sub, strtitle)
    End Function

    ''' <summary>An employee 96002 of the branch paid component 1 (fixed; its newest value by the period's
    ''' end counts) and 2 (per day present), with a loan instalment due, and the pay period March 2025.</summary>
    Private Sub PayData(ByVal dtmasuk As Date)
        ClearPayData()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, cd_branch, sts_kywn, pelamar, tgl_mskkrj) VALUES (@p0, '96002', 'T6 Budi', @p0, '1', 1, @p1)", strgbra, dtmasuk)
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal (branch, nik, hitung) VALUES (@p0, '96002', '1')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_nilai (branch, nik, cd_kom, kom_faktor, nilai, dt_efective, hitung_hr_kerja) VALUES " &
               "(@p0, '96002', 1, '+', 2000000, '2020-01-01', ''), (@p0, '96002', 1, '+', 3000000, '2025-01-01', ''), (@p0, '96002', 1, '+', 9000000, '2025-04-01', ''), (@p0, '96002', 2, '+', 50000, '2020-01-01', '1')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO absensi (branch, trdate, nik, status) VALUES (@p0, '2025-03-03', '96002', ''), (@p0, '2025-03-04', '96002', 'L'), (@p0, '2025-03-05', '96002', 'A')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO trhsppfb (branch, nik, tgl, jlh_bayar) VALUES (@p0, '96002', '2025-03-10', 100000), (@p0, '96002', '2025-04-10', 100000)", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO master_periode_salary (branch, `year`, `month`, date_from, date_to, tgl_hitung_gaji) VALUES (@p0, 2025, 3, '2025-03-01', '2025-03-31', '2025-03-25')", strgbra)
    End Sub

    Private Sub ClearPayData()
        For Each strtable As String In {"apk_pribadi", "krwn_sal", "krwn_sal_nilai", "absensi", "absensi1", "trhsppfb", "krwn_sal_byr"}
            ExecIn(StrdbPersonalia, "DELETE FROM " & strtable & " WHERE nik='96002'")
        Next
        ExecIn(StrdbPersonalia, "DELETE FROM master_periode_salary WHERE `year`=2025 AND `month`=3")
    End Sub

    <Test>
    Public Sub PayComputesEachComponentOfThePeriodAndDeductsTheInstalmentDue()
        MainWindow()
        PayData(New Date(2020, 1, 1))
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoHitGjPeriod.ActiveRow = frm.CBoHitGjPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "2025" AndAlso r.Cells(2).Text = "3")
            Dim texts As List(Of String) = ClickConfirmed(frm.BtnHitGjHitung, "Konfirmasi Hitung Gaji")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Perhitungan Gaji Selesai", texts(0))
            Dim strpaid As String = "select concat(kom_faktor, round(total), '/', hari_bayar) from krwn_sal_byr where nik='96002' and `year`=2025 and `month`=3 and cd_kom=@p0"
            Assert.AreEqual("+3000000/0", ExecIn(StrdbPersonalia, strpaid, 1))
            ' Present on time and late: 2 days of component 2; the instalment due in March only.
            Assert.AreEqual("+100000/2", ExecIn(StrdbPersonalia, strpaid, 2))
            Assert.AreEqual("-100000/0", ExecIn(StrdbPersonalia, strpaid, 0))
            Assert.AreEqual(1L, ExecIn(StrdbPersonalia, "select count(*) from trhsppfb where nik='96002' and dt_byr is not null"))
            Assert.AreEqual("1/1", ExecIn(StrdbPersonalia, "select concat(jalpa, '/', jlambat) from absensi1 where nik='96002' and tahun=2025 and bulan=3"))
            Assert.AreEqual(TestUser, ExecIn(StrdbPersonalia, "select user_proses_hitung_gaji from master_periode_salary where branch=@p0 and `year`=2025 and `month`=3 and tgl_proses_hitung_gaji is not null", strgbra))
            frm.Close()
        Finally
            ClearPayData()
        End Try
    End Sub

    <Test>
    Public Sub ThrPaysTheMonthsServedOutOfTwelveOfTheFixedPay()
        MainWindow()
        PayData(New Date(2024, 9, 15))
        Try
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoxTHR.Text = "Lebaran"
            frm.DtpHitThr.Value = New Date(2025, 3, 20)
            frm.DtpHitThrbyr.Value = New Date(2025, 3, 25)
            Dim texts As List(Of String) = ClickConfirmed(frm.BtnTHRHitGjHitung, "Konfirmasi Hitung THR")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("Perhitungan THR Selesai", texts(0))
            ' Six months served of a fixed 3,000,000: half of it, in the period of the payment date.
            Assert.AreEqual("2025/3 1500000 Lebaran", ExecIn(StrdbPersonalia, "select concat(`year`, '/', `month`, ' ', round(total), ' ', keterangan) from krwn_sal_byr where nik='96002' and cd_kom=11 and tgl_thr='2025-03-20'"))
            frm.Close()
        Finally
            ClearPayData()
        End Try
    End Sub

    ''' <summary>Employee 96004 of the branch, hired, with the rows earlier runs left of it removed.</summary>
    Private Sub Employee96004()
        ClearEmployee96004()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, cd_branch, cd_dep, cd_jab, sts_kywn, pelamar, tgl_mskkrj) VALUES (@p0, '96004', 'T6 Dedi', @p0, 'D1', 'J1', '1', 1, '2000-01-01')", strgbra)
    End Sub

    Private Sub ClearEmployee96004()
        For Each strtable As String In {"trhspdfa", "trhspikfa", "trhsppfa", "trhspfa", "trhseifa", "trhsmfa", "trhsmpfa", "trhsekfa", "apk_pribadi"}
            ExecIn(StrdbPersonalia, "DELETE FROM " & strtable & " WHERE nik='96004'")
        Next
    End Sub

    Private Function Row(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGridBase, ByVal intcell As Integer, ByVal strtext As String) As Infragistics.Win.UltraWinGrid.UltraGridRow
        Return grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells(intcell).Text.Trim = strtext)
    End Function

    <Test>
    Public Sub TripOrderSavesUnderTheBranchsNextNumber()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmSPD = OpenScreen(Of FrmSPD)("paspd")
            frm.TBoxNik.Text = "96004"
            PressKey(frm.TBoxNik, Keys.Enter)
            frm.CboBra.ActiveRow = Row(frm.CboBra, 1, strgbra)
            frm.TBoxKet.Text = "T6 rapat"
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim intno As Object = Exec("select `no` from master_run_no where branch=@p0 and formcode='SPD'", strgbra)
            Assert.AreEqual("96004 D1 J1 " & strgbra & " T6 rapat", ExecIn(StrdbPersonalia, "select concat_ws(' ', nik, cd_dep, cd_jab, to_branch, Remarks) from trhspdfa where branch=@p0 and trno=@p1", strgbra, intno))
            ' The order is loaded and edited; a number typed afterwards without Enter does not
            ' move the change to another order.
            frm.TBoxNo.Text = CStr(intno)
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.TBoxKet.Text = "T6 rapat cabang"
            PressKey(frm.TBoxKet, Keys.A)
            frm.TBoxNo.Text = "999999"
            texts = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual("T6 rapat cabang", ExecIn(StrdbPersonalia, "select Remarks from trhspdfa where branch=@p0 and trno=@p1", strgbra, intno))
            ' Letters 9999 to 10000 preview as a range of numbers.
            ExecIn(StrdbPersonalia, "INSERT INTO trhspdfa (branch, trno, trdate, nik, to_branch, dt_from, dt_to) VALUES (@p0, 9999, '2025-03-04', '96004', @p0, '2025-03-04', '2025-03-05'), (@p0, 10000, '2025-03-04', '96004', @p0, '2025-03-04', '2025-03-05')", strgbra)
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim prn As FrmSPDPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmSPDPrint).Single
            prn.TBoxSPDNo1.Text = "9999"
            prn.TBoxSPDNo2.Text = "10000"
            Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
            Assert.AreEqual(2, ReportData(prn.CRptV).Tables("dtspd").Rows.Count)
            prn.Close()
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhspdfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    <Test>
    Public Sub LeaveLetterAndLoanRequestSaveUnderTheirNextNumbers()
        MainWindow()
        Employee96004()
        Try
            Dim spik As FrmSPIK = OpenScreen(Of FrmSPIK)("paspithk")
            spik.TBoxNik.Text = "96004"
            PressKey(spik.TBoxNik, Keys.Enter)
            spik.RBtn2.PerformClick()
            spik.TBoxKet.Text = "T6 ke dokter"
            Dim texts As List(Of String) = ClickTool(spik, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim intno As Object = Exec("select `no` from master_run_no where branch=@p0 and formcode='SPITK'", strgbra)
            Assert.AreEqual("96004 D1 2 T6 ke dokter", ExecIn(StrdbPersonalia, "select concat_ws(' ', nik, cd_dep, keperluan, Remarks) from trhspikfa where branch=@p0 and trno=@p1", strgbra, intno))
            spik.Close()

            ' A loan of 1,200,000 paid in 12 instalments: each is 100,000.
            Dim spp As FrmSPP = OpenScreen(Of FrmSPP)("pspp")
            spp.TBoxNik.Text = "96004"
            PressKey(spp.TBoxNik, Keys.Enter)
            spp.RBtnT1.PerformClick()
            spp.TBoxKeperluan.Text = "T6 sekolah anak"
            spp.TBoxPinjam.Value = 1200000D
            spp.RBtnP2.PerformClick()
            spp.NUDCicil.Value = 12
            texts = ClickTool(spp, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            intno = Exec("select `no` from master_run_no where branch=@p0 and formcode='SPP'", strgbra)
            Assert.AreEqual("96004 T6 sekolah anak 1200000 12 100000", ExecIn(StrdbPersonalia, "select concat_ws(' ', nik, keperluan, round(jlh_pinjaman), Lama_cicil, round(jlh_cicil)) from trhsppfa where branch=@p0 and trno=@p1", strgbra, intno))
            ' The request is loaded and its months spun through 0 to 6; a number typed afterwards
            ' without Enter does not move the delete to another request.
            spp.TBoxNo.Text = CStr(intno)
            PressKey(spp.TBoxNo, Keys.Enter)
            spp.NUDCicil.Value = 0
            spp.NUDCicil.Value = 6
            spp.TBoxNo.Text = "999999"
            texts = ClickTool(spp, "Delete")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual(0L, ExecIn(StrdbPersonalia, "select count(*) from trhsppfa where branch=@p0 and trno=@p1", strgbra, intno))
            spp.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhspikfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM trhsppfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    <Test>
    Public Sub LeaveLetterDeleteTakesTheLoadedRequestAndTheClearedFormSavesANewOne()
        MainWindow()
        Employee96004()
        ExecIn(StrdbPersonalia, "INSERT INTO trhspikfa (branch, trno, trdate, nik, keperluan, dt_from, dt_to) VALUES (@p0, 960001, @p1, '96004', '1', @p1, @p1), (@p0, 960002, @p1, '96004', '1', @p1, @p1)", strgbra, Now.Date)
        Try
            Dim spik As FrmSPIK = OpenScreen(Of FrmSPIK)("paspithk")
            spik.TBoxNo.Text = "960001"
            PressKey(spik.TBoxNo, Keys.Enter)
            ' Another number typed without Enter: Delete still takes the loaded request.
            spik.TBoxNo.Text = "960002"
            Dim texts As List(Of String) = ClickTool(spik, "Delete")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah dihapus", texts(0))
            Assert.AreEqual("960002", ExecIn(StrdbPersonalia, "select group_concat(trno) from trhspikfa where nik='96004'"))
            spik.TBoxNik.Text = "96004"
            PressKey(spik.TBoxNik, Keys.Enter)
            spik.RBtn2.PerformClick()
            texts = ClickTool(spik, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(2L, ExecIn(StrdbPersonalia, "select count(*) from trhspikfa where nik='96004'"))
            spik.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhspikfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    <Test>
    Public Sub LoanCutFromPayInInstalmentsLowersTheNextSalaryRunByOneAndShowsAsDebt()
        MainWindow()
        ClearLoanPay()
        Employee96004()
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal (branch, nik, hitung) VALUES (@p0, '96004', '1')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO krwn_sal_nilai (branch, nik, cd_kom, kom_faktor, nilai, dt_efective) VALUES (@p0, '96004', 1, '+', 5000000, '2020-01-01')", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO master_periode_salary (branch, `year`, `month`, date_from, date_to, tgl_hitung_gaji) VALUES (@p0, 2025, 3, '2025-03-01', '2025-03-31', '2025-03-25')", strgbra)
        Try
            ' 3,000,000 cut from pay in 3 instalments, the first on 10 March.
            Dim spp As FrmSPP = OpenScreen(Of FrmSPP)("pspp")
            spp.TBoxNik.Text = "96004"
            PressKey(spp.TBoxNik, Keys.Enter)
            spp.RBtnT1.PerformClick()
            spp.TBoxPinjam.Value = 3000000D
            spp.RBtnCP3.PerformClick()
            spp.RBtnP2.PerformClick()
            spp.NUDCicil.Value = 3
            spp.DtpBayar.Value = New Date(2025, 3, 10)
            Dim texts As List(Of String) = ClickTool(spp, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            spp.Close()
            Dim frm As FrmGaji = OpenScreen(Of FrmGaji)("pgaji")
            frm.CBoHitGjPeriod.ActiveRow = frm.CBoHitGjPeriod.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "2025" AndAlso r.Cells(2).Text = "3")
            texts = ClickConfirmed(frm.BtnHitGjHitung, "Konfirmasi Hitung Gaji")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual("+5000000 -1000000", ExecIn(StrdbPersonalia, "select group_concat(concat(kom_faktor, round(total)) order by cd_kom desc separator ' ') from krwn_sal_byr where nik='96004' and `year`=2025 and `month`=3"))
            ' The debt tab: March's paid (L), April's and May's owed (B).
            frm.TabCtr2.ActiveTab = frm.TabCtr2.Tabs("2")
            Assert.IsEmpty(Messages(Sub() frm.GrdFormal.ActiveRow = Row(frm.GrdFormal, 4, "96004")))
            Dim folder As Infragistics.Win.UltraWinTree.UltraTreeNode = frm.TreeGjHutang.Nodes("2025")
            StringAssert.EndsWith("TOTAL (SISA = 2,000,000) (BAYAR = 1,000,000)", folder.Text)
            Assert.AreEqual({"(L) 03-10-2025", "(B) 04-10-2025", "(B) 05-10-2025"}, folder.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(n) n.Text.Substring(0, 14)).ToArray)
            frm.Close()
        Finally
            ClearLoanPay()
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    Private Sub ClearLoanPay()
        For Each strtable As String In {"trhsppfa", "krwn_sal", "krwn_sal_nilai", "krwn_sal_byr", "absensi1"}
            ExecIn(StrdbPersonalia, "DELETE FROM " & strtable & " WHERE nik='96004'")
        Next
        ExecIn(StrdbPersonalia, "DELETE FROM master_periode_salary WHERE `year`=2025 AND `month`=3")
    End Sub

    <Test>
    Public Sub WarningLetterSavesUnderTheBranchsNextNumber()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmSP = OpenScreen(Of FrmSP)("pksp")
            frm.TBoxNik.Text = "96004"
            PressKey(frm.TBoxNik, Keys.Enter)
            frm.TBoxnama.Text = "T6 Usaha"
            frm.CMBSP.SelectedIndex = 1
            frm.TBoxPeringatan.Text = "T6 terlambat"
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim intno As Object = Exec("select `no` from master_run_no where branch=@p0 and formcode='SP'", strgbra)
            Assert.AreEqual("96004 SP II T6 terlambat", ExecIn(StrdbPersonalia, "select concat_ws(' ', nik, NoSP, isip) from trhspfa where branch=@p0 and trno=@p1", strgbra, intno))
            ' Loaded again and walked through with Enter, past the NIK: Delete stays on.
            frm.MTBoxNo.Text = CStr(intno)
            PressKey(frm.MTBoxNo, Keys.Enter)
            PressKey(frm.TBoxNik, Keys.Enter)
            texts = ClickTool(frm, "Delete")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah dihapus", texts(0))
            Assert.AreEqual(0L, ExecIn(StrdbPersonalia, "select count(*) from trhspfa where nik='96004'"))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhspfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    <Test>
    Public Sub StaffRequestSavesItsHeaderAndTheLinesWithAQuantity()
        MainWindow()
        ClearCodes()
        Exec("INSERT INTO master_department (code, name) VALUES ('T6D', 'T6 Gudang')")
        Try
            Dim frm As FrmSppk = OpenScreen(Of FrmSppk)("pksppk")
            frm.CboDep.Text = "T6 Gudang"
            frm.TBoxKet.Text = "T6 musim ramai"
            Dim row As DataRow = frm.DtSppk.NewRow
            row(0) = 1
            row(8) = 1
            frm.DtSppk.Rows.Add(row)
            TypeIn(frm.GrdKar, 0, 2, "Staf")
            TypeIn(frm.GrdKar, 0, 4, "2")
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim intno As Object = Exec("select `no` from master_run_no where branch=@p0 and formcode='SPPK'", strgbra)
            Assert.AreEqual("T6D T6 musim ramai", ExecIn(StrdbPersonalia, "select concat_ws(' ', cd_dep, Remarks) from trhsppkfa where branch=@p0 and trno=@p1", strgbra, intno))
            Assert.AreEqual("Staf 2", ExecIn(StrdbPersonalia, "select group_concat(concat_ws(' ', pangkat, jlh)) from trdsppkfa where branch=@p0 and trno=@p1", strgbra, intno))
            frm.Close()
        Finally
            ClearCodes()
        End Try
    End Sub

    <Test>
    Public Sub ExitInterviewSavesTheEmployeesAnswers()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmEi = OpenScreen(Of FrmEi)("pkei")
            frm.TBoxNik.Text = "96004"
            PressKey(frm.TBoxNik, Keys.Enter)
            frm.RBtn1.PerformClick()
            frm.TBoxAtasan.Text = "T6 Atasan"
            frm.TBox1.Text = "T6 gaji"
            PressKey(frm.TBox1, Keys.A)
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual("1 T6 Atasan T6 gaji", ExecIn(StrdbPersonalia, "select concat_ws(' ', `type`, atasan, q1) from trhseifa where branch=@p0 and nik='96004'", strgbra))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhseifa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    <Test>
    Public Sub TransferLetterSavesTheNewPlacement()
        MainWindow()
        Employee96004()
        ClearCodes()
        Exec("INSERT INTO master_department (code, name) VALUES ('T6D', 'T6 Gudang')")
        Exec("INSERT INTO master_bagian (code, name) VALUES ('T6B', 'T6 Bongkar')")
        ExecIn(StrdbPersonalia, "INSERT INTO master_jabatan (code, name) VALUES ('T6J', 'T6 Kepala')")
        Exec("INSERT INTO master_sales_level (branch, name) VALUES (@p0, 'T6 Level')", strgbra)
        Try
            Dim frm As FrmSM = OpenScreen(Of FrmSM)("pkpromosi")
            Assert.IsEmpty(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.RBtnJ1.PerformClick()
                                        frm.CboBra.ActiveRow = Row(frm.CboBra, 1, strgbra)
                                        frm.CBoDep.ActiveRow = Row(frm.CBoDep, 1, "T6D")
                                        frm.CboBag.ActiveRow = Row(frm.CboBag, 1, "T6B")
                                        frm.CboJab.ActiveRow = Row(frm.CboJab, 1, "T6J")
                                        frm.CboLevel.ActiveRow = Row(frm.CboLevel, 0, "T6 Level")
                                    End Sub))
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim intno As Object = Exec("select `no` from master_run_no where branch=@p0 and formcode='SPD'", strgbra)
            Assert.AreEqual("96004 1 " & strgbra & " T6D T6B T6J D1 J1", ExecIn(StrdbPersonalia, "select concat_ws(' ', nik, jenis, ncd_bra, ncd_dep, ncd_bagian, ncd_jab, ocd_dep, ocd_jab) from trhsmfa where branch=@p0 and trno=@p1", strgbra, intno))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsmfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
            ClearCodes()
        End Try
    End Sub

    ''' <summary>Removes the T6 department, section, position and level, and the staff request of the department.</summary>
    Private Sub ClearCodes()
        ExecIn(StrdbPersonalia, "DELETE FROM trdsppkfa WHERE pangkat='Staf'")
        ExecIn(StrdbPersonalia, "DELETE FROM trhsppkfa WHERE cd_dep='T6D'")
        Exec("DELETE FROM master_department WHERE code='T6D'")
        Exec("DELETE FROM master_bagian WHERE code='T6B'")
        ExecIn(StrdbPersonalia, "DELETE FROM master_jabatan WHERE code='T6J'")
        Exec("DELETE FROM master_sales_level WHERE name='T6 Level'")
    End Sub

    <Test>
    Public Sub AppraisalSavesTheEmployeesMarks()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmMP = OpenScreen(Of FrmMP)("ppmp")
            Assert.IsEmpty(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.TBoxS1.Text = "2"
                                        PressKey(frm.TBoxS1, Keys.A)
                                        frm.RBtn1.PerformClick()
                                        frm.TBoxGaji.Value = 3000000D
                                    End Sub))
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual("D1 2 1", ExecIn(StrdbPersonalia, "select concat_ws(' ', cd_dep, `1Sakit`, rekomendasi) from trhsmpfa where branch=@p0 and nik='96004'", strgbra))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsmpfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    ''' <summary>An appraisal whose note is too long for its column is refused and keeps what was typed.</summary>
    <Test>
    Public Sub AppraisalRefusedBySaveKeepsTheInput()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmMP = OpenScreen(Of FrmMP)("ppmp")
            Assert.IsEmpty(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.TBoxS1.Text = "2"
                                        PressKey(frm.TBoxS1, Keys.A)
                                        frm.RBtn2.PerformClick()
                                        frm.MTBoxT11.Text = New String("x"c, 201)
                                    End Sub))
            StringAssert.Contains("Data too long", ClickTool(frm, "Save").Single)
            Assert.AreEqual({"96004", "2"}, {frm.TBoxNik.Text, frm.TBoxS1.Text})
            frm.Close()
        Finally
            ClearEmployee96004()
        End Try
    End Sub

    <Test>
    Public Sub EvaluationSavesTheEmployeesReview()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmEK = OpenScreen(Of FrmEK)("ppek")
            Assert.IsEmpty(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.RbtnJ1.PerformClick()
                                        frm.TBoxPenyelia.Text = "T6 Penyelia"
                                        PressKey(frm.TBoxPenyelia, Keys.A)
                                    End Sub))
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual("1 D1 T6 Penyelia", ExecIn(StrdbPersonalia, "select concat_ws(' ', `type`, cd_dep, penyelia) from trhsekfa where branch=@p0 and nik='96004'", strgbra))
            ' Its targets left empty, it is previewed with each achievement at 0.
            Assert.AreEqual(0, EvaluationPreview(frm).Rows(0)("sjualsev"))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsekfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    Private Sub ClearApplicant()
        For Each strtable As String In {"apk_pformal", "apk_pbahasa", "apk_pribadi"}
            ExecIn(StrdbPersonalia, "DELETE t FROM " & strtable & " t JOIN apk_pribadi p ON p.branch=t.branch AND p.nik=t.nik WHERE p.namek='T6 Pelamar'")
        Next
        ExecIn(StrdbPersonalia, "DELETE FROM master_sekolah WHERE code='T6S'")
    End Sub

    <Test>
    Public Sub EmployeeApplicationSavesThePersonTheirFamilyAndTheirEducation()
        MainWindow()
        ClearApplicant()
        ClearCodes()
        Exec("INSERT INTO master_department (code, name) VALUES ('T6D', 'T6 Gudang')")
        Exec("INSERT INTO master_bagian (code, name) VALUES ('T6B', 'T6 Bongkar')")
        ExecIn(StrdbPersonalia, "INSERT INTO master_jabatan (code, name) VALUES ('T6J', 'T6 Kepala')")
        ExecIn(StrdbPersonalia, "INSERT INTO master_sekolah (code, name) VALUES ('T6S', 'T6 SMA')")
        Try
            Dim frm As FrmAkj = OpenScreen(Of FrmAkj)("pkak")
            Assert.IsEmpty(Messages(Sub()
                                        ' Each tab a user types in turns red; Save writes the red tabs.
                                        frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(0)
                                        frm.TBoxNama.Text = "T6 Pelamar"
                                        frm.Tboxtmplhr.Text = "Medan"
                                        PressKey(frm.Tboxtmplhr, Keys.A)
                                        frm.DTPTgl.Value = New Date(1990, 5, 6)
                                        frm.TboxKTP.Text = "1271"
                                        frm.TBoxAlmt.Text = "Jl T6"
                                        frm.TboxKeturunan.Text = "Batak"
                                        frm.CBoxAgama.Text = "Islam"
                                        frm.CBoKawin.Text = "Kawin"
                                        frm.TBoxTelp.Text = "0812"
                                        frm.cborumah.Text = "Pribadi"
                                        frm.TboxHobby.Text = "Catur"
                                        frm.cbopend.ActiveRow = Row(frm.cbopend, 1, "T6S")
                                        frm.TboxKaos.Text = "L"
                                        frm.TboxSaran.Text = "Teman"
                                        frm.TBoxNama1.Text = "T6 Kakak"
                                        frm.TBoxHubungan1.Text = "Kakak"
                                        frm.TBoxAlamat1.Text = "Jl T6"
                                        frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(1)
                                        frm.TabCtr1.ActiveTab = frm.TabCtr1.Tabs(0)
                                        Dim drow As DataRow = frm.DtFormal.NewRow
                                        drow(0) = 1
                                        drow(8) = 1
                                        frm.DtFormal.Rows.Add(drow)
                                        TypeIn(frm.GrdFormal, 0, 1, "SMA")
                                        TypeIn(frm.GrdFormal, 0, 2, "2005")
                                        TypeIn(frm.GrdFormal, 0, 3, "2008")
                                        TypeIn(frm.GrdFormal, 0, 4, "SMA T6")
                                        frm.TabCtr1.ActiveTab = frm.TabCtr1.Tabs(2)
                                        drow = frm.DtBahasa.NewRow
                                        drow(0) = 1
                                        drow(5) = 1
                                        frm.DtBahasa.Rows.Add(drow)
                                        TypeIn(frm.GrdBahasa, 0, 1, "Inggris")
                                        frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(2)
                                        frm.TabCtr4.ActiveTab = frm.TabCtr4.Tabs(2)
                                        frm.Cmblps.Text = "Kantor"
                                        PressKey(frm.Cmblps, Keys.A)
                                        frm.Cmbjpk.Text = "Personalia"
                                        frm.tboxket.Text = "Sehat"
                                        For Each rbtn As RadioButton In {frm.Rbtshift1, frm.Rbtrotasi1, frm.Rbtlembur1, frm.Rbtkerjamlm2, frm.Rbtperjalanan1, frm.Rbtditempatkan2}
                                            rbtn.Checked = True
                                        Next
                                        frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(3)
                                        frm.TabCtr3.ActiveTab = frm.TabCtr3.Tabs(0)
                                        frm.tboxayah.Text = "T6 Ayah"
                                        PressKey(frm.tboxayah, Keys.A)
                                        frm.tboxibu.Text = "T6 Ibu"
                                        For Each tbox As TextBox In {frm.tboxtlhrayah, frm.tboxsukuayah, frm.tboxpddayah, frm.tboxalmayah, frm.tboxtlhribu, frm.tboxsukuibu, frm.tboxpddibu, frm.tboxalmibu}
                                            tbox.Text = "T6"
                                        Next
                                        frm.dtglayah.Value = New Date(1960, 1, 2)
                                        frm.dtglibu.Value = New Date(1962, 3, 4)
                                        frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(6)
                                        frm.tboxwawancara.Text = "T6 HRD"
                                        PressKey(frm.tboxwawancara, Keys.A)
                                        frm.tboxkeputusan.Text = "T6 Manajer"
                                        frm.CBoxTHR.Text = "Lebaran"
                                        frm.CBoxPPH.Text = "Ya"
                                        frm.rbtnpelamar1.Checked = True
                                        frm.rbtnstskaryawan1.Checked = True
                                        frm.rbtnpercobaan1.Checked = True
                                        frm.CboCab.ActiveRow = Row(frm.CboCab, 1, strgbra)
                                        frm.CboDep.ActiveRow = Row(frm.CboDep, 1, "T6D")
                                        frm.cbojab.ActiveRow = Row(frm.cbojab, 1, "T6J")
                                        frm.CBoBag.ActiveRow = Row(frm.CBoBag, 1, "T6B")
                                    End Sub))
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Dim strnik As Object = ExecIn(StrdbPersonalia, "select nik from apk_pribadi where branch=@p0 and namek='T6 Pelamar'", strgbra)
            StringAssert.Contains("NIK=" & strnik.ToString & " ", texts(0))
            ' The running number, branch 01's personnel code, then the month and year of joining.
            StringAssert.EndsWith("01" & frm.dtglmskkerja.Value.ToString("MMyy"), strnik.ToString)
            Assert.AreEqual("Medan 1990-05-06 T6S Kantor 1 T6 Ayah T6 Ibu T6 HRD 1 1 T6D T6J T6B", ExecIn(StrdbPersonalia, "select concat_ws(' ', tmplahir, tgl_lhr, pend_thr, lingk_pekerjaan, kerja_shift, nm_ayah, nm_ibu, intv, pelamar, sts_kywn, cd_dep, cd_jab, cd_bagian) from apk_pribadi where branch=@p0 and nik=@p1", strgbra, strnik))
            Assert.AreEqual("SMA 2005 2008 SMA T6", ExecIn(StrdbPersonalia, "select concat_ws(' ', pend, drpen, samppen, nm_pend) from apk_pformal where branch=@p0 and nik=@p1", strgbra, strnik))
            Assert.AreEqual("Inggris", ExecIn(StrdbPersonalia, "select bahasa from apk_pbahasa where branch=@p0 and nik=@p1", strgbra, strnik))
            ' Read back, marked moved (Mutasi) with a new interviewer: Save writes both.
            frm.TBoxNik.Text = strnik.ToString
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNik, Keys.Enter)))
            frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(6)
            frm.rbtnpelamar4.PerformClick()
            frm.tboxwawancara.Text = "T6 HRD2"
            PressKey(frm.tboxwawancara, Keys.A)
            texts = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual("4 T6 HRD2", ExecIn(StrdbPersonalia, "select concat_ws(' ', pelamar, intv) from apk_pribadi where branch=@p0 and nik=@p1", strgbra, strnik))
            frm.Close()
        Finally
            ClearApplicant()
            ClearCodes()
        End Try
    End Sub

    <Test>
    Public Sub EmployeeScreenDeletesEachSelectedStoredRow()
        MainWindow()
        ClearApplicant()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, sts_kywn, pelamar) VALUES (@p0, '96004', 'T6 Pelamar', '1', 1)", strgbra)
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pformal (branch, nik, pend, drpen, samppen, nm_pend) VALUES (@p0, '96004', 'SD', '1996', '2002', 'SD T6'), (@p0, '96004', 'SMP', '2002', '2005', 'SMP T6')", strgbra)
        Try
            Dim frm As FrmAkj = OpenScreen(Of FrmAkj)("pkak")
            frm.TBoxNik.Text = "96004"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNik, Keys.Enter)))
            frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(1)
            frm.TabCtr1.ActiveTab = frm.TabCtr1.Tabs(0)
            Dim dgv As DataGridView = Shown(frm.GrdFormal)
            Assert.AreEqual(2, dgv.Rows.Count)
            dgv.CurrentCell = dgv.Rows(0).Cells(1)
            Assert.IsEmpty(DeleteRows(frm.GrdFormal, 0, 1))
            Assert.AreEqual(0, frm.GrdFormal.Rows.Count)
            Assert.AreEqual(0L, ExecIn(StrdbPersonalia, "select count(*) from apk_pformal where branch=@p0 and nik='96004'", strgbra))
            frm.Close()
        Finally
            ClearApplicant()
        End Try
    End Sub

    ''' <summary>An appraisal saved with its other counts left blank, read back and corrected: the sick count changed is written.</summary>
    <Test>
    Public Sub AppraisalCorrectionSavesTheChangedSickCount()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmMP = OpenScreen(Of FrmMP)("ppmp")
            Dim texts As List(Of String) = Messages(Sub()
                                                        frm.TBoxNik.Text = "96004"
                                                        PressKey(frm.TBoxNik, Keys.Enter)
                                                        frm.TBoxS1.Text = "2"
                                                        PressKey(frm.TBoxS1, Keys.A)
                                                        frm.RBtn1.PerformClick()
                                                        frm.TBoxGaji.Value = 3000000D
                                                    End Sub)
            texts.AddRange(ClickTool(frm, "Save"))
            texts.AddRange(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.TBoxS1.Text = "3"
                                        PressKey(frm.TBoxS1, Keys.A)
                                    End Sub))
            texts.AddRange(ClickTool(frm, "Save"))
            Assert.AreEqual(2, texts.Count, String.Join("|", texts))
            Assert.AreEqual("3 0", ExecIn(StrdbPersonalia, "select concat_ws(' ', `1Sakit`, `1Ijin`) from trhsmpfa where branch=@p0 and nik='96004'", strgbra))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsmpfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    ''' <summary>An employee on contract (status 3) read back: the descent edited can be saved, and
    ''' status 3 chosen again after another shows the contract dates.</summary>
    <Test>
    Public Sub EmployeeOnContractSavesTheDescentAndShowsTheContractDates()
        MainWindow()
        ClearApplicant()
        ExecIn(StrdbPersonalia, "INSERT INTO apk_pribadi (branch, nik, namek, tmplahir, keturunan, sts_kywn, pelamar) VALUES (@p0, '96004', 'T6 Pelamar', 'Medan', 'Batak', '3', 1)", strgbra)
        Try
            Dim frm As FrmAkj = OpenScreen(Of FrmAkj)("pkak")
            frm.TBoxNik.Text = "96004"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNik, Keys.Enter)))
            frm.TboxKeturunan.Text = "Jawa"
            PressKey(frm.TboxKeturunan, Keys.A)
            Assert.IsTrue(ToolItem(frm, "save").Enabled)
            frm.TabCtrl.ActiveTab = frm.TabCtrl.Tabs(6)
            frm.rbtnstskaryawan1.PerformClick()
            frm.rbtnstskaryawan3.PerformClick()
            Assert.IsTrue(frm.dtglawalstskaryawan.Visible)
            frm.Close()
        Finally
            ClearApplicant()
        End Try
    End Sub

    ''' <summary>Employee 96004 placed in section T6B as position T6J.</summary>
    Private Sub Employee96004Placed()
        Employee96004()
        ClearCodes()
        Exec("INSERT INTO master_bagian (code, name) VALUES ('T6B', 'T6 Bongkar')")
        ExecIn(StrdbPersonalia, "INSERT INTO master_jabatan (code, name) VALUES ('T6J', 'T6 Kepala')")
        ExecIn(StrdbPersonalia, "UPDATE apk_pribadi SET cd_jab='T6J', cd_bagian='T6B' WHERE nik='96004'")
    End Sub

    ''' <summary>A saved appraisal read back shows the employee's section and position.</summary>
    <Test>
    Public Sub AppraisalReadBackShowsTheSectionAndPosition()
        MainWindow()
        Employee96004Placed()
        Try
            Dim frm As FrmMP = OpenScreen(Of FrmMP)("ppmp")
            Dim texts As List(Of String) = Messages(Sub()
                                                        frm.TBoxNik.Text = "96004"
                                                        PressKey(frm.TBoxNik, Keys.Enter)
                                                        For Each strbox As String In "S1 S2 S3 I1 I2 I3 A1 A2 A3 L1 L2 L3".Split(" "c).Concat(From a In "1234567" From p In "123" Select a & p)
                                                            frm.Controls.Find("TBox" & strbox, True)(0).Text = "0"
                                                        Next
                                                        frm.TBoxS1.Text = "2"
                                                        PressKey(frm.TBoxS1, Keys.A)
                                                        frm.RBtn1.PerformClick()
                                                        frm.TBoxGaji.Value = 3000000D
                                                    End Sub)
            texts.AddRange(ClickTool(frm, "Save"))
            texts.AddRange(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                    End Sub))
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual("T6 Bongkar / T6 Kepala", frm.TBoxJab.Text)
            frm.Close()
        Finally
            ClearEmployee96004()
            ClearCodes()
        End Try
    End Sub

    ''' <summary>An appraisal's totals follow an amount or count typed and then typed back to its stored value.</summary>
    <Test>
    Public Sub AppraisalTotalsFollowAValueTypedBackToItsStoredOne()
        MainWindow()
        Dim frm As FrmMP = OpenScreen(Of FrmMP)("ppmp")
        For Each ctl As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor In {frm.MTboxT1, frm.MTboxT2, frm.MTboxT3, frm.MTboxT4, frm.MTboxT5, frm.Mtbox1, frm.Mtbox2, frm.Mtbox3, frm.Mtbox4}
            For Each decvalue As Decimal In {100D, 0D}
                ctl.Value = decvalue
                PressKey(ctl, Keys.D0)
            Next
            Assert.AreEqual({0D, 0D}, {frm.MTboxT6.Value, frm.Mtbox5.Value}, ctl.Name)
        Next
        For Each strbox As String In "S1 I1 A1 L1 S2 I2 A2 L2 S3 I3 A3 L3".Split(" "c)
            Dim ctl As Control = frm.Controls.Find("TBox" & strbox, True)(0)
            For Each strvalue As String In {"2", "0"}
                ctl.Text = strvalue
                PressKey(ctl, Keys.D0)
            Next
            Assert.AreEqual("0", frm.Controls.Find("TBoxT" & strbox(1), True)(0).Text, strbox)
        Next
        frm.Close()
    End Sub

    ''' <summary>A saved evaluation read back: each row's achievement in its own box, the section and
    ''' position, a target retyped digit by digit scored anew, and type 1 chosen again after type 2
    ''' showing its tabs.</summary>
    <Test>
    Public Sub EvaluationReadBackShowsAndRescoresItsMarks()
        MainWindow()
        Employee96004Placed()
        Try
            Dim frm As FrmEK = OpenScreen(Of FrmEK)("ppek")
            Dim texts As List(Of String) = Messages(Sub()
                                                        frm.TBoxNik.Text = "96004"
                                                        PressKey(frm.TBoxNik, Keys.Enter)
                                                        frm.RbtnJ1.PerformClick()
                                                        frm.TBoxPenyelia.Text = "T6 Penyelia"
                                                        PressKey(frm.TBoxPenyelia, Keys.A)
                                                        frm.TBoxKT3.Value = 50D
                                                        frm.TBoxKR3.Value = 40D
                                                        PressKey(frm.TBoxKR3, Keys.D0)
                                                        frm.TBoxKT5.Value = 50D
                                                        frm.TBoxKR5.Value = 40D
                                                    End Sub)
            texts.AddRange(ClickTool(frm, "Save"))
            texts.AddRange(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                    End Sub))
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            ' 40 of 50 is 80%, 6.4 of its 8 points.
            Assert.AreEqual(80D, frm.TBoxKS3.Value)
            Assert.AreEqual(6.4D, frm.TBoxKN3.Value)
            Assert.AreEqual("T6 Bongkar / T6 Kepala", frm.TBoxJab.Text)
            For Each dectarget As Decimal In {5D, 50D}
                frm.TBoxKT5.Value = dectarget
                PressKey(frm.TBoxKT5, Keys.D0)
            Next
            ' 80% of 8 points.
            Assert.AreEqual(6.4D, frm.TBoxKN5.Value)
            frm.RbtnJ2.PerformClick()
            frm.RbtnJ1.PerformClick()
            Assert.IsTrue(frm.TabKinerja.Tabs(0).Visible)
            frm.Close()
        Finally
            ClearEmployee96004()
            ClearCodes()
        End Try
    End Sub

    ''' <summary>A saved evaluation whose discussion date is then moved to the evaluation date.</summary>
    <Test>
    Public Sub EvaluationCorrectionSavesTheDiscussionDateMovedToTheEvaluationDate()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmEK = OpenScreen(Of FrmEK)("ppek")
            Dim texts As List(Of String) = Messages(Sub()
                                                        frm.TBoxNik.Text = "96004"
                                                        PressKey(frm.TBoxNik, Keys.Enter)
                                                        frm.RbtnJ1.PerformClick()
                                                        frm.TBoxPenyelia.Text = "T6 Penyelia"
                                                        frm.DTPR5.Value = Now.Date.AddDays(7)
                                                        PressKey(frm.DTPR5, Keys.Up)
                                                    End Sub)
            texts.AddRange(ClickTool(frm, "Save"))
            texts.AddRange(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                        frm.DTPR5.Value = Now.Date
                                        PressKey(frm.DTPR5, Keys.Down)
                                    End Sub))
            texts.AddRange(ClickTool(frm, "Save"))
            Assert.AreEqual(2, texts.Count, String.Join("|", texts))
            Assert.AreEqual(Now.Date, ExecIn(StrdbPersonalia, "select R_dtdiskusi from trhsekfa where branch=@p0 and nik='96004'", strgbra))
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsekfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    ''' <summary>A saved non-sales evaluation read back with its closing total, and previewed with the
    ''' weekly and monthly notes beside their own marks.</summary>
    <Test>
    Public Sub NonSalesEvaluationShowsItsTotalAndEachNoteBesideItsMark()
        MainWindow()
        Employee96004()
        Try
            Dim frm As FrmEK = OpenScreen(Of FrmEK)("ppek")
            Dim texts As List(Of String) = Messages(Sub()
                                                        frm.TBoxNik.Text = "96004"
                                                        PressKey(frm.TBoxNik, Keys.Enter)
                                                        frm.RbtnJ2.PerformClick()
                                                        frm.TBoxPenyelia.Text = "T6 Penyelia"
                                                        frm.TBoxKSN21.Text = "T6 Minggu"
                                                        frm.TBoxKSN31.Text = "T6 Bulan"
                                                        frm.TBoxPN4.Value = 12D
                                                    End Sub)
            texts.AddRange(ClickTool(frm, "Save"))
            texts.AddRange(Messages(Sub()
                                        frm.TBoxNik.Text = "96004"
                                        PressKey(frm.TBoxNik, Keys.Enter)
                                    End Sub))
            Assert.AreEqual(1, texts.Count, String.Join("|", texts))
            Assert.AreEqual(12D, frm.TBoxPN4.Value)
            Dim row As DataRow = EvaluationPreview(frm).Rows(0)
            Assert.AreEqual({"T6 Minggu", "T6 Bulan"}, {row("kminggu"), row("kbulan")})
            frm.Close()
        Finally
            ExecIn(StrdbPersonalia, "DELETE FROM trhsekfa WHERE nik='96004'")
            ExecIn(StrdbPersonalia, "DELETE FROM apk_pribadi WHERE nik='96004'")
        End Try
    End Sub

    ''' <summary>Today's evaluation of 96004 as the evaluation screen's print tool previews it.</summary>
    Private Function EvaluationPreview(ByVal frm As FrmEK) As DataTable
        Dim before As Form() = MainWindow().MdiChildren
        Assert.IsEmpty(ClickTool(frm, "Print"))
        Dim prn As FrmEkPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmEkPrint).Single
        prn.TBoxEkNo1.Text = "96004"
        Assert.IsEmpty(Messages(Sub() prn.BtnPreview.PerformClick()))
        Dim dt As DataTable = ReportData(prn.CRptV).Tables("DtEk")
        prn.Close()
        Return dt
    End Function
End Class
