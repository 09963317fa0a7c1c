''' <summary>
''' Group 2 (purchasing and stock): each screen saves, deletes and prints the records it offers,
''' driven through the screen as the main window opens it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class G2JobsTests

    ''' <summary>An open period of branch 01 for this month.</summary>
    <SetUp>
    Public Sub OpenPeriod()
        MainWindow()
        Exec("DELETE FROM master_periode WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        Exec("INSERT INTO master_periode (branch, year, month, date_from, date_to, status) VALUES ('01', @p0, @p1, @p2, @p3, 'O')",
             Now.Year, Now.Month, New Date(Now.Year, Now.Month, 1), New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1))
    End Sub

    <TearDown>
    Public Sub ClosePeriod()
        Exec("DELETE FROM master_periode WHERE branch='01' AND year=@p0 AND month=@p1", Now.Year, Now.Month)
        For Each frm As Form In MainWindow().MdiChildren
            frm.Close()
        Next
    End Sub

    ''' <summary>Clicks the screen's toolbar item of the tool key and returns the messages it raised.</summary>
    Private Function ClickTool(ByVal frm As Form, ByVal strkey As String) As List(Of String)
        Dim item As ToolStripItem = Strips(frm).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) String.Equals(i.Name, strkey, StringComparison.OrdinalIgnoreCase))
        Assert.IsTrue(item.Enabled, strkey & " is not enabled")
        Return Messages(Sub()
                            item.PerformClick()
                            Application.DoEvents()
                        End Sub)
    End Function

    Private Function Strips(ByVal ctl As Control) As IEnumerable(Of ToolStrip)
        Dim own As IEnumerable(Of ToolStrip) = If(TypeOf ctl Is ToolStrip, {CType(ctl, ToolStrip)}, {})
        Return own.Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) Strips(c)))
    End Function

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

    ''' <summary>The user presses and lets go of the key in the control.</summary>
    Private Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        ctl.GetType.GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    Private Function Screen(Of T As Form)(ByVal strkey As String) As T
        Dim texts As List(Of String) = Nothing
        Dim frm As Form = OpenScreens(strkey, texts).Single
        Assert.IsEmpty(texts)
        Return CType(frm, T)
    End Function

    ''' <summary>A purchase order is saved only with the head office's authorisation code for this
    ''' computer (FrmLoginE); closed without one, nothing is written.</summary>
    <Test>
    Public Sub PurchaseOrderSaveWaitsForHeadOfficeAuthorisation()
        Exec("INSERT INTO master_supplier (branch, code, name) VALUES ('01', 'T2S1', 'T2 Supplier')")
        Try
            Dim frm As FrmPO = Screen(Of FrmPO)("pof")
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
            Dim frm As FrmPO = Screen(Of FrmPO)("pof")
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
            Dim frm As FrmPOS = Screen(Of FrmPOS)("pos")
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
            Dim frm As FrmDepositSP = Screen(Of FrmDepositSP)("podeposit")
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
            Dim frm As FrmSA = Screen(Of FrmSA)("srnsa")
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
End Class
