' Runs the payroll calculation for the period chosen on the form, then adds sales incentive
' components for qualifying staff. PHitungGaji reads the branch, an optional employee id and the
' period from combo boxes. It passes them to the stored procedure sp_hitung_gaji on the personnel
' database, then reloads DtPeriodeHitung from master_periode_salary so the period list shows the
' new processing stamps. Next, the score in TBoxDs is looked up in the bands of DtDS to get one
' amount for each role group (mu, bm, sm, tl). For each group with a positive amount, staff from
' master_sales are matched against employees who already have krwn_sal_byr rows for the period,
' and one multi-row INSERT adds the component for every match.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars, Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Documents.Excel

Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Errors in each stage are shown in a message box and the method moves on to the next stage.
    ''' Only a missing or invalid period stops it before any database work. The KPI stage runs even
    ''' when the procedure call failed.
    ''' </summary>
    Public Sub PHitungGaji()
        Dim CmdQry As MySqlCommand
        Dim dtfrom As Date, dtto As Date
        Dim strbra As String, strnik As String, strperiode As String, year As Integer, month As Integer
        Dim mycn2 As MySqlConnection
        Dim dsdm As DataSet, mycommandm As MySqlDataAdapter
        Dim dsds As DataSet, mycommands As MySqlDataAdapter, mydateacrs As MySqlDataReader
        Dim dtRow As DataRow, mydatareader As MySqlDataReader

        ' Empty strings are the defaults passed on when the branch or employee cannot be read. An
        ' empty strnik also means no nik filter in the sales queries further down.
        strbra = ""
        strnik = "" : strperiode = "" : year = 0 : month = 0
        Try
            ' With no active branch row the exception is ignored and strbra stays empty.
            strbra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        If RBtnHitGj2.Checked Then
            Try
                ' Only used when the single-employee option is checked. The first 11 characters of
                ' the combo text are taken and dashes removed, so a text such as 12-345-6789 Name
                ' gives 123456789.
                strnik = Microsoft.VisualBasic.Left(CBoHitGjKar.Text, 11).Replace("-", "").Trim
            Catch ex As Exception
            End Try
        End If

        ' If no period row is active, a message is shown and the calculation does not start.
        Try
            ' The period key is the year followed by the month padded to two digits, so year 2024
            ' and month 3 give 202403. Parsing year and month as integers also throws into the
            ' catch when the cells are empty or not numeric.
            strperiode = CBoHitGjPeriod.ActiveRow.Cells(1).Value & (Microsoft.VisualBasic.Right(("00" & CBoHitGjPeriod.ActiveRow.Cells(2).Value), 2))
            year = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(1).Value)
            month = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(2).Value)

            ' Cells 3 and 4 give the payroll window that is passed to the procedure as dtfrom and
            ' dtto.
            dtfrom = CBoHitGjPeriod.ActiveRow.Cells(3).Value
            dtto = CBoHitGjPeriod.ActiveRow.Cells(4).Value
        Catch ex As Exception
            MessageBox.Show("Periode hitung gaji belum dipilih atau tidak valid, Error code " & ex.Message)
            Exit Sub
        End Try

        ' The wait cursor and status label stay in place until the end of the method, where both
        ' are reset.
        Me.Cursor = Cursors.WaitCursor
        Label13.Visible = True
        Label13.Text = "Proses perhitungan dimulai, Silahkan menunggu"

        'hitung gaji=======================================================================================
        CmdQry = New MySqlCommand
        mycn2 = New MySqlConnection
        ' The connection returned by F_con replaces the one just created. The personnel database
        ' holds both the procedure and the period table read below.
        mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn2.Open()
            'Prosess hitung
            CmdQry.Connection = mycn2
            ' MySqlCommand.CommandTimeout is in seconds, so this value lets the procedure run for
            ' a very long time before the client gives up.
            CmdQry.CommandTimeout = 100000
            CmdQry.CommandText = "sp_hitung_gaji"
            CmdQry.CommandType = CommandType.StoredProcedure
            ' Parameter names must match the procedure's parameters. strusr and strgrp come from
            ' fields outside this method; the rest come from the form values read above.
            CmdQry.Parameters.AddWithValue("?strbra", strbra)
            CmdQry.Parameters("?strbra").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?strusr", strusr)
            CmdQry.Parameters("?strusr").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?strgrp", strgrp)
            CmdQry.Parameters("?strgrp").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?strperiode", strperiode)
            CmdQry.Parameters("?strperiode").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?strnik", strnik)
            CmdQry.Parameters("?strnik").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?dtfrom", dtfrom)
            CmdQry.Parameters("?dtfrom").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?dtto", dtto)
            CmdQry.Parameters("?dtto").Direction = ParameterDirection.Input
            ' Today's date, without the time part, is sent as the processing date.
            CmdQry.Parameters.AddWithValue("?dtnow", Now.Date)
            CmdQry.Parameters("?dtnow").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?intyear", year)
            CmdQry.Parameters("?intyear").Direction = ParameterDirection.Input
            CmdQry.Parameters.AddWithValue("?intmonth", month)
            CmdQry.Parameters("?intmonth").Direction = ParameterDirection.Input
            ' If this call throws, the period reload below is skipped and the catch shows a
            ' message naming the procedure.
            CmdQry.ExecuteNonQuery()

            '================query data riwayat hitung===========================================================
            DtPeriodeHitung.Clear()
            ' DtPeriodeHitung is emptied first and refilled in year and month order, so the period
            ' list reflects any stamps written by the calculation.
            mySQL = "select `year`,`month`,`date_from`,`date_to`,`tgl_hitung_gaji`," & _
                    "`tgl_proses_hitung_gaji`,`user_proses_hitung_gaji` " & _
                    "from master_periode_salary order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn2)
            mydatareader = myCommand.ExecuteReader
            Dim yr As String = "", bln As String = "", user_edit As String, tgl_proses As String = ""
            While mydatareader.Read
                ' A null year, month or user becomes an empty string so the concatenations below
                ' still work.
                yr = IIf(IsDBNull(mydatareader!year), "", mydatareader!year)
                bln = IIf(IsDBNull(mydatareader!month), "", mydatareader!month)
                user_edit = IIf(IsDBNull(mydatareader!user_proses_hitung_gaji), "", mydatareader!user_proses_hitung_gaji)
                ' These three dates are read without a null check. A null here throws to the outer
                ' catch, which ends the refill with the rows added so far.
                Dim dtdate_from As Date = mydatareader.GetDateTime("date_from")
                Dim dtdate_to As Date = mydatareader.GetDateTime("date_to")
                Dim dtstart_hitung_gaji As Date = mydatareader.GetDateTime("tgl_hitung_gaji")
                Dim dtstart_proses_gaji As Date
                tgl_proses = ""
                ' The processing date is null for a period that has never been processed.
                ' GetDateTime then throws, the exception is ignored, and tgl_proses stays empty;
                ' the display text and column 6 rely on that.
                Try
                    dtstart_proses_gaji = mydatareader.GetDateTime("tgl_proses_hitung_gaji")
                    tgl_proses = dtstart_proses_gaji.ToString
                Catch ex As Exception
                End Try
                ' Column order 0 to 9 must match the schema of DtPeriodeHitung. Column 0 is the
                ' display text and the rest hold the raw values.
                dtRow = DtPeriodeHitung.NewRow
                ' For year 2024 and month 3 the text starts with 202403, followed by the date
                ' range in parentheses and the start date. The processing part is appended only
                ' when a processing date exists.
                dtRow(0) = yr & Microsoft.VisualBasic.Right("00" & bln, 2) & "  (" & dtdate_from & " s/d " & dtdate_to & ")   " & _
                            "Mulai Hitung(" & dtstart_hitung_gaji & ")"
                If tgl_proses <> "" Then
                    dtRow(0) &= "  Proses Hitung (tgl : " & tgl_proses & " oleh: " & user_edit & " )"
                End If
                dtRow(1) = (yr)
                dtRow(2) = (bln)
                dtRow(3) = (dtdate_from)
                dtRow(4) = (dtdate_to)
                dtRow(5) = (dtstart_hitung_gaji)
                dtRow(6) = tgl_proses
                dtRow(7) = (user_edit)
                ' The yyyyMMdd copies of the range give sortable text that does not depend on the
                ' culture.
                dtRow(8) = dtdate_from.ToString("yyyyMMdd")
                dtRow(9) = dtdate_to.ToString("yyyyMMdd")
                DtPeriodeHitung.Rows.Add(dtRow)
            End While
            mydatareader.Close()
            'end query data riwayat hitung========================================================================
        Catch ex As Exception
            MessageBox.Show("Error call procedure 'sp_hitung_gaji', Error code " & ex.Message)
        End Try
        ' The close comes after the try, so it runs whether or not the procedure or the reload
        ' failed.
        mycn2.Close()
        '======================================================================================================

        '========insert kpi dan total score untuk sales ================================================
        If DtDS.Rows.Count > 0 Then
            Dim intmu As Decimal = 0, intbm As Decimal = 0, intsm As Decimal = 0, inttl As Decimal = 0
            ' Only bands whose nil1 does not exceed the score are visited, in ascending nil1
            ' order, so when several bands of one role qualify the last one wins. With score 85
            ' and mu bands (70, 84, 300) and (80, 89, 500), the first is skipped because 84 < 85,
            ' and intmu becomes 500.
            For Each row As DataRow In DtDS.Select("nil1<=" & TBoxDs.Value, "nil1,nil2")
                ' Role codes are compared in lower case; any other code is ignored and its amount
                ' stays 0, which skips its insert block.
                Select Case row(0).ToString.ToLower
                    Case "mu"
                        If row(2) >= TBoxDs.Value Then intmu = row(3)
                    Case "bm"
                        If row(2) >= TBoxDs.Value Then intbm = row(3)
                    Case "sm"
                        If row(2) >= TBoxDs.Value Then intsm = row(3)
                    Case "tl"
                        If row(2) >= TBoxDs.Value Then inttl = row(3)
                End Select
            Next
            'tambahan insert kpi dan total score untuk mu ========================================================================
            If intmu > 0 Then
                ' The mu group covers sales levels 1 to 3 and 7. When an employee is chosen, the
                ' list is narrowed to that nik. The ?nik parameter is added in both cases and goes
                ' unused when the query has no ?nik.
                If strnik = "" Then
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and ((`level` BETWEEN 1 AND 3) or level=7)"
                Else
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and ((`level` BETWEEN 1 AND 3) or level=7) and nik=?nik"
                End If
                dsdm = New DataSet
                ' master_sales is read from the main database. DataAdapter.Fill opens a closed
                ' connection itself and closes it again afterwards.
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                mycommandm = New MySqlDataAdapter(mySQL, mycn)
                ' The branch filter here is strgbra, a value held outside this method, not the
                ' strbra taken from the combo.
                mycommandm.SelectCommand.Parameters.AddWithValue("?bra", strgbra)
                mycommandm.SelectCommand.Parameters.AddWithValue("?nik", strnik)
                mycommandm.Fill(dsdm, "Mytable")

                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' Any failure in reading or inserting is shown in a message. The
                ' connection is closed afterwards either way.
                Try
                    mycn2.Open()
                    ' Only employees who already have component 33 in the period are candidates
                    ' for mu. The group by returns each nik once.
                    mySQL = "select nik from krwn_sal_byr where `branch`=?bra and `year`=?year and `month`=?month and `cd_kom`=33 group by nik order by nik"
                    myCommand = New MySqlCommand(mySQL, mycn2)
                    myCommand.Parameters.AddWithValue("?bra", strgbra)
                    myCommand.Parameters.AddWithValue("?year", year)
                    myCommand.Parameters.AddWithValue("?month", month)
                    myCommand.CommandTimeout = 1000
                    mydateacrs = myCommand.ExecuteReader
                    ' A RichTextBox serves as the text buffer for the VALUES list. An empty buffer
                    ' marks the first tuple, which gets no leading comma.
                    Dim StrQuery As New RichTextBox
                    Dim lstnik As New List(Of String)
                    While mydateacrs.Read
                        Dim nik As String = IIf(IsDBNull(mydateacrs!nik), "", mydateacrs!nik)
                        ' Each nik from the pay table is looked up among the loaded sales staff.
                        ' Exit For limits it to one tuple even if master_sales has several rows
                        ' for it, and a nik with no match adds nothing.
                        For Each rowprs As DataRow In dsdm.Tables("Mytable").Select("nik='" & nik.Trim & "'", "nik")
                            If StrQuery.Text.Trim = "" Then
                                ' The placeholder index is the list count before the add, so tuple
                                ' k uses ?nik k and lstnik(k) holds its value. For example, the
                                ' third match writes ?nik2 and is stored at index 2.
                                StrQuery.AppendText("values (?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'37','-',?total,0) ")
                            Else
                                StrQuery.AppendText(",(?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'37','-',?total,0) ")
                            End If
                            lstnik.Add(nik)
                            Exit For
                        Next
                    End While
                    mydateacrs.Close()

                    ' Nothing is inserted when no employee matched. All tuples share one statement
                    ' and the same user, group, branch, period and amount; only the nik differs.
                    ' mu rows get component 37 with factor '-' and zero pay days.
                    If StrQuery.Text <> "" Then
                        StrQuery.Text = "INSERT INTO `krwn_sal_byr`(user_edit,grpe,branch,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`hari_bayar`) " & StrQuery.Text & ";"
                        myCommand = New MySqlCommand(StrQuery.Text, mycn2)
                        myCommand.Parameters.AddWithValue("?usr", strusr)
                        myCommand.Parameters.AddWithValue("?grp", strgrp)
                        myCommand.Parameters.AddWithValue("?bra", strgbra)
                        myCommand.Parameters.AddWithValue("?year", year)
                        myCommand.Parameters.AddWithValue("?month", month)
                        myCommand.Parameters.AddWithValue("?total", intmu)
                        ' One parameter is added for each collected nik, named to match the
                        ' placeholders numbered while the list was built.
                        For idx As Integer = 0 To lstnik.Count - 1
                            myCommand.Parameters.AddWithValue("?nik" & idx, lstnik(idx))
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error insert kpi mu, Error code " & ex.Message)
                End Try
                mycn2.Close()
            End If

            'tambahan insert kpi dan total score untuk bm ========================================================================
            If intbm > 0 Then
                ' The bm group takes sales level 6. Unlike mu, its candidates are all employees
                ' with any krwn_sal_byr row in the period, not just component 33. Its rows are
                ' written as component 42 with factor '+'.
                If strnik = "" Then
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=6"
                Else
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=6 and nik=?nik"
                End If
                dsds = New DataSet
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                mycommands = New MySqlDataAdapter(mySQL, mycn)
                mycommands.SelectCommand.Parameters.AddWithValue("?bra", strgbra)
                mycommands.SelectCommand.Parameters.AddWithValue("?nik", strnik)
                mycommands.Fill(dsds, "Mytable")

                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Try
                    mycn2.Open()
                    mySQL = "select nik from krwn_sal_byr where `branch`=?bra and `year`=?year and `month`=?month group by nik order by nik"
                    myCommand = New MySqlCommand(mySQL, mycn2)
                    myCommand.Parameters.AddWithValue("?bra", strgbra)
                    myCommand.Parameters.AddWithValue("?year", year)
                    myCommand.Parameters.AddWithValue("?month", month)
                    myCommand.CommandTimeout = 1000
                    mydateacrs = myCommand.ExecuteReader
                    Dim StrQuery As New RichTextBox
                    Dim lstnik As New List(Of String)
                    While mydateacrs.Read
                        Dim nik As String = IIf(IsDBNull(mydateacrs!nik), "", mydateacrs!nik)
                        For Each rowprs As DataRow In dsds.Tables("Mytable").Select("nik='" & nik.Trim & "'", "nik")
                            If StrQuery.Text.Trim = "" Then
                                ' Placeholder numbering works as in the mu block: the index equals
                                ' the nik's position in lstnik.
                                StrQuery.AppendText("values (?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            Else
                                StrQuery.AppendText(",(?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            End If
                            lstnik.Add(nik)
                            Exit For
                        Next
                    End While
                    mydateacrs.Close()

                    If StrQuery.Text <> "" Then
                        StrQuery.Text = "INSERT INTO `krwn_sal_byr`(user_edit,grpe,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`hari_bayar`) " & StrQuery.Text & ";"
                        myCommand = New MySqlCommand(StrQuery.Text, mycn2)
                        myCommand.Parameters.AddWithValue("?usr", strusr)
                        myCommand.Parameters.AddWithValue("?grp", strgrp)
                        myCommand.Parameters.AddWithValue("?bra", strgbra)
                        myCommand.Parameters.AddWithValue("?year", year)
                        myCommand.Parameters.AddWithValue("?month", month)
                        myCommand.Parameters.AddWithValue("?total", intbm)
                        For idx As Integer = 0 To lstnik.Count - 1
                            myCommand.Parameters.AddWithValue("?nik" & idx, lstnik(idx))
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error insert kpi bm, Error code " & ex.Message)
                End Try
                mycn2.Close()
            End If

            'tambahan insert kpi dan total score untuk sm ========================================================================
            If intsm > 0 Then
                ' The sm group takes sales level 9 and otherwise follows the bm steps, including
                ' component 42 with factor '+', with intsm as the amount.
                If strnik = "" Then
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=9"
                Else
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=9 and nik=?nik"
                End If
                dsds = New DataSet
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                mycommands = New MySqlDataAdapter(mySQL, mycn)
                mycommands.SelectCommand.Parameters.AddWithValue("?bra", strgbra)
                mycommands.SelectCommand.Parameters.AddWithValue("?nik", strnik)
                mycommands.Fill(dsds, "Mytable")

                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Try
                    mycn2.Open()
                    mySQL = "select nik from krwn_sal_byr where `branch`=?bra and `year`=?year and `month`=?month group by nik order by nik"
                    myCommand = New MySqlCommand(mySQL, mycn2)
                    myCommand.Parameters.AddWithValue("?bra", strgbra)
                    myCommand.Parameters.AddWithValue("?year", year)
                    myCommand.Parameters.AddWithValue("?month", month)
                    myCommand.CommandTimeout = 1000
                    mydateacrs = myCommand.ExecuteReader
                    Dim StrQuery As New RichTextBox
                    Dim lstnik As New List(Of String)
                    While mydateacrs.Read
                        Dim nik As String = IIf(IsDBNull(mydateacrs!nik), "", mydateacrs!nik)
                        For Each rowprs As DataRow In dsds.Tables("Mytable").Select("nik='" & nik.Trim & "'", "nik")
                            If StrQuery.Text.Trim = "" Then
                                StrQuery.AppendText("values (?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            Else
                                StrQuery.AppendText(",(?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            End If
                            lstnik.Add(nik)
                            Exit For
                        Next
                    End While
                    mydateacrs.Close()

                    If StrQuery.Text <> "" Then
                        StrQuery.Text = "INSERT INTO `krwn_sal_byr`(user_edit,grpe,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`hari_bayar`) " & StrQuery.Text & ";"
                        myCommand = New MySqlCommand(StrQuery.Text, mycn2)
                        myCommand.Parameters.AddWithValue("?usr", strusr)
                        myCommand.Parameters.AddWithValue("?grp", strgrp)
                        myCommand.Parameters.AddWithValue("?bra", strgbra)
                        myCommand.Parameters.AddWithValue("?year", year)
                        myCommand.Parameters.AddWithValue("?month", month)
                        myCommand.Parameters.AddWithValue("?total", intsm)
                        For idx As Integer = 0 To lstnik.Count - 1
                            myCommand.Parameters.AddWithValue("?nik" & idx, lstnik(idx))
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error insert kpi sm, Error code " & ex.Message)
                End Try
                mycn2.Close()
            End If

            'tambahan insert kpi dan total score untuk tl ========================================================================
            If inttl > 0 Then
                ' The tl group takes sales level 8 and follows the same steps as bm, with inttl as
                ' the amount.
                If strnik = "" Then
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=8"
                Else
                    mySQL = " select code,name,nik  from master_sales where `branch`=?bra and level=8 and nik=?nik"
                End If
                dsds = New DataSet
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                mycommands = New MySqlDataAdapter(mySQL, mycn)
                mycommands.SelectCommand.Parameters.AddWithValue("?bra", strgbra)
                mycommands.SelectCommand.Parameters.AddWithValue("?nik", strnik)
                mycommands.Fill(dsds, "Mytable")

                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Try
                    mycn2.Open()
                    mySQL = "select nik from krwn_sal_byr where `branch`=?bra and `year`=?year and `month`=?month group by nik order by nik"
                    myCommand = New MySqlCommand(mySQL, mycn2)
                    myCommand.Parameters.AddWithValue("?bra", strgbra)
                    myCommand.Parameters.AddWithValue("?year", year)
                    myCommand.Parameters.AddWithValue("?month", month)
                    myCommand.CommandTimeout = 1000
                    mydateacrs = myCommand.ExecuteReader
                    Dim StrQuery As New RichTextBox
                    Dim lstnik As New List(Of String)
                    While mydateacrs.Read
                        Dim nik As String = IIf(IsDBNull(mydateacrs!nik), "", mydateacrs!nik)
                        For Each rowprs As DataRow In dsds.Tables("Mytable").Select("nik='" & nik.Trim & "'", "nik")
                            If StrQuery.Text.Trim = "" Then
                                StrQuery.AppendText("values (?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            Else
                                StrQuery.AppendText(",(?usr,?grp,?bra,?year,?month,?nik" & lstnik.Count & ",'42','+',?total,0) ")
                            End If
                            lstnik.Add(nik)
                            Exit For
                        Next
                    End While
                    mydateacrs.Close()

                    If StrQuery.Text <> "" Then
                        StrQuery.Text = "INSERT INTO `krwn_sal_byr`(user_edit,grpe,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`hari_bayar`) " & StrQuery.Text & ";"
                        myCommand = New MySqlCommand(StrQuery.Text, mycn2)
                        myCommand.Parameters.AddWithValue("?usr", strusr)
                        myCommand.Parameters.AddWithValue("?grp", strgrp)
                        myCommand.Parameters.AddWithValue("?bra", strgbra)
                        myCommand.Parameters.AddWithValue("?year", year)
                        myCommand.Parameters.AddWithValue("?month", month)
                        myCommand.Parameters.AddWithValue("?total", inttl)
                        For idx As Integer = 0 To lstnik.Count - 1
                            myCommand.Parameters.AddWithValue("?nik" & idx, lstnik(idx))
                        Next
                        myCommand.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error insert kpi tl, Error code " & ex.Message)
                End Try
                mycn2.Close()
            End If
        End If
        '=======================================================================

        Label13.Visible = False
        Me.Cursor = Cursors.Default
    End Sub
End Class
