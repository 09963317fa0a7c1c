' Saves, edits or deletes a purchase order: PSaved checks the period, permissions, an optional
' login and the required fields, then runs every database change inside one MySQL transaction on
' the shared connection mycn. A new order gets its number from F_Generate and a full header
' INSERT. An edit writes only the header columns whose values differ from the Old* fields. Each
' grid row is then inserted or updated according to its flag cells. The key and change handlers
' compare the controls with the same Old* fields and enable toolbar tool 1 once something differs,
' using one permission rule throughout. Most of them also move focus along the header fields when
' Enter is pressed.
Imports MySql.Data.MySqlClient
Imports NorneMex.NorneMexMod
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports NorneMex.NorneMexCls

Partial Public Class FrmPO
    Inherits Form

    ''' <summary>
    ''' strstat "D" deletes the order by its number; any other value saves it. The period,
    ''' permission, login and field checks all run before the connection opens, so failing any of
    ''' them touches no data.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim myRow As DataRow
        Dim blferror As Boolean = False
        ' Every early exit below resets the cursor to Default before leaving, so the form is never
        ' left showing the wait cursor.
        Me.Cursor = Cursors.WaitCursor

        ' Commits any cell edit still pending in the grid, so the cell values read during the
        ' checks and the detail loop include what the user just typed.
        GrdPO.UpdateData()
        Dim decdisc, decdiscp, decbayar As Decimal
        Dim strtgl, strket, stralm_kode, strnocust, strkode, strppn, strpesan As String
        Dim intmax, intnomor As Integer
        Dim NorneMexX As New ObteNiaTra


        ' F_Period is given the transaction date, and any result other than "O" stops the save.
        If NorneMexX.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The save is blocked only when all three permission flags are zero; any single flag set
        ' to a non-zero value lets it continue.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        '----edit 26/09/2016 ada password
        Dim strpass As String
        ' A "notrxpass" setting of "1" skips the login dialog. Any other value, including an empty
        ' one, shows FrmLoginE, and the save continues only if BooPOSEdit comes back True.
        strpass = NorneMex1.F_setting01("server", "notrxpass", "", False)
        If strpass.Trim() = "1" Then BooPOSPass = False Else BooPOSPass = True

        If BooPOSPass = True Then
            Dim pertanyaan5 As New FrmLoginE
            pertanyaan5.ShowDialog()
            If BooPOSEdit = True Then
                ' Resetting the flag means the next save asks for the login again instead of
                ' reusing this approval.
                BooPOSEdit = False
            Else
                Me.Cursor = Cursors.Default
                Exit Sub

            End If
        End If

        ' These checks record errors on the ErrProv provider without stopping, so every missing
        ' field is marked in one pass. blferror is acted on only after all the checks.
        If CboAlm.Text.Trim = "" Then ErrProv.SetError(CboAlm, "Alamat Pengiriman tidak boleh kosong") : blferror = True
        If CboSup.Text.Trim = "" Then ErrProv.SetError(CboSup, "Supplier tidak boleh kosong") : blferror = True
        ' In edit mode the typed number must still equal OldStrNo. The error is attached to
        ' DTPTgl, not to MTBoxNo.
        If boobaru = False And Not MTBoxNo.Text.Trim = OldStrNo.Trim Then ErrProv.SetError(DTPTgl, "NO. PO tidak boleh diganti") : blferror = True

        ' Deletes skip the grid checks, so an order can be removed even when it has no detail
        ' rows.
        If strstat <> "D" Then
            If DTPO.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan") : blferror = True
            Else

                Dim korek As Boolean = True
                Dim intbaris As Integer
                ' Looks at cell 10 of each grid row and stops at the first non-empty one. For
                ' example, three rows whose cell 10 is blank leave korek True and raise the same
                ' "no product" message as an empty table.
                For intbaris = 0 To GrdPO.Rows.Count - 1
                    If GrdPO.Rows(intbaris).Cells(10).Value <> "" Then korek = False : Exit For
                Next
                If korek = True Then MessageBox.Show("Tidak ada data Produk yang dipesan") : blferror = True
            End If
        End If
        If blferror = True Then Me.Cursor = Cursors.Default : Exit Sub
        '----->>> proses simpan
        Dim prod As String
        Dim decqty, decutuh, dechrg, decS_A As Decimal
        Dim shDis, bnsdisc, shline As Short

        mySQL = ""
        ' Both dates are sent as yyyyMMdd strings, so only the day part is stored and compared.
        strtgl = DTPTgl.Value.ToString("yyyyMMdd")
        strkode = DTPDel.Value.ToString("yyyyMMdd")

        strppn = ""
        strnocust = ""
        stralm_kode = ""
        decdisc = CEdtDisc.Value
        decdiscp = CEdtDiscA.Value
        decbayar = CEdtBayar.Value

        intmax = 0
        ' A blank term box leaves intmax at 0; otherwise its text is converted to Integer by
        ' implicit conversion.
        If MTBoxLama.Text <> "" Then intmax = MTBoxLama.Text
        ' If no tax radio button is checked, strppn stays an empty string. The same happens to
        ' stritem below.
        If RBtn1.Checked = True Then strppn = "1" 'parameter satu sblum push
        If RBtn2.Checked = True Then strppn = "2" 'parameter dua sblum push
        If RBtn3.Checked = True Then strppn = "3" 'parameter tiga sblum push
        Dim stritem As String = ""
        If RBtnJnsPO1.Checked = True Then stritem = "1"
        If RBtnJnsPO2.Checked = True Then stritem = "2"
        ' Column 0 of DtSup holds the text shown in the combo, and column 1 holds the code that is
        ' stored. With no match, strnocust stays empty. DtCab is searched the same way for the
        ' address code.
        For Each myRow In DtSup.Rows
            If myRow(0).ToString.Trim = CboSup.Text.Trim Then strnocust = myRow(1) : Exit For
        Next
        For Each myRow In DtCab.Rows
            If myRow(0).ToString.Trim = CboAlm.Text.Trim Then stralm_kode = myRow(1) : Exit For
        Next
        Dim trans As MySqlTransaction = Nothing
        Try
            ' The connection opens before the number is generated. A zero from F_Generate closes
            ' it again and exits before any transaction exists.
            mycn.Open()

            If boobaru = True Then
                intnomor = NorneMexX.F_Generate(strgbra, strformcode)
                If intnomor = 0 Then MessageBox.Show("Master Running Number belum dikonfiguransi") : mycn.Close() : Me.Cursor = Cursors.Default : Exit Sub
            Else
                ' Edits and deletes use the number typed in MTBoxNo. Non-numeric text makes
                ' Integer.Parse throw into the Catch block while trans is still Nothing.
                intnomor = Integer.Parse(MTBoxNo.Text)
            End If
            ' The transaction begins only after the number is known, so the header and every
            ' detail statement commit or roll back together.
            trans = mycn.BeginTransaction()
            mySQL = ""
            'UPDATE---------
            If strstat = "D" Then
                ' The header and detail rows are both removed by branch and number inside the same
                ' transaction.
                mySQL = "DELETE FROM trhpofa WHERE `branch`=@branch AND `trno`=@trno" 'master
                myCommand = New MySqlCommand(mySQL, mycn, trans)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intnomor)
                myCommand.ExecuteNonQuery()
                mySQL = "DELETE FROM trdpofa WHERE `branch`=@branch AND `trno`=@trno" 'detil
                myCommand = New MySqlCommand(mySQL, mycn, trans)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", intnomor)
                myCommand.ExecuteNonQuery()
            Else 'simpan data
                mySQL = ""
                ' One command is created up front so the edit branch can add a parameter each time
                ' it finds a changed field, before the final text is set further down.
                myCommand = New MySqlCommand("", mycn, trans)
                If boobaru = True Then
                    mySQL = "INSERT INTO trhpofa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis_po`,`po_no`,`cd_sup`,`cd_addr`,`Remarks`,`dt_del`,`ppn_type`,`pay_type`,`pay_term`,`disc`,`disca`,`tagihan`)"
                    mySQL += " VALUES(@user_edit,@grpe,@branch,@trno,@trdate,@jenis_po,@po_no,@cd_sup,@cd_addr,@remarks,@dt_del,@ppn_type,@pay_type,@pay_term,@disc,@disca,@tagihan)"
                    myCommand.Parameters.AddWithValue("@user_edit", strusr)
                    myCommand.Parameters.AddWithValue("@grpe", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intnomor)
                    myCommand.Parameters.AddWithValue("@trdate", strtgl)
                    myCommand.Parameters.AddWithValue("@jenis_po", stritem)
                    myCommand.Parameters.AddWithValue("@po_no", TBoxPO.Text)
                    myCommand.Parameters.AddWithValue("@cd_sup", strnocust)
                    myCommand.Parameters.AddWithValue("@cd_addr", stralm_kode)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@dt_del", strkode)
                    myCommand.Parameters.AddWithValue("@ppn_type", strppn)
                    myCommand.Parameters.AddWithValue("@pay_type", CBoJenis.Text)
                    myCommand.Parameters.AddWithValue("@pay_term", intmax)
                    myCommand.Parameters.AddWithValue("@disc", decdisc)
                    myCommand.Parameters.AddWithValue("@disca", decdiscp)
                    myCommand.Parameters.AddWithValue("@tagihan", decbayar)
                Else 'edit
                    ' Each changed field adds "`column`=@param" to mySQL, with a comma before
                    ' every entry but the first. For example, if only the PO number and the
                    ' discount changed, mySQL becomes "`po_no`=@po_no,`disc`=@disc".
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`trdate`=@trdate" Else mySQL += ",`trdate`=@trdate"
                        myCommand.Parameters.AddWithValue("@trdate", strtgl)
                    End If
                    If TBoxPO.Text <> OldstrPO Then
                        If mySQL.Trim = "" Then mySQL = "`po_no`=@po_no" Else mySQL += ",`po_no`=@po_no"
                        myCommand.Parameters.AddWithValue("@po_no", TBoxPO.Text)
                    End If
                    If strnocust <> OldstrSup Then
                        If mySQL.Trim = "" Then mySQL = "`cd_sup`=@cd_sup" Else mySQL += ",`cd_sup`=@cd_sup"
                        myCommand.Parameters.AddWithValue("@cd_sup", strnocust)
                    End If
                    If stralm_kode <> OldstrAlm Then
                        If mySQL.Trim = "" Then mySQL = "`cd_addr`=@cd_addr" Else mySQL += ",`cd_addr`=@cd_addr"
                        myCommand.Parameters.AddWithValue("@cd_addr", stralm_kode)
                    End If
                    If TBoxKet.Text <> OldstrKet Then
                        If mySQL.Trim = "" Then mySQL = "`remarks`=@remarks" Else mySQL += ",`remarks`=@remarks"
                        myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    End If
                    If strppn <> OldStrPPNTipe Then
                        If mySQL.Trim = "" Then mySQL = "`ppn_type`=@ppn_type" Else mySQL += ",`ppn_type`=@ppn_type"
                        myCommand.Parameters.AddWithValue("@ppn_type", strppn)
                    End If
                    If stritem <> OldStrJnsPO Then
                        If mySQL.Trim = "" Then mySQL = "`jenis_po`=@jenis_po" Else mySQL += ",`jenis_po`=@jenis_po"
                        myCommand.Parameters.AddWithValue("@jenis_po", stritem)
                    End If
                    If DTPDel.Value.ToString("yyyyMMdd") <> OldDTPDel.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then mySQL = "`dt_del`=@dt_del" Else mySQL += ",`dt_del`=@dt_del"
                        myCommand.Parameters.AddWithValue("@dt_del", strkode)
                    End If
                    If intmax <> Oldintlama Then
                        If mySQL.Trim = "" Then mySQL = "`pay_term`=@pay_term" Else mySQL += ",`pay_term`=@pay_term"
                        myCommand.Parameters.AddWithValue("@pay_term", intmax)
                    End If
                    If CBoJenis.Text <> OldstrJenis Then
                        If mySQL.Trim = "" Then mySQL = "`pay_type`=@pay_type" Else mySQL += ",`pay_type`=@pay_type"
                        myCommand.Parameters.AddWithValue("@pay_type", CBoJenis.Text)
                    End If

                    ' The discounts are compared straight from the controls, whereas the insert
                    ' uses the decdisc and decdiscp copies taken earlier.
                    If CEdtDisc.Value <> OldDecDis Then
                        If mySQL.Trim = "" Then mySQL = "`disc`=@disc" Else mySQL += ",`disc`=@disc"
                        myCommand.Parameters.AddWithValue("@disc", CEdtDisc.Value)
                    End If
                    If CEdtDiscA.Value <> OldDecDisA Then
                        If mySQL.Trim = "" Then mySQL = "`disca`=@disca" Else mySQL += ",`disca`=@disca"
                        myCommand.Parameters.AddWithValue("@disca", CEdtDiscA.Value)
                    End If

                    If decbayar <> OldDecByr Then
                        If mySQL.Trim = "" Then mySQL = "`tagihan`=@tagihan" Else mySQL += ",`tagihan`=@tagihan"
                        myCommand.Parameters.AddWithValue("@tagihan", decbayar)
                    End If
                    ' The audit columns and the WHERE keys are added only when at least one field
                    ' changed. Otherwise mySQL stays empty, the header write is skipped, and the
                    ' detail rows are still processed.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user_update,`grpu`=@grpu," & mySQL 'update di master
                        mySQL = "UPDATE `trhpofa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                        myCommand.Parameters.AddWithValue("@user_update", strusr)
                        myCommand.Parameters.AddWithValue("@grpu", strgrp)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@trno", intnomor)
                    End If
                End If

                If mySQL <> "" Then
                    myCommand.CommandText = mySQL
                    myCommand.ExecuteNonQuery()
                End If
                'detil
                For Each row As UltraGridRow In GrdPO.Rows

                    ' The grid columns are read by index: cell 10 is the product, 2 the quantity,
                    ' 3 the price, 5 and 6 the two discounts, 8 and 9 the insert and update flags,
                    ' and 11 the stored line number.
                    prod = row.Cells(10).Text
                    strket = row.Cells(1).Text
                    decqty = row.Cells(2).Value
                    dechrg = row.Cells(3).Value
                    decutuh = row.Cells(5).Value
                    decS_A = row.Cells(6).Value
                    shDis = row.Cells(8).Value
                    bnsdisc = row.Cells(9).Value
                    shline = row.Cells(11).Value

                    ' Rows with a blank product or a quantity of zero or less are passed over.
                    ' This loop never deletes detail lines, so a blanked row leaves its stored
                    ' line unchanged.
                    If prod.Trim <> "" And decqty > 0 Then
                        mySQL = ""
                        myCommand = New MySqlCommand("", mycn, trans)
                        ' A cell 8 value of 1 inserts the row as new. Otherwise a cell 9 value of
                        ' 1 updates the stored line given by cell 11. A row with neither flag runs
                        ' no statement. This insert does not supply a line value.
                        If shDis = 1 Then 'baru
                            mySQL = "INSERT INTO `trdpofa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`qty`,`price`,`disc`,`disca`)"
                            mySQL += " VALUES(@user_edit,@grpe,@branch,@trno,@product,@qty,@price,@disc,@disca)"
                            myCommand.Parameters.AddWithValue("@user_edit", strusr)
                            myCommand.Parameters.AddWithValue("@grpe", strgrp)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", intnomor)
                            myCommand.Parameters.AddWithValue("@product", prod)
                            myCommand.Parameters.AddWithValue("@qty", decqty)
                            myCommand.Parameters.AddWithValue("@price", dechrg)
                            myCommand.Parameters.AddWithValue("@disc", decutuh)
                            myCommand.Parameters.AddWithValue("@disca", decS_A)
                        ElseIf bnsdisc = 1 Then
                            mySQL = "`user_update`=@user_update,`grpu`=@grpu," & _
                            "`product`=@product," & _
                            "`qty`=@qty," & _
                            "`price`=@price," & _
                            "`disc`=@disc," & _
                            "`disca`=@disca"
                            ' The line number narrows the update to one detail row, because the
                            ' branch and number together match every line of the order.
                            mySQL = "UPDATE `trdpofa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                            myCommand.Parameters.AddWithValue("@user_update", strusr)
                            myCommand.Parameters.AddWithValue("@grpu", strgrp)
                            myCommand.Parameters.AddWithValue("@product", prod)
                            myCommand.Parameters.AddWithValue("@qty", decqty)
                            myCommand.Parameters.AddWithValue("@price", dechrg)
                            myCommand.Parameters.AddWithValue("@disc", decutuh)
                            myCommand.Parameters.AddWithValue("@disca", decS_A)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", intnomor)
                            myCommand.Parameters.AddWithValue("@line", CInt(shline))
                        End If
                        If mySQL <> "" Then
                            myCommand.CommandText = mySQL
                            myCommand.ExecuteNonQuery()
                        End If
                    End If
                Next


            End If
            ' The commit is reached only if every statement succeeded. The message joins the
            ' TBoxCons text, a dot and the order number.
            trans.Commit()
            strpesan = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnomor & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnomor & " telah disimpan ")

            End If

        Catch ex As Exception
            ' Any database or conversion error in the save ends up here. Statements already
            ' executed before the error are rolled back.
            PRollback(trans)
            blferror = True
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The connection is closed after both success and failure, because the Catch block does
        ' not exit the method.
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' The form is cleared only after a successful save, so the entered data is kept for a retry.
        If blferror = False Then PClear()

    End Sub


    ''' <summary>
    ''' F1 replaces the number with the result of FBrw("trno", current text). Enter loads the order
    ''' through FTampil1. If nothing is found, the form is cleared and focus returns to the number
    ''' box. An empty number in new mode with create permission enables tool 1.
    ''' </summary>
    Private Sub MTBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxNo.KeyUp
         If e.KeyCode = Keys.F1 Then
             MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)
         End If
         If e.KeyCode = Keys.Enter Then
             If MTBoxNo.Text.Trim <> "" Then
                If FTampil1(MTBoxNo.Text) = False Then
                    ErrProv.SetError(MTBoxNo, "No. PO tidak ketemu") : PClear() : MTBoxNo.Focus() : Exit Sub
                End If
             ElseIf intCreate = 1 And boobaru Then
                 TbarM.Tools(1).SharedProps.Enabled = True
             End If

             ' Focus moves on to the date whenever the number was blank or the load succeeded.
             DTPTgl.Focus()
         End If

     End Sub
     ''' <summary>
     ''' A right-click opens the same browse as F1 and writes the chosen value into the number box.
     ''' </summary>
     Private Sub MTBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MTBoxNo.MouseDown
         If e.Button = Windows.Forms.MouseButtons.Right Then
             MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)
         End If
     End Sub

     ''' <summary>
     ''' Enter moves focus to the PO box. Any other key compares the date, by day only, with
     ''' OldDTPTgl.
     ''' </summary>
     Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
         Select Case e.KeyCode
             Case Keys.Enter
                 TBoxPO.Focus()
             Case Else
                 ' The same permission rule is used in every handler. New mode needs intCreate =
                 ' 1, while edit mode needs intEdit = 1 and an OldStrdst other than "006". No
                 ' handler here disables the tool again.
                 If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                     If boobaru = True Then
                         If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
                     ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                         TbarM.Tools(1).SharedProps.Enabled = True
                     End If
                 End If

         End Select

     End Sub

     ''' <summary>
     ''' With Enter, focus moves in this order: PO box, supplier, payment type, then the term box if
     ''' it is enabled, otherwise the address.
     ''' </summary>
     Private Sub TboxPO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPO.KeyUp
         Select Case e.KeyCode
             Case Keys.Enter
                 CboSup.Focus()
             Case Else
                 If TBoxPO.Text <> OldstrPO Then
                     If boobaru = True Then
                         If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
                     ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                         TbarM.Tools(1).SharedProps.Enabled = True
                     End If
                 End If
         End Select
     End Sub

     Private Sub CboSup_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboSup.ValueChanged
         ' This compares the displayed supplier text with OldstrSup, while PSaved compares the
         ' looked-up supplier code with it.
         If CboSup.Text <> OldstrSup Then
             If boobaru = True Then
                 If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
             ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                 TbarM.Tools(1).SharedProps.Enabled = True
             End If
         End If
     End Sub

     Private Sub CboSup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSup.KeyUp
         Select Case e.KeyCode
             Case Keys.Enter
                 CBoJenis.Focus()
             Case Else
                 If CboSup.Text <> OldstrSup Then
                     If boobaru = True Then
                         If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
                     ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                         TbarM.Tools(1).SharedProps.Enabled = True
                     End If
                 End If
         End Select

     End Sub
     ''' <summary>
     ''' Despite its name, this handles SelectedIndexChanged. Choices are matched in lower case.
     ''' "bayar dimuka" and "cash" set the term to 0 and lock the box, "hutang (a/p)" unlocks it,
     ''' and any other text leaves it as it is. Selecting OldstrJenis again does nothing, so the box
     ''' keeps the state set by the previous choice.
     ''' </summary>
     Private Sub CBoJenis_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoJenis.SelectedIndexChanged
         If CBoJenis.Text <> OldstrJenis Then
             Select Case CBoJenis.Text.ToLower
                 Case "bayar dimuka"
                     MTBoxLama.Text = 0
                     MTBoxLama.Enabled = False
                 Case "cash"
                     MTBoxLama.Text = 0
                     MTBoxLama.Enabled = False
                 Case "hutang (a/p)"
                     MTBoxLama.Enabled = True
             End Select
             If boobaru = True Then
                 If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
             ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                 TbarM.Tools(1).SharedProps.Enabled = True

             End If
         End If

     End Sub

     Private Sub CboJenis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoJenis.KeyUp
         Select Case e.KeyCode
             Case Keys.Enter
                 ' Enter skips the term box while a cash or prepaid choice has locked it.
                 If MTBoxLama.Enabled = True Then MTBoxLama.Focus() Else CboAlm.Focus()
             Case Else
                 If CBoJenis.Text <> OldstrJenis Then
                     ' Repeats the payment-type handling on key release, so typing a value into
                     ' the combo has the same effect as picking it from the list.
                     Select Case CBoJenis.Text.ToLower
                         Case "bayar dimuka"
                             MTBoxLama.Text = 0
                             MTBoxLama.Enabled = False
                         Case "cash"
                             MTBoxLama.Text = 0
                             MTBoxLama.Enabled = False
                         Case "hutang (a/p)"
                             MTBoxLama.Enabled = True
                     End Select
                     If boobaru = True Then
                         If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
                     ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                         TbarM.Tools(1).SharedProps.Enabled = True

                     End If
                 End If
         End Select
     End Sub
     Private Sub MTBoxLama_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxLama.KeyUp
         Select Case e.KeyCode
             Case Keys.Enter
                 CboAlm.Focus()
             Case Else
                 ' The term is compared as text with Oldintlama.ToString, so a stored 30 against
                 ' typed "030" counts as a change even though the numbers are equal.
                 If MTBoxLama.Text <> Oldintlama.ToString Then
                     If boobaru = True Then
                         If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
                     ElseIf intEdit = 1 And Not OldStrdst = "006" Then
                         TbarM.Tools(1).SharedProps.Enabled = True

                     End If
                 End If
         End Select
     End Sub
End Class
