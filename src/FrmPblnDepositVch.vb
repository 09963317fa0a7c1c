Imports MySql.Data.MySqlClient
''' <summary>
''' Builds a deposit-voucher report for one branch and date range and shows it in a report viewer.
''' Load fills the branch list for the user's group and reads the company name into a field that
''' every report row copies. Preview clears the DtDepositVch table and adds one row per deposit
''' voucher. It then attaches payments and return amounts to those rows through a shared tag.number
''' key, and binds the dataset to the report. Load must run before Preview, because Preview relies
''' on the branch table and the company name that Load fills.
''' </summary>
Public Class FrmPblnDepositVch
    Dim NorneMex1 As New NorneMex, NorneMexTra1 As New ObteNiaTra, mySQL As String = Nothing
    Dim strcompany, strperiod As String
    ''' <summary>
    ''' DtBra is filled in Load and searched again in Preview. DSLapPembelian1 lives as long as the
    ''' form, so Preview clears its table before each refill.
    ''' </summary>
    Dim myCommand As MySqlCommand, DtBra As New DataTable, DSLapPembelian1 As New DSLapPembelian

    ''' <summary>
    ''' Puts focus on the first date each time the form becomes active, which starts the key-up
    ''' focus chain.
    ''' </summary>
    Private Sub FrmPblnDepositVch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DTpTgl1.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights check and the size clamp from Load. The width is 900, or the parent's
    ''' width if that is narrower (an 800-wide parent gives 800x504).
    ''' </summary>
    Private Sub FrmPblnDepositVch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim Frmuts As FrmMain = CType(Me.MdiParent, FrmMain), FrmUsr As New NorneMexUser()
        FrmUsr.F_frmrights(strgrp, "lappblpembeliandepositv")
        If Frmuts.Width >= 900 Then Me.Size = New System.Drawing.Size(900, 504) Else Me.Size = New System.Drawing.Size(Frmuts.Width, 504)
    End Sub

    Private Sub FrmPblnDepositVch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmUts As FrmMain = CType(Me.MdiParent, FrmMain), FrmUsr As New NorneMexUser
        FrmUsr.F_frmrights(strgrp, "lappblpembeliandepositv")
        If frmUts.Width >= 900 Then Me.Size = New System.Drawing.Size(900, 504) Else Me.Size = New System.Drawing.Size(frmUts.Width, 504)

        Dim Dcbra, Dcbnm As DataColumn
        Dcbnm = New DataColumn : Dcbra = New DataColumn
        Dcbnm.Caption = "Kode" : Dcbra.Caption = "Nama"
        ' The name column is added before the code column, so index 0 holds the name and index 1
        ' holds the code, whatever the captions say.
        DtBra.Columns.Add(Dcbra)
        DtBra.Columns.Add(Dcbnm)
        Dim cNB As New MySqlConnection, rNB As MySqlDataReader
        cNB = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim subtot As Decimal, stot As Decimal, rno As Short = 0
        Dim nowyr As Integer = Now.Year, yrmin As Integer = (nowyr - 1), subtotdp As Decimal, grtot As Decimal
        Dim DsGL As New DSLapInventory
        Try
            cNB.Open()
            Dim dr As DataRow
            'ambil nama cabang
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, cNB)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            ' rno counts the branches read, and that count later decides whether the branch combo
            ' is shown.
            rNB = myCommand.ExecuteReader
            Do While rNB.Read
                dr = DtBra.NewRow
                dr.Item(0) = IIf(IsDBNull(rNB.Item("name")) = True, "", rNB.Item("name"))
                dr.Item(1) = IIf(IsDBNull(rNB.Item("branch")) = True, "", rNB.Item("branch"))
                DtBra.Rows.Add(dr)
                rno = rno + 1
            Loop
            rNB.Close()

            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(mySQL, cNB)
            myCommand.Parameters.AddWithValue("@com", strocom)
            rNB = myCommand.ExecuteReader
            ' If several rows come back, the last one wins. If none come back, strcompany keeps
            ' its previous value.
            Do While rNB.Read
                strcompany = IIf(IsDBNull(rNB.Item("name")) = True, "", rNB.Item("name"))
            Loop
            rNB.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Close sits outside the Try, so it runs after an error too.
        cNB.Close()

        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        ' Preselects the user's own branch by matching its code in column 1 and showing its name
        ' from column 0. With no match, the text stays empty.
        For kolomrowstr As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(kolomrowstr).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(kolomrowstr).Item(0)
                Exit For
            End If
        Next

        ' In this single-line If, the statements up to Else belong to Then. The combo and its
        ' label appear only when the group has two or more branches.
        If rno > 1 Then CboBra.Visible = True : Label1.Visible = True Else CboBra.Visible = False : Label1.Visible = False

    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles between a collapsed box of height 30 and an expanded box of height 122, and
        ' moves the viewer's top padding to keep it below the box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every key release in the combo moves focus on. Together with the two date handlers, this
    ''' walks combo, first date, second date and then the preview button.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        DTpTgl1.Focus()
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl1.KeyUp
        DTpTgl2.Focus()
    End Sub
    Private Sub DTPTgl2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl2.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim CNB As New MySqlConnection
        Cursor = Cursors.WaitCursor

        Dim RptBPB As New RptPblnDepositVch
        Dim DtTable As MySqlDataReader
        Dim rpath As String, ltgl As System.DateTime, CRowX, CRowZ() As DataRow
        Dim acperk, rbra, vbra, nopo, noref As String, cp As Boolean, nilai As Decimal
        ' Without a visible combo, the user's branch code serves as both the query code and the
        ' branch text printed on the report.
        vbra = strgbra : rbra = strgbra : acperk = strgbra

        ' A visible but empty combo stops the preview and resets the cursor, because without a
        ' branch the queries would have nothing to filter on.
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong") : CboBra.Focus() : Cursor = Cursors.Default : Exit Sub
        End If

        ' Maps the displayed name back to its code. If no name matches, vbra and rbra both stay
        ' strgbra.
        If CboBra.Visible = True Then
            For Each CRow As DataRow In DtBra.Rows
                If CboBra.Text.Trim = CRow(0).ToString.Trim Then vbra = CRow(1) : rbra = CRow(0) : Exit For
            Next
        End If
        rpath = ""
        CNB = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' strperiod is copied into every row as the report's period caption.
        strperiod = DTpTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTpTgl2.Value.ToString("dd-MM-yyyy")
        'deposit voucher
        rpath = "select 'AAF' as `jenis`,trno,trdate,tagihan from trhpofa where `branch`=@bra " & _
                "and (`trdate` between @tgl1 and @tgl2) "
        ' Vouchers come from two header tables, and each is tagged AAF or AAS by its source. UNION
        ' drops rows that are identical in every selected column.
        rpath = rpath + "union select 'AAS' as `jenis`,trno,trdate,tagihan from trhposfa where `branch`=@bra " & _
                "and (`trdate` between @tgl1 and @tgl2) "
        ' Cleared before the Try so that an earlier preview's rows never mix into this one.
        DSLapPembelian1.Tables("DtDepositVch").Clear()
        Try
            CNB.Open()
            myCommand = New MySqlCommand(rpath, CNB)
            myCommand.Parameters.AddWithValue("@bra", vbra)
            ' Dates are sent as yyyyMMdd strings, and BETWEEN includes both ends of the range.
            myCommand.Parameters.AddWithValue("@tgl1", DTpTgl1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@tgl2", DTpTgl2.Value.ToString("yyyyMMdd"))
            DtTable = myCommand.ExecuteReader
            Do While DtTable.Read
                CRowX = DSLapPembelian1.Tables("DtDepositVch").NewRow
                CRowX(0) = strcompany
                CRowX(1) = strperiod
                CRowX(2) = rbra
                ' The key joins tag and number, so AAF with trno 0012 gives "AAF.0012". The
                ' payment and return loops rebuild the same string to find this row.
                CRowX(3) = IIf(IsDBNull(DtTable.Item("jenis")) = True, "", DtTable.Item("jenis")) & "." & IIf(IsDBNull(DtTable.Item("trno")) = True, "", DtTable.Item("trno"))
                CRowX(4) = DtTable.Item("trdate")
                CRowX(5) = IIf(IsDBNull(DtTable.Item("tagihan")) = True, 0, DtTable.Item("tagihan"))
                DSLapPembelian1.Tables("DtDepositVch").Rows.Add(CRowX)
            Loop
            DtTable.Close()

            ' Payments are filtered on the voucher's date, not the payment's date. A later payment
            ' for an in-range voucher is therefore still included.
            rpath = "SELECT a.`po_cons`,a.`po_no`,a.`trno`,a.`trdate`,a.`pembayaran` from `trhapfa` a,`trhpofa` b where " & _
            "a.`branch`=b.`branch` and a.`po_no`=b.trno and a.po_cons='AAF' and a.`branch`=@bra and " & _
            "(b.`trdate` between @tgl1 and @tgl2) "

            rpath = rpath + "UNION SELECT a.`po_cons`,a.`po_no`,a.`trno`,a.`trdate`,a.`pembayaran` from `trhapfa` a,`trhposfa` b where " & _
            "a.`branch`=b.`branch` and a.`po_no`=b.trno and a.po_cons='AAS' and a.`branch`=@bra and " & _
            "(b.`trdate` between @tgl1 and @tgl2) "
            myCommand = New MySqlCommand(rpath, CNB)
            myCommand.Parameters.AddWithValue("@bra", vbra)
            myCommand.Parameters.AddWithValue("@tgl1", DTpTgl1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@tgl2", DTpTgl2.Value.ToString("yyyyMMdd"))
            DtTable = myCommand.ExecuteReader
            Do While DtTable.Read
                ' The payment date is used as the row date only when no deposit row matches the
                ' key.
                ltgl = DtTable.Item("trdate")

                nopo = IIf(IsDBNull(DtTable.Item("po_cons")) = True, "", DtTable.Item("po_cons")) & _
                        "." & IIf(IsDBNull(DtTable.Item("po_no")) = True, "", DtTable.Item("po_no"))
                ' Resets per payment so values from the previous payment cannot leak into a new
                ' row.
                cp = False : acperk = "" : noref = "" : nilai = 0
                CRowZ = DSLapPembelian1.Tables("DtDepositVch").Select("no_po=" & "'" & nopo & "'", "no_po")
                ' Only the first row that Select returns is examined, because the loop always
                ' exits after one pass.
                For Each CRow As DataRow In CRowZ
                    acperk = CRow(3) : ltgl = CRow(4) : nilai = CRow(5)
                    noref = "BAP." & IIf(IsDBNull(DtTable.Item("trno")) = True, "", DtTable.Item("trno"))

                    ' A payment with the same BAP number as the slot already filled adds to its
                    ' amount instead of making a new row.
                    If noref.Trim = CRow(6).ToString.Trim Then
                        cp = True
                        CRow(8) = CRow(8) + IIf(IsDBNull(DtTable.Item("pembayaran")) = True, 0, DtTable.Item("pembayaran"))
                        Exit For
                    End If

                    ' An empty payment slot on the deposit row takes this payment's number, date
                    ' and amount.
                    If CRow(6).ToString.Trim = "" Then
                        cp = True
                        CRow(6) = noref
                        CRow(7) = DtTable.Item("trdate")
                        CRow(8) = IIf(IsDBNull(DtTable.Item("pembayaran")) = True, 0, DtTable.Item("pembayaran"))
                    End If
                    Exit For
                Next

                ' Any other payment gets its own row. That row copies the key, date and amount of
                ' the examined deposit row, or uses an empty key, the payment's date and 0 when no
                ' row matched.
                If cp = False Then
                    CRowX = DSLapPembelian1.Tables("DtDepositVch").NewRow
                    CRowX(0) = strcompany
                    CRowX(1) = strperiod
                    CRowX(2) = rbra
                    CRowX(3) = acperk
                    CRowX(4) = ltgl
                    CRowX(5) = nilai
                    CRowX(6) = noref
                    CRowX(7) = DtTable.Item("trdate")
                    CRowX(8) = IIf(IsDBNull(DtTable.Item("pembayaran")) = True, 0, DtTable.Item("pembayaran"))
                    ' Column 12 is set to 1 only on rows added after the deposit rows. Deposit
                    ' rows leave it unset.
                    CRowX(12) = 1
                    DSLapPembelian1.Tables("DtDepositVch").Rows.Add(CRowX)
                End If

            Loop
            DtTable.Close()

            '---------------------------POTONGAN RETUR----------------------------------------------------------------
            rpath = "select 'AAF' as `refcons`,a.`ref_no`,a.`trno`,a.`trdate`,b.`qty`,c.`ppn_type`,c.`disc` as `disch`,d.`price`,d.`disc` " & _
            "from `trhsrnfa` a,`trdsrnfa` b,`trhpofa` c,`trdpofa` d where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`='001'"

            ' The AAF part joins return lines to voucher lines by branch, voucher number and
            ' product to get each product's price and line discount. Only returns of type '001'
            ' are taken.
            rpath = rpath + " and a.`branch`=c.`branch` and c.`branch`=d.`branch` and c.`trno`=d.`trno` and a.`ref_no`=c.`trno` " & _
            "and a.`ref_cons`='AAF' and b.`product`=d.`product` and "

            rpath = rpath & " a.`branch`=@bra AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) "

            ' The AAS part reads qty straight from the return header with price and line discount
            ' forced to 0. UNION ALL keeps repeated rows, so each return line is counted.
            rpath = rpath + " UNION ALL select 'AAS' as `refcons`,a.`refno` AS `ref_no`,a.`trno`,a.`trdate`,a.`qty`,b.`ppn_type`," & _
            "b.`disc` as `disch`,0 as `price`,0 as `disc` from `trhsrnefa` a,`trhposfa` b where a.`branch`=b.`branch` and a.`type`='001'"

            ' Rows are sorted by return number, so lines of the same return arrive together.
            rpath = rpath & " and a.`refno`=b.`trno` and a.`branch`=@bra AND (b.`trdate` BETWEEN @tgl1 AND @tgl2)  order by `trno`,`trdate` "
            myCommand = New MySqlCommand(rpath, CNB)
            myCommand.Parameters.AddWithValue("@bra", vbra)
            myCommand.Parameters.AddWithValue("@tgl1", DTpTgl1.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@tgl2", DTpTgl2.Value.ToString("yyyyMMdd"))
            DtTable = myCommand.ExecuteReader

            Do While DtTable.Read
                acperk = IIf(IsDBNull(DtTable.Item("refcons")) = True, "", DtTable.Item("refcons"))
                nopo = acperk & "." & IIf(IsDBNull(DtTable.Item("ref_no")) = True, "", DtTable.Item("ref_no"))
                noref = IIf(IsDBNull(DtTable.Item("trno")) = True, "", DtTable.Item("trno"))
                ltgl = DtTable.Item("trdate")
                Dim tjml As Decimal = IIf(IsDBNull(DtTable.Item("qty")) = True, 0, DtTable.Item("qty"))
                Dim spn As String = IIf(IsDBNull(DtTable.Item("ppn_type")) = True, "", DtTable.Item("ppn_type"))
                Dim subtot, disc, grtot, price As Decimal
                Dim dtotc As Decimal = IIf(IsDBNull(DtTable.Item("disch")) = True, 0, DtTable.Item("disch"))
                Dim grtotc As Decimal = 0
                disc = IIf(IsDBNull(DtTable.Item("disc")) = True, 0, DtTable.Item("disc"))
                price = IIf(IsDBNull(DtTable.Item("price")) = True, 0, DtTable.Item("price"))

                subtot = 0 : grtot = 0

                ' Example for AAF: price 100, qty 2, line disc 10 and header disc 5. subtot is
                ' 200*0.10 = 20. grtotc is (200-20)*0.05 = 9. grtot is 200-9 = 191.
                If disc > 0 Then subtot = (price * tjml) * (disc / 100)
                If dtotc > 0 Then
                    If acperk = "AAF" Then
                        grtotc = ((price * tjml) - subtot) * (dtotc / 100)
                    Else
                        ' For AAS the qty value is used directly as the amount. qty 500 with
                        ' header disc 10 gives grtotc 50 and grtot 450.
                        grtotc = tjml * (dtotc / 100)
                    End If
                End If
                If acperk = "AAF" Then
                    noref = "CAA." & noref
                    grtot = (price * tjml) - grtotc
                Else
                    noref = "CAS." & noref
                    grtot = tjml - grtotc
                End If
                ' With ppn_type "3", the amount is multiplied by 1.1 as a Double and stored back
                ' into the Decimal, so 450 becomes 495.
                If spn = "3" Then grtot = Convert.ToDouble(grtot) * 1.1

                ' acperk is reused here as a scratch value, after it has already served as the
                ' return's tag when the key was built.
                cp = False : acperk = "" : nilai = 0
                CRowZ = DSLapPembelian1.Tables("DtDepositVch").Select("no_po=" & "'" & nopo & "'", "no_po")
                ' Unlike the payment loop, this loop keeps searching every row with the key until
                ' it finds a matching or empty return slot.
                For Each CRow As DataRow In CRowZ
                    acperk = CRow(3) : ltgl = CRow(4) : nilai = CRow(5)

                    ' Several product lines of one return share a number, so their amounts are
                    ' added into one slot.
                    If noref.Trim = CRow(9).ToString.Trim Then
                        cp = True
                        CRow(11) = CRow(11) + grtot
                        Exit For
                    End If

                    ' The first row with an empty return slot takes this return.
                    If CRow(9).ToString.Trim = "" Then
                        cp = True
                        CRow(9) = noref
                        CRow(10) = DtTable.Item("trdate")
                        CRow(11) = grtot
                        Exit For
                    End If
                Next

                ' If every row holds a different return, a new row is added. Its key, date and
                ' amount come from the last row examined, or are empty/0 with the return's date
                ' when no row matched.
                If cp = False Then
                    CRowX = DSLapPembelian1.Tables("DtDepositVch").NewRow
                    CRowX(0) = strcompany
                    CRowX(1) = strperiod
                    CRowX(2) = rbra
                    CRowX(3) = acperk
                    CRowX(4) = ltgl
                    CRowX(5) = nilai
                    CRowX(9) = noref
                    CRowX(10) = DtTable.Item("trdate")
                    CRowX(11) = grtot
                    CRowX(12) = 1
                    DSLapPembelian1.Tables("DtDepositVch").Rows.Add(CRowX)
                End If
            Loop
            DtTable.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        ' The connection is closed and the report bound even when the Try failed.
        CNB.Close()
        RptBPB.SetDataSource(DSLapPembelian1)
        ' The stamp reads "Printed by: USER\yyyyMMdd\HHmmss". Each part is zero-padded by taking
        ' the right two characters of "00" plus the number, so month 3 becomes "03".
        Dim strPrint As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        RptBPB.SetParameterValue("strprinted", strPrint)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, so repeated previews do
        ' not keep old report objects open.
        If CRptV.ReportSource IsNot RptBPB AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RptBPB
        ' The print and export buttons appear only when intPrint is 1. Any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False : CRptV.ShowPrintButton = False
        End If
        Cursor = Cursors.Default
    End Sub


End Class
