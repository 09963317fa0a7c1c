''' <summary>
''' Purchasing and stock: each screen saves, deletes and prints the records it offers,
''' driven through the screen as the main window opens it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PurchasingJobsTests

    ''' <summary>An open period of branch 01 for this month.</summary>
    <SetUp>
    Public Sub OpenPeriod()
        MainWindow()
        Exec("DELETE FROM master_periode WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO master_periode (branch, year, month, date_from, date_to, status) VALUES ('01', @p0, @p1, @p2, @p3, 'O')",
             Now.Year, Now.Month, New Date(Now.Year, Now.Month, 1), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1))
    End Sub

    ''' <summary>Leaves the open period as the seed holds it.</summary>
    <TearDown>
    Public Sub ClosePeriod()
        OpenPeriod()
        CloseOpenScreens()
    End Sub

    ''' <summary>The table of that name the report viewer shows (what the report was handed).</summary>
    Private Function ReportTable(ByVal viewer As Control, ByVal strtable As String) As DataTable
        For Each grid As DataGridView In Grids(viewer)
            Dim table As DataTable = TryCast(grid.DataSource, DataTable)
            If table IsNot Nothing AndAlso table.TableName = strtable Then Return table
        Next
        Assert.Fail("the report holds no table " & strtable)
        Return Nothing
    End Function

    Private Function Grids(ByVal ctl As Control) As IEnumerable(Of DataGridView)
        Dim own As IEnumerable(Of DataGridView) = If(TypeOf ctl Is DataGridView, {CType(ctl, DataGridView)}, {})
        Return own.Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) Grids(c)))
    End Function

    ''' <summary>A purchase order is saved only with the head office's authorisation code for this
    ''' computer (FrmLoginE); closed without one, nothing is written.</summary>
    <Test>
    Public Sub PurchaseOrderSaveWaitsForHeadOfficeAuthorisation()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T2S1', 'T2 Supplier')")
        Try
            Dim frm As FrmPO = OpenScreen(Of FrmPO)("pof")
            frm.TBoxPO.Text = "T2PO-1"
            frm.CboAlm.Text = "Pusat"
            frm.CboSup.Text = "T2 Supplier"
            Dim row As DataRow = frm.DTPO.NewRow
            row("No") = 1 : row("Produk") = "T2 Produk" : row("Quantity") = 2D : row("Harga") = 1500D : row("netto") = 3000D
            row("new") = 1 : row("produk1") = "T2P1"
            frm.DTPO.Rows.Add(row)
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.StartsWith("FrmLoginE", texts(0))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trhpofa WHERE po_no='T2PO-1'"))
        Finally
            Exec("DELETE FROM master_supplier WHERE code='T2S1'")
        End Try
    End Sub

    <Test>
    Public Sub PurchaseOrderPrintFillsTheReport()
        Exec("INSERT INTO master_supplier (branch, code, name, person) VALUES ('01', 'T2S1', 'T2 Supplier', 'Budi')")
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T2P1', 'T2 Produk')")
        Exec("INSERT INTO trhpofa (branch, trno, trdate, po_no, cd_sup, cd_addr, dt_del, jenis_po) VALUES ('01', 9201, @p0, 'T2PO-3', 'T2S1', '01', @p0, '1')", Now.Date)
        Exec("INSERT INTO trdpofa (branch, trno, product, qty, price) VALUES ('01', 9201, 'T2P1', 4, 250)")
        Try
            Dim frm As FrmPO = OpenScreen(Of FrmPO)("pof")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim print As FrmPOPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmPOPrint).Single
            print.TBoxPONo1.Text = "9201" : print.TBoxPONo2.Text = "9201"
            Assert.IsEmpty(Messages(Sub() print.BtnPreview.PerformClick()))
            Dim table As DataTable = ReportTable(print.CRptV, "DTPO")
            Assert.AreEqual(1, table.Rows.Count)
            Assert.AreEqual("T2 Supplier", table.Rows(0)(6))
            Assert.AreEqual("Pusat", table.Rows(0)(11))
            Assert.AreEqual("( Fisik )", table.Rows(0)(29))
            Assert.AreEqual(4D, table.Rows(0)(22))
        Finally
            Exec("DELETE FROM trdpofa WHERE trno=9201")
            Exec("DELETE FROM trhpofa WHERE trno=9201")
            Exec("DELETE FROM master_product WHERE product='T2P1'")
            Exec("DELETE FROM master_supplier WHERE code='T2S1'")
        End Try
    End Sub
    <Test>
    Public Sub ElectricOrderSavesItsBill()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T2S1', 'T2 Supplier')")
        Try
            Dim frm As FrmPOS = OpenScreen(Of FrmPOS)("pos")
            frm.TBoxPO.Text = "T2POS-1"
            frm.CboAlm.Text = "Pusat"
            frm.CboSup.Text = "T2 Supplier"
            frm.RBtn3.Checked = True
            frm.CEdtQty.Value = 10
            frm.CEdtPrice.Value = 1000
            Dim texts As List(Of String) = ClickTool(frm, "Save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(11000D, Exec("SELECT tagihan FROM trhposfa WHERE branch='01' AND po_no='T2POS-1' AND cd_sup='T2S1' AND ppn_type='3'"))
        Finally
            Exec("DELETE FROM trhposfa WHERE po_no LIKE 'T2%'")
            Exec("DELETE FROM master_supplier WHERE code='T2S1'")
        End Try
    End Sub
    <Test>
    Public Sub DepositSavesOneLinePerBranch()
        Try
            Dim frm As FrmDepositSP = OpenScreen(Of FrmDepositSP)("podeposit")
            PressKey(frm.MTBoxNo, Keys.Enter)
            frm.RBtn1.Checked = True
            frm.TBoxKet.Text = "T2 deposit"
            Dim row As DataRow = frm.DTDeposit.NewRow
            row("No") = 1 : row("Cabang") = "Pusat" : row("Jumlah") = 5D : row("new") = 1
            frm.DTDeposit.Rows.Add(row)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(5D, Exec("SELECT d.qty FROM trddpstfa d JOIN trhdpstfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks='T2 deposit' AND h.jenis='1' AND d.kd_branch='01'"))
        Finally
            Exec("DELETE d FROM trddpstfa d JOIN trhdpstfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks LIKE 'T2%'")
            Exec("DELETE FROM trhdpstfa WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub
    <Test>
    Public Sub OpeningBalanceSavesItsLines()
        Try
            Dim frm As FrmSA = OpenScreen(Of FrmSA)("srnsa")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.TBoxRem.Text = "T2 saldo awal"
            Dim row As DataRow = frm.DTsa.NewRow
            row("no") = 1 : row("Produk") = "T2 Produk" : row("colli") = "PCS" : row("Harga") = 700D : row("Lokasi") = "G1"
            row("Quantity") = 3D : row("produk1") = "T2P1" : row("new") = 1
            frm.DTsa.Rows.Add(row)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(3D, Exec("SELECT d.qty FROM trdsafa d JOIN trhsafa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks='T2 saldo awal' AND d.product='T2P1' AND d.location='G1' AND d.price=700"))
        Finally
            Exec("DELETE d FROM trdsafa d JOIN trhsafa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks LIKE 'T2%'")
            Exec("DELETE FROM trhsafa WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub
    <Test>
    Public Sub RpTransferSavesItsAmount()
        Try
            Dim frm As FrmKeluarRp = OpenScreen(Of FrmKeluarRp)("sinrp")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.RBtn1.Checked = True
            frm.CBoProduk.Text = "T2P1"
            frm.TBoxKet.Text = "T2 mutasi rp"
            frm.CEdtJlh.Value = 125000
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(125000D, Exec("SELECT rp FROM trhsinefb WHERE branch='01' AND Remarks='T2 mutasi rp' AND jenis='1' AND produk='T2P1' AND trdate=CURDATE()"))
        Finally
            Exec("DELETE FROM trhsinefb WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub
    <Test>
    Public Sub GoodsInSavesHeaderAndLines()
        Exec("INSERT INTO master_location (branch, code, name) VALUES ('01', 'T2L', 'T2 Gudang')")
        Try
            Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.CboTipe.Text = "Terima Pinjaman"
            PressKey(frm.CboTipe, Keys.Space)
            frm.TboxRef.Text = "T2REF"
            frm.CboDari.Text = "Cabang"
            frm.CboDari1.Text = "Pusat"
            frm.CboKe.Text = "T2 Gudang"
            frm.TBoxKet.Text = "T2 masuk"
            Dim row As DataRow = frm.DTMasuk.NewRow
            row("No") = 1 : row("Produk") = "T2 Produk" : row("Colli") = "PCS" : row("Quantity") = 6D : row("Harga") = 900D
            row("produk1") = "T2P1" : row("new") = 1
            frm.DTMasuk.Rows.Add(row)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(6D, Exec("SELECT d.qty FROM trdsrnfa d JOIN trhsrnfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks='T2 masuk' AND h.type='002' AND h.type_from='1' AND h.cd_from='01' AND h.location='T2L' AND d.location='T2L' AND d.product='T2P1' AND d.colli='PCS' AND d.price=900"))
        Finally
            Exec("DELETE d FROM trdsrnfa d JOIN trhsrnfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks LIKE 'T2%'")
            Exec("DELETE FROM trhsrnfa WHERE Remarks LIKE 'T2%'")
            Exec("DELETE FROM master_location WHERE code='T2L'")
        End Try
    End Sub
    <Test>
    Public Sub GoodsOutSavesHeaderAndLines()
        Try
            Dim frm As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.CboTipe.Text = "Meminjamkan Barang"
            frm.CboCons.Text = "WKB"
            frm.TboxRef.Text = "9202"
            frm.CboKe.Text = "Cabang"
            frm.CboKe1.Text = "Pusat"
            frm.TBoxKet.Text = "T2 keluar"
            Dim row As DataRow = frm.DTKeluar.NewRow
            row("No") = 1 : row("Produk") = "T2 Produk" : row("Colli") = "PCS" : row("Lokasi") = "G1" : row("Quantity") = 4D
            row("produk1") = "T2P1" : row("new") = 1 : row("modal") = 500D
            frm.DTKeluar.Rows.Add(row)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(4D, Exec("SELECT d.qty FROM trdsinfa d JOIN trhsinfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks='T2 keluar' AND h.type='002' AND h.type_to='1' AND h.cd_to='01' AND h.ref_no='9202' AND d.location='G1' AND d.product='T2P1' AND d.colli='PCS' AND d.price=500"))
        Finally
            Exec("DELETE d FROM trdsinfa d JOIN trhsinfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.Remarks LIKE 'T2%'")
            Exec("DELETE FROM trhsinfa WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub
    <Test>
    Public Sub ElectricInSavesItsAmount()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T2S1', 'T2 Supplier')")
        Try
            Dim frm As FrmMasukSEV = OpenScreen(Of FrmMasukSEV)("srnsev")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.CBoTipe.Text = "Supplier"
            frm.CboDari.Text = "T2 Supplier"
            frm.TboxRef.Text = "9203"
            frm.RBtnKe1.Checked = True
            frm.CBOMSIDNKe.Text = "0811"
            frm.TboxKet.Text = "T2 masuk sev"
            frm.CEdtJlh.Value = 50000
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(50000D, Exec("SELECT Qty FROM trhsrnefa WHERE branch='01' AND Remarks='T2 masuk sev' AND type='001' AND cd_from='T2S1' AND Refno='9203' AND `to`='1' AND to_MSISDN='0811'"))
        Finally
            Exec("DELETE FROM trhsrnefa WHERE Remarks LIKE 'T2%'")
            Exec("DELETE FROM master_supplier WHERE code='T2S1'")
        End Try
    End Sub
    <Test>
    Public Sub ElectricOutSavesItsAmount()
        Try
            Dim frm As FrmKeluarSEV = OpenScreen(Of FrmKeluarSEV)("sinsev")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.RBtn1.Checked = True
            frm.Cboke.Text = "Pusat"
            frm.CBOMSIDNDari.Text = "0811"
            frm.CBOMSIDNKe.Text = "0812"
            frm.TBoxKet.Text = "T2 keluar sev"
            frm.CEdtJlh.Value = 75000
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(75000D, Exec("SELECT Qty FROM trhsinefa WHERE branch='01' AND Remarks='T2 keluar sev' AND jenis='1' AND to_branch='01' AND from_MSISDN='0811' AND to_MSISDN='0812'"))
        Finally
            Exec("DELETE FROM trhsinefa WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub
    ''' <summary>Hitung generates the day's sheet with the stock on record (opening balance 10, in 6,
    ''' out 4) at its latest cost; the counts typed in are saved on the sheet's line.</summary>
    <Test>
    Public Sub StockOpnameGeneratesTheSheetAndSavesTheCounts()
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T2P1', 'T2 Produk')")
        Exec("INSERT INTO master_product_modal_detail (branch, product, date, hrg_modal) VALUES ('01', 'T2P1', @p0, 700)", Now.Date.AddDays(-1))
        Exec("INSERT INTO trhsafa (branch, trno, trdate, Remarks) VALUES ('01', 9205, @p0, 'T2 sop')", Now.Date)
        Exec("INSERT INTO trdsafa (branch, trno, product, colli, qty) VALUES ('01', 9205, 'T2P1', 'PCS', 10)")
        Exec("INSERT INTO trhsrnfa (branch, trno, trdate, Remarks) VALUES ('01', 9205, @p0, 'T2 sop')", Now.Date)
        Exec("INSERT INTO trdsrnfa (branch, trno, product, colli, qty) VALUES ('01', 9205, 'T2P1', 'PCS', 6)")
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, Remarks) VALUES ('01', 9205, @p0, 'T2 sop')", Now.Date)
        Exec("INSERT INTO trdsinfa (branch, trno, product, colli, qty) VALUES ('01', 9205, 'T2P1', 'PCS', 4)")
        Try
            Dim frm As FrmSOP = OpenScreen(Of FrmSOP)("so")
            Assert.AreEqual({": test"}, ClickTool(frm, "Hitung"))
            Dim row As DataRow = frm.DTsop.Rows.Cast(Of DataRow).Single(Function(r) r(21).ToString = "T2P1")
            Assert.AreEqual({"PCS", 700D, 12D}, {row(2), row(3), row(4)})
            Dim dgv As DataGridView = CType(GetType(Infragistics.Win.UltraWinGrid.UltraGridBase).GetField("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm.GridSOP), DataGridView)
            dgv.CurrentCell = dgv.Rows(frm.DTsop.Rows.IndexOf(row)).Cells(5)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "11"
            dgv.EndEdit()
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, String.Join(vbLf, texts))
            StringAssert.Contains("telah disimpan", texts(0))
            Assert.AreEqual(11D, Exec("SELECT d.qty_wh FROM trdsopfa d JOIN trhsopfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.branch='01' AND h.trdate=CURDATE() AND d.product='T2P1' AND d.qty_pos=12"))
        Finally
            Exec("DELETE d FROM trdsopfa d JOIN trhsopfa h ON h.branch=d.branch AND h.trno=d.trno WHERE h.branch='01' AND h.trdate=CURDATE()")
            Exec("DELETE FROM trhsopfa WHERE branch='01' AND trdate=CURDATE()")
            For Each strtable As String In {"safa", "srnfa", "sinfa"}
                Exec("DELETE FROM trd" & strtable & " WHERE trno=9205")
                Exec("DELETE FROM trh" & strtable & " WHERE trno=9205")
            Next
            Exec("DELETE FROM master_product_modal_detail WHERE product='T2P1'")
            Exec("DELETE FROM master_product WHERE product='T2P1'")
        End Try
    End Sub
    ''' <summary>Goods and electric in and out are refused for a date outside an open period, before
    ''' anything is checked or written.</summary>
    <Test>
    Public Sub StockSavesAreRefusedInAClosedPeriod()
        Exec("UPDATE master_periode SET status='C' WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        For Each strkey As String In {"srn", "sin", "srnsev", "sinsev"}
            Dim frm As Form = OpenScreen(Of Form)(strkey)
            PressKey(CType(frm.Controls.Find("TBoxNo", True).Single, Control), Keys.Enter)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.AreEqual(1, texts.Count, strkey & ": " & String.Join(vbLf, texts))
            StringAssert.Contains("telah di tutup", texts(0), strkey)
            frm.Close()
        Next
    End Sub

    ''' <summary>Clicks the serial button of the goods-in grid's first line; the serial dialog it opens
    ''' (FrmNoSeri) is used and closed with Keluar. Returns the texts of any other box.</summary>
    Private Function SerialDialog(ByVal frm As FrmMasuk, ByVal use As Action(Of FrmNoSeri)) As List(Of String)
        Dim texts As New List(Of String)
        Dim driver As New Timer With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    For Each dlg As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList
                                        driver.Stop()
                                        If TypeOf dlg Is FrmNoSeri Then
                                            use(CType(dlg, FrmNoSeri))
                                            CType(dlg, FrmNoSeri).Btn3.PerformClick()
                                        Else
                                            texts.Add(dlg.GetType.Name & ": " & dlg.Text)
                                            dlg.Close()
                                            driver.Start()
                                        End If
                                    Next
                                End Sub
        Dim dgv As DataGridView = Grids(frm.GridMasuk).First
        dgv.CurrentCell = dgv.Rows(0).Cells("seri1")
        driver.Start()
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(dgv.CurrentCell.ColumnIndex, 0)})
        driver.Stop()
        Return texts
    End Function

    ''' <summary>Serials generated and chosen in the goods-in line's serial dialog are stored for the
    ''' document (trdserfa, not yet taken: flag N), listed as chosen when the dialog opens again, and
    ''' deleted when all are taken back.</summary>
    <Test>
    Public Sub GoodsInSerialsAreSavedAndReadBack()
        Exec("INSERT INTO master_location (branch, code, name) VALUES ('01', 'T2L', 'T2 Gudang')")
        Try
            Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.CboTipe.Text = "Terima Pinjaman"
            PressKey(frm.CboTipe, Keys.Space)
            frm.CboKe.Text = "T2 Gudang"
            Dim row As DataRow = frm.DTMasuk.NewRow
            row("No") = 1 : row("Produk") = "T2 Produk" : row("Colli") = "PCS" : row("Quantity") = 2D : row("produk1") = "T2P1" : row("new") = 1 : row("seri") = 1
            frm.DTMasuk.Rows.Add(row)
            Assert.IsEmpty(SerialDialog(frm, Sub(dlg)
                                                 dlg.TBoxSeri.Text = "92001, 92002"
                                                 dlg.BtnGenerate.PerformClick()
                                                 dlg.Btn22.PerformClick()
                                             End Sub))
            Assert.AreEqual("92001 N T2L T2P1 PCS,92002 N T2L T2P1 PCS", Exec("SELECT GROUP_CONCAT(CONCAT_WS(' ',sn,flag,location,product,colli) ORDER BY sn) FROM trdserfa WHERE branch='01' AND form_code='WPB' AND trno=@p0", frm.TBoxNo.Text))
            Dim chosen As String() = Nothing
            Assert.IsEmpty(SerialDialog(frm, Sub(dlg) chosen = dlg.LBox2.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray))
            Assert.AreEqual({"92001", "92002"}, chosen)
            ' All taken back out of the chosen list, they are no longer stored.
            Assert.IsEmpty(SerialDialog(frm, Sub(dlg) dlg.Btn21.PerformClick()))
            Assert.AreEqual(0L, Exec("SELECT COUNT(*) FROM trdserfa WHERE sn IN ('92001', '92002')"))
        Finally
            Exec("DELETE FROM trdserfa WHERE sn IN ('92001', '92002')")
            Exec("DELETE FROM master_location WHERE code='T2L'")
        End Try
    End Sub

    ''' <summary>srn's Rekon Online Stok stores each branch's closing stock of the day in ol_stock: a
    ''' goods in of 6 at 1,100 (its value without tax, 6,000).</summary>
    <Test>
    Public Sub OnlineRecountStoresTheBranchsClosingStock()
        Exec("INSERT INTO master_product (product, `desc`, category) VALUES ('T2P1', 'T2 Produk', '1')")
        Exec("INSERT INTO trhsrnfa (branch, trno, trdate, jenis_srn, type, Remarks) VALUES ('01', 9207, @p0, '1', '002', 'T2 rekon')", Now.Date)
        Exec("INSERT INTO trdsrnfa (branch, trno, product, colli, location, qty, price) VALUES ('01', 9207, 'T2P1', 'PCS', 'G1', 6, 1100)")
        Try
            Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
            Dim texts As List(Of String) = AnsweringYes(Sub() frm.Btnonline.PerformClick(), Now.ToString("yyyyMMdd"))
            Assert.AreEqual({": Rekon Stok Online Selesai untuk cabang 01"}, texts.ToArray)
            Assert.AreEqual("T2P1 6.00 6000.00 ", Exec("SELECT GROUP_CONCAT(product,' ',qty,' ',qty_rp,' ',msisdn) FROM ol_stock WHERE branch='01' AND tgl=CURDATE()"))
            ' An opening balance of 5 dated in the month is counted in when the button is pressed again.
            Exec("INSERT INTO trhsafa (branch, trno, trdate, Remarks) VALUES ('01', 9207, @p0, 'T2 rekon')", Now.Date)
            Exec("INSERT INTO trdsafa (branch, trno, product, colli, location, qty, price) VALUES ('01', 9207, 'T2P1', 'PCS', 'G1', 5, 1100)")
            AnsweringYes(Sub() frm.Btnonline.PerformClick(), Now.ToString("yyyyMMdd"))
            Assert.AreEqual("T2P1 11.00 11000.00 ", Exec("SELECT GROUP_CONCAT(product,' ',qty,' ',qty_rp,' ',msisdn) FROM ol_stock WHERE branch='01' AND tgl=CURDATE()"))
        Finally
            Exec("DELETE FROM ol_stock WHERE branch='01'")
            Exec("DELETE FROM trdsafa WHERE trno=9207")
            Exec("DELETE FROM trhsafa WHERE trno=9207")
            Exec("DELETE FROM trhsrnfa WHERE trno=9207")
            Exec("DELETE FROM master_stock_detail WHERE product='T2P1'")
            Exec("DELETE FROM master_product WHERE product='T2P1'")
        End Try
    End Sub

    ''' <summary>Once the day's stock opname sheet exists, Hitung is not offered again.</summary>
    <Test>
    Public Sub StockOpnameIsGeneratedOncePerDay()
        Exec("INSERT INTO trhsopfa (branch, trno, trdate, Remarks) VALUES ('01', 9206, @p0, 'T2 sop')", Now.Date)
        Try
            Dim frm As FrmSOP = OpenScreen(Of FrmSOP)("so")
            Dim item As ToolStripItem = ToolItem(frm, "Hitung")
            Assert.IsFalse(item.Enabled)
        Finally
            Exec("DELETE FROM trhsopfa WHERE trno=9206")
        End Try
    End Sub
    ''' <summary>A loaded sheet's line with no stock on record (POS 0) whose only count is a sales
    ''' count of 2 is saved.</summary>
    <Test>
    Public Sub StockOpnameSavesASalesCountWherePosIsZero()
        Exec("INSERT INTO master_product (product, `desc`) VALUES ('T2P1', 'T2 Produk')")
        Exec("INSERT INTO trhsopfa (branch, trno, trdate, Remarks, grpe) VALUES ('01', 9211, @p0, 'T2 sop', 'ADM')", Now.Date)
        Exec("INSERT INTO trdsopfa (branch, trno, product, colli) VALUES ('01', 9211, 'T2P1', 'PCS')")
        Try
            Dim frm As FrmSOP = OpenScreen(Of FrmSOP)("so")
            frm.TBoxNo.Text = "9211"
            PressKey(frm.TBoxNo, Keys.Enter)
            Dim dgv As DataGridView = Grids(frm.GridSOP).First
            dgv.CurrentCell = dgv.Rows(0).Cells(6)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "2"
            dgv.EndEdit()
            StringAssert.Contains("telah disimpan", ClickTool(frm, "save").Single)
            Assert.AreEqual(2D, Exec("SELECT qty_sales FROM trdsopfa WHERE trno=9211"))
        Finally
            Exec("DELETE FROM trdsopfa WHERE trno=9211")
            Exec("DELETE FROM trhsopfa WHERE trno=9211")
            Exec("DELETE FROM master_product WHERE product='T2P1'")
        End Try
    End Sub
    ''' <summary>A saved transfer of type 3 (SDe to SDe), loaded by its number: checking the first type
    ''' leaves it checked instead of the type buttons handing Checked back and forth for good.</summary>
    <Test>
    Public Sub ElectricOutLoadedOfType3TakesTheFirstType()
        Try
            Dim frm As FrmKeluarSEV = OpenScreen(Of FrmKeluarSEV)("sinsev")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.RBtn3.Checked = True
            frm.Cboke.Text = "Pusat"
            frm.CBOMSIDNDari.Text = "0811"
            frm.CBOMSIDNKe.Text = "0812"
            frm.TBoxKet.Text = "T2 keluar sev 3"
            frm.CEdtJlh.Value = 25000
            StringAssert.Contains("telah disimpan", ClickTool(frm, "save").Single)
            frm.TBoxNo.Text = Exec("SELECT trno FROM trhsinefa WHERE Remarks='T2 keluar sev 3'").ToString
            PressKey(frm.TBoxNo, Keys.Enter)
            Assert.IsTrue(frm.RBtn3.Checked)
            frm.RBtn1.Checked = True
            Assert.IsTrue(frm.RBtn1.Checked)
        Finally
            Exec("DELETE FROM trhsinefa WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub

    ''' <summary>A loaded Rp transfer whose number is then typed over is not deleted: neither it nor
    ''' the entry under the typed number goes.</summary>
    <Test>
    Public Sub RpTransferDeleteKeepsAnEntryItDidNotLoad()
        Exec("INSERT INTO trhsinefb (branch, trno, trdate, jenis, produk, rp, Remarks) VALUES ('01', 9208, CURDATE(), '1', 'T2P1', 1000, 'T2 rp'), ('01', 9209, CURDATE(), '1', 'T2P1', 2000, 'T2 rp')")
        Try
            Dim frm As FrmKeluarRp = OpenScreen(Of FrmKeluarRp)("sinrp")
            frm.TBoxNo.Text = "9208"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            frm.TBoxNo.Text = "9209"
            ClickTool(frm, "Delete")
            Assert.AreEqual(2L, Exec("SELECT COUNT(*) FROM trhsinefb WHERE trno IN (9208, 9209)"))
        Finally
            Exec("DELETE FROM trhsinefb WHERE Remarks LIKE 'T2%'")
        End Try
    End Sub

    ''' <summary>The goods out print shows each line's serials: A100 and A101 of T2P1, B200 of
    ''' T2P2, and C300, C302 of T2P3 (a gap).</summary>
    <Test>
    Public Sub GoodsOutPrintShowsEveryLinesSerials()
        Exec("INSERT INTO master_product (product, `desc`, seri) VALUES ('T2P1', 'T2 Satu', '1'), ('T2P2', 'T2 Dua', '1'), ('T2P3', 'T2 Tiga', '1')")
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, jenis_sin, type, type_to, cd_to, Remarks) VALUES ('01', 9210, CURDATE(), '1', '002', '1', '01', 'T2 serial')")
        Exec("INSERT INTO trdsinfa (branch, trno, product, colli, location, qty) VALUES ('01', 9210, 'T2P1', 'PCS', 'G1', 2), ('01', 9210, 'T2P2', 'PCS', 'G1', 1), ('01', 9210, 'T2P3', 'PCS', 'G1', 2)")
        Exec("INSERT INTO trdserfa (branch, form_code, trno, product, colli, location, sn) VALUES ('01', 'WKB', '9210', 'T2P1', 'PCS', 'G1', 'A100'), ('01', 'WKB', '9210', 'T2P1', 'PCS', 'G1', 'A101'), ('01', 'WKB', '9210', 'T2P2', 'PCS', 'G1', 'B200'), ('01', 'WKB', '9210', 'T2P3', 'PCS', 'G1', 'C300'), ('01', 'WKB', '9210', 'T2P3', 'PCS', 'G1', 'C302')")
        Try
            Dim frm As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "Print"))
            Dim print As FrmKeluarPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmKeluarPrint).Single
            print.TBoxNo1.Text = "9210" : print.TBoxNo2.Text = "9210"
            Assert.IsEmpty(Messages(Sub() print.BtnPreview.PerformClick()))
            Dim table As DataTable = ReportData(print.CRptV).Tables("dtkeluar")
            Assert.AreEqual({"T2P1 SN : A100-1", "T2P2 SN : B200", "T2P3 SN : C300, C302"}, table.Rows.Cast(Of DataRow).Select(Function(r) r(12) & " " & r(10).ToString).OrderBy(Function(t) t).ToArray)
        Finally
            Exec("DELETE FROM trdserfa WHERE trno='9210'")
            Exec("DELETE FROM trhsinfa WHERE trno=9210")
            Exec("DELETE FROM master_stock_detail WHERE product LIKE 'T2P_'")
            Exec("DELETE FROM master_product WHERE product LIKE 'T2P_'")
        End Try
    End Sub

    ''' <summary>The goods in print shows each line's serials: A100, A101 and A103 of T2P1 (a gap), then
    ''' B200 of T2P2.</summary>
    <Test>
    Public Sub GoodsInPrintShowsEveryLinesSerials()
        Exec("INSERT INTO master_product (product, `desc`, seri) VALUES ('T2P1', 'T2 Satu', '1'), ('T2P2', 'T2 Dua', '1')")
        Exec("INSERT INTO trhsrnfa (branch, trno, trdate, jenis_srn, type, type_from, cd_from, location, Remarks) VALUES ('01', 9211, CURDATE(), '1', '002', '1', '01', 'G1', 'T2 serial')")
        Exec("INSERT INTO trdsrnfa (branch, trno, product, colli, location, qty) VALUES ('01', 9211, 'T2P1', 'PCS', 'G1', 3), ('01', 9211, 'T2P2', 'PCS', 'G1', 1)")
        Exec("INSERT INTO trdserfa (branch, form_code, trno, product, colli, location, sn) VALUES ('01', 'WPB', '9211', 'T2P1', 'PCS', 'G1', 'A100'), ('01', 'WPB', '9211', 'T2P1', 'PCS', 'G1', 'A101'), ('01', 'WPB', '9211', 'T2P1', 'PCS', 'G1', 'A103'), ('01', 'WPB', '9211', 'T2P2', 'PCS', 'G1', 'B200')")
        Try
            Dim frm As FrmMasuk = OpenScreen(Of FrmMasuk)("srn")
            Dim before As Form() = MainWindow().MdiChildren
            Assert.IsEmpty(ClickTool(frm, "print"))
            Dim print As FrmMasukPrint = MainWindow().MdiChildren.Except(before).OfType(Of FrmMasukPrint).Single
            print.TBoxNo1.Text = "9211" : print.TBoxNo2.Text = "9211"
            Assert.IsEmpty(Messages(Sub() print.BtnPreview.PerformClick()))
            Dim table As DataTable = ReportData(print.CRptV).Tables("dtmasuk")
            Assert.AreEqual({"T2P1 SN : A100-1, A103", "T2P2 SN : B200"}, table.Rows.Cast(Of DataRow).Select(Function(r) r(16) & " " & r(13).ToString).OrderBy(Function(s) s).ToArray)
        Finally
            Exec("DELETE FROM trdserfa WHERE trno='9211'")
            Exec("DELETE FROM trhsrnfa WHERE trno=9211")
            Exec("DELETE FROM master_stock_detail WHERE product LIKE 'T2P_'")
            Exec("DELETE FROM master_product WHERE product LIKE 'T2P_'")
        End Try
    End Sub

    ''' <summary>Electric in from branch Pusat corrected to come from another branch: the new
    ''' source is written.</summary>
    <Test>
    Public Sub ElectricInCorrectionSavesTheChangedSource()
        Exec("INSERT INTO master_branch (branch, code, name) VALUES ('01', 'T2B', 'T2 Cabang')")
        Try
            Dim frm As FrmMasukSEV = OpenScreen(Of FrmMasukSEV)("srnsev")
            PressKey(frm.TBoxNo, Keys.Enter)
            frm.CBoTipe.Text = "Branch"
            frm.CboDari.Text = "Pusat"
            frm.TboxRef.Text = "9204"
            frm.RBtnKe1.Checked = True
            frm.CBOMSIDNKe.Text = "0811"
            frm.TboxKet.Text = "T2 masuk sev"
            frm.CEdtJlh.Value = 50000
            StockMovesTests.ClickDone(frm, "save", "telah disimpan")
            frm.TBoxNo.Text = Exec("SELECT MAX(trno) FROM trhsrnefa WHERE branch='01'").ToString
            Assert.IsEmpty(Messages(Sub() PressKey(frm.TBoxNo, Keys.Enter)))
            frm.CboDari.Text = "T2 Cabang"
            PressKey(frm.CboDari, Keys.A)
            StockMovesTests.ClickDone(frm, "save", "telah disimpan")
            Assert.AreEqual("T2B", Exec("SELECT cd_from FROM trhsrnefa WHERE branch='01' AND Remarks='T2 masuk sev'"))
        Finally
            Exec("DELETE FROM trhsrnefa WHERE Remarks LIKE 'T2%'")
            Exec("DELETE FROM master_branch WHERE code='T2B'")
        End Try
    End Sub

    ''' <summary>A pay type picked from the list on a loaded purchase order zeroes and locks the
    ''' pay term and offers Save.</summary>
    <Test>
    Public Sub PurchaseOrderPayTypePickedFromTheListLocksTheTerm()
        Exec("INSERT INTO trhpofa (branch, trno, trdate, dt_del, pay_type, pay_term) VALUES ('01', 9248, @p0, @p0, 'Hutang (A/P)', 30)", Now.Date)
        Try
            Dim frm As FrmPO = OpenScreen(Of FrmPO)("pof")
            frm.MTBoxNo.Text = "9248"
            Assert.IsEmpty(Messages(Sub() PressKey(frm.MTBoxNo, Keys.Enter)))
            frm.CBoJenis.SelectedIndex = 1
            Assert.AreEqual({"0", False, True}, {frm.MTBoxLama.Text.Trim, frm.MTBoxLama.Enabled, ToolItem(frm, "Save").Enabled})
        Finally
            Exec("DELETE FROM trhpofa WHERE trno=9248")
        End Try
    End Sub

    ''' <summary>Enter in the branch column of a type 1 deposit moves on to its Jumlah column.</summary>
    <Test>
    Public Sub DepositBranchEnterMovesToTheAmountOfItsType()
        Dim frm As FrmDepositSP = OpenScreen(Of FrmDepositSP)("podeposit")
        PressKey(frm.MTBoxNo, Keys.Enter)
        frm.RBtn1.Checked = True
        Dim row As DataRow = frm.DTDeposit.NewRow
        row("No") = 1 : row("Cabang") = "Pusat" : row("new") = 1
        frm.DTDeposit.Rows.Add(row)
        frm.GrdDeposit.Rows(0).Cells(1).Activate()
        PressKey(frm.GrdDeposit, Keys.Enter)
        Assert.AreEqual("Jumlah", frm.GrdDeposit.ActiveCell.Column.Key)
    End Sub

    ''' <summary>A new goods out whose number box holds ten digits, past the Integer range, closes.</summary>
    <Test>
    Public Sub GoodsOutClosesWithANumberPastTheIntegerRange()
        Dim frm As FrmKeluar = OpenScreen(Of FrmKeluar)("sin")
        frm.TBoxNo.Text = "9999999999"
        Assert.IsEmpty(ClickTool(frm, "exit"))
        Assert.IsTrue(frm.IsDisposed)
    End Sub
End Class
