' Handles deleting and editing rows in the goods grid of a saved invoice. A deletion must pass the
' permission, closing, period and confirmation checks, and no row may be waiting with corrections.
' It then runs on one MySQL connection: delete the detail lines, fix the totals, trim any payment
' above the grand total, update only the changed header columns, and release the line's serial
' numbers. Header columns count as changed when a control differs from its matching Old* field.
' Cell edits set the row's change flag and enable the save tool. They also send the edited column
' to PValStok or phitung1, and that change flag is what later blocks deletion.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before the grid removes a row. It checks permission and the period, deletes the line
    ''' from trdinvfa, trims any overpayment, writes only the changed header fields to trhinvfa and
    ''' releases the line's serial numbers, for every row in e.Rows.
    ''' </summary>
    Private Sub GridInv_BeforeRowsDeleted(sender As Object, e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridInv.BeforeRowsDeleted
        Dim rowdsp As DataRow
        Dim Bcancel As Boolean
        Dim delRow As UltraGridRow
        Dim BooNew As Boolean = False
        ' The grid's built-in prompt is turned off because this handler asks its own Yes/No
        ' question further down.
        e.DisplayPromptMsg = False 'Nonadtive Confirmation MessageBox

        ' Deletion is refused outright when intDelete is 0 or OldStrdst is "006". The same "006"
        ' value also keeps GridInv_CellChange from enabling the save tool.
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True : Exit Sub
        Else
            Dim EMCRan As New ObteNiaTra
            Dim XintRan As Integer
            'Cek Ranged Periode
            If BooPOSEdit = False Or intspecial = 0 Then
                XintRan = EMCRan.F_edit(DTpTgl.Value)
                If BooPOSEdit = False And XintRan = 1 Then
                    MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                    e.Cancel = True
                    Exit Sub
                End If

                BooPOSEdit = False
            End If

            ' The question names only the active row's first cell, even when e.Rows holds several
            ' rows.
            Dim dialogueResult As DialogResult = MessageBox.Show("Hapus baris " & GridInv.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' BooNew is set when any row being deleted has a non-zero column 13.
            ' GridInv_CellChange tests the same column to choose the intCreate path over the
            ' intEdit path.
            For Each delRow In e.Rows
                If delRow.Cells(13).Value <> 0 Then BooNew = True
            Next
            ' Only a Yes with no such row reaches the empty ElseIf branch and carries on. A Yes
            ' while BooNew is set cancels without any message.
            If dialogueResult = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            ElseIf Not BooNew Then
            Else
                e.Cancel = True
                Exit Sub
            End If

            ' F_Period must return "O" for the transaction date. Because this check comes after
            ' the question, the user may answer Yes and still be refused.
            If EMCRan.F_Period(DTpTgl.Value) <> "O" Then
                MessageBox.Show("Periode tgl " & DTpTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                e.Cancel = True
                Exit Sub
            End If

        End If

        ' A "1" in column 14 of any DTINV or DTSEV row, or in column 15 of any DTINV1 row, blocks
        ' the deletion. So rows can be removed only while no other row has pending corrections;
        ' GridInv_CellChange writes this flag into grid column 14.
        Bcancel = False
        For Each rowdsp In DTINV.Rows
            If rowdsp.Item(14).ToString = "1" Then
                Bcancel = True : Exit For
            End If
        Next

        For Each rowdsp In DTSEV.Rows
            If rowdsp.Item(14).ToString = "1" Then
                Bcancel = True : Exit For
            End If
        Next

        For Each rowdsp In DTINV1.Rows
            If rowdsp.Item(15).ToString = "1" Then
                Bcancel = True : Exit For
            End If
        Next

        If Bcancel Then
            MessageBox.Show("Data tidak bisa dihapus jika sudah koreksi baris yang lain" & vbCrLf & "Panggil ulang data untuk menghapus")
            e.Cancel = True : Exit Sub
        End If

        Dim mycon As New MySqlConnection
        ' TBoxNo.Text must parse as an Integer. Otherwise Integer.Parse throws before any database
        ' work is done.
        Dim Wln As Integer = Integer.Parse(TBoxNo.Text)
        Dim Wkode As Integer
        Dim discash As Decimal
        Dim Bcancel1, Bcancel2 As Boolean

        ' The statements below run one by one without a transaction, so if one throws, those
        ' already run stay applied. Finally still closes the connection.
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mycon.Open()
        Try

        For Each delRow In e.Rows
            ' Column 17 holds the `line` key, so each row in e.Rows gets its own DELETE, keyed by
            ' branch strgbra, trno Wln and that line.
            Wkode = delRow.Cells(17).Value
            mySQL = "DELETE FROM trdinvfa WHERE `branch`='" & strgbra & "' AND `trno`='" & Wln & "' AND `line`='" & Wkode & "'"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.ExecuteNonQuery()
        Next

        phitung1("")
        ' phitung1 leaves only the active row's net out of the total; this puts it back and leaves
        ' out the net of every row in e.Rows instead.
        Dim DecDel As Decimal = -GridInv.ActiveRow.Cells(9).Value
        For Each delRow In e.Rows
            ' Only rows with a non-empty product in column 10 count. Example: the active row's net
            ' is 50 and the deleted rows' nets are 50 and 30, so DecDel = -50 + 50 + 30 = 30.
            ' Since phitung1 already removed 50, the total drops by 80 in all.
            If delRow.Cells(10).Value <> "" Then DecDel += delRow.Cells(9).Value
        Next
        If DecDel <> 0 Then CEdtTotal.Value -= DecDel

        ' discash is the overpayment: the four payment fields minus CEdtGTotal. It is taken back
        ' in the fixed order cash, e-bank, cheque, credit, and each field is emptied before moving
        ' to the next. Example: cash 20, e-bank 50 and grand total 40 give discash 30. Cash
        ' becomes 0 with 10 left over, and e-bank becomes 40.
        discash = CEdtCash.Value + CEdtCek.Value + CEdtEBank.Value + CEdtCredit.Value - CEdtGTotal.Value

        If discash > 0 Then
            If CEdtCash.Value > 0 Then
                If discash > CEdtCash.Value Then
                    discash -= CEdtCash.Value
                    CEdtCash.Value = 0
                Else
                    CEdtCash.Value -= discash
                    discash = 0
                End If
            End If

            If CEdtEBank.Value > 0 And discash > 0 Then
                If discash > CEdtEBank.Value Then
                    discash -= CEdtEBank.Value
                    CEdtEBank.Value = 0
                Else
                    CEdtEBank.Value -= discash
                    discash = 0
                End If
            End If

            If CEdtCek.Value > 0 And discash > 0 Then
                If discash > CEdtCek.Value Then
                    discash -= CEdtCek.Value
                    CEdtCek.Value = 0
                Else
                    CEdtCek.Value -= discash
                    discash = 0
                End If
            End If

            If CEdtCredit.Value > 0 And discash > 0 Then
                If discash > CEdtCredit.Value Then
                    discash -= CEdtCredit.Value
                    CEdtCredit.Value = 0
                Else
                    CEdtCredit.Value -= discash
                    discash = 0
                End If
            End If
        End If

        mySQL = ""
        Dim Kac As String = ""
        Dim Kas As String = ""
        Dim Kwil As String = ""
        Dim Ktipep As String = ""
        ' Builds the date as year, two-digit month and two-digit day with no separators. For
        ' example, month 3 and day 7 end in "0307".
        Dim dtpnyatgl As String = DTpTgl.Value.Year & Microsoft.VisualBasic.Right("0" & DTpTgl.Value.Month, 2) & Microsoft.VisualBasic.Right("0" & DTpTgl.Value.Day, 2)

        ' Each combo's display text is matched against column 0 of its rows, and the code is taken
        ' from column 1. With no match the code stays empty, and an empty code is written whenever
        ' the Old value was not empty.
        For i As Integer = 0 To CboPelanggan.Rows.Count - 1
            If CboPelanggan.Text = CboPelanggan.Rows(i).Cells(0).Value Then
                Kac = CboPelanggan.Rows(i).Cells(1).Value : Exit For
            End If
        Next

        For i As Integer = 0 To CboSales.Rows.Count - 1
            If CboSales.Text = CboSales.Rows(i).Cells(0).Value Then
                Kas = CboSales.Rows(i).Cells(1).Value : Exit For
            End If
        Next

        For i As Integer = 0 To CBoWilayah.Rows.Count - 1
            If CBoWilayah.Text = CBoWilayah.Rows(i).Cells(0).Value Then
                Kwil = CBoWilayah.Rows(i).Cells(1).Value : Exit For
            End If
        Next

        ' Types 001 to 004 and 006 give customer type "3" and type 005 gives "1". Any other type
        ' keeps OldStrtypepelanggan, so type_cust is then left unwritten.
        Select Case StrTipe
            Case "001", "002", "003", "004", "006"
                Ktipep = "3"
            Case "005"
                Ktipep = "1"
            Case Else
                Ktipep = OldStrtypepelanggan
        End Select

        'add change
        If DTpTgl.Value <> OldDTPTgl Then
            If mySQL.Trim = "" Then
                mySQL = "`trdate`='" & dtpnyatgl & "'"
            Else
                mySQL = mySQL & ",`trdate`='" & dtpnyatgl & "'"
            End If
        End If

        If StrTipe <> OldStrTipe Then
            If mySQL.Trim = "" Then
                mySQL = "`type`='" & StrTipe & "'"
            Else
                mySQL = mySQL & ",`type`='" & StrTipe & "'"
            End If
        End If

        If CboCons.Text <> OldStrCons Then
            If mySQL.Trim = "" Then
                mySQL = "`ref_cons`=@ref_cons"
            Else
                mySQL = mySQL & ",`ref_cons`=@ref_cons"
            End If
        End If

        If TboxRef.Text <> OldStrRefno Then
            If mySQL.Trim = "" Then
                mySQL = "`ref_no`=@ref_no"
            Else
                mySQL = mySQL & ",`ref_no`=@ref_no"
            End If
        End If

        If TBoxKet.Text <> OldStrKet Then
            If mySQL.Trim = "" Then
                mySQL = "`remarks`=@remarks"
            Else
                mySQL = mySQL & ",`remarks`=@remarks"
            End If
        End If

        If TBoxKet1.Text <> OldStrKet1 Then
            If mySQL.Trim = "" Then
                mySQL = "`remarks1`=@remarks1"
            Else
                mySQL = mySQL & ",`remarks1`=@remarks1"
            End If
        End If

        If TBoxKet2.Text <> OldStrKet2 Then
            If mySQL.Trim = "" Then
                mySQL = "`remarks2`=@remarks2"
            Else
                mySQL = mySQL & ",`remarks2`=@remarks2"
            End If
        End If

        If Ktipep <> OldStrtypepelanggan Then
            If mySQL.Trim = "" Then
                mySQL = "`type_cust`='" & Ktipep & "'"
            Else
                mySQL = mySQL & ",`type_cust`='" & Ktipep & "'"
            End If
        End If

        If Kac <> OldStrpelanggan Then
            If mySQL.Trim = "" Then
                mySQL = "`cd_cust`='" & Kac & "'"
            Else
                mySQL = mySQL & ",`cd_cust`='" & Kac & "'"
            End If
        End If

        If Kas <> OldStrsales Then
            If mySQL.Trim = "" Then
                mySQL = "`cd_Sales`='" & Kas & "'"
            Else
                mySQL = mySQL & ",`cd_Sales`='" & Kas & "'"
            End If
        End If

        If Kwil <> OldStrwil Then
            If mySQL.Trim = "" Then
                mySQL = "`cd_wil`='" & Kwil & "'"
            Else
                mySQL = mySQL & ",`cd_wil`='" & Kwil & "'"
            End If
        End If

        If NUDLama.Value <> OldIntTop Then
            If mySQL.Trim = "" Then
                mySQL = "`top`='" & NUDLama.Value & "'"
            Else
                mySQL = mySQL & ",`top`='" & NUDLama.Value & "'"
            End If
        End If

        If CEdtDisc.Value <> OldDecDis Then
            'add change
            If mySQL.Trim = "" Then
                mySQL = "`disc`='" & CEdtDisc.Value & "'"
            Else
                mySQL = mySQL & ",`disc`='" & CEdtDisc.Value & "'"
            End If
        End If

        If CEdtDiscA.Value <> OldDecDisA Then
            'add change
            If mySQL.Trim = "" Then
                mySQL = "`disca`='" & CEdtDiscA.Value & "'"
            Else
                mySQL = mySQL & ",`disca`='" & CEdtDiscA.Value & "'"
            End If
        End If

        If CEdtCash.Value <> OldDecCash Then
            If mySQL.Trim = "" Then
                mySQL = "`pay_cash`='" & CEdtCash.Value & "'"
            Else
                mySQL = mySQL & ",`pay_cash`='" & CEdtCash.Value & "'"
            End If
        End If

        If CEdtEBank.Value <> OldDecEbank Then
            If mySQL.Trim = "" Then
                mySQL = "`pay_ebank`='" & CEdtEBank.Value & "'"
            Else
                mySQL = mySQL & ",`pay_ebank`='" & CEdtEBank.Value & "'"
            End If
        End If

        If CEdtCek.Value <> OldDecCek Then
            If mySQL.Trim = "" Then
                mySQL = "`pay_cek`='" & CEdtCek.Value & "'"
            Else
                mySQL = mySQL & ",`pay_cek`='" & CEdtCek.Value & "'"
            End If
        End If

        If CEdtCredit.Value <> OldDecCredit Then
            If mySQL.Trim = "" Then
                mySQL = "`pay_credit`='" & CEdtCredit.Value & "'"
            Else
                mySQL = mySQL & ",`pay_credit`='" & CEdtCredit.Value & "'"
            End If
        End If

        If CEdtGTotal.Value <> OldDecGtotal Then
            If mySQL.Trim = "" Then
                mySQL = "`tagihan`='" & CEdtGTotal.Value & "'"
            Else
                mySQL = mySQL & ",`tagihan`='" & CEdtGTotal.Value & "'"
            End If
        End If

        ' When no pair was built, the UPDATE is skipped entirely. Otherwise user_update and grpu
        ' are put in front of the changed columns, and the WHERE clause uses branch and the parsed
        ' invoice number.
        If mySQL.Trim <> "" Then
            mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "'," & mySQL
            mySQL = "UPDATE `trhinvfa` SET " & mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`='" & Wln & "'"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@ref_cons", CboCons.Text)
            myCommand.Parameters.AddWithValue("@ref_no", TboxRef.Text)
            myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
            myCommand.Parameters.AddWithValue("@remarks1", TBoxKet1.Text)
            myCommand.Parameters.AddWithValue("@remarks2", TBoxKet2.Text)
            myCommand.ExecuteNonQuery()
        End If

        ' Serial rows are handled only for the rows in e.Rows whose column 15 is 1.
        For Each delRow In e.Rows
            ' Column 15 of the grid row must read 1 for its serial rows to be touched at all.
            If delRow.Cells(15).Text = 1 Then
                ' Only INV documents of the listed types return serials to their source document
                ' first. Type "006" points at INP rows other than type 002, and types 007 to 011
                ' and 013 point at WKB rows.
                If strformcode = "INV" And (StrTipe = "006" Or StrTipe = "007" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "013") Then
                    Dim SQLSN As New RichTextBox
                    Dim mreadSN As MySqlDataReader
                    Dim SQLSN1 As New RichTextBox

                    ' A line's serials are found by product, colli and location, taken trimmed
                    ' from columns 10, 2 and 3.
                    mySQL = "SELECT sn FROM `trdserfa` WHERE `branch`='" & strgbra & "' AND `form_code`='" & strformcode & "' AND `trno`=" & Wln & " AND `product`=@product AND `colli`=@colli AND location=@location"
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@product", delRow.Cells(10).Text.Trim)
                    myCommand.Parameters.AddWithValue("@colli", delRow.Cells(2).Text.Trim)
                    myCommand.Parameters.AddWithValue("@location", delRow.Cells(3).Text.Trim)
                    mreadSN = myCommand.ExecuteReader
                    SQLSN.Text = "" : Dim xval As String

                    ' Each serial is escaped and joined with OR, and a NULL serial becomes an
                    ' empty string. For example, two rows A1 and B2 give "`sn`='A1' OR `sn`='B2'".
                    While mreadSN.Read
                        xval = IIf(IsDBNull(mreadSN.Item("sn")), "", mreadSN.Item("sn"))
                        If SQLSN.Text = "" Then
                            SQLSN.AppendText("`sn`='" & MySqlHelper.EscapeString(xval) & "'")
                        Else
                            SQLSN.AppendText(" OR `sn`='" & MySqlHelper.EscapeString(xval) & "'")
                        End If
                    End While

                    ' The reader must be closed before the next command runs, because a
                    ' MySqlConnection allows only one open reader at a time.
                    mreadSN.Close()

                    If SQLSN.Text <> "" Then
                        SQLSN1.AppendText("UPDATE `trdserfa` SET flag='N' WHERE `branch`='" & strgbra & "'")
                        Select Case StrTipe.Trim
                            Case "006"
                                SQLSN1.AppendText(" AND `form_code`='INP' and type<>'002' ")
                            Case "007" To "011", "013"
                                SQLSN1.AppendText(" AND `form_code`='WKB'")
                            Case Else
                                SQLSN1.AppendText(" AND `form_code`='INV'")
                        End Select

                        SQLSN1.AppendText(" AND `trno`=@trno AND (" & SQLSN.Text.Trim & ")")
                        myCommand = New MySqlCommand(SQLSN1.Text, mycon)
                        ' @trno is bound to TboxRef.Text, not Wln, so the flags are reset in the
                        ' referenced source transaction rather than in this invoice.
                        myCommand.Parameters.AddWithValue("@trno", TboxRef.Text)
                        myCommand.ExecuteNonQuery()
                    End If
                End If

                ' This delete runs for every flagged row whatever the form code or type, removing
                ' this invoice's own serial rows for the line.
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`='" & strgbra & "' AND `form_code`='" & strformcode & "' AND `trno`=" & Wln & " AND `product`=@product AND `colli`=@colli AND location=@location"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@product", delRow.Cells(10).Text.Trim)
                myCommand.Parameters.AddWithValue("@colli", delRow.Cells(2).Text.Trim)
                myCommand.Parameters.AddWithValue("@location", delRow.Cells(3).Text.Trim)
                myCommand.ExecuteNonQuery()
            End If
        Next

        MessageBox.Show(TboxCons.Text.Trim & "." & Wln & " telah disimpan ")
        ' Disables the save tool, Tools(1); GridInv_CellChange enables it again on the next edit.
        TBarM.Tools(1).SharedProps.Enabled = False

        Finally
            mycon.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Shows a status-bar hint for the active column: column 1 for product lookups, and columns 2
    ''' and 3 for stock lookups, while any other column clears it. The form must be an MDI child of
    ''' FrmMain for the cast and StBar access to work.
    ''' </summary>
    Private Sub GridInv_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridInv.AfterCellActivate
        Select Case GridInv.ActiveCell.Column.Index
            Case 1
                CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk; <F3> Daftar Stok Semua Barang"
            Case 2, 3
                CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Stok Barang"
            Case Else
                CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = ""
        End Select
    End Sub

    Private Sub GridInv_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles GridInv.CellChange
        If e.Cell.DataChanged Then
            '' add change
            If GridInv.ActiveRow.Cells(13).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                ' On this one-line If, both statements after Then depend on the condition, so the
                ' flag and the save tool are set together or not at all.
                If intEdit = 1 And OldStrdst <> "006" Then GridInv.ActiveRow.Cells(14).Value = 1 : TBarM.Tools(1).SharedProps.Enabled = True
            End If
            '' end add change

            If StrTipe <> "014" Then
                If (e.Cell.Column.Index = 1) Or (e.Cell.Column.Index = 2) Or (e.Cell.Column.Index = 3) Or (e.Cell.Column.Index = 5) Then
                    PValStok()
                End If
            End If

            ' Columns 4, 7 and 8 call phitung1 with "harga", "discp" and "disct" respectively.
            ' Other columns cause no recalculation here.
            If e.Cell.Column.Index = 4 Then
                phitung1("harga")
                'add change
            End If

            If e.Cell.Column.Index = 7 Then
                phitung1("discp")
            End If

            If e.Cell.Column.Index = 8 Then
                phitung1("disct")
            End If

        End If

    End Sub

End Class
