''' <summary>Transfer Pulsa of the electric transfers (FrmKeluarSEVTSev, FrmKeluarSEV's tool 5), on
''' the modem stand-in's port.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class TransferPulsaTests
    Private Const Tld As String = "0811032000"

    <SetUp>
    Public Sub TransferData()
        MainWindow()
        Clean()
        Exec("INSERT INTO master_sev_tld (branch, msisdn, name, saldo) VALUES ('01', @p0, 'T32 TLD', 350000)", Tld)
    End Sub

    <TearDown>
    Public Sub Clean()
        CloseOpenScreens()
        Exec("DELETE FROM trhsinefa WHERE branch='01' AND from_MSISDN=@p0", Tld)
        Exec("DELETE FROM master_sev_tld WHERE msisdn=@p0", Tld)
    End Sub

    ''' <summary>Two transfers from the TLD (saldo 350,000) saved on sinsev, 250,000 and 100,000 to
    ''' two SDe numbers, their top-up date yesterday and no hour: its tool "Transfer" lists both;
    ''' Transfer without a PIN is refused; with the PIN the first goes through the modem with its
    ''' amount and number, and it alone gets today's date, the hour and the reference, and shows as
    ''' done.</summary>
    <Test>
    Public Sub TransferSendsTheAmountAndMarksItsTransferDone()
        Dim frmsev As FrmKeluarSEV = OpenScreen(Of FrmKeluarSEV)("sinsev")
        For Each strto As String In {"0812032001", "0812032002"}
            PressKey(frmsev.TBoxNo, Keys.Enter)
            frmsev.RBtn1.Checked = True
            frmsev.Cboke.Text = "Pusat"
            frmsev.CBOMSIDNDari.Text = Tld
            frmsev.CBOMSIDNKe.Text = strto
            frmsev.DtpTopUp.Value = Now.AddDays(-1)
            frmsev.CEdtJlh.Value = If(strto.EndsWith("1"), 250000D, 100000D)
            PressKey(frmsev.CEdtJlh, Keys.D0)
            StringAssert.Contains("telah disimpan", ClickTool(frmsev, "save").Single)
        Next
        Dim frm As FrmKeluarSEVTSev = TopUpTests.ConnectedScreen(Of FrmKeluarSEVTSev)("sinsev", "SIMMODEM", "5")
        frm.CboSDe.Text = Tld
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Dim rows As Func(Of String()) = Function() frm.GridInv.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells(3).Text & " " & CDec(r.Cells(5).Value).ToString("0") & " " & r.Cells(7).Text).ToArray
        Assert.AreEqual({"0812032001 250000 ", "0812032002 100000 "}, rows())
        Assert.AreEqual({": Masukkan Pin"}, TopUpTests.ClickButton(frm.GridInv, 0, 12))
        Dim untouched As Func(Of Object) = Function() Exec("SELECT COUNT(*) FROM trhsinefa WHERE from_MSISDN=@p0 AND dt_topup<CURDATE() AND hour_topup NOT REGEXP '[0-9]' AND Refno1=''", Tld)
        Assert.AreEqual(2L, untouched())
        frm.TBoxPin.Text = "1234"
        Assert.AreEqual({": Transfer Selesai"}, TopUpTests.ClickButton(frm.GridInv, 0, 12))
        StringAssert.Contains(" > 250000", frm.RTBoxAt.Text)
        StringAssert.Contains(" > 0812032001", frm.RTBoxAt.Text)
        Assert.AreEqual(1L, Exec("SELECT COUNT(*) FROM trhsinefa WHERE from_MSISDN=@p0 AND to_MSISDN='0812032001' AND dt_topup=CURDATE() AND hour_topup REGEXP '^[0-9]{4}$' AND LENGTH(Refno1)=20", Tld))
        Assert.AreEqual(1L, untouched())
        Assert.IsEmpty(Messages(AddressOf frm.BtnRefresh.PerformClick))
        Assert.AreEqual({"0812032001 250000 Sukses", "0812032002 100000 "}, rows())
    End Sub
End Class
