' Handles three GridInvSU events on the invoice form: deleting lines, editing cells, and clicking
' an empty grid to start the first line. Deletion passes a chain of checks: rights, line status,
' closing date, open period, and other pending edits. Stored lines are then removed from trdinvfc,
' the totals and the payment split are reworked, and changed header fields are written to
' trhinvfa. The handlers share per-row markers. Cell 14 = 1 marks an unsaved new line and 0 a
' stored one. CellChange writes 1 into cell 15 when a stored line is edited. That mark then blocks
' deletions until the data is reloaded. Header changes are found by comparing the controls against
' the Old* values kept on the form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once for the whole selection, so every check covers every row in e.Rows and setting
    ''' e.Cancel keeps all of them in the grid.
    ''' </summary>
    Private Sub GridInvsu_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridInvSU.BeforeRowsDeleted
        ''Cek akses hapus

        e.DisplayPromptMsg = False
        ' Deletion is refused without delete rights, when OldStrdst is "006", or when the line
        ' status in cell 26 of a row in e.Rows is "SUKSES".
        Dim delRow As UltraGridRow
        ' Each flag becomes True if at least one row in the selection matches, so one successful
        ' line blocks deleting the whole set.
        Dim BooSukses, BooPending, BooStored, BooDeleted As Boolean
        For Each delRow In e.Rows
            If delRow.Cells(26).Text = "SUKSES" Then BooSukses = True
            If delRow.Cells(26).Text = "PENDING" Then BooPending = True
            ' A 0 in cell 14 means the line already exists in the database; new lines from
            ' MouseClick carry 1 and never set this flag.
            If delRow.Cells(14).Value = 0 Then BooStored = True
        Next
        If intDelete = 0 Or OldStrdst = "006" Or BooSukses Then
            e.Cancel = True
            Exit Sub
        End If

        ' A pending line may still be deleted, but only after the user answers Yes to the
        ' checklist. No cancels the whole deletion.
        If BooPending Then
            If MessageBox.Show("SOP berikut sudah dijalankan? (tolong ditanyakan,jika belum masuk baru boleh dihapus) : " & vbCrLf &
                          "1. Cek Saldo TLD/SD (berkurang atau tidak)" & vbCrLf &
                          "2. Cek ke 202 " & vbCrLf &
                          "3. Cek ke Dep SEV HO " & vbCrLf &
                          "4. Cek ke Outlet (jika belum masuk maka bikin perjanjian kalau masuk maka harus bayar)" & vbCrLf &
                          "Ingin melanjutkan Hapus ?", "SOP yang harus dijalankan", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ''cek periode
        Dim ClsTra As New ObteNiaTra
        Dim trsaldo As Integer
        Dim Result As DialogResult

        ' The closing check is skipped only when BooPOSEdit is True. If intspecial is 0, that True
        ' is reset to False below, so it lets one deletion through. If intspecial is not 0, the
        ' whole block is skipped and BooPOSEdit stays as it was.
        If BooPOSEdit = False Or intspecial = 0 Then

            ' F_edit returning 1 is what counts as a closed transaction date here. Any other value
            ' lets the deletion continue.
            trsaldo = ClsTra.F_edit(DTpTgl.Value)

            If BooPOSEdit = False And trsaldo = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            End If

            BooPOSEdit = False
        End If

        ' Only the active row's cell 0 is named, even when several rows are selected.
        Result = MessageBox.Show("Hapus baris " & GridInvSU.ActiveRow.Cells(0).Value & ", Lanjut ?",
                    "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Result = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else

            ' Only lines with cell 14 = 0 go through the database delete and header update. New
            ' rows are created with 1 in cell 14 (see MouseClick), so they are just dropped from
            ' the grid.
            If BooStored Then

                ' The period for the form's date must come back as "O". Any other result stops the
                ' deletion before anything is written.
                If ClsTra.F_Period(DTpTgl.Value) = "O" _
                Then
                Else
                    MessageBox.Show("Periode tgl " & DTpTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                    e.Cancel = True
                    Exit Sub
                End If


                Dim FlginTra As Boolean = False

                ' MouseClick adds rows to DTINV1 and then finds them in GridInvSU, so column 15
                ' here is the cell 15 mark that CellChange sets on an edited stored line. An
                ' unsaved edit anywhere blocks the delete.
                For Each DR As DataRow In DTINV1.Rows
                    If DR(15).ToString = "1" Then
                        FlginTra = True

                        Exit For
                    End If
                Next

                ' A "1" in column 14 of any DTSEV or DTINV row blocks the delete in the same way
                ' as the DTINV1 check.
                For Each DR As DataRow In DTSEV.Rows
                    If DR(14).ToString = "1" Then
                        FlginTra = True

                        Exit For
                    End If
                Next
                For Each DR As DataRow In DTINV.Rows
                    If DR(14).ToString = "1" Then
                        FlginTra = True

                        Exit For
                    End If
                Next
                If FlginTra = True Then
                    MessageBox.Show("Data tidak bisa dihapus jika sudah koreksi baris yang lain" & vbCrLf &
                             "Panggil ulang data untuk menghapus")
                    e.Cancel = True
                    Exit Sub
                End If

                Dim iConA As New MySqlConnection
                Dim DecValue As Decimal
                Dim intTrNo As Integer
                Dim IntLine As Integer

                ' The transaction number comes from the form's text box. It keys both the line
                ' deletes and the header update below.
                intTrNo = Integer.Parse(TBoxNo.Text)
                iConA = F_con(Strsvr, strusr, strpass, StrdbMain)
                Try
                    iConA.Open()
                    For Each delRow In e.Rows
                        ' Lines are found by branch, transaction number and the line number in
                        ' cell 16. Unsaved rows are skipped and simply leave the grid.
                        If delRow.Cells(14).Value = 0 Then
                            IntLine = delRow.Cells(16).Value
                            mySQL = "DELETE FROM trdinvfc WHERE `branch`=@branch" & _
                              " AND `trno`=@trno AND `line`=@line"
                            myCommand = New MySqlCommand(mySQL, iConA)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", intTrNo)
                            myCommand.Parameters.AddWithValue("@line", IntLine)
                            myCommand.ExecuteNonQuery()
                        End If
                    Next
                    ' Marks that database rows are gone. From here on, a later error no longer
                    ' cancels the grid deletion, so grid and table stay matched.
                    BooDeleted = True
                    phitung3("")
                    ' phitung3 leaves only the active row's net out of the total; this puts it back
                    ' and leaves out the net of every row in e.Rows instead.
                    Dim DecDel As Decimal = -GridInvSU.ActiveRow.Cells(10).Value
                    For Each delRow In e.Rows
                        ' Only rows with text in cell 11 count. Example: active net 50, deleting
                        ' rows of 50 and 30 both with cell 11 filled gives DecDel = -50 + 50 + 30
                        ' = 30, so the totals drop by another 30.
                        If delRow.Cells(11).Value <> "" Then DecDel += delRow.Cells(10).Value
                    Next
                    If DecDel <> 0 Then OldDecGtotalSEV -= DecDel : CEdtTotal.Value -= DecDel
                    ' A positive DecValue means payments now exceed the grand total. Example: cash
                    ' 100, e-bank 50, grand total 120 gives an excess of 30.
                    DecValue = CEdtCash.Value + CEdtCek.Value + CEdtEBank.Value + CEdtCredit.Value - CEdtGTotal.Value

                    ' The excess is taken off in fixed order: cash, then e-bank, then cheque, then
                    ' credit. Each source drops at most to zero before the next one is used.
                    If DecValue > 0 Then

                        If CEdtCash.Value > 0 Then
                            ' Example: cash 20, e-bank 50, excess 30. Cash goes to 0 and 10 is
                            ' left, which then cuts e-bank to 40.
                            If DecValue > CEdtCash.Value Then

                                DecValue -= CEdtCash.Value
                                CEdtCash.Value = 0
                            Else
                                CEdtCash.Value -= DecValue
                                DecValue = 0
                            End If
                        End If

                        If CEdtEBank.Value > 0 And DecValue > 0 Then

                            If DecValue > CEdtEBank.Value Then

                                DecValue -= CEdtEBank.Value
                                CEdtEBank.Value = 0
                            Else
                                CEdtEBank.Value -= DecValue
                                DecValue = 0
                            End If
                        End If

                        If CEdtCek.Value > 0 And DecValue > 0 Then

                            If DecValue > CEdtCek.Value Then

                                DecValue -= CEdtCek.Value
                                CEdtCek.Value = 0
                            Else
                                CEdtCek.Value -= DecValue
                                DecValue = 0
                            End If
                        End If

                        If CEdtCredit.Value > 0 And DecValue > 0 Then

                            If DecValue > CEdtCredit.Value Then

                                DecValue -= CEdtCredit.Value
                                CEdtCredit.Value = 0
                            Else
                                CEdtCredit.Value -= DecValue
                                DecValue = 0
                            End If
                        End If
                    End If

                    ' mySQL is reused to collect only the changed header columns. An empty string
                    ' after all the checks means the header is not updated.
                    mySQL = ""
                    Dim strPelanggan As String = ""
                    Dim strSales As String = ""
                    Dim StrWilayah As String = ""
                    Dim strTgl As String = ""
                    Dim StrCustCat As String = ""
                    Dim intRow As Integer

                    ' Builds yyyyMMdd with zero padding. Month 3 and day 5 become "03" and "05"
                    ' because Right keeps the last two characters of "03" and "05".
                    strTgl = Year(DTpTgl.Value) & Strings.Right("0" & Month(DTpTgl.Value), 2) & Strings.Right("0" & DateAndTime.Day(DTpTgl.Value), 2)

                    ' Finds the combo's display text in column 0 and takes the code from column 1.
                    ' If nothing matches, the code stays "", which then differs from any non-empty
                    ' stored code.
                    For intRow = 0 To CboPelanggan.Rows.Count - 1
                        If CboPelanggan.Text = CboPelanggan.Rows(intRow).Cells(0).Value Then
                            strPelanggan = CboPelanggan.Rows(intRow).Cells(1).Value

                            Exit For
                        End If
                    Next

                    ' Same text-to-code lookup for the sales combo. No match leaves strSales as
                    ' "".
                    For intRow = 0 To CboSales.Rows.Count - 1
                        If CboSales.Text = CboSales.Rows(intRow).Cells(0).Value Then
                            strSales = CboSales.Rows(intRow).Cells(1).Value
                            Exit For
                        End If
                    Next
                    ' Same lookup for the region combo, leaving "" when nothing matches.
                    For intRow = 0 To CBoWilayah.Rows.Count - 1
                        If CBoWilayah.Text = CBoWilayah.Rows(intRow).Cells(0).Value Then
                            StrWilayah = CBoWilayah.Rows(intRow).Cells(1).Value
                            Exit For
                        End If
                    Next

                    ' Types 001–004 and 006 force customer category 3 and 005 forces 1. Other
                    ' types keep the category loaded with the transaction, so no change is
                    ' detected for them.
                    Select Case StrTipe
                        Case "001", "002", "003", "004", "006"
                            StrCustCat = "3"
                        Case "005"
                            StrCustCat = "1"
                        Case Else
                            StrCustCat = OldStrtypepelanggan
                    End Select

                    ' Each field is compared with its Old* snapshot and appended only when it
                    ' differs. The first one starts the list and later ones add a leading comma.
                    If DTpTgl.Value <> OldDTPTgl Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL += ",`trdate`=@trdate"
                        End If
                    End If

                    If StrTipe <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type`=@type"
                        Else
                            mySQL += ",`type`=@type"
                        End If
                    End If

                    If CboCons.Text <> OldStrCons Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_cons`=@ref_cons"
                        Else
                            mySQL += ",`ref_cons`=@ref_cons"
                        End If
                    End If

                    If TboxRef.Text <> OldStrRefno Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_no`=@ref_no"
                        Else
                            mySQL += ",`ref_no`=@ref_no"
                        End If
                    End If

                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL += ",`remarks`=@remarks"
                        End If
                    End If
                    If TBoxKet1.Text <> OldStrKet1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks1`=@remarks1"
                        Else
                            mySQL += ",`remarks1`=@remarks1"
                        End If
                    End If
                    If TBoxKet2.Text <> OldStrKet2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks2`=@remarks2"
                        Else
                            mySQL += ",`remarks2`=@remarks2"
                        End If
                    End If

                    If StrCustCat <> OldStrtypepelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type_cust`=@type_cust"
                        Else
                            mySQL += ",`type_cust`=@type_cust"
                        End If
                    End If

                    If strPelanggan <> OldStrpelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_cust`=@cd_cust"
                        Else
                            mySQL += ",`cd_cust`=@cd_cust"
                        End If
                    End If

                    If strSales <> OldStrsales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_Sales`=@cd_sales"
                        Else
                            mySQL += ",`cd_Sales`=@cd_sales"
                        End If
                    End If

                    If StrWilayah <> OldStrwil Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_wil`=@cd_wil"
                        Else
                            mySQL += ",`cd_wil`=@cd_wil"
                        End If
                    End If

                    If NUDLama.Value <> OldIntTop Then
                        If mySQL.Trim = "" Then
                            mySQL = "`top`=@top"
                        Else
                            mySQL += ",`top`=@top"
                        End If
                    End If
                    If CEdtDisc.Value <> OldDecDis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disc`=@disc"
                        Else
                            mySQL += ",`disc`=@disc"
                        End If
                    End If
                    If CEdtDiscA.Value <> OldDecDisA Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disca`=@disca"
                        Else
                            mySQL += ",`disca`=@disca"
                        End If
                    End If
                    If CEdtCash.Value <> OldDecCash Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cash`=@pay_cash"
                        Else
                            mySQL += ",`pay_cash`=@pay_cash"
                        End If
                    End If
                    If CEdtEBank.Value <> OldDecEbank Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_ebank`=@pay_ebank"
                        Else
                            mySQL += ",`pay_ebank`=@pay_ebank"
                        End If
                    End If
                    If CEdtCek.Value <> OldDecCek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cek`=@pay_cek"
                        Else
                            mySQL += ",`pay_cek`=@pay_cek"
                        End If
                    End If
                    If CEdtCredit.Value <> OldDecCredit Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_credit`=@pay_credit"
                        Else
                            mySQL += ",`pay_credit`=@pay_credit"
                        End If
                    End If
                    If CEdtGTotal.Value <> OldDecGtotal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tagihan`=@tagihan"
                        Else
                            mySQL += ",`tagihan`=@tagihan"
                        End If
                    End If
                    ' When any header field changed, the user, the group and tagihan_sev are
                    ' always written too. The statement is limited to this branch and transaction
                    ' number.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user_update,`grpu`=@grpu,`tagihan_sev`=@tagihan_sev," + mySQL
                        mySQL = "UPDATE `trhinvfa` SET " + mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                        myCommand = New MySqlCommand(mySQL, iConA)
                        ' Every parameter is supplied whether or not its column is in the SET
                        ' list, so only the built text decides what is written.
                        myCommand.Parameters.AddWithValue("@user_update", strusr)
                        myCommand.Parameters.AddWithValue("@grpu", strgrp)
                        myCommand.Parameters.AddWithValue("@tagihan_sev", OldDecNtotalSEV)
                        myCommand.Parameters.AddWithValue("@trdate", strTgl)
                        myCommand.Parameters.AddWithValue("@type", StrTipe)
                        myCommand.Parameters.AddWithValue("@ref_cons", CboCons.Text)
                        myCommand.Parameters.AddWithValue("@ref_no", TboxRef.Text)
                        myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                        myCommand.Parameters.AddWithValue("@remarks1", TBoxKet1.Text)
                        myCommand.Parameters.AddWithValue("@remarks2", TBoxKet2.Text)
                        myCommand.Parameters.AddWithValue("@type_cust", StrCustCat)
                        myCommand.Parameters.AddWithValue("@cd_cust", strPelanggan)
                        myCommand.Parameters.AddWithValue("@cd_sales", strSales)
                        myCommand.Parameters.AddWithValue("@cd_wil", StrWilayah)
                        myCommand.Parameters.AddWithValue("@top", NUDLama.Value)
                        myCommand.Parameters.AddWithValue("@disc", CEdtDisc.Value)
                        myCommand.Parameters.AddWithValue("@disca", CEdtDiscA.Value)
                        myCommand.Parameters.AddWithValue("@pay_cash", CEdtCash.Value)
                        myCommand.Parameters.AddWithValue("@pay_ebank", CEdtEBank.Value)
                        myCommand.Parameters.AddWithValue("@pay_cek", CEdtCek.Value)
                        myCommand.Parameters.AddWithValue("@pay_credit", CEdtCredit.Value)
                        myCommand.Parameters.AddWithValue("@tagihan", CEdtGTotal.Value)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@trno", intTrNo)
                        myCommand.ExecuteNonQuery()
                    End If

                    ' Tool 1 is turned off only when the deletes and the update finish without an
                    ' exception; CellChange turns it back on after a later edit.
                    TBarM.Tools(1).SharedProps.Enabled = False
                Catch ex As Exception
                    ' The exception is caught and not rethrown, so the Close below still runs
                    ' after a failure.
                    MessageBox.Show("Error Code " & ex.Message)
                    ' A failed delete keeps the rows in the grid.
                    If Not BooDeleted Then e.Cancel = True
                End Try

                iConA.Close()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Handles each edit of a grid cell. It blocks changes to locked lines, marks the row as
    ''' modified, clears fields that depend on the changed one, and starts stock or price
    ''' recalculation.
    ''' </summary>
    Private Sub GridInvsU_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInvSU.CellChange
        If e.Cell.DataChanged Then
            ' For a line marked SUKSES or PENDING, changes to columns 2, 3, 4 and 6 are rolled
            ' back. Other columns stay editable.
            If (GridInvSU.ActiveRow.Cells(26).Text = "SUKSES" Or
                GridInvSU.ActiveRow.Cells(26).Text = "PENDING") AndAlso
                (e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 3 Or e.Cell.Column.Index = 6 Or e.Cell.Column.Index = 4) Then
                e.Cell.CancelUpdate()
                Exit Sub
            End If
            ' New lines (cell 14 = 1) need create rights and stored lines need edit rights. Only
            ' stored lines get the cell 15 mark that later blocks deletion.
            If GridInvSU.ActiveRow.Cells(14).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    GridInvSU.ActiveRow.Cells(15).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            Select Case e.Cell.Column.Index
                ' Changing column 1 invalidates everything after it, so cells 2–11 go back to
                ' empty text or zero before P_msisdn("from") runs.
                Case 1
                    GridInvSU.ActiveRow.Cells(2).Value = ""
                    GridInvSU.ActiveRow.Cells(3).Value = ""
                    GridInvSU.ActiveRow.Cells(4).Value = ""
                    GridInvSU.ActiveRow.Cells(5).Value = 0
                    GridInvSU.ActiveRow.Cells(6).Value = 0
                    GridInvSU.ActiveRow.Cells(7).Value = 0
                    GridInvSU.ActiveRow.Cells(8).Value = 0
                    GridInvSU.ActiveRow.Cells(9).Value = 0
                    GridInvSU.ActiveRow.Cells(10).Value = 0
                    GridInvSU.ActiveRow.Cells(11).Value = ""
                    P_msisdn("from")
                ' Changing column 2 resets cells 3–11, keeps column 1, and then calls
                ' P_msisdn("to").
                Case 2
                    GridInvSU.ActiveRow.Cells(3).Value = ""
                    GridInvSU.ActiveRow.Cells(4).Value = ""
                    GridInvSU.ActiveRow.Cells(5).Value = 0
                    GridInvSU.ActiveRow.Cells(6).Value = 0
                    GridInvSU.ActiveRow.Cells(7).Value = 0
                    GridInvSU.ActiveRow.Cells(8).Value = 0
                    GridInvSU.ActiveRow.Cells(9).Value = 0
                    GridInvSU.ActiveRow.Cells(10).Value = 0
                    GridInvSU.ActiveRow.Cells(11).Value = ""
                    P_msisdn("to")

            End Select

            ' Type 014 never runs the stock check. For other types it runs only if cell 4 is not
            ' empty after any reset or refill above.
            If StrTipe <> "014" Then
                If e.Cell.Column.Index = 2 Or e.Cell.Column.Index = 4 Or e.Cell.Column.Index = 6 Then
                    If GridInvSU.ActiveRow.Cells(4).Value <> "" Then
                        PValStok2()
                    End If

                End If

            End If
            ' Columns 5, 8 and 9 each start phitung3 with their own mode string: harga, discp and
            ' disct.
            If e.Cell.Column.Index = 5 Then
                phitung3("harga")
            End If
            If e.Cell.Column.Index = 8 Then
                phitung3("discp")
            End If
            If e.Cell.Column.Index = 9 Then
                phitung3("disct")
            End If

        End If
    End Sub


    ''' <summary>
    ''' Acts only when the grid has no rows. It seeds one blank line so the user can start typing at
    ''' once; clicks on a grid that has rows do nothing.
    ''' </summary>
    Private Sub GridInvSU_MouseClick(sender As Object, e As MouseEventArgs) Handles GridInvSU.MouseClick
        If GridInvSU.Rows.Count = 0 Then
            Dim dr2 As DataRow
            dr2 = (DTINV1.NewRow)
            ' Column 0 starts at 1, the value the delete prompt shows as the line number, and the
            ' money columns start at 0.
            dr2(0) = 1
            dr2(5) = 0
            dr2(6) = 0
            dr2(7) = 0
            dr2(8) = 0
            dr2(9) = 0
            dr2(10) = 0
            dr2(12) = 0
            dr2(13) = 0
            ' Cell 14 = 1 marks the line as unsaved. Deleting it skips the database, and editing
            ' it needs create rights.
            dr2(14) = 1
            dr2(16) = 0
            dr2(19) = 0
            ' Columns 21 and 23 are set to today's date, without the time.
            dr2(21) = Now.Date
            dr2(23) = Now.Date

            DTINV1.Rows.Add(dr2)
            GridInvSU.Refresh()
            ' The new row is the last one in DTINV1, so its index is Count - 1 once the refreshed
            ' grid shows it.
            GridInvSU.Rows(DTINV1.Rows.Count - 1).Activate()
            GridInvSU.ActiveRow.Cells(1).Activate()
            ' Activating cell 1 and sending F2 puts that cell into edit mode, so the first
            ' keystroke goes into column 1.
            SendKeys.Send("{F2}")
        End If
    End Sub
End Class
