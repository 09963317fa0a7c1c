' Loads one saved transaction, chosen by transaction number and the current branch, from MySQL
' into the invoice form. FTampil1 first reads the header row from trhinvfa into the form's Old*
' fields and header controls. Only when a header was found does it go on: it fills DTINV from
' trdinvfa, adds outstanding quantities from a referenced document depending on the type code,
' then fills DTSEV from trdinvfb and DTINV1 from trdinvfc while rebuilding OldDecGtotalSEV. After
' the connection closes it sets row selectors, tool 2 and CBoxLunas from the loaded values, and
' returns whether a header existed.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInv
    Inherits Form

    ''' <summary>
    ''' Declared without As, so the result is typed Object. It returns cbr: True once any header row
    ''' matched strtrno and strgbra, and False when none matched or the header query failed before
    ''' its first row.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        Dim i, m, z, j, k As Integer
        Dim p As Integer
        ' Tools 1 and 2 start disabled. This method turns on only tool 2 again, and only under the
        ' conditions checked after the connection closes.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim DRow As DataRow
        Dim cn1 As New MySqlConnection
        Dim total, diskon, pot, gtotal, Ntotal, qty, aax, bbx As Decimal
        Dim Dec, Dec1, Dec2, Bayar, Qty1sev As Decimal
        Dim ada As Boolean
        Dim cbr As Boolean
        Dim line, linen As Integer
        Dim Seri As String
        Dim jlsadj, DStr, awal As String
        Dim Ket, Ket1, Ket2, StrDesc, StrDesc1, StrKet, StrKet1, StrLoc As String
        Dim myReader As MySqlDataReader
        ' Built from the form-wide server, user, password and database values. The connection is
        ' opened inside the Try and closed after it, so a failure in any query still reaches
        ' cn1.Close.
        cn1 = NorneMex1.F_con(strSvr, strusr, strpass, StrdbMain)
        ' DISTINCT drops identical header rows. If several different rows still match, the loop
        ' below runs once per row, and the last row's values win in every field and control.
        Me.mySQL = "select distinct `type`,`trdate`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`," _
        & "`Remarks`,`Remarks1`,`Remarks2`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`," _
        & "`cd_wil`,`top`,`disc`,`disca`,`pay_cash`,`pay_ebank`,`pay_cek`,`pay_credit`,`dst`,`tagihan_sev`," _
        & "`penerimaan` from `trhinvfa`" _
        & " where `trno`=@trno and `branch`=@branch"
        ' Resets per-load state so an empty lookup does not keep grid rows or a grand total from
        ' an earlier load. DTINV1 is cleared only later, once a header is found.
        OldStrdst = ""
        gtotal = 0
        cbr = False
        CboSales.Enabled = True
        DTINV.Rows.Clear()
        DTSEV.Rows.Clear()
        CboSales.Enabled = True
        ' Set when any top-up row in trdinvfb or trdinvfc has status "S". It keeps tool 2 disabled
        ' at the end.
        ada = False

        Dim DRw As DataRow

        Try
            cn1.Open()
            Me.myCommand = New MySqlCommand(mySQL, cn1)
            Me.myCommand.Parameters.AddWithValue("@trno", strtrno)
            Me.myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            Do While myReader.Read
                cbr = True
                boobaru = False
                ' Replaced further down by the stored dst column of the same row.
                OldStrdst = "006"
                OldStrNo = strtrno
                ' Text columns fall back to "" and numeric ones to 0 when the column is NULL. The
                ' values are kept in Old* fields and also copied into the controls below.
                OldDTPTgl = IIf(IsDBNull(myReader.GetDateTime("trdate")), Now, myReader.GetDateTime("trdate"))
                OldStrTipe = IIf(IsDBNull(myReader.Item("type")), "", myReader.Item("type"))
                OldStrCons = IIf(IsDBNull(myReader.Item("ref_cons")), "", myReader.Item("ref_cons"))
                OldStrRefno = IIf(IsDBNull(myReader.Item("ref_no")), "", myReader.Item("ref_no"))
                OldStrtypepelanggan = IIf(IsDBNull(myReader.Item("type_cust")), "", myReader.Item("type_cust"))
                OldStrpelanggan = IIf(IsDBNull(myReader.Item("cd_cust")), "", myReader.Item("cd_cust"))
                OldStrJnsSales = IIf(IsDBNull(myReader.Item("type_sales")), "", myReader.Item("type_sales"))
                OldStrsales = IIf(IsDBNull(myReader.Item("cd_sales")), "", myReader.Item("cd_sales"))
                OldStrwil = IIf(IsDBNull(myReader.Item("cd_wil")), "", myReader.Item("cd_wil"))
                OldIntTop = IIf(IsDBNull(myReader.Item("top")), 0, myReader.Item("top"))
                OldStrKet = IIf(IsDBNull(myReader.Item("remarks")), "", myReader.Item("remarks"))
                OldStrKet1 = IIf(IsDBNull(myReader.Item("remarks1")), "", myReader.Item("remarks1"))
                OldStrKet2 = IIf(IsDBNull(myReader.Item("remarks2")), "", myReader.Item("remarks2"))
                OldStrNoFak = IIf(IsDBNull(myReader.Item("no_faktur")), "", myReader.Item("no_faktur"))
                OldStrNoFak1 = IIf(IsDBNull(myReader.Item("kd_cbg")), "", myReader.Item("kd_cbg"))
                ' The decimal columns use the short-circuit If, so GetDecimal is called only when
                ' the column actually holds a value.
                OldDecDis = If(IsDBNull(myReader.Item("disc")), 0D, myReader.GetDecimal("disc"))
                OldDecDisA = If(IsDBNull(myReader.Item("disca")), 0D, myReader.GetDecimal("disca"))
                OldDecCash = If(IsDBNull(myReader.Item("pay_cash")), 0D, myReader.GetDecimal("pay_cash"))
                OldDecEbank = If(IsDBNull(myReader.Item("pay_ebank")), 0D, myReader.GetDecimal("pay_ebank"))
                OldDecCredit = If(IsDBNull(myReader.Item("pay_credit")), 0D, myReader.GetDecimal("pay_credit"))
                OldDecCek = If(IsDBNull(myReader.Item("pay_cek")), 0D, myReader.GetDecimal("pay_cek"))
                OldDecGtotalSEV = If(IsDBNull(myReader.Item("tagihan_sev")), 0D, myReader.GetDecimal("tagihan_sev"))
                ' Kept only in the local gtotal. After the Try it decides whether CBoxLunas is
                ' shown.
                gtotal = If(IsDBNull(myReader.Item("penerimaan")), 0D, myReader.GetDecimal("penerimaan"))


                DTpTgl.Value = OldDTPTgl
                CboCons.Text = OldStrCons
                TboxRef.Text = OldStrRefno
                TBoxKet.Text = OldStrKet
                TBoxKet1.Text = OldStrKet1
                TBoxKet2.Text = OldStrKet2
                NUDLama.Value = OldIntTop
                TBoxNoFaktur.Text = OldStrNoFak
                TBoxNoFaktur1.Text = OldStrNoFak1
                CEdtDisc.Value = OldDecDis
                CEdtDiscA.Value = OldDecDisA
                CEdtCash.Value = OldDecCash

                CEdtEBank.Value = OldDecEbank
                CEdtCredit.Value = OldDecCredit
                CEdtCek.Value = OldDecCek
                ' The grand total is the sum of the four payment amounts, and the total adds the
                ' amount discount back on top. For example, cash 50,000 plus credit 25,000 with
                ' disca 5,000 gives 75,000 and 80,000.
                CEdtGTotal.Value = OldDecCash + OldDecCek + OldDecEbank + OldDecCredit
                CEdtTotal.Value = CEdtGTotal.Value + OldDecDisA
                ' Copies the stored tagihan_sev before OldDecGtotalSEV is reset and rebuilt from
                ' the top-up rows. OldDecNtotalSEV therefore keeps the header figure.
                OldDecNtotalSEV = OldDecGtotalSEV
                OldDecGtotal = CEdtGTotal.Value

                ' All four payment checkboxes are cleared and their editors disabled first. Index
                ' 0 is cash, 1 e-bank, 2 cek and 3 credit, matching the checks below.
                ChkLBoxJenis.SetItemChecked(0, False)
                ChkLBoxJenis.SetItemChecked(1, False)
                ChkLBoxJenis.SetItemChecked(2, False)
                ChkLBoxJenis.SetItemChecked(3, False)
                CEdtCash.Enabled = False
                CEdtEBank.Enabled = False
                CEdtCek.Enabled = False
                CEdtCredit.Enabled = False


                ' Type codes "001" to "004" lock the reference box. Every other code, "006"
                ' included, leaves it editable.
                If OldStrTipe = "001" Or OldStrTipe = "002" Or OldStrTipe = "003" Or OldStrTipe = "004" Then
                    TboxRef.Enabled = False
                Else
                    TboxRef.Enabled = True
                End If


                ' CboSales is also locked below when the sales type is "1"; otherwise it stays
                ' enabled from the reset above.
                If OldStrTipe = "006" Then
                    CboSales.Enabled = False
                End If

                ' A nonzero stored amount checks its payment method and enables its editor. A zero
                ' amount leaves the method unchecked and the editor disabled at 0.
                If OldDecCash <> 0 Then
                    ChkLBoxJenis.SetItemChecked(0, True)
                    CEdtCash.Enabled = True
                Else
                    CEdtCash.Value = 0
                End If

                If OldDecEbank <> 0 Then
                    ChkLBoxJenis.SetItemChecked(1, True)
                    CEdtEBank.Enabled = True
                Else
                    CEdtEBank.Value = 0
                End If

                If OldDecCek <> 0 Then
                    ChkLBoxJenis.SetItemChecked(2, True)
                    CEdtCek.Enabled = True
                Else
                    CEdtCek.Value = 0
                End If

                If OldDecCredit <> 0 Then
                    ChkLBoxJenis.SetItemChecked(3, True)
                    CEdtCredit.Enabled = True
                Else
                    CEdtCredit.Value = 0
                End If

                ' This stored value is compared with "006" after the Try to decide whether grid
                ' rows may be selected and tool 2 enabled.
                OldStrdst = IIf(IsDBNull(myReader.Item("dst")), "", myReader.Item("dst"))
                StrTipe = OldStrTipe
                ' Finds the display text for the stored type code by matching DtTipe column 1
                ' (both sides trimmed) and shows column 0. With no match, CboTipe keeps its
                ' previous text.
                For i = 0 To DtTipe.Rows.Count - 1
                    If OldStrTipe.Trim = DtTipe.Rows(i).Item(1).ToString.Trim Then
                        CboTipe.Text = DtTipe.Rows(i).Item(0)
                        Exit For
                    End If
                Next i
                CboTipe.Enabled = False
                ' type_cust picks the lookup table for the customer combo: "1" uses DtBra, "2"
                ' DtSup and "3" DtCust. Any other value leaves the combo's DataSource and text
                ' unchanged.
                Select Case OldStrtypepelanggan
                    Case "1"
                        CboPelanggan.DataSource = DtBra
                        For m = 0 To DtBra.Rows.Count - 1
                            If OldStrpelanggan.Trim = DtBra.Rows(m).Item(1).ToString.Trim Then
                                CboPelanggan.Text = DtBra.Rows(m).Item(0)
                                Exit For
                            End If
                        Next m
                    Case "2"
                        CboPelanggan.DataSource = DtSup
                        For z = 0 To DtSup.Rows.Count - 1
                            If OldStrpelanggan.Trim = DtSup.Rows(z).Item(1).ToString.Trim Then
                                CboPelanggan.Text = DtSup.Rows(z).Item(0)
                                Exit For
                            End If
                        Next z
                    Case "3"
                        CboPelanggan.DataSource = DtCust
                        ' DtCust is searched with a DataTable.Select filter on kode, built by
                        ' concatenation. Only the first match's column 0 is shown, and unlike the
                        ' two loops above the table side is not trimmed.
                        Dim DRows() As DataRow = DtCust.Select("kode='" & OldStrpelanggan.Trim & "'", "kode")
                        For Each DRow In DRows
                            CboPelanggan.Text = DRow(0)
                            Exit For
                        Next

                End Select
                ' Sales type "1" looks the code up in DtBra and locks the combo. "4" looks it up
                ' in DtSales. Other values keep the combo's current text.
                Select Case OldStrJnsSales
                    Case "1"
                        CboSales.Enabled = False
                        For j = 0 To DtBra.Rows.Count - 1
                            If OldStrsales.Trim = DtBra.Rows(j).Item(1).ToString.Trim Then
                                CboSales.Text = DtBra.Rows(j).Item(0)
                                Exit For
                            End If
                        Next j

                    Case "4"
                        For k = 0 To DtSales.Rows.Count - 1
                            If OldStrsales.Trim = DtSales.Rows(k).Item(1).ToString.Trim Then
                                CboSales.Text = DtSales.Rows(k).Item(0)
                                Exit For
                            End If
                        Next k
                End Select
                ' The region code is resolved the same way through DtWil.Select on kode, taking
                ' column 0 of the first match.
                Dim DRws() As DataRow = DtWil.Select("kode='" & OldStrwil.Trim & "'", "kode")
                For Each DRw In DRws
                    CBoWilayah.Text = DRw(0)

                    Exit For
                Next
            Loop

            ' The reader must be closed before the next command runs, since a MySqlConnection
            ' allows only one open reader at a time.
            myReader.Close()
            'trdinvfa
            If cbr = True Then

                ' The inner join with master_product supplies desc and seri. A line whose product
                ' has no master_product row is not returned and so never reaches DTINV.
                Me.mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`colli`,a.`location`,a.`line`,b.`seri`,a.`line_ref`," _
                & "a.`price`,a.`disc`,a.`disca`,a.`original_price`,a.`original_disc`  from `trdinvfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                myCommand = New MySqlCommand(mySQL, cn1)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myReader = myCommand.ExecuteReader
                DTINV.Rows.Clear()
                Do While myReader.Read
                    awal = ""
                    jlsadj = ""
                    awal = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                    jlsadj = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                    DStr = IIf(IsDBNull(myReader.Item("colli")), "", myReader.Item("colli"))
                    StrLoc = IIf(IsDBNull(myReader.Item("location")), "", myReader.Item("location"))
                    ' diskon receives the price column, total the disc column and pot the disca
                    ' column. The grid columns below are filled from these variables under those
                    ' names.
                    qty = If(IsDBNull(myReader.Item("qty")), 0D, myReader.GetDecimal("qty"))
                    diskon = If(IsDBNull(myReader.Item("price")), 0D, myReader.GetDecimal("price"))
                    total = If(IsDBNull(myReader.Item("disc")), 0D, myReader.GetDecimal("disc"))
                    pot = If(IsDBNull(myReader.Item("disca")), 0D, myReader.GetDecimal("disca"))
                    bbx = If(IsDBNull(myReader.Item("original_price")), 0D, myReader.GetDecimal("original_price"))
                    aax = If(IsDBNull(myReader.Item("original_disc")), 0D, myReader.GetDecimal("original_disc"))
                    ' Net is quantity times price minus the amount discount. For type "014", a
                    ' zero-quantity line with a nonzero price takes the price as its amount: qty 0
                    ' and price 20,000 give 20,000 instead of 0.
                    Ntotal = (qty * diskon) - pot
                    If OldStrTipe = "014" Then
                        If qty = 0 And diskon <> 0 Then
                            Ntotal = diskon
                        End If
                    End If
                    linen = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                    Seri = IIf(IsDBNull(myReader.Item("seri")), 0, myReader.Item("seri"))
                    line = IIf(IsDBNull(myReader.GetInt16("line_ref")), 0, myReader.GetInt16("line_ref"))
                    ' p numbers rows from 1 in load order. It starts at 0 as an unassigned Integer
                    ' and continues through the referenced-document rows appended below.
                    p = p + 1
                    DRow = DTINV.NewRow

                    DRow(0) = p
                    DRow(1) = jlsadj
                    DRow(2) = DStr
                    DRow(3) = StrLoc
                    DRow(4) = diskon
                    DRow(5) = qty
                    ' Gross amount is price times quantity, with the same "014" zero-quantity rule
                    ' as above.
                    DRow(6) = diskon * qty
                    If OldStrTipe = "014" Then
                        If qty = 0 And diskon <> 0 Then
                            DRow(6) = diskon
                        End If
                    End If

                    DRow(7) = total
                    DRow(8) = pot
                    ' Net column is gross minus disca. For example, qty 3 at 10,000 with disca
                    ' 2,000 gives gross 30,000 and net 28,000.
                    DRow(9) = DRow(6) - DRow(8)
                    ' Column 10 is the product code and column 25 the line_ref. Both are used
                    ' below to match lines from the referenced document.
                    DRow(10) = awal
                    DRow(11) = bbx
                    DRow(12) = aax
                    DRow(15) = Seri
                    DRow(17) = linen
                    ' Columns 19 to 23 keep a second copy of product, colli, location, price and
                    ' quantity as loaded.
                    DRow(19) = awal
                    DRow(20) = DStr
                    DRow(21) = StrLoc
                    DRow(22) = diskon
                    DRow(23) = qty
                    DRow(25) = line
                    DRow(27) = ""


                    DTINV.Rows.Add(DRow)
                Loop
                myReader.Close()
                ' The header type picks the referenced document, identified by ref_no in
                ' OldStrRefno. "006" reads trdppjfa, "008" and "009" read trdsinfa, and other
                ' types add nothing.
                Select Case StrTipe
                    Case "006" 'trdppjfa
                        ' jumlah is saldo_awal+minta1+minta2 minus tarik+jual+sisa, and only lines
                        ' where it is above zero return. For example, 10+5+0 minus (2+6+1) gives
                        ' 6.
                        Me.mySQL = "select distinct b.`desc`,b.`seri`,a.`location`,a.`product`,a.`colli`,(a.`saldo_awal`+a.`minta1`+a.`minta2`)-(a.`tarik`+a.`jual`+a.`sisa`) as `jumlah`,a.`line` from `trdppjfa` a,`master_product` b where a.`product`=b.`product` and " _
                        & " a.`trno`=@trno and a.`branch`=@branch and (a.`saldo_awal`+a.`minta1`+a.`minta2`)-(a.`tarik`+a.`jual`+a.`sisa`)>0"
                        Me.myCommand = New MySqlCommand(mySQL, cn1)
                        Me.myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                        Me.myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myReader = myCommand.ExecuteReader
                        Dim found As Boolean = False
                        Do While myReader.Read
                            awal = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                            qty = IIf(IsDBNull(myReader.GetDecimal("jumlah")), 0, myReader.GetDecimal("jumlah"))

                            linen = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                            found = False
                            ' A referenced line matches when its trimmed product equals column 10
                            ' and its line equals column 25. Every matching row, not only the
                            ' first, has the balance added to columns 18 and 24.
                            For i = 0 To DTINV.Rows.Count - 1
                                If awal.Trim = DTINV.Rows(i).Item(10).ToString.Trim And linen = DTINV.Rows(i).Item(25) Then
                                    DTINV.Rows(i).Item(18) += qty
                                    DTINV.Rows(i).Item(24) += qty
                                    found = True
                                End If
                            Next
                            ' An unmatched line with a positive balance becomes a new row with
                            ' zero price and quantity, column 13 set to 1 and the balance in
                            ' column 18. Its amount columns 6 to 9 are left unset.
                            If Not found Then
                                p = p + 1
                                DRow = DTINV.NewRow

                                DRow(0) = p
                                DRow(1) = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                                DRow(2) = IIf(IsDBNull(myReader.Item("colli")), "", myReader.Item("colli"))
                                DRow(3) = IIf(IsDBNull(myReader.Item("location")), "", myReader.Item("location"))
                                DRow(4) = 0
                                DRow(11) = 0
                                DRow(5) = 0
                                DRow(10) = awal
                                DRow(13) = 1
                                DRow(15) = IIf(IsDBNull(myReader.Item("seri")), "", myReader.Item("seri"))

                                DRow(18) = qty
                                DRow(25) = linen

                                DTINV.Rows.Add(DRow)

                            End If
                        Loop
                        myReader.Close()
                    Case "008", "009"

                        ' For "008" and "009", jumlah is qty minus qty2 with no sign filter. Only
                        ' existing rows are updated; an unmatched line adds no row.
                        Me.mySQL = "select distinct `product`,`qty`- `qty2` as `jumlah`,`line` from `trdsinfa` where " _
                       & "`trno`=@trno and `branch`=@branch"
                        Me.myCommand = New MySqlCommand(mySQL, cn1)
                        Me.myCommand.Parameters.AddWithValue("@trno", OldStrRefno)
                        Me.myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myReader = myCommand.ExecuteReader
                        Do While myReader.Read
                            awal = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                            qty = IIf(IsDBNull(myReader.GetDecimal("jumlah")), 0, myReader.GetDecimal("jumlah"))
                            linen = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                            For i = 0 To DTINV.Rows.Count - 1
                                If awal.Trim = DTINV.Rows(i).Item(10).ToString.Trim And linen = DTINV.Rows(i).Item(25) Then
                                    DTINV.Rows(i).Item(18) += qty
                                    DTINV.Rows(i).Item(24) += qty

                                End If
                            Next
                        Loop
                        myReader.Close()

                End Select
                'trdinvfb


                Ket2 = ""
                ' Top-up service rows from trdinvfb go to DTSEV.
                Me.mySQL = "select distinct `topup_type`,`disc_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`disc`,`disca`,`Qty`,`noref`,`original_disc`,`line`,`bayar`,`Status_topup`" _
                   & " from `trdinvfb` " _
                   & " where `trno`=@trno and `branch`=@branch"
                Me.myCommand = New MySqlCommand(mySQL, cn1)
                Me.myCommand.Parameters.AddWithValue("@trno", strtrno)
                Me.myCommand.Parameters.AddWithValue("@branch", strgbra)
                myReader = myCommand.ExecuteReader
                DTSEV.Rows.Clear()
                ' OldDecGtotalSEV is rebuilt as the sum of bayar over trdinvfb plus the net
                ' amounts of trdinvfc. p restarts so each grid numbers its rows from 1.
                OldDecGtotalSEV = 0
                p = 0
                Do While myReader.Read
                    Ket = IIf(IsDBNull(myReader.Item("topup_type")), "", myReader.Item("topup_type"))
                    Ket1 = IIf(IsDBNull(myReader.Item("disc_type")), "", myReader.Item("disc_type"))
                    StrDesc = IIf(IsDBNull(myReader.Item("from_MSISDN")), "", myReader.Item("from_MSISDN"))
                    StrKet1 = IIf(IsDBNull(myReader.Item("to_MSISDN")), "", myReader.Item("to_MSISDN"))
                    StrKet = IIf(IsDBNull(myReader.Item("hour_topup")), "", myReader.Item("hour_topup"))
                    StrDesc1 = IIf(IsDBNull(myReader.Item("noref")), "", myReader.Item("noref"))
                    Qty1sev = IIf(IsDBNull(myReader.GetDecimal("qty")), 0, myReader.GetDecimal("qty"))

                    Dec = IIf(IsDBNull(myReader.GetDecimal("disc")), 0, myReader.GetDecimal("disc"))
                    Dec1 = IIf(IsDBNull(myReader.GetDecimal("disca")), 0, myReader.GetDecimal("disca"))
                    Dec2 = IIf(IsDBNull(myReader.GetDecimal("original_disc")), 0, myReader.GetDecimal("original_disc"))
                    Bayar = IIf(IsDBNull(myReader.GetDecimal("bayar")), 0, myReader.GetDecimal("bayar"))
                    linen = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                    Ket2 = IIf(IsDBNull(myReader.Item("Status_topup")), "", myReader.Item("Status_topup"))
                    ' The one-letter status is shown as a word. Any other value, "" included,
                    ' passes through unchanged. "S" also sets ada.
                    Select Case Ket2
                        Case "S"
                            Ket2 = "SUKSES"
                            ada = True
                        Case "P"
                            Ket2 = "PENDING"
                        Case "G"
                            Ket2 = "GAGAL"
                    End Select
                    p = p + 1
                    DRow = DTSEV.NewRow
                    DRow(0) = p
                    ' The top-up type code is shown as DtSJenis column 0 of the row whose column 1
                    ' matches. With no match, column 1 stays unset.
                    For Each DRj As DataRow In DtSJenis.Rows
                        If DRj(1).ToString.Trim = Ket.Trim Then
                            DRow(1) = DRj(0)
                            Exit For
                        End If
                    Next
                    DRow(2) = StrDesc
                    DRow(3) = StrKet1
                    DRow(4) = StrDesc1
                    DRow(5) = myReader.Item("dt_topup")
                    DRow(6) = StrKet
                    DRow(8) = Dec
                    DRow(9) = Dec1
                    DRow(10) = Bayar
                    ' disc_type "1" and "2" pick the first and second DtSJenisD rows for column 12
                    ' and put the quantity in column 7. Any other value leaves both unset, while
                    ' column 16 keeps the raw code.
                    If Ket1 = "1" Then
                        DRow(7) = Qty1sev
                        DRow(12) = DtSJenisD.Rows(0).Item(0)
                    End If
                    If Ket1 = "2" Then
                        DRow(7) = Qty1sev
                        DRow(12) = DtSJenisD.Rows(1).Item(0)
                    End If
                    DRow(11) = Dec2
                    DRow(15) = linen
                    DRow(16) = Ket1
                    DRow(17) = StrDesc
                    DRow(18) = StrKet1
                    DRow(19) = Dec
                    DRow(20) = Qty1sev
                    DRow(21) = ""
                    DRow(22) = Ket2

                    DTSEV.Rows.Add(DRow)
                    ' Only bayar counts toward the top-up total for these rows, not disc or disca.
                    OldDecGtotalSEV += Bayar
                Loop
                myReader.Close()

                'trdinvfc
                Me.mySQL = "select distinct a.`topup_type`,a.`from_MSISDN`,a.`to_MSISDN`,a.`dt_topup`,a.`hour_topup`,a.`product`,b.`desc`,a.`qty`,a.`price`,a.`disc`,a.`disca`," _
                       & "a.`line`,a.`original_price`,a.`original_disc`,a.`noref`,a.`Status_topup`" _
                       & " from `trdinvfc` a, `master_product` b" _
                       & " where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                ' Product top-up rows from trdinvfc, joined with master_product for desc, go to
                ' DTINV1.
                Me.myCommand = New MySqlCommand(mySQL, cn1)
                Me.myCommand.Parameters.AddWithValue("@trno", strtrno)
                Me.myCommand.Parameters.AddWithValue("@branch", strgbra)
                myReader = myCommand.ExecuteReader
                DTINV1.Rows.Clear()

                p = 0
                Do While myReader.Read
                    Ket = IIf(IsDBNull(myReader.Item("topup_type")), "", myReader.Item("topup_type"))
                    StrDesc = IIf(IsDBNull(myReader.Item("from_MSISDN")), "", myReader.Item("from_MSISDN"))
                    StrKet1 = IIf(IsDBNull(myReader.Item("to_MSISDN")), "", myReader.Item("to_MSISDN"))
                    awal = IIf(IsDBNull(myReader.Item("product")), "", myReader.Item("product"))
                    jlsadj = IIf(IsDBNull(myReader.Item("desc")), "", myReader.Item("desc"))
                    StrKet = IIf(IsDBNull(myReader.Item("hour_topup")), "", myReader.Item("hour_topup"))
                    StrDesc1 = IIf(IsDBNull(myReader.Item("noref")), "", myReader.Item("noref"))
                    diskon = IIf(IsDBNull(myReader.GetDecimal("price")), 0, myReader.GetDecimal("price"))
                    qty = IIf(IsDBNull(myReader.GetDecimal("qty")), 0, myReader.GetDecimal("qty"))
                    Dec = IIf(IsDBNull(myReader.GetDecimal("disc")), 0, myReader.GetDecimal("disc"))
                    Dec1 = IIf(IsDBNull(myReader.GetDecimal("disca")), 0, myReader.GetDecimal("disca"))
                    Dec2 = IIf(IsDBNull(myReader.GetDecimal("original_disc")), 0, myReader.GetDecimal("original_disc"))
                    bbx = IIf(IsDBNull(myReader.GetDecimal("original_price")), 0, myReader.GetDecimal("original_price"))
                    ' The gross here has no amount discount taken off. The "014" zero-quantity
                    ' rule applies as in trdinvfa.
                    Ntotal = qty * diskon
                    If OldStrTipe = "014" Then
                        If qty = 0 And diskon <> 0 Then
                            Ntotal = diskon
                        End If
                    End If

                    linen = IIf(IsDBNull(myReader.GetInt16("line")), 0, myReader.GetInt16("line"))
                    Ket2 = IIf(IsDBNull(myReader.Item("Status_topup")), "", myReader.Item("Status_topup"))
                    Select Case Ket2
                        Case "S"
                            Ket2 = "SUKSES"
                            ada = True
                        Case "P"
                            Ket2 = "PENDING"
                        Case "G"
                            Ket2 = "GAGAL"
                    End Select
                    p = p + 1
                    DRow = DTINV1.NewRow
                    DRow(0) = p
                    For Each DRj As DataRow In DtSJenis.Rows
                        If DRj(1).ToString.Trim = Ket.Trim Then
                            DRow(1) = DRj(0)
                            Exit For
                        End If
                    Next
                    DRow(2) = StrDesc
                    DRow(3) = StrKet1
                    DRow(4) = jlsadj
                    DRow(5) = diskon
                    DRow(6) = qty
                    DRow(7) = Ntotal
                    DRow(8) = Dec
                    DRow(9) = Dec1
                    ' Net is gross minus disca, and it is what gets added to OldDecGtotalSEV. For
                    ' example, qty 2 at 15,000 with disca 1,000 gives 30,000 and 29,000.
                    DRow(10) = Ntotal - Dec1
                    DRow(11) = awal
                    DRow(12) = bbx
                    DRow(13) = Dec2
                    DRow(14) = 0
                    DRow(15) = 0
                    DRow(16) = linen
                    DRow(17) = awal
                    DRow(18) = diskon
                    DRow(19) = qty
                    DRow(20) = StrDesc1
                    DRow(21) = myReader.Item("dt_topup")
                    DRow(22) = StrKet
                    ' Columns 23 and 24 keep a second copy of the loaded top-up date and hour.
                    DRow(23) = DRow(21)
                    DRow(24) = StrKet
                    DRow(26) = Ket2

                    DTINV1.Rows.Add(DRow)
                    OldDecGtotalSEV += DRow(10)
                Loop
                myReader.Close()

                ' Tab 0 is chosen whenever DTINV has rows. Tab 1 is chosen when only the service
                ' grid has rows, and tab 2 when only DTINV1 does. With all three empty, the
                ' current tab stays.
                If DTINV.Rows.Count > 0 Or (DTINV.Rows.Count > 0 And DTSEV.Rows.Count > 0) Then
                    Me.TabCtl.Tabs(0).Selected = True
                End If
                If DTINV.Rows.Count = 0 And DTSEV.Rows.Count > 0 Then
                    Me.TabCtl.Tabs(1).Selected = True
                End If
                If DTINV.Rows.Count = 0 And DTSEV.Rows.Count = 0 And DTINV1.Rows.Count > 0 Then
                    TabCtl.Tabs(2).Selected = True
                End If

            End If
        Catch ex As Exception
            ' Any database or conversion error shows its message and stops loading at that point.
            ' Rows and values already set stay in the form, and cbr keeps the value it had
            ' reached.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' Outside the Try, so the close also runs after a caught error.
        cn1.Close()
        If cbr = True Then
            ' Rows become selectable only when dst is not "006" and intDelete equals 1; otherwise
            ' all three grids hide row selectors. Tool 2 is turned on only if, in addition, no
            ' top-up row had status "S".
            If OldStrdst <> "006" And intDelete = 1 Then
                If ada = False Then
                    TBarM.Tools(2).SharedProps.Enabled = True
                End If
                GridInv.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
                GridInvS.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
                GridInvSU.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GridInv.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                GridInvS.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                GridInvSU.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If


            ' CBoxLunas is shown only when penerimaan was zero or NULL.
            If gtotal = 0 Then
                CBoxLunas.Visible = True
            Else
                CBoxLunas.Visible = False
            End If

        End If

        ' Restored on every path, since the Catch shows the error and does not rethrow.
        Me.Cursor = Cursors.Default
        Return cbr
    End Function

End Class
