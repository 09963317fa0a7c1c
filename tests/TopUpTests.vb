''' <summary>The top-ups through the modem: the invoice screen's Transfer (FrmInvTSev) and the
''' electric stock-out's (FrmKeluarTSev), on the modem stand-in's port.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class TopUpTests
    Private Const Tld As String = "0811000111"

    <SetUp>
    Public Sub TopUpData()
        MainWindow()
        Clean()
        Exec("INSERT INTO master_sev_tld (branch, msisdn, name) VALUES ('01', @p0, 'T21 TLD')", Tld)
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        Exec("DELETE FROM master_sev_tld WHERE name='T21 TLD'")
        Exec("DELETE FROM master_customer_sev WHERE cd_cust='T21C'")
        For Each strtable As String In {"trhinvfa", "trdinvfc", "trhsinfa", "trdsinfa"}
            Exec("DELETE FROM " & strtable & " WHERE branch='01' AND trno=92101")
        Next
    End Sub

    ''' <summary>The screen that the tool "Transfer" of the screen of that menu key opens, connected
    ''' to the modem port with that wait limit and no extra delays, as a user sets them.</summary>
    Friend Shared Function ConnectedScreen(Of T As Form)(ByVal strkey As String, ByVal strport As String, ByVal strwait As String) As T
        Dim texts As List(Of String) = Nothing
        Dim frmkey As Form = OpenScreens(strkey, texts).Single
        Dim before As Form() = MainWindow().MdiChildren
        Assert.IsEmpty(ClickTool(frmkey, "Transfer"))
        Dim frm As Form = MainWindow().MdiChildren.Except(before).Single
        CType(frm.Controls.Find("CBoxPort", True)(0), ComboBox).Text = strport
        CType(frm.Controls.Find("TBoxModemWaitLimit", True)(0), MaskedTextBox).Text = strwait
        For Each strname As String In {"TBoxDelayAI", "TBoxDBS", "TBoxDAE"}
            CType(frm.Controls.Find(strname, True)(0), MaskedTextBox).Text = "0"
        Next
        Assert.IsEmpty(Messages(AddressOf CType(frm.Controls.Find("BtnCon", True)(0), Button).PerformClick))
        StringAssert.Contains("Init Modem Selesai", frm.Controls.Find("RTBoxSum", True)(0).Text)
        Return CType(frm, T)
    End Function

    ''' <summary>Clicks the button cell of the grid's row, as a user does.</summary>
    Friend Shared Function ClickButton(ByVal ugrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal introw As Integer, ByVal intcol As Integer) As List(Of String)
        Dim dgv As DataGridView = CType(GetType(Infragistics.Win.UltraWinGrid.UltraGridBase).GetField("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ugrid), DataGridView)
        dgv.CurrentCell = dgv.Rows(introw).Cells(intcol)
        Return Messages(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(intcol, introw)}))
    End Function

    ''' <summary>An invoice's electric lines from the TLD (5 x 2, 10 x 1, 20 x 3): Connect, Cek
    ''' Saldo and TopUp run through the modem to "Transfer Selesai", the lines are written done
    ''' with the operator's reference, the branch gets its SMS, and a Refresh refuses a second
    ''' top-up.</summary>
    <Test>
    Public Sub InvoiceTopUpIsDoneOnce()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, cd_cust) VALUES ('01', 92101, CURDATE(), 'T21C')")
        Exec("INSERT INTO master_customer_sev (branch, cd_cust, msisdn2) VALUES ('01', 'T21C', '0813000444')")
        For Each strline As String In {"'5', 2", "'10', 1", "'20', 3"}
            Exec("INSERT INTO trdinvfc (branch, trno, from_MSISDN, to_MSISDN, product, qty) VALUES ('01', 92101, @p0, '0812000222', " & strline & ")", Tld)
        Next
        Dim frm As FrmInvTSev = ConnectedScreen(Of FrmInvTSev)("inv", "SIMMODEM", "5000")
        frm.TBoxPin.Text = "1234"
        Assert.IsEmpty(Messages(AddressOf frm.BtnSaldo.PerformClick))
        StringAssert.Contains("Jumlah", frm.RTBoxSum.Text)
        frm.CboSDe.Text = Tld
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Assert.AreEqual(3, frm.GridInv.Rows.Count)
        frm.ChkBoxSMS.Checked = True
        Assert.AreEqual({": Transfer Selesai"}, ClickButton(frm.GridInv, 0, 11))
        StringAssert.Contains("AT+CMGS=0813000444", frm.RTBoxAt.Text)
        Assert.AreEqual(3L, Exec("SELECT COUNT(*) FROM trdinvfc WHERE trno=92101 AND Status_topup='S' AND dt_topup=CURDATE() AND hour_topup<>'' AND user_update='admin' AND LENGTH(noref)=20"))
        StringAssert.Contains("SUKSES", Exec("SELECT remarks FROM trhinvfa WHERE trno=92101"))
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Assert.AreEqual({"Sukses", "Sukses", "Sukses"}, frm.GridInv.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells(7).Text).ToArray)
        Assert.AreEqual({": Tidak boleh transfer lagi, Transaksi sudah sukses"}, ClickButton(frm.GridInv, 1, 11))
    End Sub

    ''' <summary>An invoice with both Nom 2 and Nom 12 is refused before the modem is used, and the
    ''' screen is free for the next top-up: a second click is refused for the same reason, not as
    ''' one still running.</summary>
    <Test>
    Public Sub InvoiceTopUpOfNom2And12IsRefusedAndLeavesTheScreenFree()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, cd_cust) VALUES ('01', 92101, CURDATE(), 'T21C')")
        For Each strline As String In {"'2', 1", "'12', 1"}
            Exec("INSERT INTO trdinvfc (branch, trno, from_MSISDN, to_MSISDN, product, qty) VALUES ('01', 92101, @p0, '0812000222', " & strline & ")", Tld)
        Next
        Dim frm As FrmInvTSev = ConnectedScreen(Of FrmInvTSev)("inv", "SIMMODEM", "5000")
        frm.TBoxPin.Text = "1234"
        frm.CboSDe.Text = Tld
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        For i As Integer = 1 To 2
            Assert.AreEqual({": Trx GAGAL, Nom 2 dan 12 tidak bisa ditopup secara bersamaan"}, ClickButton(frm.GridInv, 0, 11))
        Next
    End Sub

    ''' <summary>With Axis chosen in the main window, the invoice's payment lines (trdinvfb) of a
    ''' fixed amount and a free one go through Axis's menu, and the operator's SMS marks them done
    ''' with its reference.</summary>
    <Test>
    Public Sub AxisTopUpWritesThePaymentLines()
        Exec("INSERT INTO trhinvfa (branch, trno, trdate, cd_cust) VALUES ('01', 92101, CURDATE(), 'T21C')")
        For Each decqty As Decimal In {50000D, 25000D}
            Exec("INSERT INTO trdinvfb (branch, trno, from_MSISDN, to_MSISDN, topup_type, Qty) VALUES ('01', 92101, @p0, '0838000555', 'R', @p1)", Tld, decqty)
        Next
        MainWindow().TSCBoxProduct.SelectedItem = "Axis"
        Try
            Dim frm As FrmInvTSev = ConnectedScreen(Of FrmInvTSev)("inv", "SIMMODEM", "5000")
            frm.TBoxPin.Text = "1234"
            frm.CboSDe.Text = Tld
            Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
            Assert.AreEqual({": Transfer Selesai"}, ClickButton(frm.GridInv, 0, 11))
            Assert.AreEqual(2L, Exec("SELECT COUNT(*) FROM trdinvfb WHERE trno=92101 AND Status_topup='S' AND dt_topup=CURDATE() AND LENGTH(noref)=20"))
        Finally
            MainWindow().TSCBoxProduct.SelectedItem = "Indosat"
            Exec("DELETE FROM trdinvfb WHERE branch='01' AND trno=92101")
        End Try
    End Sub

    ''' <summary>An electric stock-out's lines from the TLD: Transfer runs through the modem to
    ''' "Transfer Selesai", the lines keep the hour and the operator's reference, and a Refresh
    ''' refuses a second transfer.</summary>
    <Test>
    Public Sub ElectricOutTransferIsDoneOnce()
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, jenis_sin, fr_msisdn, to_msisdn) VALUES ('01', 92101, CURDATE(), '2', @p0, '0812000333')", Tld)
        For Each strline As String In {"'5', 2", "'10', 1"}
            Exec("INSERT INTO trdsinfa (branch, trno, product, qty) VALUES ('01', 92101, " & strline & ")")
        Next
        Dim frm As FrmKeluarTSev = ConnectedScreen(Of FrmKeluarTSev)("sin", "SIMMODEM", "5")
        frm.TBoxPin.Text = "1234"
        frm.CboSDe.Text = Tld
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Assert.AreEqual(2, frm.GridInv.Rows.Count)
        Assert.AreEqual({": Transfer Selesai"}, ClickButton(frm.GridInv, 0, 12))
        Assert.AreEqual(2L, Exec("SELECT COUNT(*) FROM trdsinfa WHERE trno=92101 AND hour_topup<>'' AND user_update='admin' AND LENGTH(Refno)=20"))
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Assert.AreEqual("Sukses", frm.GridInv.Rows(1).Cells(7).Text)
        Assert.AreEqual({": Tidak boleh transfer lagi, Transaksi sudah sukses"}, ClickButton(frm.GridInv, 1, 12))
    End Sub

    ''' <summary>On the first port the screen offers, with nothing behind it, there is nothing to
    ''' read: Connect ends each command in "Modem Timeout" and runs to its end instead of
    ''' waiting for good.</summary>
    <Test>
    Public Sub ConnectToAPortWithNoModemTimesOut()
        Dim strport As String = IO.Ports.SerialPort.GetPortNames().FirstOrDefault
        Assume.That(strport, [Is].Not.Null, "this machine has no serial port")
        Dim frm As FrmInvTSev = ConnectedScreen(Of FrmInvTSev)("inv", strport, "200")
        StringAssert.Contains("Open: SUCCESS", frm.RTBoxAt.Text)
        StringAssert.Contains("Modem Timeout", frm.RTBoxAt.Text)
    End Sub

    ''' <summary>A modem that does not answer within the wait limit (0 seconds) ends the electric
    ''' stock-out's transfer in "Modem Error", and the screen gives its buttons back.</summary>
    <Test>
    Public Sub ElectricOutModemErrorGivesTheButtonsBack()
        Exec("INSERT INTO trhsinfa (branch, trno, trdate, jenis_sin, fr_msisdn, to_msisdn) VALUES ('01', 92101, CURDATE(), '2', @p0, '0812000333')", Tld)
        Exec("INSERT INTO trdsinfa (branch, trno, product, qty) VALUES ('01', 92101, '5', 2)")
        Dim frm As FrmKeluarTSev = ConnectedScreen(Of FrmKeluarTSev)("sin", "SIMMODEM", "5")
        frm.TBoxPin.Text = "1234"
        frm.CboSDe.Text = Tld
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        frm.TBoxModemWaitLimit.Text = "0"
        Assert.IsEmpty(ClickButton(frm.GridInv, 0, 12))
        StringAssert.Contains("Modem Error", frm.RTBoxSum.Text)
        Assert.IsTrue(frm.BtnRefresh.Enabled)
        Assert.IsTrue(frm.BtnSaldo.Enabled)
    End Sub
End Class
