' Saves a daily request ("Permintaan Awal") and the quantities later withdrawn against it
' ("Penarikan") into MySQL. Header rows go to trhppjfa and detail lines to trdppjfa, keyed by
' branch and transaction number. PSaved checks the period, the closing status, the salesperson or
' outlet and the grid contents. It then inserts, updates or deletes the header and batches detail
' inserts and updates into multi-statement commands. PSaved1 writes only the changed withdrawal
' quantities of an existing number, inside a transaction. Both read form-level state (boobaru, the
' Old* comparison values, the grids, the connection credentials) and always end by resetting
' boobaru and calling PClear.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Image
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.Odbc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports System.Drawing.Imaging
Imports CrystalDecisions.Shared
Imports MySql.Data.Types
Imports LumenWorks.Framework.IO.Csv
Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strstat "D" deletes the record and any other value saves it. Validation failures only set
    ''' boocancel, so every ErrProv message is shown together before the single exit.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim IntNo As Integer
        Dim boocancel As Boolean
        Dim objcon As MySql.Data.MySqlClient.MySqlConnection
        Dim strtgl As String
        Dim strsales, strtypesales As String
        Dim inte As Integer

        Me.Cursor = Cursors.WaitCursor
        boocancel = False
        Dim objtra As New ObteNiaTra

        ' F_Period must return "O" for the chosen date. Any other result aborts before validation
        ' or database work.
        If objtra.F_Period(DTpTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTpTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The closing check runs only when BooPOSEdit is False. In that case an F_edit result of 1
        ' blocks the save.
        If BooPOSEdit = False Then
            inte = objtra.F_edit(DTpTgl.Value)
            If BooPOSEdit = False And inte = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        If CboSales.Text.Trim = "" Then
            ' The message depends on which radio button is checked, since CboSales holds either a
            ' salesperson or an outlet.
            ErrProv.SetError(CboSales, IIf(RBtn1.Checked = True, "Sales tidak boleh kosong", "Own Outlet tidak boleh kosong"))
            boocancel = True
        End If
        ' For an existing record the number is the key in every later WHERE clause, so changing it
        ' is refused.
        If boobaru = False And TBoxNo.Text.Trim <> OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. Permintaan tidak boleh diganti")
            boocancel = True
        End If
        ' Deletion skips the content checks. Saving needs at least one Gridsa row whose cell 4 is
        ' above zero or whose cell 11 equals 1.
        If strstat <> "D" Then
            If DTSA.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                boocancel = True
            Else
                Dim i, j As Integer
                Dim BooChk As Boolean
                BooChk = True
                For i = 0 To Gridsa.Rows.Count - 1
                    If Gridsa.Rows(i).Cells(4).Value > 0 Or Gridsa.Rows(i).Cells(11).Value = 1 Then
                        BooChk = False
                        Exit For
                    End If
                Next
                If BooChk = True Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    boocancel = True
                End If
            End If
        End If
        If boocancel = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' UpdateData pushes pending cell edits into the bound data, so the values read below
        ' include the cell still being edited.
        Gridsa.UpdateData()
        GridTarik.UpdateData()
        GridMinta1.UpdateData()
        GridMinta2.UpdateData()
        objcon = New MySql.Data.MySqlClient.MySqlConnection
        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
        objcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim i1, j1, h As Integer
        mySQL = ""
        ' strsales starts as the combo text. If a lookup row's column 0 matches the text, its
        ' column 1 value is stored instead. Type code "4" goes with RBtn1 and "1" with RBtn2.
        strsales = CboSales.Text
        strtypesales = "4"
        If RBtn1.Checked = True Then
            strtypesales = "4"
            For i1 = 0 To DtSales.Rows.Count - 1
                If CboSales.Text = DtSales.Rows(i1).Item(0) Then
                    strsales = DtSales.Rows(i1).Item(1)
                    Exit For
                End If
            Next
        End If
        If RBtn2.Checked = True Then
            strtypesales = "1"
            For i1 = 0 To DtBra.Rows.Count - 1
                If CboSales.Text = DtBra.Rows(i1).Item(0) Then
                    strsales = DtBra.Rows(i1).Item(1)
                    Exit For
                End If
            Next
        End If
        ' Formatting as yyyyMMdd gives eight digits (year, month, day), the form compared and
        ' stored in the SQL below.
        strtgl = DTpTgl.Value.ToString("yyyyMMdd")
        Try
            objcon.Open()
            ' A new record with a blank number draws the next running number from F_Generate for
            ' the branch and form code. A result of 0 means it is unconfigured, so the connection
            ' is closed and the save aborts. Otherwise TBoxNo is parsed, and non-numeric text
            ' throws into the Catch.
            If boobaru = True And TBoxNo.Text.Trim = "" Then
                IntNo = objtra.F_Generate(strgbra, strformcode)
                If IntNo = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    objcon.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                IntNo = Integer.Parse(TBoxNo.Text)
            End If
            mySQL = ""
            ' Header and detail rows are deleted in one multi-statement command. The trdserfa rows
            ' with form_code INP for the same branch and number are removed next.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhppjfa WHERE `branch`=@branch AND `trno`='" & IntNo & "'; "
                mySQL = mySQL & "DELETE FROM trdppjfa WHERE `branch`=@branch AND `trno`='" & IntNo & "';"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.ExecuteNonQuery()
                mySQL = "DELETE FROM trdserfa WHERE `branch`=@branch AND `trno`='" & IntNo & "' and form_code='INP'"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                ' A new record inserts the full header. An existing record builds a SET list from
                ' only the fields that differ from the Old* values.
                If boobaru = True Then
                    mySQL = "INSERT INTO trhppjfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type_sales`,`sales`,`Remarks`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,'" & IntNo & "','" & strtgl & "','" & strtypesales & "',@sales,@remarks)"
                Else
                    If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        ' mySQL was emptied just above, so the empty test decides whether a
                        ' leading comma is needed.
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`='" & strtgl & "'"
                        Else
                            mySQL = mySQL & ",`trdate`='" & strtgl & "'"
                        End If
                    End If
                    If strsales <> OldStrSales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`sales`=@sales"
                        Else
                            mySQL = mySQL & ",`sales`=@sales"
                        End If
                    End If
                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    ' Example: if only the remarks changed, the result is UPDATE trhppjfa SET
                    ' user_update=@user,grpu=@grp,remarks=@remarks WHERE branch and trno match. If
                    ' nothing changed, mySQL stays empty and no header statement runs.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhppjfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`='" & IntNo & "'"
                    End If
                End If
                If mySQL <> "" Then
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
                    ' All five parameters are bound whichever statement was built. Placeholders
                    ' the statement does not use are left unused.
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@sales", strsales)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.ExecuteNonQuery()
                End If
                Dim ii As Integer
                Dim productm, productbr, Mytitlem, strrm, strbr, titlem, strrb As String
                Dim colli As Short
                Dim qtym As Decimal
                Dim qtylinem As Short
                Dim titlelinem As Short
                Dim batchm, batchbr As String
                ' strrm gathers VALUES tuples for one multi-row INSERT. strrb gathers UPDATE
                ' statements joined by spaces. Each row's placeholders get the intRow suffix so
                ' their names stay unique inside the combined command.
                strrm = ""
                strrb = ""
                Dim rmParams As New List(Of MySqlParameter)
                Dim rbParams As New List(Of MySqlParameter)
                Dim intRow As Integer = 0
                Dim myRow As UltraWinGrid.UltraGridRow
                For Each myRow In Gridsa.Rows
                    productm = myRow.Cells(5).Text()
                    productbr = myRow.Cells(1).Text()
                    Mytitlem = myRow.Cells(2).Text()
                    titlem = myRow.Cells(3).Text()
                    qtym = myRow.Cells(4).Value
                    colli = myRow.Cells(10).Value
                    qtylinem = myRow.Cells(11).Value
                    titlelinem = myRow.Cells(9).Value
                    batchm = myRow.Cells(12).Text()
                    ' A row is used only with a product, a location, a positive quantity, and a
                    ' colli or line flag above zero.
                    If productm.Trim <> "" And titlem.Trim <> "" And qtym > 0 And (colli > 0 Or qtylinem > 0) Then
                        mySQL = ""
                        ' colli equal to 1 adds a new detail line, and its colli column receives
                        ' the text of cell 2. Otherwise, a line flag of 1 with a non-blank batch
                        ' updates saldo_awal on the existing line given by cell 9. A row matching
                        ' neither still advances intRow.
                        If colli = 1 Then
                            If strrm = "" Then
                                strrm = " VALUES(@user,@grp,@branch,@loc" & intRow & ",'" & IntNo & "',@prod" & intRow & ",@colli" & intRow & ",'" & qtym & "',@exp" & intRow & ")"
                            Else
                                strrm = strrm & ",(@user,@grp,@branch,@loc" & intRow & ",'" & IntNo & "',@prod" & intRow & ",@colli" & intRow & ",'" & qtym & "',@exp" & intRow & ")"
                            End If
                            rmParams.Add(New MySqlParameter("@loc" & intRow, titlem))
                            rmParams.Add(New MySqlParameter("@prod" & intRow, productm))
                            rmParams.Add(New MySqlParameter("@colli" & intRow, Mytitlem))
                            rmParams.Add(New MySqlParameter("@exp" & intRow, batchm))
                        ElseIf qtylinem = 1 AndAlso batchm <> "" Then
                            mySQL = "`user_update`=@user,`grpu`=@grp,`saldo_awal`='" & qtym & "',`user_edit_sa`=@exp" & intRow
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`='" & IntNo & "' AND `line`='" & titlelinem & "';"
                            rbParams.Add(New MySqlParameter("@exp" & intRow, batchm))
                            If strrb = "" Then
                                strrb = mySQL
                            Else
                                strrb = strrb & " " & mySQL
                            End If
                        End If
                        ' Example: if rows 0 and 2 are inserted and row 1 is an update, the
                        ' placeholders are @prod0, @exp1 and @prod2. No name is reused.
                        intRow += 1
                    End If
                Next
                ' The combined INSERT runs between LOCK TABLES WRITE and UNLOCK TABLES as one
                ' command, with the shared user, group and branch values bound once.
                If strrm <> "" Then
                    strrm = "INSERT INTO `trdppjfa`(`user_edit`,`grpe`,`branch`,`location`,`trno`,`product`,`colli`,`saldo_awal`,`user_edit_sa`) " & strrm & "; "
                    strrm = "LOCK TABLES `trdppjfa` WRITE; " & strrm & " UNLOCK TABLES;"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(strrm, objcon)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddRange(rmParams.ToArray())
                    myCommand.ExecuteNonQuery()
                End If
                ' The update batch is locked and run the same way, using only its own @exp
                ' parameters and the shared ones.
                If strrb <> "" Then
                    strrb = "LOCK TABLES `trdppjfa` WRITE; " & strrb & " UNLOCK TABLES;"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(strrb, objcon)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddRange(rbParams.ToArray())
                    myCommand.ExecuteNonQuery()
                End If
            End If
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & IntNo & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & IntNo & " telah disimpan (Permintaan Awal)")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Cleanup runs after both success and failure, so the form is cleared by PClear even when
        ' the save failed.
        objcon.Close()
        Me.Cursor = Cursors.Default
        boobaru = False
        Call PClear()
    End Sub
    ''' <summary>
    ''' Records withdrawn quantities against an existing request number taken from TBoxNo. Unlike
    ''' PSaved, it checks only the closing status and not the period.
    ''' </summary>
    Private Sub PSaved1(ByVal strstat As String)
        Dim IntNo As Integer
        Dim boocancel As Boolean
        Dim objcon As MySql.Data.MySqlClient.MySqlConnection
        Dim inte As Integer
        Dim trans As MySqlTransaction = Nothing
        Me.Cursor = Cursors.WaitCursor
        boocancel = False
        Dim objtra As New ObteNiaTra
        If BooPOSEdit = False Then
            inte = objtra.F_edit(DTpTgl.Value)
            If BooPOSEdit = False And inte = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' At least one GridTarik row must have cell 5 or cell 7 above zero, unless deleting.
        If strstat <> "D" Then
            If DTTarik.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang ditarik")
                boocancel = True
            Else
                Dim i, j As Integer
                Dim BooChk As Boolean
                BooChk = True
                For i = 0 To GridTarik.Rows.Count - 1
                    If GridTarik.Rows(i).Cells(5).Value > 0 Or GridTarik.Rows(i).Cells(7).Value > 0 Then
                        BooChk = False
                        Exit For
                    End If
                Next
                If BooChk = True Then
                    MessageBox.Show("Tidak ada data Produk yang ditarik")
                    boocancel = True
                End If
            End If
        End If
        If boocancel = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objcon = New MySql.Data.MySqlClient.MySqlConnection
        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
        objcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim j1, h As Integer
        mySQL = ""
        Try
            objcon.Open()
            ' Every row update runs inside one transaction. Commit happens only after the whole
            ' grid is processed, so a failure on any row rolls back the earlier rows.
            trans = objcon.BeginTransaction()
            IntNo = Integer.Parse(TBoxNo.Text)
            mySQL = ""
            Dim ii As Integer
            Dim productm, productbr, Mytitlem, strrm, strbr, titlem, strrb As String
            Dim colli, qtylinem, titlelinem As Short
            Dim qtym, qtyoldm As Decimal
            Dim batchedit As String
            Dim myRow As UltraWinGrid.UltraGridRow
            ' Cell 6 is the product, cell 3 the location, cell 5 the new quantity and cell 7 the
            ' previous quantity. Cell 8 is the line used in the WHERE clause, cell 10 must be
            ' positive, and cell 11 is the edit text.
            For Each myRow In GridTarik.Rows
                productbr = myRow.Cells(6).Text()
                Mytitlem = myRow.Cells(1).Text()
                productm = myRow.Cells(2).Text()
                titlem = myRow.Cells(3).Text()
                qtym = myRow.Cells(5).Value
                qtyoldm = myRow.Cells(7).Value
                titlelinem = myRow.Cells(10).Value
                qtylinem = myRow.Cells(8).Value
                batchedit = myRow.Cells(11).Text()
                If productbr.Trim <> "" And titlem.Trim <> "" And qtym > 0 And titlelinem > 0 Then
                    mySQL = ""
                    ' Only changed quantities are written. With a previous value of 0, only tarik
                    ' is set. Otherwise, a non-blank edit text is required and is stored in
                    ' user_edit_tarik. Example: new 5 with old 0 sets tarik to 5, while new 5 with
                    ' old 3 and blank edit text writes nothing.
                    If qtym <> qtyoldm Then
                        If qtyoldm = 0 Then
                            mySQL = "`user_update`=@user,`grpu`=@grp,`tarik`='" & qtym & "'"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`='" & IntNo & "' AND `line`='" & qtylinem & "'"
                        ElseIf batchedit <> "" Then
                            mySQL = "`user_update`=@user,`grpu`=@grp,`tarik`='" & qtym & "',`user_edit_tarik`=@edit"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`='" & IntNo & "' AND `line`='" & qtylinem & "'"
                        End If
                    End If
                    If mySQL <> "" Then
                        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, objcon)
                        myCommand.Parameters.AddWithValue("@user", strusr)
                        myCommand.Parameters.AddWithValue("@grp", strgrp)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        ' @edit is bound for both statement forms. The first form has no @edit
                        ' placeholder, so it is left unused there.
                        myCommand.Parameters.AddWithValue("@edit", batchedit)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            Next
            trans.Commit()
            MessageBox.Show(TBoxCons.Text.Trim & "." & IntNo & " telah disimpan (Penarikan)")
        Catch myerror As Exception
            ' Rollback is attempted only when the transaction exists and is still attached to a
            ' connection, which avoids a second error inside the handler.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' As in PSaved, the connection is closed, boobaru is reset and the form is cleared
        ' whatever the outcome.
        objcon.Close()
        Me.Cursor = Cursors.Default
        boobaru = False
        Call PClear()
    End Sub

End Class
