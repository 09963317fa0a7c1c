' Builds a sales-invoice report from MySQL and shows it in the form's report viewer, as either one
' row per invoice or one row per invoice item. cetaksales reads the form's filters, writes the
' matching SQL text, and copies each returned row into the DTPenjualan table of a DSLapPenjualan
' dataset. While copying, it swaps sales and customer codes for display names taken from in-memory
' tables. It then binds the dataset and a set of title parameters to RPTPjKgtGl or RPTPjKgtDt. The
' combo lookups write strSls, strWilayah and strTeam, which live outside the method, and they must
' run before the query parameters are bound because @sales and @wil are read from those fields.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the layout from CboTampilan, where only the exact texts "GLOBAL" and "DETAIL" lead
    ''' to a query. Both branches share the same filter logic and row mapping; they differ only in
    ''' whether item tables are joined in. A failure anywhere inside the Try shows a message box and
    ''' then carries on, so the report is still built and shown from whatever rows were added before
    ''' the failure. The wait cursor set at the start is set back to the default at the end of each
    ''' of the two report branches.
    ''' </summary>
    Private Sub cetaksales()
        Dim sqlconx As New MySqlConnection
        Dim sqlquery As String = ""
        Dim sqlquery2 As String = ""
        Me.Cursor = Cursors.WaitCursor
        ' The connection comes from NorneMex1.F_con, given the server, user, password and main
        ' database names held outside this method. It is opened only inside the chosen branch and
        ' closed after that branch's Try block, so the normal path and the error path both reach
        ' Close.
        sqlconx = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' This local dataset receives every row. Its DTPenjualan table is filled by column
        ' position further down, so the order of its columns is part of the contract with both
        ' reports.
        Dim dBarang As New DSLapPenjualan
        Dim XTipeD, XTipeCC, XTipeEU, XtipeOPR, XTipeKG As String
        Dim XTipeMPN, XTipeMPB, xTipePP, XTipeBP As String
        Dim strPilihTglA, strPilihTglB As String
        Dim judulD1, judulCC, judulEU, judulOpr, judulPP, judulCab, judulMPB, judulMNB, judulKg As String
        ' Every title fragment and type code starts empty, so an unchecked type adds a blank title
        ' and an empty code to the query's OR list.
        judulD1 = "" : judulEU = "" : judulOpr = "" : judulKg = "" : judulCab = "" : judulPP = "" : judulCC = ""
        judulMPB = "" : judulMNB = ""
        XTipeD = "" : XTipeEU = "" : XtipeOPR = "" : XTipeMPN = "" : XTipeMPB = ""
        XTipeKG = "" : xTipePP = "" : XTipeBP = "" : XTipeCC = ""
        Dim i, H, l As Integer

        ' Both dates are sent to SQL as yyyy-MM-dd text and compared with BETWEEN, which includes
        ' both ends. The time part of each picker is dropped, so only the calendar day counts.
        strPilihTglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strPilihTglB = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Each checkbox stands for one three-digit transaction type code and one title fragment.
        ' An unchecked box leaves its code as '', so its OR term becomes a.type = '' and can only
        ' match invoices whose type is empty.
        If ChkBoxD1.Checked = True Then
            XTipeD = "001" : judulD1 = "D1 / GROSIR, "
        Else
            XTipeD = "" : judulD1 = ""
        End If

        ' The counter type follows the same pattern. Its code and title are set only when the box
        ' is ticked, unless the all-unchecked default further down applies.
        If ChkBoxCntr.Checked = True Then
            XTipeCC = "002" : judulCC = "COUNTER, "
        Else
            XTipeCC = "" : judulCC = ""
        End If

        If ChkBoxEU.Checked = True Then
            XTipeEU = "003" : judulEU = "END USER, "
        Else
            XTipeEU = "" : judulEU = ""
        End If

        If ChkOperator.Checked = True Then
            XtipeOPR = "004" : judulOpr = "OPERATOR, "
        Else
            XtipeOPR = "" : judulOpr = ""
        End If

        ' The KEGIATAN fragment set here ends in ". ", while the all-unchecked default below gives
        ' it ", ". The printed title can therefore differ slightly depending on how this type came
        ' to be selected.
        If ChkBoxKgt.Checked = True Then
            XTipeKG = "009" : judulKg = "KEGIATAN. "
        Else
            XTipeKG = "" : judulKg = ""
        End If

        ' The sales-request type uses code 006 and sits between the operator and branch types in
        ' the query's OR list. The order of OR terms does not change which rows match.
        If CBPP.Checked = True Then
            xTipePP = "006" : judulPP = "PERMINTAAN PENJUALAN, "
        Else
            xTipePP = "" : judulPP = ""
        End If

        If ChkCabang.Checked = True Then
            XTipeBP = "005" : judulCab = "CABANG, "
        Else
            XTipeBP = "" : judulCab = ""
        End If

        ' The lending and consignment types use codes 007 and 008. Their title fragments end in ",
        ' " and ". " respectively, so they can close the printed list.
        If ChkMeminjamkan.Checked = True Then
            XTipeMPB = "007" : judulMPB = "MEMINJAMKAN BARANG, "
        Else
            XTipeMPB = "" : judulMPB = ""
        End If

        If ChkMenitipkan.Checked = True Then
            XTipeMPN = "008" : judulMNB = "MENITIPKAN BARANG. "
        Else
            XTipeMPN = "" : judulMNB = ""
        End If

        ' Leaving every one of the nine boxes unchecked means all types, not none. For example,
        ' with no box ticked, all nine codes 001 to 009 are filled in and every title fragment is
        ' set, so the OR list matches any of the nine types instead of only empty ones.
        If Not ChkBoxD1.Checked And Not ChkBoxCntr.Checked And Not ChkBoxEU.Checked And Not ChkBoxKgt.Checked And Not CBPP.Checked And Not ChkCabang.Checked And Not ChkMeminjamkan.Checked And Not ChkMenitipkan.Checked And Not ChkOperator.Checked Then
            XTipeD = "001" : judulD1 = "D1 / GROSIR, "
            XTipeCC = "002" : judulCC = "COUNTER, "
            XTipeEU = "003" : judulEU = "END USER, "
            XtipeOPR = "004" : judulOpr = "OPERATOR, "
            XTipeKG = "009" : judulKg = "KEGIATAN, "
            xTipePP = "006" : judulPP = "PERMINTAAN PENJUALAN, "
            XTipeBP = "005" : judulCab = "CABANG, "
            XTipeMPB = "007" : judulMPB = "MEMINJAMKAN BARANG, "
            XTipeMPN = "008" : judulMNB = "MENITIPKAN BARANG. "
        End If

        ' Finds the first DtTeam row whose column 0 equals the team combo text and copies that
        ' row's column 2 into strTeam. If no row matches, strTeam keeps whatever value it had
        ' before this call.
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = DtTeam.Rows(i).Item(2)
                Exit For
            End If
        Next
        ' Maps the sales combo text, through DtTipe column 0, to the value in column 1, which
        ' becomes @sales. If nothing matches, strSls keeps its earlier value. That only matters in
        ' the branches whose SQL uses @sales, which are the ones taken when CboSales is not blank.
        For H = 0 To DtTipe.Rows.Count - 1
            If CboSales.Text = DtTipe.Rows(H).Item(0) Then
                strSls = DtTipe.Rows(H).Item(1)
                Exit For
            End If
        Next
        ' Maps the region combo text to the dtWilayah column 1 value used as @wil. cboWilayah and
        ' CboWilayah name the same control, since Visual Basic ignores case in identifiers.
        For l = 0 To dtWilayah.Rows.Count - 1
            If cboWilayah.Text = dtWilayah.Rows(l).Item(0) Then
                strWilayah = dtWilayah.Rows(l).Item(1)
                Exit For
            End If
        Next

        ' Summary layout: one dataset row per invoice header. Item columns are left blank or zero.
        If CboTampilan.Text = "GLOBAL" Then
            Dim Rpt As RPTPjKgtGl
            Dim XtrnoA, XtrnoB, strPRinted As String
            Dim Tanggal, TanggalAkhir As Date
            ' Nhdisca holds the header discount read from the disca column (aliased hdisca).
            ' Ntagihan holds the invoice bill, and Ntot holds their sum.
            Dim Nhdisca, Ntagihan, Ntot As Decimal
            Dim xTgl As Date
            Dim drd As MySqlDataReader
            Dim Xbranch, xKdCustCab, xNmtp, xTr, xSales, cTipe As String
            Dim Baris As DataRow
            Dim A, K, U, W As Integer

            ' Open, query and read are all inside this Try. An exception skips the rest of the
            ' reading loop but not the report setup after End Try.
            Try
                sqlconx.Open()
                ' The eight branches form a decision table over three optional filters. The
                ' invoice range applies only when both invoice boxes are non-blank, the sales
                ' filter only when CboSales is non-blank, and the region filter only when
                ' CboWilayah is non-blank. Each later test relies on the earlier ones having
                ' failed. For example, invoice boxes empty, sales blank and region set fails this
                ' test but passes the next, giving a region-only query. If only one invoice box is
                ' filled, no range is applied at all.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' The header columns come from trhinvfa. top is returned as disc and disca as
                    ' hdisca, so the header discount keeps a name of its own. The reading loop
                    ' reads these columns by name, so every branch must return the same aliases.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    ' The closing backtick on `nmtp` is what lets the next fragment start with
                    ' "from" without a space. An unquoted alias here would need a space added.
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    ' The comma joins act as inner joins. An invoice appears only if its branch
                    ' and sales code match a master_sales row and its type matches a
                    ' master_transaction_tipe row with form_code INV. On top of that, its type
                    ' must be in the OR list and its date must fall within the range. Rows are
                    ' sorted by trno.
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Region only. The invoice range is incomplete or absent and sales is blank,
                    ' so a.cd_wil must equal @wil.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    ' Sales only. The invoice range is incomplete or absent and region is blank,
                    ' so a.cd_sales must equal @sales.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Invoice range only. Reaching this branch means both invoice boxes were
                    ' filled, because the all-blank case was taken by the first branch.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") Then
                    ' Region and sales together, without an invoice range. Both combos are
                    ' non-blank here, since the earlier branches caught every case where either
                    ' was blank.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Region plus invoice range. Both invoice boxes are filled here and CboSales
                    ' is blank.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf CboWilayah.Text.Trim = "" Then
                    ' Sales plus invoice range. Both invoice boxes are filled here and CboWilayah
                    ' is blank.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                Else
                    ' All three filters apply, because every earlier test failed: both invoice
                    ' boxes are filled and both combos are non-blank.
                    sqlquery = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery = sqlquery + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery = sqlquery + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    sqlquery = sqlquery + "from trhinvfa a, master_sales b, master_transaction_tipe c" _
                                         + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                End If

                ' All seven parameters are bound whichever branch was taken, so each SQL text may
                ' use any subset of them. The type codes are not parameters; they were written
                ' into the SQL text above.
                myCommand = New MySqlCommand(sqlquery, sqlconx)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@wil", strWilayah)
                myCommand.Parameters.AddWithValue("@sales", strSls)
                ' The invoice bounds are passed exactly as typed, without the Trim used in the
                ' branch tests.
                myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                myCommand.Parameters.AddWithValue("@tglA", strPilihTglA)
                myCommand.Parameters.AddWithValue("@tglB", strPilihTglB)
                drd = myCommand.ExecuteReader
                ' The reading loop fills this table from an empty state, one row per record
                ' returned.
                dBarang.Tables("DTPenjualan").Clear()
                While drd.Read = True
                    ' The invoice label is the strnmcode prefix, a dot and the invoice number. For
                    ' example, prefix "AB" and trno "00012" give "AB.00012", and a null trno gives
                    ' "AB.".
                    xTr = strnmcode & "." & IIf(IsDBNull(drd.Item("trno")), "", drd.Item("trno"))
                    ' trdate is read without a null check, so every selected invoice is expected
                    ' to have a date.
                    xTgl = drd.Item("trdate")
                    xSales = IIf(IsDBNull(drd.Item("nmsales")), "", drd.Item("nmsales"))
                    Xbranch = IIf(IsDBNull(drd.Item("branch")), "", drd.Item("branch"))
                    cTipe = IIf(IsDBNull(drd.Item("type_cust")), "", drd.Item("type_cust"))
                    xKdCustCab = IIf(IsDBNull(drd.Item("cd_cust")), "", drd.Item("cd_cust"))
                    xNmtp = IIf(IsDBNull(drd.Item("nmtp")), "", drd.Item("nmtp"))
                    Ntagihan = IIf(IsDBNull(drd.Item("tagihan")), "", drd.Item("tagihan"))
                    Nhdisca = IIf(IsDBNull(drd.Item("hdisca")), "", drd.Item("hdisca"))
                    ' The total is the bill plus the header discount. For example, tagihan 90000
                    ' with hdisca 10000 gives Ntot 100000, which goes into column 14 while 90000
                    ' goes into column 15.
                    Ntot = Ntagihan + Nhdisca

                    ' Replaces the sales name with column 0 of the first DtTipe row whose trimmed
                    ' column 1 equals it. If no row matches, the name from master_sales is kept.
                    For A = 0 To DtTipe.Rows.Count - 1
                        If xSales.Trim() = DtTipe.Rows(A).Item(1).ToString().Trim() Then
                            xSales = DtTipe.Rows(A).Item(0).ToString()
                            Exit For
                        End If
                    Next

                    ' type_cust picks the lookup table for cd_cust: "1" uses DtBra, "2" uses DtSup
                    ' and "3" uses DtCus. In each, a code in column 0 is replaced by column 1 of
                    ' the first matching row. Any other type_cust value, or a code that is not
                    ' found, leaves the raw cd_cust in the report.
                    Select Case cTipe.Trim()
                        Case "1"
                            For K = 0 To DtBra.Rows.Count - 1
                                If xKdCustCab = DtBra.Rows(K).Item(0) Then
                                    xKdCustCab = DtBra.Rows(K).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For U = 0 To DtSup.Rows.Count - 1
                                If xKdCustCab = DtSup.Rows(U).Item(0) Then
                                    xKdCustCab = DtSup.Rows(U).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For W = 0 To DtCus.Rows.Count - 1
                                If xKdCustCab = DtCus.Rows(W).Item(0) Then
                                    xKdCustCab = DtCus.Rows(W).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select


                    ' DTPenjualan is filled by column index, so these positions must stay in step
                    ' with the table's schema and with the fields the report reads.
                    Baris = dBarang.Tables("DTPenjualan").NewRow
                    With Baris
                        ' The main positions are 1 for the sales display name, 3 for the customer
                        ' or branch name, 5 for the invoice label, 6 for the date, 13 to 15 for
                        ' the header discount, total and bill, 16 for the type name and 22 for the
                        ' branch. The remaining columns are filled with blanks or zero.
                        .Item(0) = ""
                        .Item(1) = xSales
                        .Item(2) = ""
                        .Item(3) = xKdCustCab
                        .Item(4) = ""

                        .Item(5) = xTr
                        .Item(6) = xTgl
                        .Item(7) = ""
                        .Item(8) = ""
                        ' Item quantity, price, item discount and item bill (positions 9 to 12)
                        ' are zero in the summary. Only the detail branch fills them.
                        .Item(9) = 0
                        .Item(10) = 0
                        .Item(11) = 0
                        .Item(12) = 0
                        .Item(13) = Nhdisca
                        .Item(14) = Ntot
                        .Item(15) = Ntagihan
                        .Item(16) = xNmtp
                        .Item(17) = ""
                        .Item(18) = ""
                        .Item(19) = ""
                        .Item(20) = ""
                        .Item(21) = ""
                        .Item(22) = Xbranch

                        .Item(23) = ""
                        .Item(24) = ""
                        .Item(25) = 0
                        dBarang.Tables("DTPenjualan").Rows.Add(Baris)
                    End With
                End While
                ' On the normal path, the reader is closed here, before the connection is closed
                ' below.
                drd.Close()
            Catch ex As Exception
                ' Shows the exception text after a fixed prefix. Execution continues afterwards,
                ' so the rows already added are still reported.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ' This sits outside the Try, so the connection is closed whether reading finished or
            ' failed.
            sqlconx.Close()

            ' A new report object is created on every run. The one it replaces in the viewer is
            ' disposed below.
            Rpt = New RPTPjKgtGl
            ' This is a stamp of the user, the date and the time, separated by backslashes. Month,
            ' day, hours, minutes and seconds are padded to two digits, so 09:03:05 on day 5 of
            ' month 1 ends in "0105\090305".
            strPRinted = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            ' Assigning the formatted text to a Date variable converts it back to a date. This
            ' round trip leaves the report's start and end parameters at midnight of the picked
            ' days.
            Tanggal = DTpTglA.Value.ToString("yyyy-MM-dd")
            TanggalAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
            ' The raw box texts go to the report even when they are blank, or when only one was
            ' filled and no range was applied.
            XtrnoA = TBoxInvA.Text
            XtrnoB = TBoxInvB.Text

            ' The dataset is bound first, then the named parameters are set. Each name must match
            ' a parameter defined in RPTPjKgtGl.
            Rpt.SetDataSource(dBarang)
            Rpt.SetParameterValue("strprinted", strPRinted)
            Rpt.SetParameterValue("tglmulai", Tanggal)
            Rpt.SetParameterValue("tglAkhir", TanggalAkhir)
            Rpt.SetParameterValue("InvA", XtrnoA)
            Rpt.SetParameterValue("InvB", XtrnoB)
            ' JCode is set from the same prefix used in the invoice labels before it is passed to
            ' the report.
            JCode = strnmcode
            Rpt.SetParameterValue("Jcode", JCode)
            ' The nine title fragments are passed separately. Unselected types arrive as empty
            ' strings, so only the chosen types show text.
            Rpt.SetParameterValue("judulD", judulD1)
            Rpt.SetParameterValue("judulCC", judulCC)
            Rpt.SetParameterValue("judulEU", judulEU)
            Rpt.SetParameterValue("judulO", judulOpr)
            Rpt.SetParameterValue("judulKG", judulKg)
            Rpt.SetParameterValue("judulPP", judulPP)
            Rpt.SetParameterValue("judulCB", judulCab)
            Rpt.SetParameterValue("judulMPB", judulMPB)
            Rpt.SetParameterValue("judulMNB", judulMNB)
            CRptV.Visible = True
            ' Disposes the viewer's previous report before replacing it, but only when it is a
            ' different object that can be disposed, so the report about to be shown is never
            ' disposed.
            If CRptV.ReportSource IsNot Rpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rpt
            ' Printing and exporting are offered only when intPrint is exactly 1. Any other value
            ' hides both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            ' The cursor is restored only after the report has been handed to the viewer.
            Me.Cursor = Cursors.Default

        ElseIf CboTampilan.Text = "DETAIL" Then
            ' Detail layout: one dataset row per invoice item, with the header values repeated on
            ' each item row.
            Dim Rptdtl As RPTPjKgtDt
            Dim XtrnoA, XtrnoB, strPRinted As String
            Dim Tanggal, TanggalAkhir As Date
            ' xDsica holds the item's disca, while xdisca holds the item bill read from
            ' tagihanItem. The two are different variables despite their similar names.
            Dim xDsica, Nhdisca, Ntagihan, xHarga, xdisca, xQty, Ntot As Decimal
            Dim xTgl As Date
            Dim cmdDetail As MySqlCommand
            Dim drd As MySqlDataReader
            ' xColli and xProduct hold text item fields, which may come from renamed columns in
            ' two of the three item tables.
            Dim Xbranch, xColli, xKdCustCab, xNmtp, xTr, xProduct, xSales, cTipe As String
            Dim Baris As DataRow
            Dim A, K, U, W As Integer

            ' Same error handling as the summary: after a failure a message is shown, and the
            ' report is still built from the rows read so far.
            Try
                sqlconx.Open()
                ' The same eight-way filter choice as the summary applies here. Each branch's SQL
                ' is three SELECTs, one per item table (trdinvfa, trdinvfb, trdinvfc), joined with
                ' UNION ALL. Any filter change must be made in all three parts, or rows from the
                ' other item tables will escape it. These queries have no ORDER BY, so rows arrive
                ' in whatever order the server returns them.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' The first part joins header rows to trdinvfa items by trno and returns the
                    ' item's product, colli, qty, price, disc and disca, with its bill renamed
                    ' tagihanItem.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    ' UNION pairs columns by position and takes the column names from the first
                    ' SELECT. All three SELECTs must therefore list the same columns in the same
                    ' order. UNION ALL keeps item rows that are equal in every column, so two
                    ' identical lines of one invoice both show.
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' trdinvfb has different column names, so to_MSISDN is returned as product,
                    ' disc_type as colli and Bayar as price. This lets the reading loop use one
                    ' set of names whatever table a row came from.
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' trdinvfc provides no colli value, so an empty string stands in that position
                    ' to keep the column count and order the same as the other parts.
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  "
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Region-only filter. a.cd_wil = @wil is added to each of the three item
                    ' SELECTs.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    ' Sales-only filter. a.cd_sales = @sales is added to each of the three item
                    ' SELECTs.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Invoice range only; both invoice boxes are filled here. The trno range is
                    ' added to every part of the union.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") Then
                    ' Region and sales together, without an invoice range, in all three parts.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) "
                ElseIf CboSales.Text.Trim = "" Then
                    ' Region plus invoice range, with CboSales blank. Both conditions appear in
                    ' every part.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf CboWilayah.Text.Trim = "" Then
                    ' Sales plus invoice range, with CboWilayah blank. Both conditions appear in
                    ' every part.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                Else
                    ' All three filters apply in every part of the union, because every earlier
                    ' test failed.
                    sqlquery2 = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d " _
                                 + " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "

                    sqlquery2 += "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    sqlquery2 += "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    sqlquery2 += "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    sqlquery2 += "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    sqlquery2 += "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d " _
                                 + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" + XTipeD + "' or a.`type` = '" + XTipeCC + "' or a.`type` = '" + XTipeEU + "' or a.`type` = '" + XtipeOPR + "' or a.`type` = '" + XTipeKG + "' or a.`type` = '" + xTipePP + "' or a.`type` = '" + XTipeBP + "' or a.`type` = '" + XTipeMPB + "' or a.`type` = '" + XTipeMPN + "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                End If

                ' A separate command object is used here. Parameters are bound the same way as in
                ' the summary, and all seven are bound for every branch.
                cmdDetail = New MySqlCommand(sqlquery2, sqlconx)
                cmdDetail.Parameters.AddWithValue("@branch", strgbra)
                cmdDetail.Parameters.AddWithValue("@wil", strWilayah)
                cmdDetail.Parameters.AddWithValue("@sales", strSls)
                cmdDetail.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmdDetail.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmdDetail.Parameters.AddWithValue("@tglA", strPilihTglA)
                cmdDetail.Parameters.AddWithValue("@tglB", strPilihTglB)
                ' Each record read is one item. An invoice with three items across the item tables
                ' gives three records that share the same header values.
                drd = cmdDetail.ExecuteReader
                dBarang.Tables("DTPenjualan").Clear()
                While drd.Read = True
                    ' The header values are read exactly as in the summary, so the label, date,
                    ' sales, customer, type name, bill and total repeat on every item row of an
                    ' invoice.
                    xTr = strnmcode & "." & IIf(IsDBNull(drd.Item("trno")), "", drd.Item("trno"))
                    xTgl = drd.Item("trdate")
                    xSales = IIf(IsDBNull(drd.Item("nmsales")), "", drd.Item("nmsales"))
                    Xbranch = IIf(IsDBNull(drd.Item("branch")), "", drd.Item("branch"))
                    cTipe = IIf(IsDBNull(drd.Item("type_cust")), "", drd.Item("type_cust"))
                    xKdCustCab = IIf(IsDBNull(drd.Item("cd_cust")), "", drd.Item("cd_cust"))
                    xNmtp = IIf(IsDBNull(drd.Item("nmtp")), "", drd.Item("nmtp"))
                    Ntagihan = IIf(IsDBNull(drd.Item("tagihan")), "", drd.Item("tagihan"))
                    Nhdisca = IIf(IsDBNull(drd.Item("hdisca")), "", drd.Item("hdisca"))
                    ' The same total as the summary, for example 90000 + 10000 = 100000. It is
                    ' repeated on each item row of the invoice.
                    Ntot = Ntagihan + Nhdisca
                    ' The item fields come from the aliases shared by all three SELECTs: product,
                    ' colli, qty, price, disca and tagihanItem.
                    xProduct = IIf(IsDBNull(drd.Item("product")), "", drd.Item("product"))
                    xColli = IIf(IsDBNull(drd.Item("Colli")), "", drd.Item("Colli"))
                    xQty = IIf(IsDBNull(drd.Item("qty")), "", drd.Item("qty"))
                    xHarga = IIf(IsDBNull(drd.Item("price")), "", drd.Item("price"))
                    xDsica = IIf(IsDBNull(drd.Item("disca")), "", drd.Item("disca"))
                    ' The item bill from tagihanItem lands in xdisca and then in column 12.
                    xdisca = IIf(IsDBNull(drd.Item("tagihanItem")), "", drd.Item("tagihanItem"))

                    ' The same sales-name replacement as in the summary. If no DtTipe row matches,
                    ' the master_sales name is kept.
                    For A = 0 To DtTipe.Rows.Count - 1
                        If xSales.Trim() = DtTipe.Rows(A).Item(1).ToString().Trim() Then
                            xSales = DtTipe.Rows(A).Item(0).ToString()
                            Exit For
                        End If
                    Next

                    ' The same customer lookup by type_cust as in the summary. Codes with any
                    ' other type, or with no match, stay as they are.
                    Select Case cTipe.Trim()
                        Case "1"
                            For K = 0 To DtBra.Rows.Count - 1
                                If xKdCustCab = DtBra.Rows(K).Item(0) Then
                                    xKdCustCab = DtBra.Rows(K).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For U = 0 To DtSup.Rows.Count - 1
                                If xKdCustCab = DtSup.Rows(U).Item(0) Then
                                    xKdCustCab = DtSup.Rows(U).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For W = 0 To DtCus.Rows.Count - 1
                                If xKdCustCab = DtCus.Rows(W).Item(0) Then
                                    xKdCustCab = DtCus.Rows(W).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select


                    ' Same column layout as the summary, except that positions 7 to 12 now carry
                    ' the product, colli, quantity, price, item discount and item bill.
                    Baris = dBarang.Tables("DTPenjualan").NewRow
                    With Baris
                        .Item(0) = ""
                        .Item(1) = xSales
                        .Item(2) = ""
                        .Item(3) = xKdCustCab
                        .Item(4) = ""

                        .Item(5) = xTr
                        .Item(6) = xTgl
                        ' For trdinvfb and trdinvfc rows, the product here is the to_MSISDN value
                        ' and the colli is disc_type or empty, because of the aliases in the
                        ' query.
                        .Item(7) = xProduct
                        .Item(8) = xColli
                        .Item(9) = xQty
                        .Item(10) = xHarga

                        .Item(11) = xDsica
                        .Item(12) = xdisca
                        ' Header discount, total and bill repeat on each item row. For example, a
                        ' 90000 invoice with two items puts 90000 in column 15 of both rows.
                        .Item(13) = Nhdisca
                        .Item(14) = Ntot
                        .Item(15) = Ntagihan
                        .Item(16) = xNmtp
                        .Item(17) = ""
                        .Item(18) = ""
                        .Item(19) = ""
                        .Item(20) = ""
                        .Item(21) = ""
                        .Item(22) = Xbranch

                        .Item(23) = ""
                        .Item(24) = ""
                        .Item(25) = 0
                        dBarang.Tables("DTPenjualan").Rows.Add(Baris)
                    End With
                End While
                ' On the normal path, the reader is closed before the connection.
                drd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code " & ex.Message)
            End Try
            ' This sits outside the Try, so it runs after success or after a caught failure.
            sqlconx.Close()
            ' The detail report is created fresh on each run, like the summary report.
            Rptdtl = New RPTPjKgtDt
            ' The same printed-by stamp as the summary, in the same format.
            strPRinted = "Printed by: " & strusr.ToUpper().Trim() & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' The same round trip through yyyy-MM-dd text as in the summary, which gives midnight
            ' dates for the report parameters.
            Tanggal = DTpTglA.Value.ToString("yyyy-MM-dd")
            TanggalAkhir = DTpTglB.Value.ToString("yyyy-MM-dd")
            XtrnoA = TBoxInvA.Text
            XtrnoB = TBoxInvB.Text

            ' The dataset is bound before the parameters. The parameter names must match those
            ' defined in RPTPjKgtDt, which are written in lower case here for the last three
            ' titles.
            Rptdtl.SetDataSource(dBarang)
            Rptdtl.SetParameterValue("strprinted", strPRinted)
            Rptdtl.SetParameterValue("tglmulai", Tanggal)
            Rptdtl.SetParameterValue("tglAkhir", TanggalAkhir)
            Rptdtl.SetParameterValue("InvA", XtrnoA)
            Rptdtl.SetParameterValue("InvB", XtrnoB)
            JCode = strnmcode
            Rptdtl.SetParameterValue("Jcode", JCode)
            Rptdtl.SetParameterValue("judulD", judulD1)
            Rptdtl.SetParameterValue("judulCC", judulCC)
            Rptdtl.SetParameterValue("judulEU", judulEU)
            Rptdtl.SetParameterValue("judulO", judulOpr)
            Rptdtl.SetParameterValue("judulKG", judulKg)
            Rptdtl.SetParameterValue("judulPP", judulPP)
            Rptdtl.SetParameterValue("judulcb", judulCab)
            Rptdtl.SetParameterValue("judulmpb", judulMPB)
            Rptdtl.SetParameterValue("judulmnb", judulMNB)
            ' The viewer is made visible and its previous report is disposed before the detail
            ' report replaces it.
            CRptV.Visible = True
            If CRptV.ReportSource IsNot Rptdtl AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = Rptdtl
            ' Print and export buttons follow intPrint exactly as in the summary branch.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If

            Me.Cursor = Cursors.Default

        Else
            ' Reached when CboTampilan is neither exactly "GLOBAL" nor exactly "DETAIL". Nothing
            ' is queried and only a prompt to choose one of the two is shown.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If


    End Sub
End Class
