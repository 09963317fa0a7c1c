''' <summary>
''' The vouchers a number holds (master_stock_detail1)
''' as goods in and out move them, the branch's product total the product screen shows, and the
''' SD replacement and merge of msev.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SevNumberTests

    ''' <summary>SDe numbers 0812001 (saldo 50,000) and 0812002, a TLD, voucher T31E (category 3),
    ''' product T31P and location L31.</summary>
    <SetUp>
    Public Sub SevData()
        MainWindow()
        Clean()
        Exec("INSERT INTO master_sev_tld (branch, msisdn, name, saldo) VALUES ('01', '0811031', 'T31 TLD', 100000)")
        Exec("INSERT INTO master_sev_sd (branch, msisdn, name, jenis, msisdn_tld, saldo) VALUES ('01', '0812001', 'T31 SD Satu', '1', '0811031', 50000), ('01', '0812002', 'T31 SD Dua', '1', '0811031', 0)")
        Exec("INSERT INTO master_product (product, `desc`, category) VALUES ('T31E', 'T31 Voucher', '3'), ('T31P', 'T31 Produk', '1')")
        Exec("INSERT INTO master_location (branch, code, name) VALUES ('01', 'L31', 'Gudang L31')")
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        For Each strtable As String In {"trhsrnfa", "trhsinfa", "trhsinefa", "trdinvfb", "trhsrnefb"}
            Exec("DELETE FROM " & strtable & " WHERE branch='01'")
        Next
        Exec("DELETE FROM master_stock_detail1 WHERE product='T31E'")
        Exec("DELETE FROM master_stock_detail WHERE product='T31P'")
        Exec("DELETE FROM master_stock_branch WHERE product IN ('T31E', 'T31P')")
        Exec("DELETE FROM master_sev_tld WHERE msisdn='0811031'")
        Exec("DELETE FROM master_sev_sd WHERE name LIKE 'T31 %'")
        Exec("DELETE FROM master_sev_rs WHERE name LIKE 'T31 %'")
        Exec("DELETE FROM master_customer_sev WHERE cd_cust='T31C'")
        Exec("DELETE FROM master_product WHERE product IN ('T31E', 'T31P')")
        Exec("DELETE FROM master_location WHERE code='L31'")
        ' The merge drops the outlets' key to copy them under the target SD.
        If Exec("SELECT COUNT(*) FROM information_schema.table_constraints WHERE table_schema=DATABASE() AND table_name='master_sev_rs' AND constraint_type='PRIMARY KEY'") = 0 Then
            Exec("ALTER TABLE master_sev_rs ADD PRIMARY KEY (branch, msisdn)")
        End If
    End Sub

    Private Shared Function Vouchers(ByVal strmsisdn As String) As Object
        Return Exec("SELECT qty FROM master_stock_detail1 WHERE branch='01' AND msisdn=@p0 AND product='T31E'", strmsisdn)
    End Function

    ''' <summary>srn, Electric Unit: vouchers T31E from branch Pusat onto SDe 0812001.</summary>
    Private Shared Sub GoodsInToNumber(ByVal decqty As Decimal)
        Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.RBtnJnsSrn2.PerformClick()
        frm.CboTipe.Text = "Branch"
        PressKey(frm.CboTipe, Keys.Space)
        frm.CboDari.Text = "Cabang"
        frm.CboDari1.Text = "Pusat"
        frm.RBtnKe2.Checked = True
        frm.CboKe.Text = "0812001"
        StockMovesTests.AddLine(frm.DTMasuk, "T31E", decqty)
        StockMovesTests.ClickDone(frm, "save", "telah disimpan")
        frm.Close()
    End Sub

    ''' <summary>Goods in WPB (Electric Unit) of 5 T31E onto 0812001, then goods out WKB number to
    ''' number (SDe ke SDe to branch Pusat) of 2 to 0812002: the stock check finds the 5, and the
    ''' vouchers are 3 and 2, with nothing under a location; the goods out's receiving number
    ''' changed to 0812001 and saved, its 2 go back.</summary>
    <Test>
    Public Sub GoodsInAndOutMoveTheVouchersOfTheNumbers()
        GoodsInToNumber(5D)
        Assert.AreEqual(5D, Vouchers("0812001"))

        Dim frm As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
        PressKey(frm.TBoxNo, Keys.Enter)
        frm.RBtnJnsSin2.PerformClick()
        frm.CboTipe.Text = "SDe ke SDe"
        PressKey(frm.CboTipe, Keys.Space)
        frm.CboKe.Text = "Cabang"
        frm.CboKe1.Text = "Pusat"
        frm.CboDrM.Text = "0812001"
        frm.CboKeM.Text = "0812002"
        StockMovesTests.AddLine(frm.DTKeluar, "T31E", 0D)
        Assert.IsEmpty(Messages(Sub() TypeIn(frm.GridKeluar, 0, 4, "2")))
        StockMovesTests.ClickDone(frm, "save", "telah disimpan")
        Assert.AreEqual({3D, 2D}, {Vouchers("0812001"), Vouchers("0812002")})
        Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM master_stock_detail WHERE product='T31E'"))

        frm.TBoxNo.Text = Exec("SELECT trno FROM trhsinfa WHERE branch='01'").ToString
        Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
        frm.CboKeM.Text = "0812001"
        StockMovesTests.ClickDone(frm, "save", "telah disimpan")
        Assert.AreEqual({5D, 0D}, {Vouchers("0812001"), Vouchers("0812002")})
    End Sub

    ''' <summary>The product screen's Saldo after a goods in: 4 T31P into L31, and 5 vouchers T31E
    ''' onto a number.</summary>
    <Test>
    Public Sub ProductScreenShowsTheStockAfterAGoodsIn()
        Dim frm As FrmMasuk = StockMovesTests.NewGoodsIn("Gudang L31")
        StockMovesTests.AddLine(frm.DTMasuk, "T31P", 4D, "Harga", 900D)
        StockMovesTests.ClickDone(frm, "save", "telah disimpan")
        frm.Close()
        GoodsInToNumber(5D)

        Dim produk As FrmProduk = OpenScreen(Of FrmProduk)("nproduk")
        For Each pair As String() In {({"T31P", "4"}), ({"T31E", "5"})}
            Dim strproduct As String = pair(0)
            Assert.IsEmpty(Messages(Sub() produk.GrdProduk.ActiveRow = produk.GrdProduk.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = strproduct)))
            Assert.AreEqual(pair(1), CDec(produk.TBoxSaldo.Text).ToString("0"), strproduct)
        Next
    End Sub

    ''' <summary>The triggers as SHOW TRIGGERS lists them, without the time and user they were made
    ''' by.</summary>
    Private Shared Function Triggers() As List(Of String)
        Dim list As New List(Of String)
        Using con As New MySqlConnection("server=" & Strsvr & ";user id=" & TestUser & ";pwd=" & TestPass & ";database=" & StrdbMain)
            con.Open()
            Using dr As MySqlDataReader = New MySqlCommand("SHOW TRIGGERS", con).ExecuteReader
                While dr.Read
                    list.Add(String.Join("|", dr("Trigger"), dr("Timing"), dr("Event"), dr("Table"), dr("Statement")))
                End While
            End Using
        End Using
        list.Sort()
        Return list
    End Function

    ''' <summary>The number stands in each master and transaction table that the replacement renames.</summary>
    Private Shared Function Uses(ByVal strmsisdn As String) As Object()
        Return {Exec("SELECT saldo FROM master_sev_sd WHERE msisdn=@p0", strmsisdn),
                Exec("SELECT COUNT(*) FROM master_sev_rs WHERE msisdn_sd=@p0", strmsisdn),
                Exec("SELECT COUNT(*) FROM master_customer_sev WHERE msisdn1=@p0", strmsisdn),
                Vouchers(strmsisdn),
                Exec("SELECT COUNT(*) FROM trhsinefa WHERE to_MSISDN=@p0", strmsisdn),
                Exec("SELECT COUNT(*) FROM trdinvfb WHERE from_MSISDN=@p0", strmsisdn),
                Exec("SELECT COUNT(*) FROM trhsrnfa WHERE msisdn=@p0", strmsisdn)}
    End Function

    ''' <summary>SD 0812001 with a transfer, an invoice line, an RS number and its customer, and
    ''' vouchers; "Ganti No SDe" to 0812009: each table holds 0812009 where it held 0812001, the
    ''' saldo, vouchers and the branch's total stay, and the triggers are as they were.</summary>
    <Test>
    Public Sub ReplacementRenamesTheSdWithItsSaldoAndStock()
        GoodsInToNumber(5D)
        Exec("INSERT INTO trhsinefa (branch, trno, trdate, jenis, branch1, from_MSISDN, to_MSISDN, Qty) VALUES ('01', 1, CURDATE(), '1', '01', '0811031', '0812001', 20000)")
        Exec("INSERT INTO trdinvfb (branch, trno, topup_type, from_MSISDN, to_MSISDN, Qty, bayar) VALUES ('01', 1, '3', '0812001', '0815031', 10000, 10000)")
        Exec("INSERT INTO master_sev_rs (branch, msisdn, msisdn_sd, name, jenis) VALUES ('01', '0815031', '0812001', 'T31 RS', '1')")
        Exec("INSERT INTO master_customer_sev (branch, cd_cust, jenis, msisdn1, msisdn2) VALUES ('01', 'T31C', '2', '0812001', '0815031')")
        Dim before As Object() = Uses("0812001")
        Dim triggersBefore As List(Of String) = Triggers()
        Dim branchBefore As Object = Exec("SELECT qty FROM master_stock_branch WHERE branch='01' AND product='T31E'")

        Dim frm As FrmSEV = OpenScreen(Of FrmSEV)("msev")
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4")
        frm.CBoxGSD.Text = frm.CBoxGSD.Items.Cast(Of String).Single(Function(s) s.EndsWith("0812001"))
        frm.TBoxGKode.Text = "0812009"
        Assert.AreEqual({": Proses Replacement Berhasil"}, AnsweringYes(Sub() frm.BtnGProcess.PerformClick()))

        Assert.AreEqual(before, Uses("0812009"))
        Assert.AreEqual(New Object() {Nothing, 0L, 0L, Nothing, 0L, 0L, 0L}, Uses("0812001"))
        Assert.AreEqual(branchBefore, Exec("SELECT qty FROM master_stock_branch WHERE branch='01' AND product='T31E'"))
        Assert.AreEqual(triggersBefore, Triggers())
    End Sub

    ''' <summary>"Ganti No SDe" of 0812001, with an RS number and its customer, to 0812002, a number
    ''' the branch already has: the renames fail, no success is reported, none of them stays, and
    ''' the triggers they dropped are back.</summary>
    <Test>
    Public Sub ReplacementOntoAnExistingSdReportsNoSuccessAndRestoresTheTriggers()
        Exec("INSERT INTO master_sev_rs (branch, msisdn, msisdn_sd, name, jenis) VALUES ('01', '0815031', '0812001', 'T31 RS', '1')")
        Exec("INSERT INTO master_customer_sev (branch, cd_cust, jenis, msisdn1, msisdn2) VALUES ('01', 'T31C', '2', '0812001', '0815031')")
        Dim before As Object() = Uses("0812001")
        Dim triggersBefore As List(Of String) = Triggers()
        Dim frm As FrmSEV = OpenScreen(Of FrmSEV)("msev")
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4")
        frm.CBoxGSD.Text = frm.CBoxGSD.Items.Cast(Of String).Single(Function(s) s.EndsWith("0812001"))
        frm.TBoxGKode.Text = "0812002"
        Dim texts As List(Of String) = AnsweringYes(Sub() frm.BtnGProcess.PerformClick())
        Assert.IsFalse(texts.Any(Function(s) s.Contains("Berhasil")), String.Join("|", texts))
        Assert.AreEqual(before, Uses("0812001"))
        Assert.AreEqual(triggersBefore, Triggers())
    End Sub

    ''' <summary>Ticks SD 0812001 on msev's "Gabung" tab and merges it into 0812002.</summary>
    Private Sub MergeIntoSecondSd()
        Dim frm As FrmSEV = OpenScreen(Of FrmSEV)("msev")
        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("5")
        frm.ChkLBoxSDE.SetItemChecked(frm.ChkLBoxSDE.Items.Cast(Of String).ToList.FindIndex(Function(s) s.EndsWith("0812001")), True)
        frm.CBoxkeSDe.Text = frm.CBoxkeSDe.Items.Cast(Of String).Single(Function(s) s.EndsWith("0812002"))
        Assert.AreEqual({": Proses Penggabungan Berhasil"}, AnsweringYes(Sub() frm.BtnGabung.PerformClick()))
    End Sub

    ''' <summary>"Gabung" of SD 0812001 into 0812002: its RS number and the customer under it stand
    ''' under 0812002 as well, the old ones marked with a leading 1, as are the goods out to the RS
    ''' number (WKS 002) and the goods in to an RS (jenis_sev 3) on the SD.</summary>
    <Test>
    Public Sub MergeMovesTheRsNumbersAndCustomersToTheTarget()
        Exec("INSERT INTO master_sev_rs (branch, msisdn, msisdn_sd, name, jenis) VALUES ('01', '0815031', '0812001', 'T31 RS', '1')")
        Exec("INSERT INTO master_customer_sev (branch, cd_cust, jenis, msisdn1, msisdn2) VALUES ('01', 'T31C', '2', '0812001', '0815031')")
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, jenis_sin, type, fr_msisdn, to_msisdn) VALUES ('01', 1, CURDATE(), '2', '002', '0812001', '0815031')")
        Exec("INSERT INTO trhsrnfa (branch, trno, trdate, jenis_srn, jenis_sev, msisdn) VALUES ('01', 1, CURDATE(), '2', '3', '0812001')")

        MergeIntoSecondSd()

        Assert.AreEqual({"0812001|10815031", "0812002|0815031"}, Exec("SELECT GROUP_CONCAT(msisdn_sd, '|', msisdn ORDER BY msisdn_sd) FROM master_sev_rs WHERE name='T31 RS'").ToString.Split(","c))
        Assert.AreEqual({"0812001|10815031", "0812002|0815031"}, Exec("SELECT GROUP_CONCAT(msisdn1, '|', msisdn2 ORDER BY msisdn1) FROM master_customer_sev WHERE cd_cust='T31C'").ToString.Split(","c))
        Assert.AreEqual("10815031", Exec("SELECT to_msisdn FROM trhsinfa WHERE branch='01' AND trno=1"))
        Assert.AreEqual("10812001", Exec("SELECT msisdn FROM trhsrnfa WHERE branch='01' AND trno=1"))
    End Sub

    ''' <summary>"Gabung" of SD 0812001 into 0812002: the electric its RS number 0815031 sold (invoice
    ''' line, topup type 5) and was paid as commission (WOS to an RS) is marked with a leading 1 too.</summary>
    <Test>
    Public Sub MergeMarksTheElectricOfTheRsNumbers()
        Exec("INSERT INTO master_sev_rs (branch, msisdn, msisdn_sd, name, jenis) VALUES ('01', '0815031', '0812001', 'T31 RS', '1')")
        Exec("INSERT INTO trdinvfb (branch, trno, topup_type, from_MSISDN, to_MSISDN, Qty, bayar) VALUES ('01', 1, '5', '0815031', '0816031', 10000, 10000)")
        Exec("INSERT INTO trhsrnefb (branch, trno, trdate, `to`, to_MSISDN, Qty) VALUES ('01', 1, CURDATE(), '3', '0815031', 5000)")

        MergeIntoSecondSd()

        Assert.AreEqual("10815031", Exec("SELECT from_msisdn FROM trdinvfb WHERE branch='01' AND trno=1"))
        Assert.AreEqual("10815031", Exec("SELECT to_msisdn FROM trhsrnefb WHERE branch='01' AND trno=1"))
    End Sub
End Class
