Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The jobs that rest on how the Infragistics stand-in's grid binds and edits: a list bound to a
''' data set's table once its screen is shown, the active row after a grid is refilled, and journal lines
''' typed into a grid's new row with real key and mouse input on the test's X display (xdotool).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class GridStandInTests

    ''' <summary>Key messages pass the control's preprocessing (Tab, Enter), as in the program's message loop, which Application.DoEvents skips.</summary>
    Private Class KeyPreprocessing
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg < &H100 OrElse m.Msg > &H106 Then Return False
            Dim ctl As Control = Control.FromHandle(m.HWnd)
            Return ctl IsNot Nothing AndAlso ctl.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed
        End Function
    End Class

    ''' <summary>Runs xdotool against the test's X display and handles the input it made.</summary>
    Private Shared Sub Xdo(ByVal args As String)
        Dim filter As New KeyPreprocessing
        Application.AddMessageFilter(filter)
        Try
            Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
            Do Until p.HasExited
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            For i As Integer = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Next
        Finally
            Application.RemoveMessageFilter(filter)
        End Try
    End Sub

    ''' <summary>Clicks the grid's new row, then types each line, a Tab after every cell.</summary>
    Private Shared Sub TypeLines(ByVal ugrid As UltraGrid, ParamArray lines()() As String)
        Dim g As DataGridView = Shown(ugrid)
        Dim pt As Drawing.Point = g.PointToScreen(g.GetCellDisplayRectangle(0, g.NewRowIndex, False).Location + New Drawing.Size(5, 5))
        Xdo("mousemove " & pt.X & " " & pt.Y & " click 1")
        For Each line As String() In lines
            For Each cell As String In line
                If cell <> "" Then Xdo("type --delay 20 """ & cell & """")
                Xdo("key Tab")
            Next
        Next
    End Sub

    <TearDown>
    Public Sub CleanUp()
        CloseOpenScreens()
        Exec("DELETE FROM sdb_sms WHERE trno BETWEEN 160001 AND 160004; DELETE FROM master_group WHERE code LIKE 'T16%'")
        ExecIn(StrdbGL, "DELETE d, h FROM trdjvfa d JOIN trhjvfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks LIKE 'T16%'; " &
               "DELETE d, h FROM trdjbfa d JOIN trhjbfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks LIKE 'T16%'")
    End Sub

    <Test>
    Public Sub TransaksiListShowsTheDaysTransactionsInItsGrid()
        Dim frm As FrmApiSdTrx = OpenScreen(Of FrmApiSdTrx)("apisd2")
        Exec("INSERT INTO sdb_sms (branch, trno, tgl, rs, status, total) VALUES ('01', 160001, @p0, 'T16RS', 'S', 1000), ('01', 160002, @p0, 'T16RS', 'P', 2000), ('01', 160003, @p0, 'T16RS', 'G', 0), ('01', 160004, @p0, 'T16RS', 'S', 4000)", Now.Date)
        frm.DtpTrx.Value = Now.Date
        frm.TBoxHp.Text = "T16RS"
        Assert.IsEmpty(Messages(Sub() frm.BtnSearch.PerformClick()))
        StringAssert.StartsWith("Jumlah Trx = 4 ", frm.LblStatus.Text)
        Dim g As DataGridView = Shown(frm.GrdTrx)
        Assert.AreEqual({"160001", "160002", "160003", "160004"}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(frm.GrdTrx.DisplayLayout.Bands(0).Columns(2).Key).FormattedValue)).ToArray)
    End Sub

    <Test>
    Public Sub GroupListsEveryGroupAfterTheSecondSave()
        Dim frm As FrmGroup = OpenScreen(Of FrmGroup)("group")
        For Each strcode As String In {"T16A", "T16B"}
            frm.BtnGNew.PerformClick()
            frm.TBoxGGroup.Text = strcode
            frm.TBoxGnm.Text = strcode & " Group"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Next
        Dim listed As String() = frm.GrdGroup.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells(1).Text).ToArray
        Assert.AreEqual(CLng(Exec("SELECT COUNT(*) FROM master_group")), listed.Length)
        Assert.That(listed, Does.Contain("T16A").And.Contain("T16B"))
    End Sub

    <Test>
    Public Sub JournalVoucherSavesLinesTypedIntoItsGridAlsoAfterASave()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalVch = CType(OpenScreens("GL2", texts).Single, FrmGLJurnalVch)
        For Each strket As String In {"T16 jurnal 1", "T16 jurnal 2"}
            frm.TBoxKet.Text = strket
            TypeLines(frm.GrdDetail, {"T71100", "", "150", "", "", "kas"}, {"T74100", "", "", "150"})
            texts = ClickTool(frm, "save")
            Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
            Assert.AreEqual("T71100:150.00:0.00:kas,T74100:0.00:150.00:", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(d.norek,':',d.debet,':',d.kredit,':',d.Remarks ORDER BY d.norek) FROM trdjvfa d JOIN trhjvfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks=@p0", strket))
        Next
    End Sub

    <Test>
    Public Sub BankJournalSavesLinesTypedIntoItsGrid()
        Dim texts As List(Of String) = Nothing
        Dim frm As FrmGLJurnalBank = CType(OpenScreens("GL3", texts).Single, FrmGLJurnalBank)
        frm.CBoBank.Text = "T16-123"
        frm.TBoxKet.Text = "T16 bank"
        TypeLines(frm.GrdDetail, {"T16-4100", "", "120", "", "T16 a"}, {"T16-4200", "", "80"})
        texts = ClickTool(frm, "save")
        Assert.That(texts, Has.Count.EqualTo(1).And.Some.Contains("telah disimpan"))
        Assert.AreEqual("200.00", Convert.ToString(ExecIn(StrdbGL, "SELECT total FROM trhjbfa WHERE branch='01' AND Remarks='T16 bank'")))
        Assert.AreEqual("T164100:120.00:T16 a,T164200:80.00:", ExecIn(StrdbGL, "SELECT GROUP_CONCAT(d.norek,':',d.jumlah,':',d.Remarks ORDER BY d.norek) FROM trdjbfa d JOIN trhjbfa h ON d.branch=h.branch AND d.trno=h.trno WHERE h.Remarks='T16 bank'"))
    End Sub
End Class
