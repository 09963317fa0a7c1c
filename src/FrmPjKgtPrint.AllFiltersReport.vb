' Builds a sales-invoice report over a chosen date range and shows it in the form's Crystal
' Reports viewer, either as one row per invoice header (GLOBAL) or as one row per invoice line
' (DETAIL). simpan_semua_code turns the ticked category check boxes into transaction type codes
' and title fragments. It resolves the chosen team, sales and region texts to codes through
' in-memory tables, then picks one of sixteen SQL variants according to which of the invoice
' range, sales, team and region inputs are blank. Each MySQL row has its sales and customer codes
' translated through lookup tables and becomes a row of a DSLapPenjualan dataset's DTPenjualan
' table. That dataset, the date and invoice bounds, a printed-by stamp and the title fragments are
' passed to a report object, which replaces the viewer's previous report. The lookup tables and
' combo boxes are only read here, so they must already be filled when this runs.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report in one pass: derive filters from the controls, open the connection,
    ''' build and run one query, copy its rows into the dataset, close the connection, then bind a
    ''' fresh report to CRptV. CboTampilan.Text alone chooses the layout. Any text other than
    ''' "GLOBAL" or "DETAIL" shows a prompt and touches no data. Errors inside the query and read
    ''' step are only shown in a message box, and the report is still built from whatever rows were
    ''' added before the failure.
    ''' </summary>
    Private Sub simpan_semua_code()
        Dim strCb, strCbA As String
        Dim conn As New MySqlConnection
        ' The wait cursor is reset to Default at the end of each of the three layout branches. An
        ' exception raised before the Try blocks, for example in a lookup loop, would leave it
        ' set.
        Me.Cursor = Cursors.WaitCursor
        ' Only the connection object is obtained here; it is opened later inside whichever layout
        ' branch runs, and the else branch never opens it.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' A new dataset is created on each call, so no rows carry over from an earlier report even
        ' before the explicit Clear calls further down.
        Dim DSLapR As New DSLapPenjualan
        Dim StrTransL As String
        Dim StrTransP As String
        Dim StrTransG As String
        Dim StrTransO As String
        Dim StrQOperator As String
        Dim StrQKegiatan As String
        Dim StrQPP As String
        Dim StrQCabang As String
        Dim StrQMPB As String
        Dim StrQMNB As String
        Dim StrQOP As String
        Dim strJdlPP, strJdlCB, strJdlMPB, strJdlMNB As String
        Dim strL, strP, strO As String
        ' The two query strings are kept apart: StrQueryTeam is built only in the GLOBAL branch
        ' and StrQueryDT only in the DETAIL branch.
        Dim StrQueryTeam As String = ""
        Dim StrQueryDT As String = ""

        ' Every code and title fragment starts empty. Each check-box block below assigns both
        ' values of its pair again, so these lines only matter if a block is skipped.
        StrTransP = ""
        StrTransL = ""
        StrTransO = ""
        StrQOP = ""
        StrTransG = ""
        StrQOperator = ""
        StrQKegiatan = ""
        StrQPP = ""
        StrQCabang = ""
        StrQMNB = ""
        StrQMPB = ""
        strJdlPP = ""
        strJdlCB = ""
        strJdlMPB = ""
        strJdlMNB = ""

        strL = ""
        strP = ""
        strO = ""

        ' Both picker values are formatted as year-month-day text. That text is placed directly
        ' into every query's trdate BETWEEN test, which includes both end values.
        strCb = DTpTglA.Value.ToString("yyyy-MM-dd")
        strCbA = DTpTglB.Value.ToString("yyyy-MM-dd")


        ' Each category check box sets a pair of values: a three-digit transaction type code that
        ' goes into the query's type OR-list, and a title fragment passed to the report. An
        ' unticked box leaves both values empty, so that box adds no category code to the OR-list
        ' and no word to the title.
        If ChkBoxD1.Checked = True Then
            StrTransP = "001"
            strP = "D1 / GROSIR, "
        Else
            StrTransP = ""
            strP = ""
        End If

        ' COUNTER maps to type code 002, and its fragment goes to the report's judulCC parameter.
        If ChkBoxCntr.Checked = True Then
            StrTransL = "002"
            strL = "COUNTER, "
        Else
            StrTransL = ""
            strL = ""
        End If

        ' END USER maps to type code 003, and its fragment goes to judulEU.
        If ChkBoxEU.Checked = True Then
            StrTransO = "003"
            strO = "END USER, "
        Else
            StrTransO = ""
            strO = ""
        End If

        ' OPERATOR maps to type code 004. Here the title fragment is stored in StrQOperator and
        ' the code in StrQOP, the reverse of the naming used by the first three boxes.
        If ChkOperator.Checked = True Then
            StrQOP = "004"
            StrQOperator = "OPERATOR, "
        Else
            StrQOP = ""
            StrQOperator = ""
        End If

        ' KEGIATAN maps to type code 009, the highest code in the set, even though this box is
        ' tested fifth.
        If ChkBoxKgt.Checked = True Then
            StrTransG = "009"
            StrQKegiatan = "KEGIATAN. "
        Else
            StrTransG = ""
            StrQKegiatan = ""
        End If

        ' CBPP maps to type code 006 and fills judulPP.
        If CBPP.Checked = True Then
            StrQPP = "006"
            strJdlPP = "PERMINTAAN PENJUALAN, "
        Else
            StrQPP = ""
            strJdlPP = ""
        End If

        ' ChkCabang maps to type code 005. Codes are not assigned in check-box order, so a new
        ' category needs its own code and its own OR term in all thirty-two query variants.
        If ChkCabang.Checked = True Then
            StrQCabang = "005"
            strJdlCB = "CABANG, "
        Else
            StrQCabang = ""
            strJdlCB = ""
        End If

        ' ChkMeminjamkan maps to type code 007 and fills judulMPB.
        If ChkMeminjamkan.Checked = True Then
            StrQMPB = "007"
            strJdlMPB = "MEMINJAMKAN BARANG, "
        Else
            StrQMPB = ""
            strJdlMPB = ""
        End If

        ' ChkMenitipkan maps to type code 008. Its fragment ends with a period rather than a
        ' comma, as the KEGIATAN fragment does when that box is ticked.
        If ChkMenitipkan.Checked = True Then
            StrQMNB = "008"
            strJdlMNB = "MENITIPKAN BARANG. "
        Else
            StrQMNB = ""
            strJdlMNB = ""
        End If

        ' With no box ticked, every one of the nine codes and fragments is filled in, so an empty
        ' selection reports all nine categories instead of none. As a worked case, ticking only
        ' ChkBoxD1 gives an OR-list that includes 001 while the other eight codes stay empty.
        ' Ticking nothing gives 001 through 009.
        If ChkBoxD1.Checked = False And ChkBoxCntr.Checked = False And ChkBoxEU.Checked = False And ChkBoxKgt.Checked = False _
        And CBPP.Checked = False And ChkCabang.Checked = False And ChkMeminjamkan.Checked = False And ChkMenitipkan.Checked = False _
        And ChkOperator.Checked = False Then
            StrTransP = "001"
            strP = "D1 / GROSIR, "
            StrTransL = "002"
            strL = "COUNTER, "
            StrTransO = "003"
            strO = "END USER, "
            StrQOP = "004"
            StrQOperator = "OPERATOR, "
            StrTransG = "009"
            StrQKegiatan = "KEGIATAN, "
            StrQPP = "006"
            strJdlPP = "PERMINTAAN PENJUALAN, "
            StrQCabang = "005"
            strJdlCB = "CABANG, "
            StrQMPB = "007"
            strJdlMPB = "MEMINJAMKAN BARANG, "
            StrQMNB = "008"
            strJdlMNB = "MENITIPKAN BARANG. "
        End If

        ' The team text is matched against column 0 of DtTeam, and the value in column 2 of the
        ' first equal row becomes strTeam, which feeds the @team parameter. If no row matches,
        ' including when the combo is blank, strTeam is not reset and keeps whatever it held
        ' before this call.
        For i As Integer = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = DtTeam.Rows(i).Item(2)
                Exit For
            End If
        Next

        ' The sales text is matched against column 0 of DtTipe, and column 1 of the first match
        ' becomes strSls for @sales. The same table is used in the opposite direction later, when
        ' sales names read from the query are mapped back to column 0.
        For j As Integer = 0 To DtTipe.Rows.Count - 1
            If CboSales.Text = DtTipe.Rows(j).Item(0) Then
                strSls = DtTipe.Rows(j).Item(1)
                Exit For
            End If
        Next

        ' The region text is matched against column 0 of DtWilayah, and column 1 becomes
        ' strWilayah for @wil. As with team and sales, a miss leaves the previous value in place.
        For k As Integer = 0 To DtWilayah.Rows.Count - 1
            If CboWilayah.Text = DtWilayah.Rows(k).Item(0) Then
                strWilayah = DtWilayah.Rows(k).Item(1)
                Exit For
            End If
        Next

        ' GLOBAL layout: one report row per invoice header from trhinvfa, joined to master_sales
        ' and master_transaction_tipe, without line items.
        If CboTampilan.Text = "GLOBAL" Then
            Try
                ' The connection is opened inside the Try. A failure to connect is therefore
                ' reported through the same message box as a query error, and an empty report is
                ' still shown.
                conn.Open()
                ' The If chain covers all sixteen blank or filled combinations of four inputs:
                ' invoice range, sales, team and region. The range counts as given only when both
                ' invoice boxes are non-blank, and the combo boxes count as blank when they hold
                ' only spaces. A filled input adds its filter and a blank one omits it. For
                ' example, a blank range with only region filled falls into the second branch,
                ' which adds just cd_wil = @wil. The order matters because the earlier tests are
                ' the more specific ones.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                (CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' Every variant selects the same header columns. top is exposed as disc and
                    ' the header disca as hdisca, and the reader later looks these up by those
                    ' alias names.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`, b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    ' The join to master_sales is on both branch and sales code, and the join to
                    ' master_transaction_tipe is on type code restricted to form_code 'INV'. An
                    ' invoice whose sales code or type has no matching master row is dropped from
                    ' the report.
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' The branch, and in other variants the region, team, sales and invoice
                    ' bounds, are bound as parameters. The nine category codes and the two dates
                    ' are written into the SQL text itself. The nine type tests are joined with OR
                    ' inside brackets, so they combine with the date range and the other filters
                    ' through AND.
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                 (CboSales.Text.Trim = "" And CboTeam.Text.Trim = "") Then
                    ' Region only: adds cd_wil = @wil, with no invoice range, team or sales
                    ' filter.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                  (CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' Team only: filters on the master_sales team column (b.team), so the team
                    ' test applies to the sales person rather than to the invoice.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team`= @team" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                  (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' Sales only: filters on the invoice's own cd_sales against @sales.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_sales` = @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Invoice range only: reached when both invoice boxes are filled and all three
                    ' combos are blank. trno must lie between the two box values as entered.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Region and team, with no sales filter and no invoice range.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND b.`team`= @team" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Region and sales, with no team filter and no invoice range.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    ' Team and sales, with no region filter and no invoice range.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team`= @team AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Team plus invoice range. The earlier tests already failed, so the range
                    ' boxes are both filled here.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team`= @team" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Region plus invoice range.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Sales plus invoice range.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_sales`= @sales" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' All three combos filled, range blank: region, team and sales filters
                    ' together.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wil AND b.`team` = @team AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    ' Sales, region and range; team is the only blank input.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_sales`= @sales AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Team, region and range; sales is the only blank input.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team` = @team" _
                    & " AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboWilayah.Text.Trim = "" Then
                    ' Team, sales and range; region is the only blank input.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team` = @team" _
                    & " AND a.`cd_sales`= @sales" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                Else
                    ' Every input filled: all four filters apply. The type join is written later
                    ' in the WHERE text here, which does not change the result because every
                    ' condition is ANDed.
                    StrQueryTeam = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryTeam = StrQueryTeam + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryTeam = StrQueryTeam + "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    StrQueryTeam = StrQueryTeam + "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    StrQueryTeam = StrQueryTeam + " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`cd_wil`= @wil AND b.`team` = @team" _
                    & " AND a.`cd_sales`= @sales AND a.`type`= c.`code`" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                End If
                ' The command goes into the myCommand member rather than a local, so it stays
                ' referenced after the method returns.
                myCommand = New MySqlCommand(StrQueryTeam, conn)
                ' All six parameters are added whichever branch built the text, so any placeholder
                ' a branch uses has a value. If() replaces a Nothing member with an empty string,
                ' so a filter on an unresolved combo compares against "". The invoice bounds are
                ' bound untrimmed, exactly as typed.
                myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                myCommand.Parameters.AddWithValue("@wil", If(strWilayah, ""))
                myCommand.Parameters.AddWithValue("@team", If(strTeam, ""))
                myCommand.Parameters.AddWithValue("@sales", If(strSls, ""))
                myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                ' Rows come back ordered by trno, and that order is kept in the table because rows
                ' are appended as they are read.
                Dim ReadFactD As MySqlDataReader = myCommand.ExecuteReader
                ' Clearing before the read keeps the table limited to this query's rows. The
                ' dataset is new on each call, so the call matters only if this block is ever
                ' reused.
                DSLapR.Tables("DTPenjualan").Clear()
                While ReadFactD.Read
                    Dim NoFak, Namacb As String
                    Dim Namatp, NmKota, CdK As String
                    Dim Tgl As Date
                    Dim NmSl As String
                    Dim Ttl, Gt, hda As Decimal
                    ' The invoice number shown is strnmcode, a dot, and trno. For instance, a
                    ' prefix of AB and a trno of 00012 give AB.00012. A NULL trno still yields the
                    ' prefix and the dot. IIf evaluates both arguments, which is harmless here
                    ' because reading a NULL field returns DBNull rather than failing.
                    NoFak = strnmcode & "." & IIf(IsDBNull(ReadFactD!trno), "", ReadFactD!trno)
                    ' trdate is assigned without a DBNull check. A NULL date raises an exception
                    ' that ends the loop, sends control to the Catch, and leaves the rows read so
                    ' far in the table.
                    Tgl = ReadFactD!trdate
                    ' The sales name comes from master_sales through the nmsales alias. NULL
                    ' becomes an empty string, which then matches only a DtTipe row whose column 1
                    ' trims to empty.
                    NmSl = IIf(IsDBNull(ReadFactD!nmsales), "", ReadFactD!nmsales)
                    ' NmKota receives type_cust, not a city; its trimmed value later selects which
                    ' table translates the customer code.
                    NmKota = IIf(IsDBNull(ReadFactD!type_cust), "", ReadFactD!type_cust)
                    CdK = IIf(IsDBNull(ReadFactD!cd_cust), "", ReadFactD!cd_cust)
                    Namacb = IIf(IsDBNull(ReadFactD!branch), "", ReadFactD!branch)
                    Namatp = IIf(IsDBNull(ReadFactD!nmtp), "", ReadFactD!nmtp)
                    ' A NULL tagihan or hdisca is read as zero.
                    Ttl = IIf(IsDBNull(ReadFactD!tagihan), 0, ReadFactD!tagihan)
                    hda = IIf(IsDBNull(ReadFactD!hdisca), 0, ReadFactD!hdisca)
                    ' Gt is the bill plus the header disca. For example, a tagihan of 90000 with
                    ' an hdisca of 10000 gives 100000. The three amounts go to columns 15, 13 and
                    ' 14 of the report row.
                    Gt = Ttl + hda
                    ' The sales name is compared, after trimming both sides, with column 1 of
                    ' DtTipe. On the first match it is replaced by that row's column 0 text.
                    ' Without a match the name from the query is kept as it is.
                    For i As Integer = 0 To DtTipe.Rows.Count - 1
                        If NmSl.Trim = DtTipe.Rows(i).Item(1).ToString.Trim Then
                            NmSl = DtTipe.Rows(i).Item(0).ToString
                            Exit For
                        End If
                    Next
                    ' type_cust 1 translates the customer code through DtBra, 2 through DtSup, and
                    ' 3 through DtCus, in each case from column 0 to column 1 of the first
                    ' matching row. Any other value, or a code with no match, leaves cd_cust
                    ' unchanged in column 3.
                    Select Case NmKota.Trim
                        Case "1"
                            For i As Integer = 0 To DtBra.Rows.Count - 1
                                If CdK = DtBra.Rows(i).Item(0) Then
                                    CdK = DtBra.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For i As Integer = 0 To DtSup.Rows.Count - 1
                                If CdK = DtSup.Rows(i).Item(0) Then
                                    CdK = DtSup.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For i As Integer = 0 To DtCus.Rows.Count - 1
                                If CdK = DtCus.Rows(i).Item(0) Then
                                    CdK = DtCus.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' DTPenjualan rows are filled by position, not by column name, so the order of
                    ' its twenty-six columns (0 to 25) must stay in step with these assignments.
                    ' In the GLOBAL layout the line-item slots (7 to 12) are filled with empty
                    ' text or zero.
                    Dim baris As DataRow = DSLapR.Tables("DTPenjualan").NewRow()
                    baris(0) = ""
                    baris(1) = NmSl
                    baris(2) = ""
                    baris(3) = CdK
                    baris(4) = ""
                    baris(5) = NoFak
                    baris(6) = Tgl
                    baris(7) = ""
                    baris(8) = ""
                    baris(9) = 0
                    baris(10) = 0
                    baris(11) = 0
                    baris(12) = 0
                    ' Columns 13 to 15 hold the header disca, the bill plus disca, and the bill.
                    ' The DETAIL branch writes the same three values to the same three columns.
                    baris(13) = hda
                    baris(14) = Gt
                    baris(15) = Ttl
                    baris(16) = Namatp
                    baris(17) = ""
                    baris(18) = ""
                    baris(19) = ""
                    baris(20) = ""
                    baris(21) = ""
                    baris(22) = Namacb
                    ' Column 22 carries the branch code, not a looked-up branch name.
                    baris(23) = ""
                    baris(24) = ""
                    baris(25) = 0
                    DSLapR.Tables("DTPenjualan").Rows.Add(baris)
                End While
                ' The reader must be closed before the connection is reused. An exception inside
                ' the loop skips this line, and only the later conn.Close releases it.
                ReadFactD.Close()
            Catch ex As Exception
                ' The message shows only the exception text. Processing then continues and builds
                ' the report from whatever is in the table, which may be empty.
                MessageBox.Show("Error code " + ex.Message)
            End Try
            ' This runs after the Try whether or not the query succeeded, because the Catch does
            ' not rethrow.
            conn.Close()
            ' A new RPTPjKgtGl instance is made on each run; the older report held by the viewer
            ' is disposed further down before it is replaced.
            Dim cryRpt As New RPTPjKgtGl
            ' Month, day, hours, minutes and seconds are padded to two digits, so a time of
            ' 09:05:07 prints as 090507.
            Dim user As String = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year &
                Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) + "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            ' Each picker is formatted to text and converted back to Date, which keeps the
            ' calendar day and drops the time of day. The report's start and end parameters
            ' therefore match the days used in the SQL text.
            Dim str As Date
            Dim end1 As Date
            Dim invAw, InvBw As String
            str = DTpTglA.Value.ToString("yyyy-MM-dd")
            end1 = DTpTglB.Value.ToString("yyyy-MM-dd")
            ' The invoice boxes are passed to the report as typed, even when blank and so not used
            ' as a filter.
            invAw = TBoxInvA.Text
            InvBw = TBoxInvB.Text
            ' The data source is set before the parameters, and all rows are already in DSLapR at
            ' this point.
            cryRpt.SetDataSource(DSLapR)
            ' The stamp has the form "Printed by: USER\" followed by the date digits, another
            ' backslash and the time digits, with the user name upper-cased and trimmed.
            cryRpt.SetParameterValue("strprinted", user)
            cryRpt.SetParameterValue("tglmulai", str)
            cryRpt.SetParameterValue("tglAkhir", end1)
            cryRpt.SetParameterValue("InvA", invAw)
            cryRpt.SetParameterValue("InvB", InvBw)
            ' JCode, a member rather than a local, also receives the invoice prefix, so it still
            ' holds the last value used after the call.
            JCode = strnmcode
            cryRpt.SetParameterValue("Jcode", JCode)
            ' Each category title fragment goes to its own report parameter. Unticked categories
            ' pass empty strings, so only ticked ones, or all nine when none is ticked, appear in
            ' the heading.
            cryRpt.SetParameterValue("judulD", strP)
            cryRpt.SetParameterValue("judulO", StrQOperator)
            cryRpt.SetParameterValue("judulCC", strL)
            cryRpt.SetParameterValue("judulEU", strO)
            cryRpt.SetParameterValue("judulKG", StrQKegiatan)
            cryRpt.SetParameterValue("judulPP", strJdlPP)
            cryRpt.SetParameterValue("judulCB", strJdlCB)
            cryRpt.SetParameterValue("judulMPB", strJdlMPB)
            cryRpt.SetParameterValue("judulMNB", strJdlMNB)
            ' The viewer is made visible before the report is assigned.
            CRptV.Visible = True
            ' The report object currently in the viewer is disposed before the new one takes its
            ' place, so the report engine's resources for earlier runs are released. The IsNot
            ' test guards against disposing the report that is about to be assigned.
            If CRptV.ReportSource IsNot cryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = cryRpt
            ' Only intPrint equal to 1 enables both print and export. Any other value, including
            ' zero, hides both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            ' DETAIL layout: the same sixteen filter combinations, with the header joined to
            ' trdinvfa lines and master_product. Each invoice therefore yields one report row per
            ' line item.
            Try
                conn.Open()
                ' The branch tests are identical to the GLOBAL chain, so a change to the filter
                ' rules has to be made in both chains to keep the two layouts selecting the same
                ' invoices.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                (CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`, b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' Line columns are added. The header's disca is aliased hdisca and its top
                    ' aliased disc, so a plain `disca` in the reader refers to the line discount
                    ' from trdinvfa. The line's own `disc` column is selected but never read
                    ' below.
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    ' Lines are joined to headers on both branch and trno, and to products on
                    ' product code. A line whose product is missing from master_product drops out,
                    ' as does any header with no lines at all.
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                 (CboSales.Text.Trim = "" And CboTeam.Text.Trim = "") Then
                    ' Region only, line-level variant; matches the second GLOBAL branch.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                  (CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' Team only, using the sales person's team from master_sales.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND b.`team`= @team AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And _
                  (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' Sales only, using the invoice's cd_sales.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_sales` = @sales AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Invoice range only; both boxes filled and every combo blank.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                    ' Region and team, no sales filter and no range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND b.`team`= @team" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    ' Region and sales, no team filter and no range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    ' Team and sales, no region filter and no range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND b.`team`= @team AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Team plus invoice range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND b.`team`= @team" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then
                    ' Region plus invoice range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "" Then
                    ' Sales plus invoice range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    ' Region, team and sales together, with no invoice range.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wil AND b.`team` = @team AND a.`cd_sales`= @sales" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboTeam.Text.Trim = "" Then
                    ' Sales, region and range, with team blank.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND a.`cd_sales`= @sales" _
                    & " AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboSales.Text.Trim = "" Then
                    ' Team, region and range, with sales blank.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND b.`team` = @team" _
                    & " AND a.`cd_wil`= @wil" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                ElseIf CboWilayah.Text.Trim = "" Then
                    ' Team, sales and range, with region blank.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND d.`product` = e.`product` AND a.`trno` = d.`trno` AND b.`team` = @team" _
                    & " AND a.`cd_sales`= @sales" _
                    & " AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                Else
                    ' Every input filled: all filters apply together with the line and product
                    ' joins.
                    StrQueryDT = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    StrQueryDT = StrQueryDT + "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    StrQueryDT = StrQueryDT + "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    StrQueryDT = StrQueryDT + "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`,"
                    StrQueryDT = StrQueryDT + "e.`product`,e.`desc`"
                    StrQueryDT = StrQueryDT + "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d, master_product e"
                    StrQueryDT = StrQueryDT + " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND d.`product` = e.`product` AND a.`cd_wil`= @wil" _
                    & " AND b.`team` = @team" _
                    & " AND a.`cd_sales`= @sales" _
                    & " AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB)" _
                    & " AND c.`form_code` = 'INV' AND (a.`type` = '" & StrTransP & "' " _
                    & "or a.`type` = '" & StrTransL & "' " _
                    & "or a.`type` = '" & StrTransO & "' " _
                    & "or a.`type` = '" & StrQOP & "' " _
                    & "or a.`type` = '" & StrTransG & "' " _
                    & "or a.`type` = '" & StrQPP & "' " _
                    & "or a.`type` = '" & StrQCabang & "' " _
                    & "or a.`type` = '" & StrQMPB & "' " _
                    & "or a.`type` = '" & StrQMNB & "') AND (a.`trdate` BETWEEN '" & strCb & "' AND '" & strCbA & "') " _
                     & " order by a.`trno`"
                End If
                ' This command is a local, unlike myCommand in the GLOBAL branch, and it is bound
                ' with the same six parameters from the same members.
                Dim CmdDT As MySqlCommand = New MySqlCommand(StrQueryDT, conn)
                CmdDT.Parameters.AddWithValue("@branch", If(strgbra, ""))
                CmdDT.Parameters.AddWithValue("@wil", If(strWilayah, ""))
                CmdDT.Parameters.AddWithValue("@team", If(strTeam, ""))
                CmdDT.Parameters.AddWithValue("@sales", If(strSls, ""))
                CmdDT.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                CmdDT.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                ' The rows are ordered only by trno, so the lines of one invoice come back
                ' together but in no stated order among themselves.
                Dim ReadFactD As MySqlDataReader = CmdDT.ExecuteReader
                ' As in the GLOBAL branch, any earlier contents of DTPenjualan are removed before
                ' the lines are appended.
                DSLapR.Tables("DTPenjualan").Clear()
                While ReadFactD.Read
                    Dim NoFak, Namacb, NmSlsF As String
                    Dim Namatp, Team, NmKota, CdK As String
                    Dim Tgl As Date
                    Dim NmSl As String
                    Dim Qty, Hrg, DisR, DisR1 As Decimal
                    Dim hda, gt, Ttl As Decimal
                    NoFak = strnmcode & "." & IIf(IsDBNull(ReadFactD!trno), "", ReadFactD!trno)
                    ' As in the GLOBAL branch, a NULL trdate raises an exception that ends the
                    ' read early.
                    Tgl = ReadFactD!trdate
                    NmSl = IIf(IsDBNull(ReadFactD!nmsales), "", ReadFactD!nmsales)
                    NmKota = IIf(IsDBNull(ReadFactD!type_cust), "", ReadFactD!type_cust)
                    CdK = IIf(IsDBNull(ReadFactD!cd_cust), "", ReadFactD!cd_cust)
                    Namacb = IIf(IsDBNull(ReadFactD!branch), "", ReadFactD!branch)
                    Namatp = IIf(IsDBNull(ReadFactD!nmtp), "", ReadFactD!nmtp)
                    ' The local names are swapped compared with the GLOBAL branch: here hda holds
                    ' tagihan, gt holds the header disca, and Ttl is their sum. The values still
                    ' land in the same report columns as in GLOBAL.
                    hda = IIf(IsDBNull(ReadFactD!tagihan), 0, ReadFactD!tagihan)
                    gt = IIf(IsDBNull(ReadFactD!hdisca), 0, ReadFactD!hdisca)
                    ' For example, a tagihan of 90000 and a disca of 10000 again give 100000. Each
                    ' line row repeats its invoice's header amounts, so an invoice with three
                    ' lines gives three rows carrying the same tagihan.
                    Ttl = hda + gt
                    ' NmSlsF holds the product description, not a sales name, and goes to column
                    ' 7.
                    NmSlsF = IIf(IsDBNull(ReadFactD!desc), "", ReadFactD!desc)
                    ' Team holds the line's colli value, not a team, and goes to column 8. A NULL
                    ' colli becomes an empty string.
                    Team = IIf(IsDBNull(ReadFactD!Colli), "", ReadFactD!Colli)
                    ' As with the header amounts, a NULL qty, price or disca is read as zero.
                    Qty = IIf(IsDBNull(ReadFactD!qty), 0, ReadFactD!qty)
                    Hrg = IIf(IsDBNull(ReadFactD!price), 0, ReadFactD!price)
                    DisR = IIf(IsDBNull(ReadFactD!disca), 0, ReadFactD!disca)
                    ' DisR1 is the line value after the line discount: quantity times price minus
                    ' disca. For instance, 3 units at 2500 with a disca of 500 give 7000. The line
                    ' disc column plays no part in this sum.
                    DisR1 = (Qty * Hrg) - DisR
                    ' Same sales-name translation as the GLOBAL branch: a trimmed match in DtTipe
                    ' column 1 is replaced by column 0.
                    For i As Integer = 0 To DtTipe.Rows.Count - 1
                        If NmSl.Trim = DtTipe.Rows(i).Item(1).ToString.Trim Then
                            NmSl = DtTipe.Rows(i).Item(0).ToString
                            Exit For
                        End If
                    Next
                    ' Same customer-code translation: type_cust 1, 2 or 3 selects DtBra, DtSup or
                    ' DtCus, and any other value leaves the code as read.
                    Select Case NmKota.Trim
                        Case "1"
                            For i As Integer = 0 To DtBra.Rows.Count - 1
                                If CdK = DtBra.Rows(i).Item(0) Then
                                    CdK = DtBra.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "2"
                            For i As Integer = 0 To DtSup.Rows.Count - 1
                                If CdK = DtSup.Rows(i).Item(0) Then
                                    CdK = DtSup.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                        Case "3"
                            For i As Integer = 0 To DtCus.Rows.Count - 1
                                If CdK = DtCus.Rows(i).Item(0) Then
                                    CdK = DtCus.Rows(i).Item(1)
                                    Exit For
                                End If
                            Next
                    End Select
                    ' The row layout matches the GLOBAL one, but columns 7 to 12 now carry the
                    ' product description, colli, quantity, price, line discount and net line
                    ' value instead of blanks and zeros.
                    Dim baris As DataRow = DSLapR.Tables("DTPenjualan").NewRow()
                    baris(0) = ""
                    baris(1) = NmSl
                    baris(2) = ""
                    baris(3) = CdK
                    baris(4) = ""
                    baris(5) = NoFak
                    baris(6) = Tgl
                    baris(7) = NmSlsF
                    baris(8) = Team
                    baris(9) = Qty
                    baris(10) = Hrg
                    baris(11) = DisR
                    baris(12) = DisR1
                    baris(13) = gt
                    baris(14) = Ttl
                    baris(15) = hda
                    baris(16) = Namatp
                    baris(17) = ""
                    baris(18) = ""
                    baris(19) = ""
                    baris(20) = ""
                    baris(21) = ""
                    baris(22) = Namacb
                    baris(23) = ""
                    baris(24) = ""
                    baris(25) = 0
                    DSLapR.Tables("DTPenjualan").Rows.Add(baris)
                End While
                ' As in the GLOBAL branch, an exception in the loop skips this close, leaving the
                ' connection close below to release the reader.
                ReadFactD.Close()
            Catch ex As Exception
                ' Any database or conversion error is only displayed, and the detail report is
                ' still bound from whatever rows were added.
                MessageBox.Show("Error code " + ex.Message)
            End Try
            ' The connection is closed unconditionally after the Try, matching the GLOBAL branch.
            conn.Close()
            ' The detail layout uses its own report class, RPTPjKgtDt, but is given the same
            ' dataset shape as the GLOBAL report.
            Dim cryRpt As New RPTPjKgtDt
            ' Same stamp as in GLOBAL: user name, then the unpadded year with padded month and
            ' day, then padded hours, minutes and seconds.
            Dim user As String = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year &
                Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) + "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            Dim str As Date
            Dim end1 As Date
            Dim invAw, InvBw As String
            ' As in GLOBAL, the dates round-trip through text, leaving midnight of each chosen
            ' day.
            str = DTpTglA.Value.ToString("yyyy-MM-dd")
            end1 = DTpTglB.Value.ToString("yyyy-MM-dd")
            invAw = TBoxInvA.Text
            InvBw = TBoxInvB.Text
            ' The dataset holds one row per invoice line, so the report receives line-level data
            ' here.
            cryRpt.SetDataSource(DSLapR)
            cryRpt.SetParameterValue("strprinted", user)
            cryRpt.SetParameterValue("tglmulai", str)
            cryRpt.SetParameterValue("tglAkhir", end1)
            cryRpt.SetParameterValue("InvA", invAw)
            cryRpt.SetParameterValue("InvB", InvBw)
            JCode = strnmcode
            cryRpt.SetParameterValue("Jcode", JCode)
            ' The same nine title fragments are passed. The last three parameter names are written
            ' in lower case for this report, so they must match the names defined in RPTPjKgtDt.
            cryRpt.SetParameterValue("judulD", strP)
            cryRpt.SetParameterValue("judulO", StrQOperator)
            cryRpt.SetParameterValue("judulCC", strL)
            cryRpt.SetParameterValue("judulEU", strO)
            cryRpt.SetParameterValue("judulKG", StrQKegiatan)
            cryRpt.SetParameterValue("judulPP", strJdlPP)
            cryRpt.SetParameterValue("judulcb", strJdlCB)
            cryRpt.SetParameterValue("judulmpb", strJdlMPB)
            cryRpt.SetParameterValue("judulmnb", strJdlMNB)
            CRptV.Visible = True
            ' As before, the viewer's previous report is disposed before the new detail report
            ' replaces it.
            If CRptV.ReportSource IsNot cryRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = cryRpt
            ' Print and export are again allowed only when intPrint is 1.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default
        Else
            ' No layout was chosen, so the cursor is reset, nothing is queried, and the connection
            ' from F_con stays unopened.
            Me.Cursor = Cursors.Default
            ' The prompt asks the user to choose between the Global and Detail report, after which
            ' the routine has to be run again.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
    End Sub

End Class
