''' <summary>
''' Maintains a stock opname transaction for the current branch: a header of date and remarks, plus
''' one grid row per product that splits counted quantities over six locations. Pressing Enter on a
''' number, or picking one from the browse dialog, sends it to FTampil1, which loads the header and
''' detail rows into DTsop. Loading also records the loaded values in the Old* fields and clears
''' boobaru. The date and remarks handlers and the grid handlers compare against those Old* values
''' to decide when the save tool is enabled, and PHitung recomputes row totals as quantities change.
''' PSaved then inserts or updates the header, writes changed detail rows and resets the form
''' through PClear.
''' </summary>
Public Class FrmSOP
    ''' <summary>
    ''' NorneMex1 builds the connections used by FTampil1 and PSaved; the two procedure routines
    ''' create their own local copy instead.
    ''' </summary>
    Dim NorneMex1 As New NorneMex, EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds no loaded transaction. Load and PClear set it, and FTampil1 clears
    ''' it after finding a header, which makes PSaved update rather than insert.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' mySQL and myCommand are shared by FTampil1 and PSaved, each of which overwrites them before
    ''' every statement. strformcode is set in Load and passed on for the form code, the running
    ''' number and the browse dialog.
    ''' </summary>
    Dim mySQL, strpes, strformcode As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Snapshot of the header as loaded, taken by FTampil1 and reset by Load and PClear. The date
    ''' and remarks handlers compare against it to detect edits, and OldStrdst gates editing and
    ''' deleting whenever it equals "006".
    ''' </summary>
    Dim OldDTPTgl As Date, OldStrdst, OldStrNo, OldStrKet As String


    Private Sub FrmSOP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so returning to this MDI child puts the cursor back in the
        ' transaction number box.
        TBoxNo.Select()
    End Sub

    Private Sub FrmSOP_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        ' Repeats the toolbar setup from Load, so the tool states are recomputed each time the
        ' form receives focus.
        EMCorpuser1.F_frmrights(strgrp, "sop")
        ' Tool 2 (delete) starts disabled and is re-enabled only by FTampil1, once a transaction
        ' that qualifies for deletion has been loaded.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        ' P_Check_generate queries the database, so every focus change costs one round trip to the
        ' stored procedure.
        If P_Check_generate() = True Then
            TBarM.Tools(5).SharedProps.Enabled = True
        Else
            TBarM.Tools(5).SharedProps.Enabled = False
        End If

    End Sub

    Private Sub FrmSOP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Assumes the form is shown as an MDI child of FrmMain; the status bar panel is cleared so
        ' it no longer refers to this form.
        Dim frmMD As FrmMain = CType(Me.MdiParent, FrmMain)
        frmMD.StBar.Panels(0).Text = ""
    End Sub

    Private Sub FrmSOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The intPreview and intPrint flags are read after this call for the group in strgrp and
        ' the "sop" form.
        EMCorpuser1.F_frmrights(strgrp, "sop")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(Me.TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & _
                      "<INPUT NO. SOP> untuk panggil No. Stok Opname yang sudah ada" & vbCrLf & _
                      "<RightMouse> OR <F1> Daftar No. SOP ")

        If P_Check_generate() = True Then
            TBarM.Tools(5).SharedProps.Enabled = True
        Else
            TBarM.Tools(5).SharedProps.Enabled = False
        End If

        ' A fresh form counts as a new transaction until FTampil1 loads an existing number.
        boobaru = True
        strformcode = "WSO"

        Dim ObteNiaTra1 As New ObteNiaTra
        ' The code returned for "WSO" is shown in TBoxCons and becomes the prefix of the save and
        ' delete messages, written as "<code>.<number>".
        TBoxCons.Text = ObteNiaTra1.F_formcode(strformcode)
        ' The date snapshot starts at the current time, so changing the picker to another day
        ' counts as a date change in the handlers below.
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrKet = ""
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tools are dispatched by position: 0 clear, 1 save, 2 delete, 3 print, 4 generate, 5
        ' close. Reordering the toolbar would change which action runs.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                ' An empty status means insert or update; "D" makes PSaved delete the header
                ' instead.
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                Dim HFastM As New FrmSOPPrint
                Dim frmMD As FrmMain = CType(Me.MdiParent, FrmMain)
                ' The print form receives the form code and the intPrint flag, but not the
                ' transaction number.
                HFastM.strcons = TBoxCons.Text
                HFastM.intfprint = intPrint

                HFastM.MdiParent = frmMD
                HFastM.Show()
            Case 4
                P_generate()

            Case 5
                Me.Close()

        End Select

    End Sub

    Sub PClear()
        ' Save and delete are disabled until the number box or an edit enables them again.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        ' Clearing DTsop also empties the grid bound to it.
        DTsop.Rows.Clear()

        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TBoxKet.Text = ""

        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrKet = ""
        If P_Check_generate() = True Then
            TBarM.Tools(5).SharedProps.Enabled = True
        Else
            TBarM.Tools(5).SharedProps.Enabled = False
        End If
        TBoxNo.Focus()

    End Sub

    ''' <summary>
    ''' Reports whether the generate procedure may be offered for the current branch and the
    ''' picker's date. It returns False at once when intCreate is not 1, and also when the procedure
    ''' call fails.
    ''' </summary>
    Function P_Check_generate()
        Dim NorneMex1 As New NorneMex
        Dim MyComme As New MySql.Data.MySqlClient.MySqlCommand
        Dim myConnz As New MySql.Data.MySqlClient.MySqlConnection
        Dim blnFound As Boolean
        myConnz = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        blnFound = False
        ' No connection is opened on this path, and the Close at the end of the method is still
        ' never reached here.
        If intCreate <> 1 Then Return blnFound
        Try

            myConnz.Open()
            Dim ChrOpname As Char = Chr(39)
            ' membuat commond
            MyComme.Connection = myConnz
            MyComme.CommandText = "sp_stok_opname_check"
            MyComme.CommandType = CommandType.StoredProcedure
            MyComme.Parameters.AddWithValue("?strbranch", strgbra)
            MyComme.Parameters("?strbranch").Direction = ParameterDirection.Input

            MyComme.Parameters.AddWithValue("?dtdate", DTPTgl.Value)
            MyComme.Parameters("?dtdate").Direction = ParameterDirection.Input

            ' The procedure writes its answer into this output parameter, which is read back after
            ' ExecuteNonQuery.
            MyComme.Parameters.Add("?stropname", Global.MySql.Data.MySqlClient.MySqlDbType.String)
            MyComme.Parameters("?stropname").Direction = ParameterDirection.Output
            MyComme.ExecuteNonQuery()


            ' With late binding, assigning the returned string to a Char keeps only its first
            ' character, so an answer starting with "1" counts as found.
            ChrOpname = MyComme.Parameters("?stropname").Value

            If ChrOpname = "1" Then
                blnFound = True

            End If


        Catch ex As Exception
            ' A failed check also blanks the number box before showing the error, and the method
            ' then returns False.
            TBoxNo.Text = ""

            MessageBox.Show("Error call procedure 'sp_stok_opname_check', Error code " & ex.Message)
        End Try
        myConnz.Close()
        Return blnFound
    End Function

    ''' <summary>
    ''' Runs the sp_stok_opname procedure for the picker's date, branch, user and group. It then
    ''' loads the transaction number the procedure returns, just as if the user had typed it.
    ''' </summary>
    Sub P_generate()
        Me.Cursor = Cursors.WaitCursor
        Dim NorneMex1 As New NorneMex
        Dim MyComme As New MySql.Data.MySqlClient.MySqlCommand
        Dim myConnz As New MySql.Data.MySqlClient.MySqlConnection

        myConnz = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        MessageBox.Show("test")
        Try

            myConnz.Open()
            ' membuat commond
            MyComme.Connection = myConnz
            MyComme.CommandText = "sp_stok_opname"
            MyComme.CommandType = CommandType.StoredProcedure
            ' The timeout of 1000 seconds gives the generating procedure far longer than the
            ' library's default command timeout.
            MyComme.CommandTimeout = 1000

            MyComme.Parameters.AddWithValue("?dtdate", DTPTgl.Value)
            MyComme.Parameters("?dtdate").Direction = ParameterDirection.Input

            MyComme.Parameters.AddWithValue("?strbranch", strgbra)
            MyComme.Parameters("?strbranch").Direction = ParameterDirection.Input

            MyComme.Parameters.AddWithValue("?struser", strusr)
            MyComme.Parameters("?struser").Direction = ParameterDirection.Input

            MyComme.Parameters.AddWithValue("?strgrpe", strgrp)
            MyComme.Parameters("?strgrpe").Direction = ParameterDirection.Input

            MyComme.Parameters.Add("?strtrno", Global.MySql.Data.MySqlClient.MySqlDbType.String)
            MyComme.Parameters("?strtrno").Direction = ParameterDirection.Output
            MyComme.ExecuteNonQuery()

            ' The output number goes into the number box first, so FTampil1 loads it and the box
            ' shows it afterwards.
            TBoxNo.Text = MyComme.Parameters("?strtrno").Value

            FTampil1(TBoxNo.Text)

        Catch ex As Exception
            ' On failure the number box is cleared, so no half-created number remains on screen.
            TBoxNo.Text = ""

            MessageBox.Show("Error call procedure 'sp_stok_opname', Error code " & ex.Message)
        End Try
        myConnz.Close()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the header and detail rows of the given number into the form and returns True when a
    ''' header was found. Save and delete start disabled and only delete is re-enabled here.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String)

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim myConn As New MySql.Data.MySqlClient.MySqlConnection
        Dim rdr As MySql.Data.MySqlClient.MySqlDataReader
        Dim row As DataRow
        Dim gridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim i As Integer

        Dim decHarga, decQty_outlet, decQty_jual, decQty_sales, decqty_pos, decQty_wh, decQty_pameran, decQty_lain, decTotal As Decimal
        Dim intline As Integer
        Dim intno As Integer
        Dim strproduct, strcolli, stremp As String

        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' When intspecial is 1 the header is looked up by number and branch alone. Otherwise it
        ' must also belong to a user group whose department equals strodep.
        If intspecial = 1 Then
            mySQL = "select distinct `trdate`,`Remarks`,`dst` from `trhsopfa` where `trno`=?trno and `branch`=?branch"

        Else
            mySQL = "select distinct a.`trdate`,a.`Remarks`,a.`dst` from `trhsopfa` a, `master_user` b where a.`grpe`=b.`group` and a.`trno`=?trno and a.`branch`=?branch and b.`dep`=?dep"
        End If

        OldStrdst = ""
        Dim blnfound, blnpos As Boolean


        blnfound = False
        blnpos = True
        DTsop.Rows.Clear()
        Try
            myConn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("?trno", strtrno)
            myCommand.Parameters.AddWithValue("?branch", strgbra)
            ' The ?dep parameter is added in both cases; the first query simply has no placeholder
            ' for it.
            myCommand.Parameters.AddWithValue("?dep", strodep)
            rdr = myCommand.ExecuteReader
            ' Each header row found marks the form as an existing transaction and overwrites the
            ' Old* snapshot, so edits made afterwards are measured against the loaded values.
            While rdr.Read
                blnfound = True
                boobaru = False
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = IIf(IsDBNull(rdr.GetDateTime("trdate")), Now, rdr.GetDateTime("trdate"))
                OldStrKet = IIf(IsDBNull(rdr("remarks")), "", rdr("remarks"))
                DTPTgl.Value = OldDTPTgl
                TBoxKet.Text = OldStrKet
                ' The final OldStrdst comes from the dst column and becomes "" when dst is null,
                ' overwriting the "006" set a few lines above.
                OldStrdst = IIf(IsDBNull(rdr("dst")), "", rdr("dst"))
            End While
            rdr.Close()
            ' Detail rows are read only when a header matched, so an unknown number leaves the
            ' grid empty.
            If blnfound = True Then


                mySQL = "select distinct a.`product`,b.`desc`,a.`hpp_price`,a.`colli`,a.`line`,a.`qty_pos`,a.`qty_wh`,a.`qty_sales`,a.`qty_outlet`,a.`qty_jual`,a.`qty_pameran`,a.`qty_lain`,a.`qty2` from `trdsopfa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=?trno and a.`branch`=?branch"

                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("?trno", strtrno)
                myCommand.Parameters.AddWithValue("?branch", strgbra)
                rdr = myCommand.ExecuteReader
                While (rdr.Read())
                    strproduct = ""
                    stremp = ""
                    strproduct = IIf(IsDBNull(rdr("product")), "", rdr("product"))
                    stremp = IIf(IsDBNull(rdr("desc")), "", rdr("desc"))
                    strcolli = IIf(IsDBNull(rdr("colli")), "", rdr("colli"))
                    decHarga = IIf(IsDBNull(rdr("hpp_price")), 0, rdr("hpp_price"))
                    decqty_pos = IIf(IsDBNull(rdr("qty_pos")), 0, rdr("qty_pos"))
                    decQty_wh = IIf(IsDBNull(rdr("qty_wh")), 0, rdr("qty_wh"))
                    decQty_sales = IIf(IsDBNull(rdr("qty_sales")), 0, rdr("qty_sales"))
                    decQty_outlet = IIf(IsDBNull(rdr("qty_outlet")), 0, rdr("qty_outlet"))
                    decQty_jual = IIf(IsDBNull(rdr("qty_jual")), 0, rdr("qty_jual"))
                    decQty_pameran = IIf(IsDBNull(rdr("qty_pameran")), 0, rdr("qty_pameran"))
                    decQty_lain = IIf(IsDBNull(rdr("qty_lain")), 0, rdr("qty_lain"))
                    decTotal = IIf(IsDBNull(rdr("qty2")), 0, rdr("qty2"))

                    intline = IIf(IsDBNull(rdr.GetInt16("line")), 0, rdr.GetInt16("line"))
                    ' intno is a local that restarts at zero on each call, so rows are numbered 1,
                    ' 2, 3 in reading order.
                    intno = intno + 1
                    row = DTsop.NewRow()
                    row(0) = intno
                    row(1) = stremp
                    row(2) = strcolli
                    row(3) = decHarga
                    row(4) = decqty_pos
                    row(5) = decQty_wh
                    row(6) = decQty_sales
                    row(7) = decQty_outlet
                    row(8) = decQty_jual
                    row(9) = decQty_pameran
                    row(10) = decQty_lain
                    ' Column 11 sums the six location counts. For example, wh 10, sales 2, outlet
                    ' 3, jual 0, pameran 1 and lain 0 give 16.
                    row(11) = decQty_wh + decQty_sales + decQty_outlet + decQty_jual + decQty_pameran + decQty_lain
                    ' Column 12 is the counted total minus qty_pos. Continuing the example, with
                    ' qty_pos 18 it is 16 - 18 = -2.
                    row(12) = row(11) - row(4)
                    ' Column 13 values that difference at the cost price. With hpp_price 5000, -2
                    ' × 5000 gives -10000.
                    row(13) = row(12) * row(3)

                    ' Columns 15 to 20 keep the loaded location counts, so PHitung can tell
                    ' whether a location was edited. Column 14, the update flag, is left for the
                    ' grid to default and is set by GridSop_CellChange.
                    row(15) = decQty_wh
                    row(16) = decQty_sales
                    row(17) = decQty_outlet
                    row(18) = decQty_jual
                    row(19) = decQty_pameran
                    row(20) = decQty_lain
                    ' Column 21 holds the product code, which PSaved uses to skip empty rows.
                    ' Column 23 holds the detail line number used in the UPDATE key.
                    row(21) = strproduct
                    ' Column 22 values the whole count. In the example it is 16 × 5000 = 80000.
                    row(22) = row(11) * row(3)
                    row(23) = intline

                    DTsop.Rows.Add(row)
                    ' Any detail row with a qty2 above zero blocks deletion of the transaction.
                    If decTotal > 0 Then
                        blnpos = False
                    End If
                End While
            End If

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConn.Close()
        If blnfound = True Then
            ' Delete is enabled only for a found transaction whose dst is not "006", when
            ' intDelete is 1 and no row has a positive qty2.
            If OldStrdst <> "006" And intDelete = 1 And blnpos = True Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If
        For Each gridRow In Me.GridSOP.Rows
            i = i + 1
            ' Odd-numbered rows (the 1st, 3rd and so on) get a khaki-to-white background, so rows
            ' alternate in colour.
            If (i Mod 2) = 1 Then
                gridRow.CellAppearance.BackColor = Color.Khaki
                gridRow.CellAppearance.BackColor2 = Color.White
                gridRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next


        Me.Cursor = Cursors.Default
        Return blnfound
    End Function

    ''' <summary>
    ''' Saves the form, or deletes the header when strstat is "D". It validates first, uses the
    ''' running number for a new transaction or the typed number for an existing one, and writes the
    ''' header and then the flagged detail rows. It clears the form afterwards, even when the
    ''' database step fails.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor

        Dim blnGagal As Boolean = False

        ' The number of a loaded transaction may not be edited, because every statement below keys
        ' on it.
        If boobaru = False And Me.TBoxNo.Text.Trim <> OldStrNo.Trim Then
            ErrProv.SetError(Me.TBoxNo, "NO. SOP tidak boleh diganti")
            blnGagal = True
        End If

        ' Deleting skips the row checks, so an empty grid does not stop a delete.
        If strstat <> "D" Then
            If DTsop.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                blnGagal = True
            Else

                Dim bln1 As Boolean = True
                ' The save continues only when at least one grid row carries a product code in
                ' column 21.
                For j As Integer = 0 To GridSOP.Rows.Count - 1
                    If Me.GridSOP.Rows(j).Cells(21).Value <> "" Then
                        bln1 = False
                        Exit For
                    End If
                Next
                If bln1 = True Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    blnGagal = True
                End If
            End If

        End If

        ' Validation failures leave the form as it is, without clearing it.
        If blnGagal = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim ObteNiaTra1 As New ObteNiaTra
        Dim myConnz As New MySql.Data.MySqlClient.MySqlConnection
        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConnz)
        myConnz = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Dim intNomor As Integer
        Dim strsalah, strdate As String
        ' The date is sent as an eight-digit year-month-day string, so the time of day is never
        ' stored.
        strdate = Me.DTPTgl.Value.ToString("yyyyMMdd")
        Try
            myConnz.Open()
            If boobaru = True Then

                'generate nomor SOP
                intNomor = ObteNiaTra1.F_Generate(strgbra, strformcode)
                ' A zero running number makes the save stop before any statement runs, and the
                ' form keeps its content.
                If intNomor = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    myConnz.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' For a loaded transaction the number box must parse as an integer; otherwise the
                ' exception is caught below and the form is still cleared.
                intNomor = Integer.Parse(TBoxNo.Text)
            End If

            mySQL = ""


            If strstat = "D" Then
                ' Only the header row with this branch and number is deleted here.
                mySQL = "DELETE FROM trhsopfa WHERE `branch`=?branch AND `trno`=?trno"

                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConnz)
                myCommand.Parameters.AddWithValue("?branch", strgbra)
                myCommand.Parameters.AddWithValue("?trno", CStr(intNomor))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' A new header records the creating user and group; detail rows are not
                    ' inserted anywhere in this method.
                    mySQL = "INSERT INTO trhsopfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`Remarks`)"
                    mySQL = mySQL & " VALUES(?user,?grp,?branch,?trno,?trdate,?remarks)"

                Else



                    ' Dates are compared by day only, so a change to the time alone is not treated
                    ' as an edit.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=?trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=?trdate"
                        End If

                    End If
                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=?remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=?remarks"
                        End If

                    End If
                    ' The audit columns are added only when a field changed. With both fields
                    ' changed the statement becomes UPDATE `trhsopfa` SET
                    ' `user_update`=?user,`grpu`=?grp,`trdate`=?trdate,`remarks`=?remarks WHERE
                    ' the branch and number match.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=?user,`grpu`=?grp," & mySQL
                        mySQL = "UPDATE `trhsopfa` SET " & mySQL & " WHERE `branch`=?branch AND `trno`=?trno"
                    End If


                End If

                ' When neither the date nor the remarks changed, no header statement runs, but the
                ' detail rows below are still written.
                If mySQL <> "" Then
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConnz)
                    ' All six parameters are added whichever statement was built; those without a
                    ' placeholder in the SQL are simply not used.
                    myCommand.Parameters.AddWithValue("?user", strusr)
                    myCommand.Parameters.AddWithValue("?grp", strgrp)
                    myCommand.Parameters.AddWithValue("?branch", strgbra)
                    myCommand.Parameters.AddWithValue("?trno", CStr(intNomor))
                    myCommand.Parameters.AddWithValue("?trdate", strdate)
                    myCommand.Parameters.AddWithValue("?remarks", TBoxKet.Text)
                    myCommand.ExecuteNonQuery()
                End If


                Dim decQty_outlet, decQty_jual, decQty_sales, decqty_pos, decQty_wh, decQty_pameran, decQty_lain As Decimal
                Dim intline, intupd As Short
                Dim strupd, strproduct As String
                Dim RowH As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each RowH In Me.GridSOP.Rows
                    strupd = RowH.Cells(21).Text
                    strproduct = RowH.Cells(2).Text

                    decqty_pos = RowH.Cells(4).Value
                    decQty_wh = RowH.Cells(5).Value
                    decQty_sales = RowH.Cells(6).Value
                    decQty_outlet = RowH.Cells(7).Value
                    decQty_jual = RowH.Cells(8).Value
                    decQty_pameran = RowH.Cells(9).Value
                    decQty_lain = RowH.Cells(10).Value
                    ' Column 14 is 1 only for rows edited since loading, as set by
                    ' GridSop_CellChange. Only those rows are written, keyed by branch, number and
                    ' the line from column 23.
                    intupd = RowH.Cells(14).Value
                    intline = RowH.Cells(23).Value

                    ' A row is skipped if it has no product code.
                    If strupd.Trim <> "" Then

                        mySQL = ""
                        ' qty_pos is read from the row but never written; only the six location
                        ' counts and the audit columns change.
                        If intupd = 1 Then
                            mySQL = "`user_update`=?user,`grpu`=?grp,"
                            mySQL = mySQL & "`qty_wh`=?qty_wh,`qty_sales`=?qty_sales,`qty_outlet`=?qty_outlet,`qty_jual`=?qty_jual,`qty_pameran`=?qty_pameran,`qty_lain`=?qty_lain"
                            mySQL = "UPDATE `trdsopfa` SET " & mySQL & " WHERE `branch`=?branch AND `trno`=?trno AND `line`=?line"

                        End If

                        If mySQL <> "" Then
                            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConnz)
                            myCommand.Parameters.AddWithValue("?user", strusr)
                            myCommand.Parameters.AddWithValue("?grp", strgrp)
                            myCommand.Parameters.AddWithValue("?qty_wh", decQty_wh)
                            myCommand.Parameters.AddWithValue("?qty_sales", decQty_sales)
                            myCommand.Parameters.AddWithValue("?qty_outlet", decQty_outlet)
                            myCommand.Parameters.AddWithValue("?qty_jual", decQty_jual)
                            myCommand.Parameters.AddWithValue("?qty_pameran", decQty_pameran)
                            myCommand.Parameters.AddWithValue("?qty_lain", decQty_lain)
                            myCommand.Parameters.AddWithValue("?branch", strgbra)
                            myCommand.Parameters.AddWithValue("?trno", CStr(intNomor))
                            myCommand.Parameters.AddWithValue("?line", CStr(intline))
                            myCommand.ExecuteNonQuery()
                        End If

                    End If

                Next

            End If

            ' Reaching this point means every statement above ran without an exception.
            strsalah = ""

            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNomor & " telah dihapus ")

            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intNomor & " telah disimpan ")

            End If

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConnz.Close()
        Me.Cursor = Cursors.Default


        ' The form is cleared after success and after a caught database error alike, so unsaved
        ' edits are dropped in both cases.
        Call PClear()

    End Sub

    ''' <summary>
    ''' Opens the browse dialog for the "trno" kind and returns the number picked there. If the
    ''' dialog leaves mybrw1 empty, or the kind is anything else, myvar2 comes back unchanged.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared browse fields are cleared first, so a value left over from an earlier dialog
        ' cannot be taken as this dialog's choice.
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        Dim ds As New DataSet
        Dim strsalah As String = ""

        ' The kind is lower-cased, so "TRNO" and "trno" take the same branch.
        Select Case LCase(myvar1)
            Case "trno"
                Dim HFBrw1 As New FrmBrowse1
                ' The dialog is given the "WSO" form code set in Load.
                HFBrw1.strtransaksi = strformcode
                HFBrw1.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = (NorneMexMod.mybrw1)
                End If

        End Select
        Return myvar2
    End Function

    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp

        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", Me.TBoxNo.Text)
        End If

        ' Enter with a number loads it. Enter on an empty box starts a new transaction by enabling
        ' save, provided creation is allowed and nothing is loaded.
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(Me.TBoxNo, "No. Saldo Awal tidak ketemu")
                    Call PClear()

                    TBoxNo.Focus()
                    Exit Sub
                End If

            Else
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If

            End If

            Me.DTPTgl.Focus()
            If Me.GridSOP.Rows.Count > 0 Then
                Me.GridSOP.Refresh()
                Me.GridSOP.Select()
                Me.GridSOP.Rows(0).Activate()
                ' Cell 5 is the first location count (qty_wh). F2 is sent so that the cell opens
                ' in edit mode at once.
                Me.GridSOP.ActiveRow.Cells(5).Activate()
                SendKeys.Send("{F2}")

            End If
        End If
    End Sub

    ''' <summary>
    ''' A right click opens the same browse dialog as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)

        End If
    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()

            Case Else
                ' While no number is entered, changing the day re-checks whether generating is
                ' available for the new date.
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") And TBoxNo.Text.Trim = "" Then

                    If P_Check_generate() = True Then
                        TBarM.Tools(5).SharedProps.Enabled = True
                    Else
                        TBarM.Tools(5).SharedProps.Enabled = False
                    End If

                End If

                ' With a number present, a changed day enables save for a new transaction when
                ' intCreate is 1. For a loaded one it needs intEdit to be 1 and a dst other than
                ' "006".
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") And Me.TBoxNo.Text.Trim <> "" Then

                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True

                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Covers date changes made with the mouse or the drop-down, which do not raise KeyUp.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") And TBoxNo.Text.Trim = "" Then

            If P_Check_generate() = True Then
                TBarM.Tools(5).SharedProps.Enabled = True
            Else
                TBarM.Tools(5).SharedProps.Enabled = False
            End If
        End If
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Tab
                If Me.GridSOP.Rows.Count = 0 Then
                    Me.GridSOP.Select()
                    Me.GridSOP.Refresh()

                    Me.GridSOP.Rows(0).Activate()
                    Me.GridSOP.ActiveRow.Cells(5).Activate()
                    SendKeys.Send("{F2}")

                End If
            Case Else

                ' The remarks use the same save rules as the date: creation rights for a new
                ' transaction, and edit rights plus a dst other than "006" for a loaded one.
                If TBoxKet.Text <> OldStrKet And Me.TBoxNo.Text.Trim <> "" Then

                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True

                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True

                        End If
                    End If

                End If
        End Select
    End Sub

    Private Sub GridSop_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridSOP.CellChange
        ' On the first change to a row, column 14 is set to 1 so PSaved writes that row, and save
        ' is enabled. Both need intEdit to be 1 and a dst other than "006".
        If e.Cell.DataChanged Then
            If Me.GridSOP.ActiveRow.Cells(14).Value = 0 AndAlso (intEdit = 1 And OldStrdst <> "006") Then
                Me.GridSOP.ActiveRow.Cells(14).Value = 1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        Select Case e.Cell.Column.Index
            ' Only edits to the six location columns trigger recalculation of the totals.
            Case 5, 6, 7, 8, 9, 10

                Call PHitung()
        End Select

    End Sub

    Private Sub GridSop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridSOP.KeyUp
        ' Delete and Backspace are ignored so that they only edit text and never move the active
        ' cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then Exit Sub
        If IsNothing(GridSOP.ActiveCell) Then Exit Sub
        Dim bln As Boolean
        Dim intmyCol As Integer
        Select Case e.KeyCode
            Case Keys.Right, Keys.Enter
                bln = False
                ' Right or Enter moves through the location columns 5 to 10 in order. From any of
                ' the first five columns it jumps straight to qty_wh, and from qty_lain it wraps
                ' to qty_wh of the next row, staying put on the last row.
                Select Case GridSOP.ActiveCell.Column.ToString.ToLower
                    Case "no", "produk", "colli", "harga", "qty_pos"
                        Me.GridSOP.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_wh"
                        Me.GridSOP.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_sales"
                        Me.GridSOP.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_outlet"
                        Me.GridSOP.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_jual"
                        Me.GridSOP.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_pameran"
                        Me.GridSOP.ActiveRow.Cells(10).Activate()
                        SendKeys.Send("{F2}")

                    Case "qty_lain"
                        intmyCol = Me.GridSOP.ActiveCell.Column.Index
                        If (Me.GridSOP.ActiveRow.Index < Me.GridSOP.Rows.Count - 1) Then
                            Me.GridSOP.Rows(Me.GridSOP.ActiveRow.Index + 1).Activate()
                            Me.GridSOP.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")
                        End If

                End Select

            Case Keys.Down
                ' Up and Down keep the same column and stop at the first and last rows.
                intmyCol = Me.GridSOP.ActiveCell.Column.Index
                If (Me.GridSOP.ActiveRow.Index < Me.GridSOP.Rows.Count - 1) Then
                    Me.GridSOP.Rows(Me.GridSOP.ActiveRow.Index + 1).Activate()
                    Me.GridSOP.ActiveRow.Cells(intmyCol).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                intmyCol = Me.GridSOP.ActiveCell.Column.Index
                If (Me.GridSOP.ActiveRow.Index > 0) Then
                    Me.GridSOP.Rows(Me.GridSOP.ActiveRow.Index - 1).Activate()
                    Me.GridSOP.ActiveRow.Cells(intmyCol).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Left
                ' Left moves one column back. From "no" it goes to column 1 of the previous row,
                ' or does nothing on the first row.
                Select Case GridSOP.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If (Me.GridSOP.ActiveRow.Index > 0) Then
                            Me.GridSOP.Rows(Me.GridSOP.ActiveRow.Index - 1).Activate()
                            Me.GridSOP.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        End If

                    Case "produk"
                        Me.GridSOP.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        Me.GridSOP.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    Case "harga"
                        Me.GridSOP.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_pos"
                        Me.GridSOP.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_wh"
                        Me.GridSOP.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_sales"
                        Me.GridSOP.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_outlet"
                        Me.GridSOP.ActiveRow.Cells(6).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_jual"
                        Me.GridSOP.ActiveRow.Cells(7).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_pameran"
                        Me.GridSOP.ActiveRow.Cells(8).Activate()
                        SendKeys.Send("{F2}")
                    Case "qty_lain"
                        Me.GridSOP.ActiveRow.Cells(9).Activate()
                        SendKeys.Send("{F2}")

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Recomputes the total, difference and value columns of the active row from its six location
    ''' counts.
    ''' </summary>
    Sub PHitung()

        ' UpdateData commits the cell being edited to the bound row, so the values read below
        ' include the latest keystrokes.
        Me.GridSOP.UpdateData()
        With Me.GridSOP.ActiveRow
            ' The totals are recomputed while at least one location differs from its loaded
            ' value in columns 15 to 20, or while Total no longer matches the locations.
            If .Cells(5).Value <> .Cells(15).Value Or .Cells(6).Value <> .Cells(16).Value Or .Cells(7).Value <> .Cells(17).Value Or .Cells(8).Value <> .Cells(18).Value Or .Cells(9).Value <> .Cells(19).Value Or .Cells(10).Value <> .Cells(20).Value Or .Cells(11).Value <> .Cells(5).Value + .Cells(6).Value + .Cells(7).Value + .Cells(8).Value + .Cells(9).Value + .Cells(10).Value Then
                ' For example, locations 10, 2, 3, 0, 1 and 0 give a total of 16, and with price
                ' 5000 column 22 becomes 80000.
                .Cells(11).Value = .Cells(5).Value + .Cells(6).Value + .Cells(7).Value + .Cells(8).Value + .Cells(9).Value + .Cells(10).Value
                .Cells(22).Value = .Cells(11).Value * .Cells(3).Value

                ' The difference and its value follow the same rules as in FTampil1. With qty_pos
                ' 18 they become -2 and -10000.
                .Cells(12).Value = .Cells(11).Value - .Cells(4).Value
                .Cells(13).Value = .Cells(12).Value * .Cells(3).Value


            End If

        End With

    End Sub


End Class
