' Saves two rounds of extra product requests for the open transaction into the detail table
' `trdppjfa`. `PSaved2` handles round 1 from `GridMinta1` into `minta1`, and `PSaved3` handles
' round 2 from `GridMinta2` into `minta2`; both follow the same steps line for line. Each one
' checks the closing date, checks that the grid has something to save, opens a connection from
' `NorneMex1.F_con` and starts a transaction. It then either zeroes its column for `"D"` or walks
' the grid, updating lines by number or finding or inserting them by product, colli and location.
' Finally it commits, shows a message and calls `PClear`. The other handlers switch the `CboSales`
' source, release stock serials for the transaction, and open a browse dialog. All of them share
' the form fields `mySQL`, `myCommand`, `strusr`, `strgrp` and `strgbra`, and need `TBoxNo` to
' hold an integer transaction number.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class FrmJualHarian
    Inherits System.Windows.Forms.Form

#Region "Permintaan Tambahan 1"
    ''' <summary>
    ''' `strstat` = `"D"` clears round 1 for the whole transaction, and any other value saves the
    ''' grid rows. The rows touched are always those with `branch` = `strgbra` and `trno` = the
    ''' number in `TBoxNo`.
    ''' </summary>
    Private Sub PSaved2(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim kosong As Boolean = False
        Dim er1 As New ObteNiaTra
        Dim trans As MySqlTransaction = Nothing
        ' The closing-date check runs only when `BooPOSEdit` is False. A return of 1 from
        ' `er1.F_edit` on the picked date stops the save before any connection is opened.
        If BooPOSEdit = False Then
            Dim cekerr As Integer = (er1.F_edit(DTpTgl.Value))
            If BooPOSEdit = False And cekerr = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ' The delete path skips both emptiness checks, so `"D"` runs even when the grid or its
        ' table is empty.
        If strstat <> "D" Then
            If DTMinta1.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                kosong = True
            Else
                ' `X` stays True only if no row has a quantity above zero in cell 4 and no row has
                ' cell 8 equal to 1. For example, two rows with quantity 0 and cell 8 = 0 end the
                ' save here. One row with quantity 0 but cell 8 = 1 lets it continue.
                Dim X As Boolean = True
                For i = 0 To GridMinta1.Rows.Count - 1
                    If GridMinta1.Rows(i).Cells(4).Value > 0 Or GridMinta1.Rows(i).Cells(8).Value = 1 Then
                        X = False
                        Exit For
                    End If
                Next
                If X Then
                    MessageBox.Show("Tidak ada data Produk yang diminta")
                    kosong = True
                End If
            End If
        End If
        ' The wait cursor set at the top is restored before leaving, because the exit skips the
        ' reset at the end.
        If kosong Then Me.Cursor = Cursors.Default : Exit Sub
        Dim conn As New MySqlConnection
        ' The connection returned by `F_con` replaces the one just created, and every command
        ' below is built on it after `BeginTransaction`.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            Dim nomerd As Integer
            Dim prd As String
            Dim kolom1 As String
            Dim coll As String
            Dim loc As String
            Dim qty As Decimal
            Dim qty_sisa As Short
            Dim urutd As Short
            conn.Open()
            trans = conn.BeginTransaction()
            ' A non-numeric `TBoxNo` makes `Integer.Parse` throw after the transaction has begun,
            ' so control goes to the Catch block and the error message.
            nomerd = Integer.Parse(Me.TBoxNo.Text)
            mySQL = ""
            ' "D" takes the order's round-1 request back: minta1 goes to 0 on all its lines, and no
            ' grid row is written below.
            If strstat = "D" Then
                mySQL = "UPDATE `trdppjfa` SET `user_update`=@usr,`grpu`=@grp,`minta1`=0 WHERE `branch`=@bra AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, conn)
                myCommand.Parameters.AddWithValue("@usr", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@bra", strgbra)
                myCommand.Parameters.AddWithValue("@trno", nomerd)
                myCommand.ExecuteNonQuery()
            End If
            For Each row As UltraGridRow In Me.GridMinta1.Rows
                ' Column layout as read here: cell 5 product, 2 colli, 3 location, 4 requested
                ' quantity, 8 the value tested against zero, 7 the stored detail line number (0
                ' for none), 9 the request editor name.
                prd = row.Cells(5).Text
                kolom1 = row.Cells(1).Text
                coll = row.Cells(2).Text
                loc = row.Cells(3).Text
                qty = row.Cells(4).Value
                qty_sisa = row.Cells(8).Value
                urutd = row.Cells(7).Value
                Dim user_edit2 As String = row.Cells(9).Text
                ' VB `And` does not short-circuit, so every part is evaluated. A row is written
                ' only with a non-blank product and location and with both quantity and cell 8
                ' above zero. For example, quantity 5 with cell 8 = 0 is skipped.
                If strstat <> "D" And Not prd.Trim = "" And Not loc.Trim = "" And qty > 0 And qty_sisa > 0 Then
                    mySQL = ""
                    ' A row that already has a line number is updated by `branch`, `trno` and
                    ' `line`. This happens only when cell 9 is non-empty; with cell 9 empty, that
                    ' row is left as stored even if its quantity changed.
                    If urutd > 0 Then
                        If user_edit2 <> "" Then
                            mySQL = "`user_update`=@usr" &
                                  ",`grpu`=@grp" &
                                  ",`minta1`=@qty" &
                                  ",`user_edit_minta1`=@useredit"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL &
                                " WHERE `branch`=@bra" &
                                " AND `trno`=@trno" &
                                " AND `line`=@line"
                            myCommand = New MySqlCommand(mySQL, conn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@qty", qty)
                            myCommand.Parameters.AddWithValue("@useredit", user_edit2)
                            myCommand.Parameters.AddWithValue("@bra", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", nomerd)
                            myCommand.Parameters.AddWithValue("@line", urutd)
                            myCommand.ExecuteNonQuery()
                        End If
                    Else
                        ' A row without a line number is first matched against existing lines with
                        ' the same transaction, branch, product, colli and location. This updates
                        ' a matching line instead of adding a duplicate.
                        Dim nliner As Short = 0
                        mySQL = "SELECT `line` FROM `trdppjfa` where `trno`=@trno and `branch`=@bra" &
                            " and `product`=@prd" &
                            " and `colli`=@coll" &
                            " and location=@loc"
                        myCommand = New MySqlCommand(mySQL, conn)
                        myCommand.Parameters.AddWithValue("@trno", nomerd)
                        myCommand.Parameters.AddWithValue("@bra", strgbra)
                        myCommand.Parameters.AddWithValue("@prd", prd)
                        myCommand.Parameters.AddWithValue("@coll", coll)
                        myCommand.Parameters.AddWithValue("@loc", loc)

                        Dim DReader3 As MySqlDataReader
                        DReader3 = myCommand.ExecuteReader
                        ' Only the first matching line is taken. If none match, `nliner` stays 0.
                        While DReader3.Read
                            nliner = IIf(IsDBNull(DReader3.GetInt32("line")) = True, "", DReader3.GetInt32("line"))
                            Exit While
                        End While
                        DReader3.Close()

                        ' With no match, a new line is inserted with `minta1` = quantity and the
                        ' creator fields `user_edit`/`grpe`. Otherwise `minta1` on the matched
                        ' line is overwritten. This update, unlike the line-number branch, does
                        ' not set `user_edit_minta1`.
                        If nliner = 0 Then
                            mySQL = "INSERT INTO `trdppjfa`(`user_edit`,`grpe`,`branch`,`location`,`trno`,`product`,`colli`,`minta1`)"
                            mySQL = mySQL & " VALUES(@usr,@grp,@bra,@loc,@trno,@prd,@coll,@qty)"
                        Else
                            mySQL = "`user_update`=@usr" &
                                  ",`grpu`=@grp" &
                                  ",`minta1`=@qty"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL &
                                " WHERE `branch`=@bra" &
                                " AND `trno`=@trno" &
                                " AND `line`=@line"
                        End If
                        ' Both branches above assign `mySQL`, so this test always passes. One
                        ' parameter set serves both statements: `@line` goes unused by the INSERT,
                        ' and `@loc`, `@prd` and `@coll` go unused by the UPDATE.
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, conn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@bra", strgbra)
                            myCommand.Parameters.AddWithValue("@loc", loc)
                            myCommand.Parameters.AddWithValue("@trno", nomerd)
                            myCommand.Parameters.AddWithValue("@prd", prd)
                            myCommand.Parameters.AddWithValue("@coll", coll)
                            myCommand.Parameters.AddWithValue("@qty", qty)
                            myCommand.Parameters.AddWithValue("@line", nliner)
                            myCommand.ExecuteNonQuery()
                        End If
                    End If

                End If
            Next
            ' The commit happens once, after every grid row is processed. The message joins the
            ' `TBoxCons` text and the number with a dot, for example `"ABC.125"`.
            trans.Commit()
            If strstat = "D" Then
                MessageBox.Show(Me.TBoxCons.Text.Trim & "." & nomerd & " telah dihapus (Permintaan Tambahan 1)")
            Else
                MessageBox.Show(Me.TBoxCons.Text.Trim & "." & nomerd & " telah disimpan (Permintaan Tambahan 1)")
            End If

        Catch ex As Exception
            ' The rollback is skipped when the failure came before `BeginTransaction`, such as
            ' `conn.Open` failing, because `trans` is still Nothing then.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' Closing sits after Try/Catch so the connection is closed on both success and error. Rows
        ' written before an exception are rolled back.
        conn.Close()

        Me.Cursor = Cursors.Default
        ' These run after both success and error, so the form is reset and cleared even when the
        ' save failed.
        boobaru = False
        PClear()
    End Sub
#End Region

#Region "Permintaan Tambahan 2"
    ''' <summary>
    ''' Same steps as `PSaved2`, but on `DTMinta2`/`GridMinta2`, writing `minta2` and
    ''' `user_edit_minta2`, with round 2 in its messages.
    ''' </summary>
    Private Sub PSaved3(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim kosong As Boolean = False
        Dim er1 As New ObteNiaTra
        Dim trans As MySqlTransaction = Nothing
        If BooPOSEdit = False Then
            Dim cekerr As Integer = (er1.F_edit(DTpTgl.Value))
            If BooPOSEdit = False And cekerr = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        If strstat <> "D" Then
            ' The same empty-table and no-quantity checks as round 1 apply, skipped for `"D"`.
            If DTMinta2.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                kosong = True
            Else
                Dim X As Boolean = True
                For i = 0 To GridMinta2.Rows.Count - 1
                    If GridMinta2.Rows(i).Cells(4).Value > 0 Or GridMinta2.Rows(i).Cells(8).Value = 1 Then
                        X = False
                        Exit For
                    End If
                Next
                If X Then
                    MessageBox.Show("Tidak ada data Produk yang diminta")
                    kosong = True
                End If
            End If
        End If
        If kosong Then Me.Cursor = Cursors.Default : Exit Sub
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            Dim nomerd As Integer
            Dim prd As String
            Dim kolom1 As String
            Dim coll As String
            Dim loc As String
            Dim qty As Decimal
            Dim qty_sisa As Short
            Dim urutd As Short
            conn.Open()
            trans = conn.BeginTransaction()
            nomerd = Integer.Parse(Me.TBoxNo.Text)
            mySQL = ""
            ' "D" takes the order's round-2 request back: minta2 goes to 0 on all its lines, and no
            ' grid row is written below.
            If strstat = "D" Then
                mySQL = "UPDATE `trdppjfa` SET `user_update`=@usr,`grpu`=@grp,`minta2`=0 WHERE `branch`=@bra AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, conn)
                myCommand.Parameters.AddWithValue("@usr", strusr)
                myCommand.Parameters.AddWithValue("@grp", strgrp)
                myCommand.Parameters.AddWithValue("@bra", strgbra)
                myCommand.Parameters.AddWithValue("@trno", nomerd)
                myCommand.ExecuteNonQuery()
            End If
            For Each row As UltraGridRow In Me.GridMinta2.Rows
                prd = row.Cells(5).Text
                kolom1 = row.Cells(1).Text
                coll = row.Cells(2).Text
                loc = row.Cells(3).Text
                qty = row.Cells(4).Value
                qty_sisa = row.Cells(8).Value
                urutd = row.Cells(7).Value
                Dim user_edit2 As String = row.Cells(9).Text
                ' Rows pass only with a non-blank product and location and a quantity and cell 8
                ' both above zero; for example, location blank means the row is ignored.
                If strstat <> "D" And Not prd.Trim = "" And Not loc.Trim = "" And qty > 0 And qty_sisa > 0 Then
                    mySQL = ""
                    If urutd > 0 Then
                        If user_edit2 <> "" Then
                            mySQL = "`user_update`=@usr" &
                                  ",`grpu`=@grp" &
                                  ",`minta2`=@qty" &
                                  ",`user_edit_minta2`=@useredit"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL &
                                " WHERE `branch`=@bra" &
                                " AND `trno`=@trno" &
                                " AND `line`=@line"
                            myCommand = New MySqlCommand(mySQL, conn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@qty", qty)
                            myCommand.Parameters.AddWithValue("@useredit", user_edit2)
                            myCommand.Parameters.AddWithValue("@bra", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", nomerd)
                            myCommand.Parameters.AddWithValue("@line", urutd)
                            myCommand.ExecuteNonQuery()
                        End If
                    Else
                        ' Rows without a stored line are matched by product, colli and location so
                        ' a repeated save updates the line instead of inserting it again.
                        Dim nliner As Short = 0
                        mySQL = "SELECT `line` FROM `trdppjfa` where `trno`=@trno and `branch`=@bra" &
                            " and `product`=@prd" &
                            " and `colli`=@coll" &
                            " and location=@loc"
                        myCommand = New MySqlCommand(mySQL, conn)
                        myCommand.Parameters.AddWithValue("@trno", nomerd)
                        myCommand.Parameters.AddWithValue("@bra", strgbra)
                        myCommand.Parameters.AddWithValue("@prd", prd)
                        myCommand.Parameters.AddWithValue("@coll", coll)
                        myCommand.Parameters.AddWithValue("@loc", loc)

                        Dim DReader3 As MySqlDataReader
                        DReader3 = myCommand.ExecuteReader
                        While DReader3.Read
                            nliner = IIf(IsDBNull(DReader3.GetInt32("line")) = True, "", DReader3.GetInt32("line"))
                            Exit While
                        End While
                        DReader3.Close()

                        ' `nliner` 0 means no match: a new line is inserted carrying only `minta2`
                        ' among the request columns. Otherwise `minta2` is overwritten on the
                        ' matched line.
                        If nliner = 0 Then
                            mySQL = "INSERT INTO `trdppjfa`(`user_edit`,`grpe`,`branch`,`location`,`trno`,`product`,`colli`,`minta2`)"
                            mySQL = mySQL & " VALUES(@usr,@grp,@bra,@loc,@trno,@prd,@coll,@qty)"
                        Else
                            mySQL = "`user_update`=@usr" &
                                  ",`grpu`=@grp" &
                                  ",`minta2`=@qty"
                            mySQL = "UPDATE `trdppjfa` SET " & mySQL &
                                " WHERE `branch`=@bra" &
                                " AND `trno`=@trno" &
                                " AND `line`=@line"
                        End If
                        If mySQL <> "" Then
                            myCommand = New MySqlCommand(mySQL, conn)
                            myCommand.Parameters.AddWithValue("@usr", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@bra", strgbra)
                            myCommand.Parameters.AddWithValue("@loc", loc)
                            myCommand.Parameters.AddWithValue("@trno", nomerd)
                            myCommand.Parameters.AddWithValue("@prd", prd)
                            myCommand.Parameters.AddWithValue("@coll", coll)
                            myCommand.Parameters.AddWithValue("@qty", qty)
                            myCommand.Parameters.AddWithValue("@line", nliner)
                            myCommand.ExecuteNonQuery()
                        End If
                    End If

                End If
            Next
            ' Only reached when every row statement succeeded; any exception skips the commit and
            ' goes to the rollback.
            trans.Commit()
            If strstat = "D" Then
                MessageBox.Show(Me.TBoxCons.Text.Trim & "." & nomerd & " telah dihapus (Permintaan Tambahan 2)")
            Else
                MessageBox.Show(Me.TBoxCons.Text.Trim & "." & nomerd & " telah disimpan (Permintaan Tambahan 2)")
            End If

        Catch ex As Exception
            ' The guard on `trans` covers failures before the transaction exists, such as the
            ' connection failing to open.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        conn.Close()

        Me.Cursor = Cursors.Default
        boobaru = False
        PClear()
    End Sub
#End Region

    ''' <summary>
    ''' Loads the sales list into the combo with column widths 200 and 100, then returns focus to
    ''' the number box.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Loads the branch list into the same combo, with the second column narrowed to 40, then
    ''' returns focus to the number box.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        CboSales.DataSource = DtBra
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 40
        Me.TBoxNo.Focus()
    End Sub

#Region "BtnSisaStok"
    ''' <summary>
    ''' In one transaction, marks the header for this branch and number with `dst` = `'006'` and
    ''' `user_terima_sisa`. It then sets `flag` back to `'N'` on the `master_stock_serial` rows
    ''' matching this transaction's serial rows in `trdserfa`. Unlike the save methods, it runs no
    ''' closing-date check and no emptiness check.
    ''' </summary>
    Private Sub BtnSisaStok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSisaStok.Click
        Dim er1 As New ObteNiaTra
        Dim nomer As Integer
        Dim trans As MySqlTransaction = Nothing
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            Dim DReader As MySqlDataReader
            conn.Open()
            trans = conn.BeginTransaction()
            nomer = Integer.Parse(Me.TBoxNo.Text.Trim)
            mySQL = ""
            ' `@usr` fills both `user_update` and `user_terima_sisa`, so both record the current
            ' user.
            mySQL = "`user_update`=@usr" &
                  ",`grpu`=@grp" &
                  ",`dst`='006',`user_terima_sisa`=@usr"
            mySQL = "UPDATE `trhppjfa` SET " & mySQL &
                " WHERE `branch`=@bra" &
                " AND `trno`=@trno"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@usr", strusr)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myCommand.Parameters.AddWithValue("@trno", nomer)
            myCommand.ExecuteNonQuery()
            ' The `RichTextBox` only collects text: each serial row adds one UPDATE with its own
            ' numbered parameters, and all of them run as one batch.
            Dim RBoxstock As New RichTextBox
            Dim Snstock, Prdstock, Collstock, locstock As String
            Dim k As Integer
            Dim stockParams As New List(Of MySqlParameter)
            'delete stock
            mySQL = "SELECT `product`,`colli`,`location`,`sn` FROM `trdserfa` " &
                    "WHERE `branch`=@bra AND flag='N' AND type<>'002' " &
                    "AND `form_code`=@formcode AND `trno`=@trno"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            myCommand.Parameters.AddWithValue("@formcode", strformcode)
            myCommand.Parameters.AddWithValue("@trno", nomer)
            DReader = myCommand.ExecuteReader()
            RBoxstock.Text = ""
            k = 0
            ' For example, two serial rows produce statements using
            ' `@loc0`/`@prd0`/`@coll0`/`@sn0` and `@loc1`/`@prd1`/`@coll1`/`@sn1`, with one shared
            ' `@bra`. `LIMIT 1` flips at most one stock row per serial row.
            While (DReader.Read())
                ' Null columns become empty strings, so a missing value binds as `""` rather than
                ' DBNull.
                Snstock = IIf(IsDBNull(DReader("sn")) = True, "", DReader("sn"))
                Prdstock = IIf(IsDBNull(DReader("product")) = True, "", DReader("product"))
                Collstock = IIf(IsDBNull(DReader("colli")) = True, "", DReader("colli"))
                locstock = IIf(IsDBNull(DReader("location")) = True, "", DReader("location"))
                RBoxstock.AppendText("UPDATE `master_stock_serial` SET flag='N' WHERE flag='Y' AND `branch`=@bra" &
                                     " AND `location`=@loc" & k &
                                     " AND `product`=@prd" & k &
                                     " AND `colli`=@coll" & k &
                                     " AND `sn`=@sn" & k & " LIMIT 1 ;" & vbCrLf)
                ' Location, colli and serial number are trimmed before binding; the product is
                ' bound as read.
                stockParams.Add(New MySqlParameter("@loc" & k, locstock.Trim))
                stockParams.Add(New MySqlParameter("@prd" & k, Prdstock))
                stockParams.Add(New MySqlParameter("@coll" & k, Collstock.Trim))
                stockParams.Add(New MySqlParameter("@sn" & k, Snstock.Trim))
                k += 1
            End While
            ' The reader is closed before the batch runs, because MySQL Connector/NET allows only
            ' one open reader per connection and the next command needs it.
            DReader.Close()
            ' With no matching serial rows the batch is skipped, and only the header update is
            ' committed.
            If RBoxstock.Text <> "" Then
                myCommand = New MySqlCommand(RBoxstock.Text, conn)
                myCommand.Parameters.AddWithValue("@bra", strgbra)
                myCommand.Parameters.AddRange(stockParams.ToArray())
                myCommand.ExecuteNonQuery()
            End If
            trans.Commit()
            MessageBox.Show(Me.TBoxCons.Text.Trim & "." & nomer & " telah disimpan (Tarik Sisa Stok)")


        Catch ex As Exception
            ' If the header update or the batch fails, the rollback undoes both.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        conn.Close()

        ' `PClear` runs after both success and error.
        PClear()
    End Sub
#End Region

#Region "BtnList"
    Private Sub BtnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnList.Click
        ' The shared browse variables `mybrw1`–`4` and `mybrwcol1`–`3` are reset to empty before
        ' the dialog opens.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""

        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        ' `ShowDialog` blocks until the browse form closes, so `Dispose` runs only afterward. The
        ' form is opened with `strtransaksi` = `"INPnolunas"`.
        Dim ShowForm As New FrmBrowse1
        ShowForm.strtransaksi = "INPnolunas"
        ShowForm.ShowDialog()
        ShowForm.Dispose()
    End Sub
#End Region


End Class
