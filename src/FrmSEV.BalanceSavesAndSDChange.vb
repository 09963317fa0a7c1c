' Saves single edited values for TLD, SD and RS records, and replaces an SD's MSISDN across the
' branch's tables. Each save handler gets a connection from NorneMex1.F_con using the shared
' server settings, runs one parameterized UPDATE keyed by the form's branch strgbra and the MSISDN
' in that record's text box, then closes and calls Pclear and Ptampil. The ValueChanged handlers
' enable a cost-price save button under one shared condition. Replacement runs BtnGProcess_Click,
' then FTransferTriggers, Ganti_SD and PUpdate_koreksi, and finally reloads the SD combo box,
' whose entry format Ganti_SD depends on to recover the old MSISDN. The handlers share the
' form-level mySQL, myCommand and mycn fields.
Imports MySql.Data.MySqlClient

Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the TLD record's bbq_rp column for the MSISDN in TBoxTKode within the current branch.
    ''' </summary>
    Private Sub BtnPSimpanTLDsar_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanTLDsar.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        ' The connection from F_con replaces the one created above. Only the command built after
        ' Open is executed.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_tld` SET `bbq_rp`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' The value is sent as the editor's numeric value.
            myCommand.Parameters.AddWithValue("@nilai", TBoxTSAR.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxTKode.Text)
            ' The affected-row count is not checked, so the confirmation appears even when no row
            ' matched the branch and MSISDN.
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Rp Telah di ganti")

        Catch myerror As Exception
            ' On failure the handler closes and returns before Pclear and Ptampil, so the edited
            ' values stay on screen for another try.
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        ' Clearing and reloading happen only after a successful update.
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Enables the TLD cost-price save button when the value moves away from OldDecModal and
    ''' intspecial is 1. For example, with OldDecModal 5000, a new value of 5500 and intspecial 1,
    ''' the button is enabled; with intspecial 0 nothing changes. This handler only ever enables the
    ''' button.
    ''' </summary>
    Private Sub TBoxTModal_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TBoxTModal.ValueChanged
        If OldDecModal <> TBoxTModal.Value And intspecial = 1 Then
            BtnPSimpanTLD.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the TLD save, but it writes hrg_modal in master_sev_sd from TBoxSModal.
    ''' </summary>
    Private Sub BtnPSimpanSD_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanSD.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_sd` SET `hrg_modal`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxSModal.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' TBoxSKode keys all three SD saves, so they always target the same SD row set.
            myCommand.Parameters.AddWithValue("@msisdn", TBoxSKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Harga Modal Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Writes the SD bbq column from TBoxSSap. Success and failure handling match the other saves.
    ''' </summary>
    Private Sub BtnPSimpanSDsap_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanSDsap.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_sd` SET `bbq`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxSSap.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxSKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Pulsa Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Writes the SD bbq_rp column from TBoxSSar.
    ''' </summary>
    Private Sub BtnPSimpanSDsar_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanSDsar.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_sd` SET `bbq_rp`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxSSar.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxSKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Rp Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Compares against the same OldDecModal field as the TLD and RS handlers, so that field must
    ''' hold the value loaded for whichever record is being edited.
    ''' </summary>
    Private Sub TBoxSModal_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TBoxSModal.ValueChanged
        If OldDecModal <> TBoxSModal.Value And intspecial = 1 Then
            BtnPSimpanSD.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes hrg_modal in master_sev_rs for the MSISDN in TBoxRKode.
    ''' </summary>
    Private Sub BtnPSimpanRS_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanRS.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_rs` SET `hrg_modal`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxRModal.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxRKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Harga Modal Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Writes the RS bbq column from TBoxRSap.
    ''' </summary>
    Private Sub BtnPSimpanRSsap_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanRSsap.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_rs` SET `bbq`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxRSap.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxRKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Pulsa Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Writes the RS bbq_rp column from TBoxRSar.
    ''' </summary>
    Private Sub BtnPSimpanRSsar_Click(sender As System.Object, e As System.EventArgs) Handles BtnPSimpanRSsar.Click
        Dim mycn As New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Try
            mycn.Open()
            mySQL = "UPDATE `master_sev_rs` SET `bbq_rp`=@nilai WHERE `branch`=@branch and `msisdn`=@msisdn"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nilai", TBoxRSar.Value)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", TBoxRKode.Text)
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Saldo Awal Rp Telah di ganti")

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
            mycn.Close()
            Exit Sub
        End Try
        mycn.Close()
        Pclear()
        Ptampil()
    End Sub

    ''' <summary>
    ''' Enables the RS cost-price save under the same OldDecModal and intspecial rule as the TLD and
    ''' SD handlers.
    ''' </summary>
    Private Sub TBoxRModal_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TBoxRModal.ValueChanged
        If OldDecModal <> TBoxRModal.Value And intspecial = 1 Then
            BtnPSimpanRS.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates both inputs, asks for confirmation, then runs the replacement and rebuilds the SD
    ''' list. An empty input sets an ErrProv message and focuses that control; nothing here clears
    ''' that message afterward.
    ''' </summary>
    Private Sub BtnGProcess_Click(sender As System.Object, e As System.EventArgs) Handles BtnGProcess.Click
        If CBoxGSD.Text = "" Then
            ErrProv.SetError(Me.CBoxGSD, "SD Lama harus dipilih dulu")
            CBoxGSD.Focus()
            Exit Sub
        End If

        If TBoxGKode.Text = "" Then
            ErrProv.SetError(Me.TBoxGKode, "MSISDN SD Baru tidak boleh kosong")
            TBoxGKode.Focus()
            Exit Sub
        End If

        ' The old MSISDN in the prompt is derived with the same Right(…, 15).Trim as in Ganti_SD,
        ' so the prompt shows exactly the value that will be replaced.
        If MessageBox.Show("Informasi" & vbNewLine & _
                           "1. Pastikan MSISDN yang Anda masukkan sudah benar" & vbNewLine & _
                           "2. Selama Proses tidak boleh menggunakan POS" & vbNewLine & vbNewLine & _
                           "MSISDN SDe  " & Microsoft.VisualBasic.Right(CBoxGSD.Text, 15).Trim & " " & _
                           " diganti menjadi " & " " & TBoxGKode.Text & " , " & _
                           " Prosess mau dilanjutkan ?", "Proses Replacement", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' Any exception here stops the remaining steps and its message is shown. The
            ' fields are still cleared and the list is still reloaded.
            Try
                ' Calls FTransferTriggers repeatedly until it returns True. If it never does, the
                ' loop does not end.
                Do Until FTransferTriggers()
                Loop
                ' Ganti_SD catches its own SQL errors and returns False, so those errors do not
                ' reach the Catch below.
                Dim blnSukses As Boolean = Ganti_SD()
                ' Runs whether or not the rename succeeded.
                PUpdate_koreksi()
                If blnSukses Then MessageBox.Show("Proses Replacement Berhasil")
            Catch MyEx As Exception
                MessageBox.Show("Error code: " & MyEx.Message)
            End Try

            ' Clearing the text leaves the list items in place until they are rebuilt below.
            CBoxGSD.Text = ""
            TBoxGKode.Text = ""

            'refresh data cbox sd
            CBoxGSD.Items.Clear()
            ' Uses the form-level mycn, not a local connection.
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim myDR As MySqlDataReader
            Dim StrKodes, StrNama As String
            Try
                mycn.Open()
                ' GROUP BY yields one entry per MSISDN, limited to jenis '1' rows of the current
                ' branch.
                mySQL = "select name, msisdn from master_sev_sd WHERE `branch`=@branch and `jenis`='1' GROUP BY `msisdn` ORDER BY `msisdn`"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myDR = myCommand.ExecuteReader
                Do While myDR.Read
                    ' IIf evaluates both branches; a DBNull value becomes an empty string.
                    StrKodes = IIf(IsDBNull(myDR.Item("msisdn")) = True, "", myDR.Item("msisdn"))
                    StrNama = IIf(IsDBNull(myDR.Item("name")) = True, "", myDR.Item("name"))

                    ' Pads the MSISDN so that it fills the last 15 characters. For example, "Ani"
                    ' with an 11-digit MSISDN gives "Ani - " plus 4 spaces plus the digits, and
                    ' Right(text, 15).Trim gives back just the digits. An MSISDN longer than 15
                    ' characters makes Space throw, and the Catch stops the list at that row.
                    CBoxGSD.Items.Add(StrNama & " - " & Space(15 - StrKodes.Length) & StrKodes)
                Loop
                myDR.Close()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            ' Runs on both the success and the error path.
            mycn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Renames the selected old MSISDN to the one in TBoxGKode across the branch's master and
    ''' transaction tables in one multi-statement batch. The wait cursor is shown while it runs.
    ''' </summary>
    Function Ganti_SD() As Boolean
        Me.Cursor = Cursors.WaitCursor

        Dim mysqlquery2 As MySqlCommand
        Dim Strconn As New NorneMex
        Dim mycn2 As New MySqlConnection

        mycn2 = Strconn.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Recovers the MSISDN from the padded combo entry built when the list was loaded.
        Dim StrSDold As String = Microsoft.VisualBasic.Right(CBoxGSD.Text, 15).Trim
        Dim StrSqltrg As String
        Dim blnSukses As Boolean = False
        ' Dropping these update triggers first means the renames below run without firing them.
        ' Each DROP commits on its own, so the drops stay in effect even if a later statement
        ' fails. The renames after them run in one transaction.
        StrSqltrg = "drop trigger if exists `trg_trdinvfb_update`; " & _
                    "drop trigger if exists `trg_trdinvfc_update`; " & _
                    "drop trigger if exists `trg_trhsinefa_update`; " & _
                    "drop trigger if exists `trg_trhsrnfa_update`; " & _
                    "drop trigger if exists `trg_trhsinfa_update`; " & _
                    "drop trigger if exists `trg_trhsrnefa_update`; " & _
                    "drop trigger if exists `trg_trhsrnefb_update`; " & _
                    "drop trigger if exists `trg_master_stock_detail1_update`; " & _
                    "COMMIT; START TRANSACTION; "
        ' The rename order is customer, RS, SD, stock, then transaction tables. Every statement is
        ' limited to the current branch.
        StrSqltrg = StrSqltrg & " UPDATE master_customer_sev set `msisdn1`=@baru where `branch`=@branch and `msisdn1`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE master_sev_rs set `msisdn_sd`=@baru where `branch`=@branch and `msisdn_sd`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE master_sev_sd set `msisdn`=@baru where `branch`=@branch and `msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE master_stock_detail1 set `msisdn`=@baru where `branch`=@branch and `msisdn`=@lama; "

        ' Transfer tables have both sender and receiver columns, so each column gets its own
        ' UPDATE; a row with the old MSISDN on both sides is renamed on both sides.
        StrSqltrg = StrSqltrg & " UPDATE trdinvfb set `from_msisdn`=@baru where `branch`=@branch and `from_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trdinvfb set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trdinvfc set `from_msisdn`=@baru where `branch`=@branch and `from_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trdinvfc set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsinefa set `from_msisdn`=@baru where `branch`=@branch and `from_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsinefa set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsrnefa set `from_msisdn`=@baru where `branch`=@branch and `from_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsrnefa set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; "
        ' These three tables change only the single column shown, either msisdn or to_msisdn.
        StrSqltrg = StrSqltrg & " UPDATE trhsrnfa set `msisdn`=@baru where `branch`=@branch and `msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsinfa set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; "
        StrSqltrg = StrSqltrg & " UPDATE trhsrnefb set `to_msisdn`=@baru where `branch`=@branch and `to_msisdn`=@lama; COMMIT;"

        Try
            mycn2.Open()
            mysqlquery2 = New MySqlCommand(StrSqltrg, mycn2)
            ' Each named parameter is bound once and used by every statement in the batch.
            mysqlquery2.Parameters.AddWithValue("@baru", TBoxGKode.Text)
            mysqlquery2.Parameters.AddWithValue("@branch", strgbra)
            mysqlquery2.Parameters.AddWithValue("@lama", StrSDold)
            ' CommandTimeout is in seconds, so 100000 allows about 27.8 hours.
            mysqlquery2.CommandTimeout = 100000
            ' A failing statement stops the batch before its COMMIT, and closing the connection
            ' rolls back the renames that ran before it.
            mysqlquery2.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without throwing.
            blnSukses = True
        Catch MyError As Exception
            ' The error is shown here instead of being rethrown, so the caller learns of it only
            ' through the False return.
            MessageBox.Show("Error code " + MyError.Message)
        End Try
        mycn2.Close()
        ' The cursor is restored on both the success and the error path.
        Me.Cursor = Cursors.Default
        ' Returns True only when the batch ran without error, so the caller reports success only
        ' then; it restores the dropped triggers either way.
        Return blnSukses
    End Function

End Class
