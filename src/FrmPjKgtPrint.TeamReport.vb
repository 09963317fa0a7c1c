' Builds a sales-invoice report and shows it in the form's report viewer, as either a per-invoice
' summary or a per-line detail layout chosen from a combo box. The category check boxes become a
' set of type codes for the SQL and heading labels for the report. The team, sales and region
' combo texts are turned into codes through lookup tables the form holds. One of eight query
' shapes is picked from which of the invoice-range, team and region inputs are blank, and the
' query runs against MySQL. Each returned row is translated through more lookup tables into a
' DTPenjualan row of a DSLapPenjualan dataset, which is handed with heading parameters to a new
' report object that replaces the viewer's previous source.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjKgtPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cetakteam takes no arguments and reads every filter straight from the form's controls. It
    ''' writes its results into variables declared outside the method: strTeam, strSls, strWilayah,
    ''' myCommand and JCode are assigned here, and CRptV ends up holding the new report. The steps
    ''' run in a fixed order. Category codes and combo lookups come first, because both feed the
    ''' SQL. Then come the query, the row translation, the report parameters and finally the viewer
    ''' swap.
    ''' </summary>
    Private Sub cetakteam()
        Dim concb As New MySqlConnection
        ' The wait cursor is set back to the default at the end of the GLOBAL and DETAIL branches,
        ' once the new report is in the viewer, so it stays up through the query, the row
        ' translation and the report setup.
        Me.Cursor = Cursors.WaitCursor

        ' strqllaporanA receives the summary query and strqllaporanB the detail query; only the
        ' one for the chosen layout is built and run.
        Dim strqllaporanA As String = ""
        Dim strqllaporanB As String = ""
        ' The connection comes from NorneMex1.F_con, which is given server, user, password and
        ' database values held outside this method. It is opened only inside the chosen layout's
        ' Try block and closed right after that block, whether or not the query failed.
        concb = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' dsc is the typed dataset bound to the report. Its DTPenjualan table is cleared after the
        ' query executes and then filled with one DataRow per reader row, with the row's columns
        ' set by index from 0 to 25.
        Dim dsc As DSLapPenjualan = New DSLapPenjualan()
        Dim strsqlD1 As String = ""
        Dim strsqlCtr As String = ""
        Dim strsqlEU As String = ""
        Dim strsqlKgt As String = ""
        Dim strsqlPP As String = ""
        Dim strsqlBra As String = ""
        Dim strsqlMpb As String = ""
        Dim strsqlMnb As String = ""
        Dim strsqlOp As String = ""
        ' Each strop variable holds the heading text for one category and is passed to the report
        ' as a judul parameter. An unchecked category therefore gives an empty piece, and the
        ' checked ones read as a comma-separated list.
        Dim stropD1 As String = ""
        Dim stropCtr As String = ""
        Dim stropEU As String = ""
        Dim stropKgt As String = ""
        Dim stropPP As String = ""
        Dim stropBra As String = ""
        Dim stropMpb As String = ""
        Dim stropMnb As String = ""
        Dim stropOp As String = ""
        ' strinvA and strinvB copy the raw invoice text boxes for the report heading, and
        ' strPrinted carries the user-and-timestamp stamp.
        Dim strinvA, strinvB, strPrinted As String
        ' awal and akhir are Date values rebuilt from the pickers' formatted text, so the report
        ' parameters carry dates with no time of day.
        Dim awal, akhir As Date
        Dim rptppgkg As RPTPjKgtGl
        Dim rptppdtkg As RPTPjKgtDt

        Dim strtglA, strtglB As String
        Dim strdestDB, strnmsales, strcdcusto, strptgnfa, strnmtipebarang, namacabang As String
        Dim strnmbarang, strtipetran, stcolli As String
        ' These hold header amounts from trhinvfa: dttagihan from tagihan, dthdisca from disca
        ' (read through the alias hdisca), and DntotalA as their sum.
        Dim dthdisca, dttagihan, DntotalA As Decimal
        ' These line amounts are filled only in the DETAIL layout, from the qty, price, disca and
        ' tagihanItem columns produced by the detail union.
        Dim Dtqty, DtPrice, dtdisca, dtTagihanItem As Decimal
        Dim dtluse As Date

        ' Both bounds are formatted as yyyy-MM-dd strings and bound as @tglA and @tglB. MySQL
        ' reads that form as a date, and BETWEEN includes both bounds.
        strtglA = DTpTglA.Value.ToString("yyyy-MM-dd")
        strtglB = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Each check box sets a pair of values: a three-digit transaction type code spliced into
        ' the SQL type filter, and a heading label for the report. When the box is unchecked, both
        ' are emptied, so that category's OR term in the filter carries no category code.
        If ChkBoxD1.Checked = True Then
            strsqlD1 = "001"
            stropD1 = "D1 / GROSIR, "
        Else
            strsqlD1 = ""
            stropD1 = ""
        End If
        If ChkBoxCntr.Checked = True Then
            strsqlCtr = "002"
            stropCtr = "COUNTER, "
        Else
            strsqlCtr = ""
            stropCtr = ""
        End If
        If ChkBoxEU.Checked = True Then
            strsqlEU = "003"
            stropEU = "END USER, "
        Else
            strsqlEU = ""
            stropEU = ""
        End If
        If ChkOperator.Checked = True Then
            strsqlOp = "004"
            stropOp = "OPERATOR, "
        Else
            strsqlOp = ""
            stropOp = ""
        End If
        ' The codes do not follow the check box order. This box maps to 009, the branch box to
        ' 005, and the sales-request, lending and consignment boxes to 006, 007 and 008. The SQL
        ' compares every one of them against a.type.
        If ChkBoxKgt.Checked = True Then
            strsqlKgt = "009"
            stropKgt = "KEGIATAN. "
        Else
            strsqlKgt = ""
            stropKgt = ""
        End If
        If CBPP.Checked = True Then
            strsqlPP = "006"
            stropPP = "PERMINTAAN PENJUALAN, "
        Else
            strsqlPP = ""
            stropPP = ""
        End If
        If ChkCabang.Checked = True Then
            strsqlBra = "005"
            stropBra = "CABANG, "
        Else
            strsqlBra = ""
            stropBra = ""
        End If
        If ChkMeminjamkan.Checked = True Then
            strsqlMpb = "007"
            stropMpb = "MEMINJAMKAN BARANG, "
        Else
            strsqlMpb = ""
            stropMpb = ""
        End If
        If ChkMenitipkan.Checked = True Then
            strsqlMnb = "008"
            stropMnb = "MENITIPKAN BARANG. "
        Else
            strsqlMnb = ""
            stropMnb = ""
        End If
        ' When no box is checked, every category is switched on, so an empty selection reports all
        ' nine codes from 001 to 009 rather than nothing. The test names all nine boxes, so a new
        ' category box has to be added both here and to the code pairs above.
        If ChkBoxD1.Checked = False And ChkBoxCntr.Checked = False And ChkBoxEU.Checked = False And ChkBoxKgt.Checked = False And CBPP.Checked = False And ChkCabang.Checked = False And ChkMeminjamkan.Checked = False And ChkMenitipkan.Checked = False And ChkOperator.Checked = False Then
            strsqlD1 = "001"
            stropD1 = "D1 / GROSIR, "
            strsqlCtr = "002"
            stropCtr = "COUNTER, "
            strsqlEU = "003"
            stropEU = "END USER, "
            strsqlOp = "004"
            stropOp = "OPERATOR, "
            strsqlKgt = "009"
            stropKgt = "KEGIATAN, "
            strsqlPP = "006"
            stropPP = "PERMINTAAN PENJUALAN, "
            strsqlBra = "005"
            stropBra = "CABANG, "
            strsqlMpb = "007"
            stropMpb = "MEMINJAMKAN BARANG, "
            strsqlMnb = "008"
            stropMnb = "MENITIPKAN BARANG. "
        End If
        ' The three loops below turn combo display text into codes. Each stops at the first
        ' matching row. If no row matches, strTeam, strSls or strWilayah keeps whatever value it
        ' held before this call, because none of them is reset here.
        Dim i, u, o As Integer
        For i = 0 To DtTeam.Rows.Count - 1
            ' The combo text is matched against column 0 of DtTeam, and the team code is taken
            ' from column 2, not column 1. DataRow items are Object, so the comparison with the
            ' text is late-bound.
            If CboTeam.Text = DtTeam.Rows(i)(0) Then
                strTeam = DtTeam.Rows(i)(2)
                Exit For
            End If
        Next
        For u = 0 To DtTipe.Rows.Count - 1
            ' The sales combo is matched on column 0 of DtTipe, and its column 1 is stored in
            ' strSls. Each report row's salesperson name is later translated through the same
            ' table in the other direction.
            If CboSales.Text = DtTipe.Rows(u)(0) Then
                strSls = DtTipe.Rows(u)(1)
                Exit For
            End If
        Next

        For o = 0 To DtWilayah.Rows.Count - 1
            ' The region code from column 1 of DtWilayah becomes @wilayah. The region filter is
            ' only part of the query when the region combo text is not blank.
            If CboWilayah.Text = DtWilayah.Rows(o)(0) Then
                strWilayah = DtWilayah.Rows(o)(1)
                Exit For
            End If
        Next

        ' The layout is chosen by exact text: GLOBAL gives one report row per invoice header, and
        ' DETAIL gives one per invoice line. Any other text, including a blank, falls through to
        ' the message at the end, and no query runs.
        If CboTampilan.Text = "GLOBAL" Then
            Try

                ' Because the connection is opened inside the Try, a connection failure is
                ' reported by the Catch below. The code after End Try still builds and shows the
                ' report, with an empty table.
                concb.Open()
                ' Eight query shapes come from three tests. The invoice range is left out when
                ' either invoice box is blank, and team or region is left out when its combo is
                ' blank. The ElseIf order matters, because later conditions test fewer inputs and
                ' rely on the earlier ones having failed. Example: invoice boxes 'A' and blank,
                ' team set, region blank. The first two tests fail and the third matches, so only
                ' the team filter applies and the single invoice bound is ignored.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    ' This first shape filters only by branch, invoice form, category codes and
                    ' date range.
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    ' The three tables are joined in the WHERE clause. The invoice header is
                    ' matched to the salesperson on branch and code, and to the transaction type
                    ' table on type code. These are inner joins, so an invoice with no matching
                    ' salesperson or type row drops out of the report.
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` "
                    ' c.form_code = 'INV' keeps only the types registered for the invoice form.
                    ' The nine OR terms take the category codes as spliced text, and an unchecked
                    ' category still contributes a term, carrying an empty code, instead of being
                    ' removed.
                    strqllaporanA = strqllaporanA & " AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or "
                    strqllaporanA = strqllaporanA & " a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or "
                    ' Rows are sorted by trno, so the invoices reach the report in number order,
                    ' one row each. @tglA and @tglB bound the invoice date inclusively.
                    strqllaporanA = strqllaporanA & " a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND "
                    ' Region set, team blank, invoice range incomplete: this shape adds cd_wil =
                    ' @wilayah on the invoice header.
                    strqllaporanA = strqllaporanA & " a.`cd_wil`= @wilayah AND c.`form_code` = 'INV' AND "
                    strqllaporanA = strqllaporanA & " (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlOp & "' or "
                    strqllaporanA = strqllaporanA & " a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Team set, region blank, invoice range incomplete: the team test is on the
                    ' salesperson row, b.team, so invoices are selected by the team of the
                    ' salesperson recorded on them.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team`= @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"
                ElseIf (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Both invoice boxes filled, team and region blank: this shape adds the trno
                    ' range. BETWEEN uses the column's own comparison and includes both ends, so
                    ' for a text column the range is alphabetical.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"

                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Region and team both set but the invoice range incomplete: both filters
                    ' apply and there is no trno range.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"

                ElseIf (CboTeam.Text.Trim = "") Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Region set with a full invoice range and a blank team: the region and trno
                    ' range filters apply.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`cd_wil`= @wilayah AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlOp & " ' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"

                ElseIf (CboWilayah.Text.Trim = "") Then
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Team set with a full invoice range and a blank region: the team and trno
                    ' range filters apply.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND b.`team` = @team AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"

                Else
                    strqllaporanA = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanA = strqllaporanA & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanA = strqllaporanA & "c.`form_code`,c.`code`,c.`name` as `nmtp`"
                    strqllaporanA = strqllaporanA & "from trhinvfa a, master_sales b, master_transaction_tipe c"
                    ' Every input filled: region, team and invoice range all apply on top of
                    ' branch, form, category and date.
                    strqllaporanA = strqllaporanA & " where a.`branch`=b.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & " ' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  order by a.`trno`"

                End If
                ' The summary command goes into myCommand, a variable declared outside this
                ' method, while the detail layout uses a local command.
                myCommand = New MySqlCommand(strqllaporanA, concb)
                ' All seven parameters are added for every shape, including those the chosen SQL
                ' does not name. If(x, "") sends an empty string when the branch, region or team
                ' variable is Nothing.
                myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                myCommand.Parameters.AddWithValue("@wilayah", If(strWilayah, ""))
                myCommand.Parameters.AddWithValue("@team", If(strTeam, ""))
                ' The invoice bounds are bound as the raw box text, untrimmed, even though the
                ' blank tests above trim it.
                myCommand.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                myCommand.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                myCommand.Parameters.AddWithValue("@tglA", strtglA)
                myCommand.Parameters.AddWithValue("@tglB", strtglB)
                ' Only this one reader is open on concb. It has to be closed before another
                ' command can run on the same connection.
                Dim drD1 As MySqlDataReader = myCommand.ExecuteReader
                ' The table is cleared only after ExecuteReader returns, so if the query throws,
                ' nothing in dsc has been touched.
                dsc.Tables("DTPenjualan").Clear()

                While drD1.Read()

                    ' The invoice label shown in the report is strnmcode, a dot, then trno. For
                    ' strnmcode 'J' and trno 1001 it reads J.1001, and a NULL trno gives just J.
                    ' with the dot.
                    strdestDB = strnmcode & "." & IIf(IsDBNull(drD1("trno")) = True, "", drD1("trno"))
                    dtluse = drD1("trdate")
                    ' IIf evaluates both of its arguments before choosing and returns Object. A
                    ' NULL column yields an empty string, and otherwise the column value, which is
                    ' then converted to the type of the receiving variable.
                    strnmsales = IIf(IsDBNull(drD1("nmsales")) = True, "", drD1("nmsales"))
                    strcdcusto = IIf(IsDBNull(drD1("type_cust")) = True, "", drD1("type_cust"))
                    strptgnfa = IIf(IsDBNull(drD1("cd_cust")) = True, "", drD1("cd_cust"))
                    ' In this layout strnmtipebarang holds the branch and namacabang holds the
                    ' type name nmtp. They land in row columns 22 and 16.
                    strnmtipebarang = IIf(IsDBNull(drD1("branch")) = True, "", drD1("branch"))
                    namacabang = IIf(IsDBNull(drD1("nmtp")) = True, "", drD1("nmtp"))
                    dttagihan = IIf(IsDBNull(drD1("tagihan")) = True, "", drD1("tagihan"))
                    dthdisca = IIf(IsDBNull(drD1("hdisca")) = True, "", drD1("hdisca"))
                    ' DntotalA adds the header discount back onto the billed amount. For example,
                    ' tagihan 900,000 and hdisca 100,000 give 1,000,000, which goes to column 14
                    ' beside its two parts.
                    DntotalA = dttagihan + dthdisca

                    ' If the salesperson name equals column 1 of a DtTipe row, with both sides
                    ' trimmed, it is replaced by that row's column 0. With no match, the name read
                    ' from the database is kept.
                    For c As Integer = 0 To DtTipe.Rows.Count - 1
                        If strnmsales.Trim = DtTipe.Rows(c)(1).ToString.Trim Then
                            strnmsales = DtTipe.Rows(c)(0).ToString
                            Exit For
                        End If
                    Next

                    ' type_cust picks the lookup table for the counterparty code: 1 uses DtBra, 2
                    ' uses DtSup and 3 uses DtCus. Each maps column 0 to the display text in
                    ' column 1. Any other value, or a code with no matching row, leaves cd_cust as
                    ' the raw code.
                    Select Case strcdcusto.Trim
                        Case "1"
                            For n As Integer = 0 To DtBra.Rows.Count - 1
                                ' The code is compared as read, without trimming, unlike the
                                ' type_cust test above.
                                If strptgnfa = DtBra.Rows(n)(0) Then
                                    strptgnfa = DtBra.Rows(n)(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For n As Integer = 0 To DtSup.Rows.Count - 1
                                If strptgnfa = DtSup.Rows(n)(0) Then
                                    strptgnfa = DtSup.Rows(n)(1)
                                    Exit For
                                End If
                            Next

                        Case "3"
                            For n As Integer = 0 To DtCus.Rows.Count - 1
                                If strptgnfa = DtCus.Rows(n)(0) Then
                                    strptgnfa = DtCus.Rows(n)(1)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' Columns are set by position, so the order must match how DTPenjualan is
                    ' defined in DSLapPenjualan. In this layout the line columns 7 to 12 are blank
                    ' or zero, since no line table is queried.
                    Dim dr As DataRow = dsc.Tables("DTPenjualan").NewRow()
                    dr(0) = ""
                    dr(1) = strnmsales
                    dr(2) = ""
                    dr(3) = strptgnfa
                    dr(4) = ""
                    dr(5) = strdestDB
                    dr(6) = dtluse
                    dr(7) = ""
                    dr(8) = ""
                    dr(9) = 0
                    dr(10) = 0
                    dr(11) = 0
                    dr(12) = 0
                    ' Columns 13 to 15 carry the header discount, the sum and the billed amount,
                    ' in the same positions the DETAIL layout uses.
                    dr(13) = dthdisca
                    dr(14) = DntotalA
                    dr(15) = dttagihan
                    dr(16) = namacabang
                    dr(17) = ""
                    dr(18) = ""
                    dr(19) = ""
                    dr(20) = ""
                    dr(21) = ""
                    ' Column 22 receives the branch code in both layouts, although the variable
                    ' that carries it differs between them.
                    dr(22) = strnmtipebarang
                    dr(23) = ""
                    dr(24) = ""
                    dr(25) = 0
                    ' Rows are appended in reader order, which here follows the ORDER BY on trno.
                    dsc.Tables("DTPenjualan").Rows.Add(dr)
                End While
                ' Rows added before any exception stay in the table and still reach the report.
                drD1.Close()
            Catch ex As Exception
                ' The error is shown in a message box and not rethrown. Execution goes on to close
                ' the connection and display whatever rows were collected.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            concb.Close()
            ' A new report object is made on every run, and the viewer swap below disposes the one
            ' it replaces.
            rptppgkg = New RPTPjKgtGl
            ' Stamps the user, date and time. The date parts are zero padded to yyyyMMdd, and so
            ' are hours, minutes and seconds, so the time part has a fixed length. For example,
            ' 9:05:07 gives 090507 and 19:45:30 gives 194530.
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            ' Formatting to yyyy-MM-dd and then assigning to a Date converts the text back,
            ' dropping the time of day, so the heading dates fall at midnight.
            awal = DTpTglA.Value.ToString("yyyy-MM-dd")
            akhir = DTpTglB.Value.ToString("yyyy-MM-dd")
            ' The invoice bounds are shown as typed, even when the chosen query left them out.
            strinvA = TBoxInvA.Text
            strinvB = TBoxInvB.Text

            ' The data source is set first and then the parameters by name, and each name has to
            ' exist in the report definition.
            rptppgkg.SetDataSource(dsc)
            rptppgkg.SetParameterValue("strprinted", strPrinted)
            rptppgkg.SetParameterValue("tglmulai", awal)
            rptppgkg.SetParameterValue("tglAkhir", akhir)
            rptppgkg.SetParameterValue("InvA", strinvA)
            rptppgkg.SetParameterValue("InvB", strinvB)
            ' JCode, a variable declared outside this method, is updated to strnmcode here, so it
            ' matches the prefix used in the invoice labels.
            JCode = strnmcode
            rptppgkg.SetParameterValue("Jcode", JCode)
            ' The nine judul parameters carry the category labels chosen above, and unchecked
            ' categories pass empty strings.
            rptppgkg.SetParameterValue("judulD", stropD1)
            rptppgkg.SetParameterValue("judulCC", stropCtr)
            rptppgkg.SetParameterValue("judulEU", stropEU)
            rptppgkg.SetParameterValue("judulO", stropOp)
            rptppgkg.SetParameterValue("judulKG", stropKgt)
            rptppgkg.SetParameterValue("judulPP", stropPP)
            rptppgkg.SetParameterValue("judulCB", stropBra)
            rptppgkg.SetParameterValue("judulMPB", stropMpb)
            rptppgkg.SetParameterValue("judulMNB", stropMnb)
            CRptV.Visible = True
            ' The old report is disposed only when it is a different object and is disposable, and
            ' it is then replaced. Disposing after assigning, or disposing the object about to be
            ' shown, would leave the viewer bound to a disposed report.
            If CRptV.ReportSource IsNot rptppgkg AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptppgkg
            ' intPrint, set outside this method, controls whether the viewer offers printing and
            ' export. Only the value 1 enables both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False ' Hide Export Button
                CRptV.ShowPrintButton = False
            End If
            ' The cursor is restored only once the viewer holds the new report.
            Me.Cursor = Cursors.Default
        ElseIf CboTampilan.Text = "DETAIL" Then
            Try

                ' The connection is handled as in the summary layout: opened inside the Try and
                ' closed after it.
                concb.Open()

                ' This is the same eight-way choice on invoice range, team and region as the
                ' summary layout, in the same order. Here each shape is a UNION ALL of three
                ' SELECTs, one per detail table, and all three carry the same filters.
                If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' The first part reads lines from trdinvfa with its own product, colli and
                    ' price columns. The line's tagihan is aliased tagihanItem, so it stays apart
                    ' from the header tagihan in the result.
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    ' In this part, header and line are matched on trno alone.
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' UNION matches columns by position and takes the names from the first
                    ' SELECT. Every SELECT must therefore keep the same column count and
                    ' order. UNION ALL keeps rows that are equal in every selected column,
                    ' so two identical lines of one invoice both show.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' trdinvfb uses different column names, so they are renamed into the same
                    ' positions: to_MSISDN as product, disc_type as colli and Bayar as price.
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    ' For trdinvfb and trdinvfc, the join also requires the line's branch to equal
                    ' the header's branch.
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    ' trdinvfc has no colli column, so an empty literal fills that position and
                    ' keeps the column count equal across the union.
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    ' The last part ends the statement. No ORDER BY is applied to the combined
                    ' result, so rows come in whatever order the server returns them.
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' The region filter is repeated identically in all three SELECTs. A filter
                    ' added to one part has to be added to the other two, or the parts would
                    ' return lines under different rules.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"
                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboWilayah.Text.Trim = "" Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' The team filter on b.team appears in all three parts of this shape.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team`= @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf (CboTeam.Text.Trim = "" And CboWilayah.Text.Trim = "") Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' The invoice range on the header trno appears in all three parts of this
                    ' shape.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' Region and team both apply in all three parts; the invoice range is left
                    ' out.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                ElseIf (CboTeam.Text.Trim = "") Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' Region and invoice range apply in all three parts; the team is left out.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) "
                ElseIf (CboWilayah.Text.Trim = "") Then
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' Team and invoice range apply in all three parts; the region is left out.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team` = @team AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team` = @team AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`type`= c.`code` AND a.`trno` = d.`trno` AND b.`team` = @team AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) "
                Else
                    strqllaporanB = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.`product`,d.`colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem  "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfa d "
                    ' Region, team and invoice range all apply, in each of the three parts.
                    strqllaporanB = strqllaporanB & " where a.`branch`=B.`branch` AND a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)  UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,d.`disc_type` AS `colli`,d.`qty`,d.Bayar AS `price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfb d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB) UNION ALL "
                    strqllaporanB = strqllaporanB & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`Remarks`,a.`type_cust`,a.`cd_cust`,a.`cd_sales`,a.`cd_wil`,a.`top` as `disc`,a.`disca` as `hdisca`,a.`pay_cash`,a.`pay_ebank`,a.`pay_cek`,a.`pay_credit`,a.`tagihan`,a.`penerimaan`,"
                    strqllaporanB = strqllaporanB & "b.`code`,b.`name` as `nmsales`,b.`team`,"
                    strqllaporanB = strqllaporanB & "c.`form_code`,c.`code`,c.`name` as `nmtp`,"
                    strqllaporanB = strqllaporanB & "d.to_MSISDN AS `product`,'' AS `colli`,d.`qty`,d.`price`,d.`disc`,d.`disca`, d.`tagihan` as tagihanItem "
                    strqllaporanB = strqllaporanB & "from trhinvfa a, master_sales b, master_transaction_tipe c, trdinvfc d "
                    strqllaporanB = strqllaporanB & " where a.`branch`=b.`branch` and a.`branch`=d.`branch` and  a.`branch` = @branch AND a.`cd_sales`= b.`code` AND a.`trno` = d.`trno` AND a.`cd_wil`= @wilayah AND b.`team` = @team AND a.`type`= c.`code` AND (a.`trno` BETWEEN @invA AND @invB) AND c.`form_code` = 'INV' AND (a.`type` = '" & strsqlD1 & "' or a.`type` = '" & strsqlCtr & "' or a.`type` = '" & strsqlOp & "' or a.`type` = '" & strsqlEU & "' or a.`type` = '" & strsqlKgt & "' or a.`type` = '" & strsqlPP & "' or a.`type` = '" & strsqlBra & "' or a.`type` = '" & strsqlMpb & "' or a.`type` = '" & strsqlMnb & "') AND (a.`trdate` BETWEEN @tglA AND @tglB)"

                End If
                ' A local command is used here, and it is given the same seven parameters as the
                ' summary query.
                Dim cmdDetail As MySqlCommand = New MySqlCommand(strqllaporanB, concb)
                cmdDetail.Parameters.AddWithValue("@branch", If(strgbra, ""))
                cmdDetail.Parameters.AddWithValue("@wilayah", If(strWilayah, ""))
                cmdDetail.Parameters.AddWithValue("@team", If(strTeam, ""))
                cmdDetail.Parameters.AddWithValue("@invA", TBoxInvA.Text)
                cmdDetail.Parameters.AddWithValue("@invB", TBoxInvB.Text)
                cmdDetail.Parameters.AddWithValue("@tglA", strtglA)
                cmdDetail.Parameters.AddWithValue("@tglB", strtglB)
                Dim drD1 As MySqlDataReader = cmdDetail.ExecuteReader
                ' The table is cleared after the query executes, as in the summary layout.
                dsc.Tables("DTPenjualan").Clear()

                While drD1.Read()
                    ' Each reader row is one invoice line, so the header fields below repeat on
                    ' every line of the same invoice. An invoice with three lines gives three rows
                    ' with the same tagihan and hdisca.
                    strdestDB = strnmcode & "." & IIf(IsDBNull(drD1("trno")) = True, "", drD1("trno"))
                    dtluse = drD1("trdate")
                    ' Here strnmtipebarang carries the salesperson name, namacabang the branch and
                    ' strnmbarang the type name. They go into columns 1, 22 and 16, the same
                    ' places the summary layout fills.
                    strnmtipebarang = IIf(IsDBNull(drD1("nmsales")) = True, "", drD1("nmsales"))
                    namacabang = IIf(IsDBNull(drD1("branch")) = True, "", drD1("branch"))
                    strcdcusto = IIf(IsDBNull(drD1("type_cust")) = True, "", drD1("type_cust"))
                    strptgnfa = IIf(IsDBNull(drD1("cd_cust")) = True, "", drD1("cd_cust"))
                    strnmbarang = IIf(IsDBNull(drD1("nmtp")) = True, "", drD1("nmtp"))
                    dttagihan = IIf(IsDBNull(drD1("tagihan")) = True, "", drD1("tagihan"))
                    dthdisca = IIf(IsDBNull(drD1("hdisca")) = True, "", drD1("hdisca"))
                    DntotalA = dttagihan + dthdisca

                    ' These line fields come from whichever detail table produced the row, and the
                    ' union gives them the shared names product, colli, qty, price, disca and
                    ' tagihanItem.
                    strtipetran = IIf(IsDBNull(drD1("product")) = True, "", drD1("product"))
                    stcolli = IIf(IsDBNull(drD1("Colli")) = True, "", drD1("Colli"))
                    Dtqty = IIf(IsDBNull(drD1("qty")) = True, "", drD1("qty"))
                    DtPrice = IIf(IsDBNull(drD1("price")) = True, "", drD1("price"))
                    dtdisca = IIf(IsDBNull(drD1("disca")) = True, "", drD1("disca"))
                    dtTagihanItem = IIf(IsDBNull(drD1("tagihanItem")) = True, "", drD1("tagihanItem"))

                    ' The salesperson name is translated through DtTipe as in the summary layout,
                    ' but here it is held in strnmtipebarang.
                    For c As Integer = 0 To DtTipe.Rows.Count - 1
                        If strnmtipebarang.Trim = DtTipe.Rows(c)(1).ToString.Trim Then
                            strnmtipebarang = DtTipe.Rows(c)(0).ToString
                            Exit For
                        End If
                    Next

                    ' The counterparty code is translated by type_cust through DtBra, DtSup or
                    ' DtCus, exactly as in the summary layout.
                    Select Case strcdcusto.Trim
                        Case "1"
                            For n As Integer = 0 To DtBra.Rows.Count - 1
                                If strptgnfa = DtBra.Rows(n)(0) Then
                                    strptgnfa = DtBra.Rows(n)(1)
                                    Exit For
                                End If
                            Next

                        Case "2"
                            For n As Integer = 0 To DtSup.Rows.Count - 1
                                If strptgnfa = DtSup.Rows(n)(0) Then
                                    strptgnfa = DtSup.Rows(n)(1)
                                    Exit For
                                End If
                            Next

                        Case "3"
                            For n As Integer = 0 To DtCus.Rows.Count - 1
                                If strptgnfa = DtCus.Rows(n)(0) Then
                                    strptgnfa = DtCus.Rows(n)(1)
                                    Exit For
                                End If
                            Next
                    End Select

                    ' The rows use the same 26-column layout as the summary rows, but columns 7 to
                    ' 12 now hold product, colli, quantity, price, line discount and line amount.
                    Dim dr As DataRow = dsc.Tables("DTPenjualan").NewRow()
                    dr(0) = ""
                    dr(1) = strnmtipebarang
                    dr(2) = ""
                    dr(3) = strptgnfa
                    dr(4) = ""
                    dr(5) = strdestDB
                    dr(6) = dtluse
                    dr(7) = strtipetran
                    dr(8) = stcolli
                    dr(9) = Dtqty
                    dr(10) = DtPrice
                    dr(11) = dtdisca
                    dr(12) = dtTagihanItem
                    ' Header totals repeat on every line, so summing column 15 over all rows would
                    ' count an invoice with 4 lines four times.
                    dr(13) = dthdisca
                    dr(14) = DntotalA
                    dr(15) = dttagihan
                    dr(16) = strnmbarang
                    dr(17) = ""
                    dr(18) = ""
                    dr(19) = ""
                    dr(20) = ""
                    dr(21) = ""
                    dr(22) = namacabang
                    dr(23) = ""
                    dr(24) = ""
                    dr(25) = 0
                    ' Rows are added in the order the union returns them.
                    dsc.Tables("DTPenjualan").Rows.Add(dr)
                End While
                drD1.Close()
            Catch ex As Exception
                ' As in the summary layout, the error is shown and the report is still built from
                ' the rows read so far.
                MessageBox.Show("Error code " & ex.Message)
            End Try
            concb.Close()
            ' The detail report object receives the same dataset and the same kinds of parameters
            ' as the summary report.
            rptppdtkg = New RPTPjKgtDt
            strPrinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

            awal = DTpTglA.Value.ToString("yyyy-MM-dd")
            akhir = DTpTglB.Value.ToString("yyyy-MM-dd")
            strinvA = TBoxInvA.Text
            strinvB = TBoxInvB.Text

            ' The parameters follow the same sequence as for the summary report, with the data
            ' source set before them.
            rptppdtkg.SetDataSource(dsc)
            rptppdtkg.SetParameterValue("strprinted", strPrinted)
            rptppdtkg.SetParameterValue("tglmulai", awal)
            rptppdtkg.SetParameterValue("tglAkhir", akhir)
            rptppdtkg.SetParameterValue("InvA", strinvA)
            rptppdtkg.SetParameterValue("InvB", strinvB)
            JCode = strnmcode
            rptppdtkg.SetParameterValue("Jcode", JCode)
            rptppdtkg.SetParameterValue("judulD", stropD1)
            rptppdtkg.SetParameterValue("judulCC", stropCtr)
            rptppdtkg.SetParameterValue("judulEU", stropEU)
            rptppdtkg.SetParameterValue("judulO", stropOp)
            rptppdtkg.SetParameterValue("judulKG", stropKgt)
            rptppdtkg.SetParameterValue("judulPP", stropPP)
            rptppdtkg.SetParameterValue("judulcb", stropBra)
            rptppdtkg.SetParameterValue("judulmpb", stropMpb)
            rptppdtkg.SetParameterValue("judulmnb", stropMnb)
            CRptV.Visible = True
            ' This is the same swap as above: the previous report is disposed, if it exists and is
            ' a different object, before this one is bound.
            If CRptV.ReportSource IsNot rptppdtkg AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptppdtkg
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True

            Else
                CRptV.ShowExportButton = False ' Hide Export Button
                CRptV.ShowPrintButton = False
            End If
            Me.Cursor = Cursors.Default

        Else
            ' This is reached when the layout combo text is neither GLOBAL nor DETAIL. No
            ' connection is opened, and the message asks the user to pick one of the two layouts.
            MsgBox("Pilih Menu Laporan Global Atau Detail")
        End If
    End Sub
End Class
