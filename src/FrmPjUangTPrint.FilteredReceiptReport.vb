' Builds a filtered receipt report from the form's date range, invoice-number range, sales and
' team selections. Some filter combinations are handed to other print routines. The others run one
' of four three-part UNION queries against MySQL, binding the branch, dates, looked-up codes and
' invoice bounds as command parameters. Each result row is reshaped into the DTUangTerima table of
' a new DSKas dataset, with number prefixes added and nulls replaced by empty text or zero. That
' dataset, a printed-by stamp and the filter bounds are then handed to a new RPTUangTerimaFilter
' shown in the CRptV viewer.
Imports MySql.Data.MySqlClient

Partial Public Class FrmPjUangTPrint
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The Finally below closes the connection on every exit from the Try. That includes the Exit
    ''' Sub paths that hand off to cetakKosongAll, cetaksalesonly and cetaknoinvonly, and the Catch
    ''' path.
    ''' </summary>
    Private Sub cetakUangTerima()
        Dim CB As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim strTgl1, strTgl2, strInvA, strInvB, query As String
        query = ""
        ' This assignment replaces the connection created in the declaration. It is opened only
        ' inside the Try, so any failure to open lands in the Catch.
        CB = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim RPT As RPTUangTerimaFilter
        Dim DS As New DSKas
        Dim strprinted As String
        Dim DtxTgl2, DtxTgl1 As Date


        ' The dates are bound as yyyy-MM-dd text to @tgl1 and @tgl2. BETWEEN includes both bounds,
        ' so picking the same day in both pickers still selects that day.
        strTgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        strTgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")

        Dim i, [iS] As Integer

        ' Maps the team name shown in the combo (column 0) to its code (column 2). If nothing
        ' matches, strTeam stays Nothing.
        strTeam = Nothing
        For i = 0 To DtTeam.Rows.Count - 1
            If CboTeam.Text = DtTeam.Rows(i).Item(0) Then
                strTeam = CStr(DtTeam.Rows(i).Item(2))
                Exit For
            End If
        Next

        ' This is the same lookup as for the team, but the sales code comes from column 1 of
        ' DtSales. strTeam and strSls are not locals, so their values stay on the form after this
        ' method returns.
        strSls = Nothing
        For [iS] = 0 To DtSales.Rows.Count - 1
            If CboSales.Text = DtSales.Rows([iS]).Item(0) Then
                strSls = CStr(DtSales.Rows([iS]).Item(1))
                Exit For
            End If
        Next

        Try
            ' The connection is opened before the branch is chosen. On the delegating branches it
            ' is therefore opened and then closed without running a query.
            CB.Open()

            '-----------------------MULAI Kalu 3 Klosong--------------------------
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then

                ' This branch is reached when the invoice range is incomplete and both combos are
                ' blank. Throughout this chain, a range with either box blank counts as no range
                ' at all.
                cetakKosongAll()

                Exit Sub

            End If
            '-----------------------Selesai Kalu 3 Kosong--------------------------

            '-----------------------MULAI Kalu 2 Klosong--------------------------
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboSales.Text.Trim = "" Then
                ' This is the team-only case. The all-blank case has already exited, so the team
                ' combo is filled here. The three SELECTs differ only in the table aliased c
                ' (master_customer, then master_branch, then master_supplier), so Pelanggan takes
                ' the name from whichever table has a code equal to a.cd_cust. UNION also drops
                ' rows that are exact duplicates.
                query = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                ' The comma joins behave as inner joins. A receipt appears only if its Inv_No
                ' matches a trhinvfa trno, that invoice's cd_sales exists in master_sales, and
                ' that salesperson's team exists in master_sales_team.
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.cd_sales = d.code AND"
                query = query + " d.`team`= @team UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.cd_sales = d.code AND"
                query = query + " d.`team`= @team UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.cd_sales = d.code AND"
                query = query + " d.`team`= @team"

            ElseIf (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboTeam.Text.Trim = "" Then

                ' Here the sales combo is filled, the team is blank and the range is incomplete.
                ' The same routine handles the complete-range case further down.
                cetaksalesonly()

                Exit Sub

            ElseIf CboSales.Text.Trim = "" And CboTeam.Text.Trim = "" Then

                ' Both combos are blank, but both invoice boxes hold text.
                cetaknoinvonly()

                Exit Sub

            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then

                ' Sales and team are both filled and the range is incomplete. This is the team
                ' query with b.cd_sales = @sls added, so a salesperson outside the chosen team
                ' yields no rows.
                query = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," & _
                "b.`trno`, b.`ref_no`, b.`tagihan`," & _
                "c.`name` as `Pelanggan`," & _
                "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`," & _
                "e.`code` AS `code_team`,e.`name` as `nmTeam`" & _
                "from trharfa a, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," & _
                "b.`trno`, b.`ref_no`, b.`tagihan`," & _
                "c.`name` as `Pelanggan`," & _
                "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`," & _
                "e.`code` AS `code_team`,e.`name` as `nmTeam`" & _
                "from trharfa a, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team"

            ElseIf CboSales.Text.Trim = "" Then

                ' The team is filled, sales is blank and the range is complete. The range is
                ' applied to the receipt's a.trno, not to a.Inv_No.
                query = "select a.`date_edit`, a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)"

            ElseIf CboTeam.Text.Trim = "" Then

                ' The range is complete, sales is filled and the team is blank. The call takes no
                ' arguments, so this method passes nothing of the invoice range to cetaksalesonly.
                cetaksalesonly()

                Exit Sub

            Else
                ' All three filters are set, so the sales code, the team code and the trno range
                ' must all match.
                query = "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`,"
                query = query + "b.`trno`, b.`ref_no`, b.`tagihan`,"
                query = query + "c.`name` as `Pelanggan`,"
                query = query + "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`,"
                query = query + "e.`code` AS `code_team`,e.`name` as `nmTeam`"
                query = query + "from trharfa a, trhinvfa b, master_customer c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," & _
                "b.`trno`, b.`ref_no`, b.`tagihan`," & _
                "c.`name` as `Pelanggan`," & _
                "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`," & _
                "e.`code` AS `code_team`,e.`name` as `nmTeam`" & _
                "from trharfa a, trhinvfa b, master_branch c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB) UNION "

                query = query + "select  a.`date_edit`,a.`branch`,a.`trno`,a.`trdate`,a.`Inv_No`,a.`Penerimaan`,a.`dt_due_pay`,a.`cd_cust`," & _
                "b.`trno`, b.`ref_no`, b.`tagihan`," & _
                "c.`name` as `Pelanggan`," & _
                "d.`code`AS `code_sales`, d.`name` as `nmsales`, d.`team`," & _
                "e.`code` AS `code_team`,e.`name` as `nmTeam`" & _
                "from trharfa a, trhinvfa b, master_supplier c, master_sales d, master_sales_team e"
                query = query + " where a.`branch` = @branch AND " & _
                " a.cd_cust = c.code AND a.inv_no = b.trno AND d.`team`= e.`code` AND" & _
                 " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND b.`cd_sales` = d.`code` AND"
                query = query + " b.`cd_sales` = @sls " & " AND d.`team`= @team AND (a.`trno` BETWEEN @invA AND @invB)"
            End If

            ' Every query that reaches here gets all seven parameters bound. The team-only query
            ' does not reference @sls, and the two no-range queries do not reference @invA or
            ' @invB.
            Dim cOM = New MySqlCommand(query, CB)
            cOM.Parameters.AddWithValue("@branch", strgbra)
            cOM.Parameters.AddWithValue("@tgl1", strTgl1)
            cOM.Parameters.AddWithValue("@tgl2", strTgl2)
            ' When the combo text matched no row, the field is still Nothing, and an empty string
            ' is bound in its place.
            cOM.Parameters.AddWithValue("@team", If(strTeam, ""))
            cOM.Parameters.AddWithValue("@sls", If(strSls, ""))
            ' The invoice bounds are bound as the raw box text, without the Trim used in the blank
            ' checks above.
            cOM.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            cOM.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim DR = cOM.ExecuteReader
            ' DS is created fresh in each call, so this table is already empty before the clear.
            DS.Tables("DTUangTerima").Clear()
            Dim invAFaktur, invBFaktur, strnmNo, strnmSales, strnmTeam, strnmcsf As String
            Dim tglFaktur, DtlDueDate As Date
            Dim nilaiBayar, NilaiSisa As Decimal
            While DR.Read
                ' Column 0 is strnmcode, a dot, then the receipt trno, so a null trno leaves only
                ' the prefix and the dot. IIf evaluates both arms, and reading a DBNull field does
                ' not raise.
                invAFaktur = strnmcode & "." & IIf(IsDBNull(DR("trno")) = True, "", DR("trno"))
                ' trdate and dt_due_pay are read without a DBNull check. A null in either raises
                ' inside the loop, and control jumps to the Catch; no report is shown.
                tglFaktur = DR("trdate")
                DtlDueDate = DR("dt_due_pay")
                strnmcsf = IIf(IsDBNull(DR("Pelanggan")) = True, "", DR("Pelanggan"))
                ' The invoice number and the reference number get their own prefixes, strnmcodeINV
                ' and strnmcodeAAF, in the same prefix-dot-value form.
                invBFaktur = strnmcodeINV & "." & IIf(IsDBNull(DR("Inv_No")) = True, "", DR("Inv_No"))
                strnmNo = strnmcodeAAF & "." & IIf(IsDBNull(DR("ref_no")) = True, "", DR("ref_no"))
                ' A null tagihan or Penerimaan becomes 0D, so the assignment to Decimal never
                ' receives DBNull.
                NilaiSisa = IIf(IsDBNull(DR("tagihan")) = True, 0D, DR("tagihan"))
                nilaiBayar = IIf(IsDBNull(DR("Penerimaan")) = True, 0D, DR("Penerimaan"))
                strnmSales = IIf(IsDBNull(DR("nmsales")) = True, "", DR("nmsales"))
                strnmTeam = IIf(IsDBNull(DR("nmteam")) = True, "", DR("nmteam"))
                ' Items are set by position, so indexes 0 to 9 must match the column order of
                ' DTUangTerima in DSKas. The order is receipt no., receipt date, invoice no.,
                ' reference no., customer, tagihan, Penerimaan, due date, sales name, team name.
                Dim RSL As DataRow = DS.Tables("DTUangTerima").NewRow
                RSL.Item(0) = invAFaktur
                RSL.Item(1) = tglFaktur
                RSL.Item(2) = invBFaktur
                RSL.Item(3) = strnmNo
                RSL.Item(4) = strnmcsf
                RSL.Item(5) = NilaiSisa
                RSL.Item(6) = nilaiBayar
                RSL.Item(7) = DtlDueDate
                RSL.Item(8) = strnmSales
                RSL.Item(9) = strnmTeam
                DS.Tables("DTUangTerima").Rows.Add(RSL)
            End While
            ' The reader is closed here, before the Finally closes its connection.
            DR.Close()
        Catch myerror As Exception
            ' After an error no report is built.
            MessageBox.Show("Error code " & myerror.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            CB.Close()
        End Try

        ' A new report object is built on each run. The one it replaces is disposed below.
        RPT = New RPTUangTerimaFilter

        ' The stamp is the upper-cased user, then yyyyMMdd, then the time. Month, day, hours,
        ' minutes and seconds are padded to two digits, so month 3 gives "03" and 9:05:07
        ' prints as "090507".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & _
        Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & _
        Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)


        Dim DtxInv1, DtxInv2 As String
        ' DtxTgl1 and DtxTgl2 are Date variables, so the yyyy-MM-dd text is converted back to a
        ' Date. The result is the picked day at midnight, with the picker's time of day dropped.
        DtxTgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        DtxTgl2 = DTpTglB.Value.ToString("yyyy-MM-dd")


        ' The report receives whatever is in the boxes, even on branches whose query ignored the
        ' range.
        DtxInv1 = TBoxInvA.Text
        DtxInv2 = TBoxInvB.Text


        ' The data source is set first, and the parameters, matched by name, are set afterwards.
        RPT.SetDataSource(DS)
        RPT.SetParameterValue("strprinted", strprinted)
        RPT.SetParameterValue("tglmulai", DtxTgl1)
        RPT.SetParameterValue("tglAkhir", DtxTgl2)
        RPT.SetParameterValue("InvA", DtxInv1)
        RPT.SetParameterValue("InvB", DtxInv2)
        ' JCode is not a local. It is set to the same prefix used on column 0 before being passed
        ' to the report as Jcode.
        JCode = strnmcode
        RPT.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        ' The previous report source is disposed only if it is a different object and implements
        ' IDisposable. This releases the old report before the new one takes its place.
        If CRptV.ReportSource IsNot RPT AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = RPT

        ' The cursor is reset here on the normal path and in the Catch. Neither the delegating
        ' paths nor an exception thrown before the Try pass through these lines.
        Me.Cursor = Cursors.Default
    End Sub

End Class
