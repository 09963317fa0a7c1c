' Gives the customer form its sales reassignment, list filters, active-status toggling, sales
' history view and link-record check, each working straight against MySQL tables for the current
' branch in strgbra. Every database handler gets a fresh connection from NorneMex1.F_con using the
' module-level server settings, runs parameterised SQL, shows any error as "Error Code" plus the
' message, and closes the connection afterwards. The replace and swap buttons read the same two
' sales combos and call Ptampil once the update has run. The RbtnT radio buttons switch which
' filter input (date pickers or CBoxTampil) is visible and refill CBoxTampil. Several handlers
' reuse the shared mySQL, mycn and myCommand fields, so each overwrites what the previous one left
' there.
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    Private Sub RbtnC1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnC1.CheckedChanged
        TTips.SetToolTip(TBoxCari, "Pencarian dengan Nama Pelanggan")
    End Sub

    Private Sub BtnGSProses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGSProses.Click

        ' Both sales combos must hold non-blank text. The first empty one gets focus and the
        ' method returns before any prompt or database work.
        If CBoGSSlsLama.Text.Trim = "" Then
            CBoGSSlsLama.Focus()
            MessageBox.Show("Data Sales 1 tidak boleh kosong")
            Return
        ElseIf CBoGSSlsBaru.Text.Trim = "" Then
            CBoGSSlsBaru.Focus()
            MessageBox.Show("Data Sales 2 tidak boleh kosong")
            Return
        End If

        ' ============ update ke database master pelanggan
        If MessageBox.Show("Ada yakin akan mengganti pelanggan sales " & CBoGSSlsLama.Text & " menjadi pelanggan sales " & CBoGSSlsBaru.Text, "Ganti Pelanggan Sales", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim myCOn As New MySql.Data.MySqlClient.MySqlConnection
            Dim myCmd As New MySql.Data.MySqlClient.MySqlCommand

            myCOn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                myCOn.Open()
                ' Only customers of the current branch whose sales equals the old code are moved.
                ' If none match, zero rows change and no message is shown.
                mySQL = "Update master_customer SET `sales`=@salesBaru WHERE `branch`=@branch and sales=@salesLama "
                myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myCOn)
                ' Only the first five characters of each combo's text are used as the sales code,
                ' so text "AB123 Name" is sent as "AB123".
                myCmd.Parameters.AddWithValue("@salesBaru", Microsoft.VisualBasic.Left(CBoGSSlsBaru.Text, 5))
                myCmd.Parameters.AddWithValue("@branch", strgbra)
                myCmd.Parameters.AddWithValue("@salesLama", Microsoft.VisualBasic.Left(CBoGSSlsLama.Text, 5))
                myCmd.ExecuteNonQuery()

            Catch mErr As Exception
                MessageBox.Show("Error Code " & mErr.Message)
            End Try
            myCOn.Close()

            ' Ptampil runs after the connection is closed, whether or not the update raised an
            ' error.
            Ptampil()
        End If

    End Sub

    Private Sub RbtnT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnT1.Click

        ' Mode 1 hides the label, the combo and both date pickers, leaving no extra filter input
        ' on screen.
        If RbtnT1.Checked = True Then
            Label33.Visible = False
            CBoxTampil.Visible = False
            DtpMG1.Visible = False
            DtpMG2.Visible = False
            Label34.Visible = False
        End If

    End Sub

    Private Sub RbtnT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnT2.Click

        If RbtnT2.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Tgl Mulai Gabung"
            CBoxTampil.Visible = False
            DtpMG1.Visible = True
            ' Setting DtpMG1 fires DtpMG1_ValueChanged, which copies the value into DtpMG2, so
            ' both pickers start on the same moment.
            DtpMG1.Value = Now
            DtpMG2.Visible = True
            DtpMG2.Value = Now
            Label34.Visible = True
        End If

    End Sub

    Private Sub RbtnT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnT3.Click

        If RbtnT3.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama SD"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""
            DtpMG1.Visible = False
            DtpMG2.Visible = False
            Label34.Visible = False
            ' This assigns the form-level mycn and myCommand fields rather than locals, so they
            ' are replaced on every click.
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            CBoxTampil.Items.Clear()
            Try
                ' Any error while loading leaves the list empty and shows a message. The connection
                ' is still closed below.
                mycn.Open()
                mySQL = "select `msisdn`,`name` from master_sev_sd where `branch`=@branch and `jenis`='1' order by name"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
                myReader = myCommand.ExecuteReader
                Dim Nsd, SD As String
                While myReader.Read()
                    Nsd = IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn"))
                    SD = IIf(IsDBNull(myReader("name")), "", myReader("name"))
                    ' The msisdn is padded with spaces and cut to exactly 20 characters, then two
                    ' spaces and the name follow. For example, "0812345" (7 characters) gets 13
                    ' spaces, so the name starts at column 23 and the names line up.
                    CBoxTampil.Items.Add(Microsoft.VisualBasic.Left(Nsd & Space(20), 20) & Space(2) & SD)
                End While
                myReader.Close()
            Catch myex As Exception
                MessageBox.Show("Error Code " & myex.Message)
            End Try
            mycn.Close()
        End If

    End Sub

    Private Sub RbtnT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnT4.Click
        If RbtnT4.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama Sales"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""
            DtpMG1.Visible = False
            DtpMG2.Visible = False
            Label34.Visible = False
            CBoxTampil.Items.Clear()
            ' Items are copied from CBoxSales as they are at click time. Later changes to
            ' CBoxSales do not reach this list until the button is clicked again.
            For p = 0 To CBoxSales.Items.Count - 1
                CBoxTampil.Items.Add(CBoxSales.Items(p))
            Next
        End If
    End Sub

    Private Sub RbtnT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnT5.Click
        If RbtnT5.Checked = True Then
            Label33.Visible = True
            Label33.Text = "Nama Server"
            CBoxTampil.Visible = True
            CBoxTampil.Text = ""
            DtpMG1.Visible = False
            DtpMG2.Visible = False
            Label34.Visible = False
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            CBoxTampil.Items.Clear()
            ' Unlike mode 3, a failure here shows no message, and the list keeps whatever rows
            ' were read before the error.
            Try
                mycn.Open()
                ' GROUP BY yields one entry per distinct sd_bayangan in the branch. A NULL value
                ' is added as an empty string.
                mySQL = "select sd_bayangan from master_server where branch=@branch group by sd_bayangan order by sd_bayangan "
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
                myReader = myCommand.ExecuteReader
                While myReader.Read()
                    CBoxTampil.Items.Add(IIf(IsDBNull(myReader("sd_bayangan")), "", myReader("sd_bayangan")))
                End While
                myReader.Close()
            Catch myex As Exception
            End Try
            mycn.Close()
        End If
    End Sub

    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Ptampil()
    End Sub

    Private Sub DtpMG1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpMG1.ValueChanged
        ' Each change of the start date overwrites the end date. The end date must therefore be
        ' set after the start date, or the chosen end is lost.
        DtpMG2.Value = DtpMG1.Value
    End Sub

    Private Sub GrdCus_AfterRowLayoutItemResized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowLayoutItemResizedEventArgs) Handles GrdCus.AfterRowLayoutItemResized

    End Sub

    Private Sub GrdCus_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdCus.CellChange
        ' Only real edits (DataChanged) are acted on, and only the "active" column triggers a
        ' write. The key is lower-cased, so its case does not matter.
        If e.Cell.DataChanged = True Then
            Dim kolom As String = e.Cell.Column.Key.ToLower

            Select Case kolom
                Case "active"
                    Dim myCOn As New MySql.Data.MySqlClient.MySqlConnection
                    Dim myCmd As New MySql.Data.MySqlClient.MySqlCommand
                    myCOn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Try
                        myCOn.Open()
                        ' The written status is the opposite of the cell's Value: 1 writes 0,
                        ' anything else writes 1. Only a literal 0 or 1 is concatenated into the
                        ' SQL. Errors are shown and the cell edit is cancelled, so the grid does
                        ' not keep a tick that was not stored.
                        mySQL = "UPDATE `master_customer` SET `status`=" & If(e.Cell.Value = 1, 0, 1) & " WHERE `branch`=@branch and `code`=@code"
                        myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myCOn)
                        myCmd.Parameters.AddWithValue("@branch", strgbra)
                        ' The customer code is read from cell index 1 of the grid's active row.
                        myCmd.Parameters.AddWithValue("@code", Me.GrdCus.ActiveRow.Cells(1).Text)
                        myCmd.ExecuteNonQuery()
                    Catch mErr As Exception
                        MessageBox.Show("Error Code " & mErr.Message)
                        e.Cell.CancelUpdate()
                    End Try
                    myCOn.Close()
            End Select
        End If
    End Sub

    Private Sub BtnTSProses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTSProses.Click

        ' The swap uses the same two combos and the same empty checks as the replace button.
        If CBoGSSlsLama.Text.Trim = "" Then
            CBoGSSlsLama.Focus()
            MessageBox.Show("Data Sales 1 tidak boleh kosong")
            Return
        ElseIf CBoGSSlsBaru.Text.Trim = "" Then
            CBoGSSlsBaru.Focus()
            MessageBox.Show("Data Sales 2 tidak boleh kosong")
            Return
        End If

        ' ============ update ke database master pelanggan
        If MessageBox.Show("Ada yakin akan menukar pelanggan sales " & CBoGSSlsLama.Text & " menjadi pelanggan sales " & CBoGSSlsBaru.Text & " dan sebaliknya ", "Tukar Pelanggan Sales", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim myCOn As New MySql.Data.MySqlClient.MySqlConnection
            Dim myCmd As New MySql.Data.MySqlClient.MySqlCommand

            myCOn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                myCOn.Open()
                ' The swap goes through a placeholder in three steps. With old code A and new code
                ' B, A rows first become '1x1x1', then B rows become A, and finally the '1x1x1'
                ' rows become B. Without the placeholder, the second step would mix both groups
                ' together.
                mySQL = "Update master_customer SET `sales`='1x1x1' WHERE `branch`=@branch and sales=@salesLama; "
                mySQL &= " Update master_customer SET `sales`=@salesLama WHERE `branch`=@branch and sales=@salesBaru "
                myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myCOn)
                myCmd.Parameters.AddWithValue("@branch", strgbra)
                myCmd.Parameters.AddWithValue("@salesLama", Microsoft.VisualBasic.Left(CBoGSSlsLama.Text, 5))
                myCmd.Parameters.AddWithValue("@salesBaru", Microsoft.VisualBasic.Left(CBoGSSlsBaru.Text, 5))
                myCmd.ExecuteNonQuery()

                ' The last step is a separate command on the same open connection, run only if the
                ' first two statements succeeded.
                mySQL = "Update master_customer SET `sales`=@salesBaru WHERE `branch`=@branch and sales='1x1x1' "
                myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myCOn)
                myCmd.Parameters.AddWithValue("@salesBaru", Microsoft.VisualBasic.Left(CBoGSSlsBaru.Text, 5))
                myCmd.Parameters.AddWithValue("@branch", strgbra)
                myCmd.ExecuteNonQuery()

            Catch mErr As Exception
                MessageBox.Show("Error Code " & mErr.Message)
            End Try
            myCOn.Close()

            Ptampil()
        End If

    End Sub

    Sub PtampilHishP(ByVal strkey As String)
        Dim myConn As New MySql.Data.MySqlClient.MySqlConnection
        Dim myCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Toolbar tools 1 and 2 are disabled here and this method does not turn them back on.
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        ' DtHistori is emptied before the query, so a failed load leaves the table empty rather
        ' than holding the previous customer's rows.
        DtHistori.Rows.Clear()

        Try
            myConn.Open()
            Dim tampilH As String = "SELECT `sales`,`tgl_ganti_sales` FROM `master_customer_history` WHERE `cust`=@cust AND `branch`=@branch ORDER By `tgl_ganti_sales`"
            myCmd = New MySql.Data.MySqlClient.MySqlCommand(tampilH, myConn)
            myCmd.Parameters.AddWithValue("@cust", strkey)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCmd.ExecuteReader()
            Dim tgl As New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
            Dim rowH As DataRow
            Dim jj As Integer
            While myReader.Read()
                ' A NULL change date becomes an empty string. IsDate then fails, so column 1 of
                ' that row stays unset while the row is still added.
                tgl.Value = IIf(IsDBNull(myReader("tgl_ganti_sales")), "", myReader("tgl_ganti_sales"))
                rowH = DtHistori.NewRow
                jj += 1
                ' Column 0 holds a running number in date order, so three history rows get 1, 2
                ' and 3.
                rowH(0) = jj
                If IsDate(tgl.Value) Then
                    rowH(1) = tgl.Value
                End If
                rowH(2) = IIf(IsDBNull(myReader("sales")), "", myReader("sales"))
                DtHistori.Rows.Add(rowH)
            End While
            myReader.Close()

        Catch myEx As Exception
            MessageBox.Show("Error Code " & myEx.Message)
        End Try

        myConn.Close()


        Dim wn As Integer
        ' wn counts from 1, so the 1st, 3rd and 5th rows get the khaki-to-white shading. Even rows
        ' keep their existing appearance.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.GrdHistoryHp.Rows
            wn += 1
            If wn Mod 2 = 1 Then
                r.CellAppearance.BackColor = Drawing.Color.Khaki
                r.CellAppearance.BackColor2 = Drawing.Color.White
                r.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChkServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkServer.Click

        ' Tool 1 is enabled only when the checkbox now differs from the stored OldStrIsatSvr ("1"
        ' meaning checked) and the user holds the right permission: intCreate for a new record
        ' (boobaru) or intEdit for an existing one. For example, with stored "1", unticking
        ' enables it. Nothing here ever disables it again.
        If Me.ChkServer.Checked = True Then
            If Me.OldStrIsatSvr <> "1" Then
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        Else

            If Me.OldStrIsatSvr = "1" Then
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub ChekDataRSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChekDataRSToolStripMenuItem.Click
        Dim myConn As New MySql.Data.MySqlClient.MySqlConnection
        Dim myCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim myReader As MySql.Data.MySqlClient.MySqlDataReader


        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myConn.Open()

            ' The count returns one row, so the loop just takes its value, and NULL is treated as
            ' 0.
            Dim StrSQL As String = "SELECT count(`cd_cust`) as jlh FROM `master_customer_sev` WHERE `msisdn2`=@msisdn2 AND cd_cust=@cust AND `branch`=@branch "
            myCmd = New MySql.Data.MySqlClient.MySqlCommand(StrSQL, myConn)
            ' The msisdn and type come from the active row of GrdCusS, while the customer code
            ' comes from cell index 1 of GrdCus's active row. Both grids need an active row.
            myCmd.Parameters.AddWithValue("@msisdn2", GrdCusS.ActiveRow.Cells(3).Text.Trim)
            myCmd.Parameters.AddWithValue("@cust", GrdCus.ActiveRow.Cells(1).Text.Trim)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCmd.ExecuteReader
            Dim jlh As Integer = 0
            While myReader.Read()
                jlh = IIf(IsDBNull(myReader("jlh")), 0, myReader("jlh"))
            End While
            myReader.Close()

            Dim jenis As String
            ' A record is inserted only when none exists for this msisdn2, customer and branch, so
            ' repeated clicks add at most one row.
            If jlh = 0 Then
                jenis = GrdCusS.ActiveRow.Cells(1).Text.Trim
                ' "rsc" is stored as jenis "2" and "sdc" as "1". Any other text is stored as it
                ' was typed in the cell.
                Select Case jenis.ToLower.Trim
                    Case "rsc" : jenis = "2"
                    Case "sdc" : jenis = "1"
                End Select
                mySQL = "INSERT master_customer_sev (`user_edit`,`branch`,`cd_cust`,`jenis`,`msisdn1`,`msisdn2`) VALUES(@user,@branch,@cust,@jenis,@msisdn1,@msisdn2)"
                myCmd = New MySql.Data.MySqlClient.MySqlCommand(mySQL, myConn)
                myCmd.Parameters.AddWithValue("@user", strusr)
                myCmd.Parameters.AddWithValue("@branch", strgbra)
                myCmd.Parameters.AddWithValue("@cust", GrdCus.ActiveRow.Cells(1).Text.Trim)
                myCmd.Parameters.AddWithValue("@jenis", jenis)
                myCmd.Parameters.AddWithValue("@msisdn1", Me.GrdCusS.ActiveRow.Cells(2).Text.Trim)
                myCmd.Parameters.AddWithValue("@msisdn2", GrdCusS.ActiveRow.Cells(3).Text.Trim)
                myCmd.ExecuteNonQuery()
            End If

        Catch mErr As Exception
            MessageBox.Show("Error Code " & mErr.Message)
        End Try
        myConn.Close()
    End Sub

End Class
