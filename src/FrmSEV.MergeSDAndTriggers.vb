' Merges one or more selected SDe numbers into a chosen target SDe and handles the database
' triggers around that merge. The button handler checks the choices and drops the primary key of
' master_sev_rs. It saves the update triggers of the affected transaction tables to a SQL file,
' runs Gabung_SD once per checked number and then replays the file with PUpdate_koreksi. The order
' matters: the triggers must be written to the file before Gabung_SD drops them, and they are
' recreated only after every number is merged. All of these methods open their own MySQL
' connection, and the trigger save and restore steps pass data only through that file.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports System.IO
Partial Public Class FrmSEV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' For one source number, copies its customer and outlet rows to the target SDe. It then marks
    ''' the source rows and their transaction history by putting '1' in front of the stored numbers.
    ''' For example, a msisdn2 of 0811 becomes 10811, so the old rows no longer match the plain
    ''' number.
    ''' </summary>
    Function Gabung_SD(ByVal strmsisdndari As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim myCommand As MySqlCommand
        Dim NorneMex1 As New NorneMex
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' The target number is the last 15 characters of the combo text, trimmed, the same way the
        ' click handler reads it.
        Dim strsde As String = Microsoft.VisualBasic.Right(CBoxkeSDe.Text, 15).Trim
        Dim mySQL As String
        ' The update triggers are dropped before any marking so that prefixing numbers in these
        ' tables does not fire them. IF EXISTS, because after the first merged number the triggers
        ' are already gone.
        Dim mySQLtrig As String = "drop trigger if exists `trg_trdinvfb_update`; " & _
                "drop trigger if exists `trg_trdinvfc_update`; " & _
                "drop trigger if exists `trg_trhsinefa_update`; " & _
                "drop trigger if exists `trg_trhsrnfa_update`; " & _
                "drop trigger if exists `trg_trhsinfa_update`; " & _
                "drop trigger if exists `trg_trhsrnefa_update`; " & _
                "drop trigger if exists `trg_trhsrnefb_update`; " & _
                "COMMIT; "
        ' Errors from dropping the triggers are swallowed, so the merge goes on even if this step
        ' fails.
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQLtrig, mycn)
            myCommand.CommandTimeout = 1000000
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        ' INSERT ... SELECT on the same table copies every customer row under the source number,
        ' with msisdn1 replaced by the target. The new rows carry the target number, so the WHERE
        ' clause does not pick them up again.
        mySQL = " INSERT INTO master_customer_sev (`user_edit`,`grpe`,`dst`,`branch`,`cd_cust`,`jenis`,`msisdn1`,`msisdn2`)"
        mySQL += " select `user_edit`,`grpe`,`dst`,`branch`,`cd_cust`,`jenis`,@sde,`msisdn2` from master_customer_sev" _
                    & " where `branch`=@branch" & _
                    " and `msisdn1`=@dari; "
        Try
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.CommandTimeout = 1000000
            myCommand.Parameters.AddWithValue("@sde", strsde)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dari", strmsisdndari)
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            ' On a failed copy the method still returns True, so the caller's retry loop does not
            ' repeat it. None of the later updates run.
            Return True
        End Try

        ' Only the original rows still have msisdn1 equal to the source number, so only they get
        ' the '1' prefix. The copies made above keep their msisdn2 unchanged.
        mySQL = " UPDATE master_customer_sev set `msisdn2`=CONCAT('1',trim(msisdn2)) where `branch`=@branch" & _
                    " and `msisdn1`=@dari; "
        Try
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.CommandTimeout = 1000000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dari", strmsisdndari)
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
        End Try

        ' Duplicates each outlet row of the source SDe with msisdn_sd set to the target, keeping
        ' the outlet's own msisdn. This gives the target SDe a matching set of outlets.
        mySQL = " INSERT INTO master_sev_rs (`user_edit`,`grpe`,`dst`,`branch`,`msisdn_sd`,`msisdn`,`jenis`,`name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`,`hrg_modal`,`hrg_jual`,`cd_cust`)"
        mySQL += " select `user_edit`,`grpe`,`dst`,`branch`,@sde,`msisdn`,`jenis`,`name`,`addr`,`owner`,`city`,`zip`,`phone`,`fax`,`website`,`email`,`person`,`hp`,`dt_born`,`hrg_modal`,`hrg_jual`,`cd_cust` from master_sev_rs" _
                    & " where `branch`=@branch" & _
                    " and `msisdn_sd`=@dari; "
        Try
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.CommandTimeout = 1000000
            myCommand.Parameters.AddWithValue("@sde", strsde)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dari", strmsisdndari)
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
            mycn.Close()
            Me.Cursor = Cursors.Default
            Return True
        End Try


        ' This update keys on msisdn_sd = source, so it prefixes only the original outlet rows.
        ' The later transaction subqueries rely on these prefixed values.
        mySQL = " UPDATE master_sev_rs set `msisdn`=CONCAT('1',trim(msisdn)) where `branch`=@branch" & _
                    " and `msisdn_sd`=@dari; "
        Try
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.CommandTimeout = 1000000
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dari", strmsisdndari)
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
        End Try


        ' Top-up types 3 and 4 sent from the source SDe get their receiving number prefixed. This
        ' ties those past transactions to the marked outlet rows.
        mySQL = " UPDATE trdinvfb set to_msisdn=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                    " and (topup_type='3' or topup_type='4') and from_msisdn=@dari; "

        ' This subquery reads master_sev_rs after the outlet update above, so it sees msisdn
        ' values that already carry the '1' prefix, and is matched with the prefix added.
        mySQL += " UPDATE trdinvfb set from_msisdn=CONCAT('1',trim(from_msisdn)) where branch=@branch" & _
                    " and topup_type='5' and CONCAT('1',trim(from_msisdn)) in (select msisdn from master_sev_rs" _
                     & " where branch=@branch" & _
                    " and msisdn_sd=@dari); "


        ' Same two rules as for trdinvfb, applied to trdinvfc.
        mySQL += " UPDATE trdinvfc set to_msisdn=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                            " and (topup_type='3' or topup_type='4') and from_msisdn=@dari; "

        mySQL += " UPDATE trdinvfc set from_msisdn=CONCAT('1',trim(from_msisdn)) where branch=@branch" & _
                    " and topup_type='5' and CONCAT('1',trim(from_msisdn)) in (select msisdn from master_sev_rs" _
                     & " where branch=@branch" & _
                    " and msisdn_sd=@dari); "

        ' Here the type column is jenis, with values 2 and 6, and the sender column is
        ' from_msisdn.
        mySQL += " UPDATE trhsinefa set `to_msisdn`=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                     " and (jenis='2' or jenis='6') and from_msisdn=@dari; "

        mySQL += " UPDATE trhsrnefa set `to_msisdn`=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                     " and `to`='3' and `from_msisdn`=@dari; "

        mySQL += " UPDATE trhsinfa set `to_msisdn`=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                    " and (type='002' or type='006') and fr_msisdn=@dari; "

        ' Unlike the other tables, this update prefixes the msisdn column that is matched against
        ' the source number itself, for rows with jenis_sev 3.
        mySQL += " UPDATE trhsrnfa set `msisdn`=CONCAT('1',trim(msisdn)) where branch=@branch" & _
                    " and `jenis_sev`='3' and `msisdn`=@dari; "


        ' Rows with `to` = 3 are chosen through the prefixed outlet numbers of the source SDe, in
        ' the same way as top-up type 5 above.
        mySQL += " UPDATE trhsrnefb set `to_msisdn`=CONCAT('1',trim(to_msisdn)) where branch=@branch" & _
                  " and `to`='3' and CONCAT('1',trim(to_msisdn)) in (select msisdn from master_sev_rs" _
                   & " where branch=@branch" & _
                  " and msisdn_sd=@dari); COMMIT;"

        ' All transaction-table updates go in one command. A failure here is shown to the user, as
        ' are the failures of the two copies above.
        Try
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.CommandTimeout = 1000000
            ' MySQL runs the statements one after another in a single command, and all of them
            ' share these two parameters. The last statement ends with COMMIT.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@dari", strmsisdndari)
            myCommand.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)

        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Every path of this method returns True, so callers cannot tell success from a reported
        ' failure by the result.
        Return True

    End Function

    ''' <summary>
    ''' Writes a CREATE TRIGGER statement to the per-database SQL file for each UPDATE trigger on
    ''' the listed transaction tables and on master_stock_detail1. Returns False if reading the
    ''' trigger list fails.
    ''' </summary>
    Function FTransferTriggers() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim NorneMex1 As NorneMex
        Dim mySQL As String
        Dim mycn As MySqlConnection
        Dim myCommand As MySqlCommand
        Dim myReader As MySqlDataReader
        Dim trig, typetrig, mytrigger, mystatement, action_event, actiontime, mytabel, stat_free As String
        Dim tgl_system As DateTimePicker
        Dim myRowAffected As Integer
        ' The file lives under the user's application data folder and is named after the main
        ' database. PUpdate_koreksi later reads the same path.
        Dim pathsv As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"
        Dim fNamegabung As String = pathsv & StrdbMain & "_triggers_sde.sql"
        Dim SW As StreamWriter

        If (File.Exists(fNamegabung) = False) Then
            Dim myfileseve As File
            Try
                myfileseve.Delete(fNamegabung)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        mycn = New MySqlConnection
        NorneMex1 = New NorneMex
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' StreamWriter with only a path overwrites any existing file, so the file holds just the
        ' triggers from this run.
        SW = New StreamWriter(fNamegabung)
        Try
            mycn.Open()
            tgl_system = New DateTimePicker
            myRowAffected = 0
            typetrig = ""
            stat_free = ""

            ' SHOW TRIGGERS lists the triggers of the connection's current database, which is
            ' StrdbMain.
            mySQL = "SHOW TRIGGERS"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                ' A NULL column becomes an empty string, so the string checks below never see
                ' DBNull.
                mytrigger = IIf(IsDBNull(myReader!trigger), "", myReader!trigger)
                action_event = IIf(IsDBNull(myReader!event), "", myReader!event)
                mytabel = IIf(IsDBNull(myReader!table), "", myReader!table)
                mystatement = IIf(IsDBNull(myReader!statement), "", myReader!statement)
                actiontime = IIf(IsDBNull(myReader!timing), "", myReader!timing)
                ' Both the event and the table name are compared trimmed and in lower case, so
                ' table names are matched without regard to case.
                If action_event.Trim.ToLower = "update" AndAlso (mytabel.Trim.ToLower = "trdinvfb" Or _
                    mytabel.Trim.ToLower = "trdinvfc" Or _
                    mytabel.Trim.ToLower = "trhsinfa" Or _
                    mytabel.Trim.ToLower = "trhsrnfa" Or _
                    mytabel.Trim.ToLower = "trhsinefa" Or _
                    mytabel.Trim.ToLower = "trhsrnefa" Or _
                    mytabel.Trim.ToLower = "trhsrnefb" Or _
                    mytabel.Trim.ToLower = "master_stock_detail1") Then

                    ' The statement is rebuilt from the listed columns. For example, trigger t,
                    ' timing AFTER, event UPDATE and table trdinvfb give "CREATE TRIGGER t AFTER
                    ' UPDATE ON trdinvfb FOR EACH ROW " followed by the body text.
                    trig = "CREATE TRIGGER " & mytrigger & " " & _
                    actiontime & " " & action_event & " ON " & _
                    mytabel & " FOR EACH ROW " & mystatement

                    If mytabel.Trim <> "" Then
                        ' Each statement gets a semicolon and a blank line. A body ending in END
                        ' therefore leaves a line that starts with "END;", which is where
                        ' PUpdate_koreksi splits the file.
                        SW.Write(trig & ";" & vbCrLf)
                        SW.Write(vbCrLf)
                    End If
                End If

            End While
            myReader.Close()


        Catch ex As Exception
            ' Whatever was written before the error stays in the file, and the caller gets False.
            mycn.Close()
            SW.Close()
            Me.Cursor = Cursors.Default
            Return False
        End Try
        mycn.Close()
        SW.Close()
        Me.Cursor = Cursors.Default
        Return True
    End Function

    ''' <summary>
    ''' Same as FTransferTriggers, except that master_stock_detail1 is not in the table list. It
    ''' writes to the same file.
    ''' </summary>
    Function FTransferTriggersG() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim NorneMex1 As NorneMex
        Dim mySQL As String
        Dim mycn As MySqlConnection
        Dim myCommand As MySqlCommand
        Dim myReader As MySqlDataReader
        Dim trig, typetrig, mytrigger, mystatement, action_event, actiontime, mytabel, stat_free As String
        Dim tgl_system As DateTimePicker
        Dim myRowAffected As Integer
        Dim pathsv As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"
        Dim fNamegabung As String = pathsv & StrdbMain & "_triggers_sde.sql"
        Dim SW As StreamWriter

        If (File.Exists(fNamegabung) = False) Then
            Dim myfileseve As File
            Try
                myfileseve.Delete(fNamegabung)
            Catch ex As Exception
                MessageBox.Show("Error Code : " & ex.Message)
            End Try
        End If

        mycn = New MySqlConnection
        NorneMex1 = New NorneMex
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        SW = New StreamWriter(fNamegabung)
        Try
            mycn.Open()
            tgl_system = New DateTimePicker
            myRowAffected = 0
            typetrig = ""
            stat_free = ""

            mySQL = "SHOW TRIGGERS"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            While myReader.Read()
                mytrigger = IIf(IsDBNull(myReader!trigger), "", myReader!trigger)
                action_event = IIf(IsDBNull(myReader!event), "", myReader!event)
                mytabel = IIf(IsDBNull(myReader!table), "", myReader!table)
                mystatement = IIf(IsDBNull(myReader!statement), "", myReader!statement)
                actiontime = IIf(IsDBNull(myReader!timing), "", myReader!timing)
                If action_event.Trim.ToLower = "update" AndAlso (mytabel.Trim.ToLower = "trdinvfb" Or _
                    mytabel.Trim.ToLower = "trdinvfc" Or _
                    mytabel.Trim.ToLower = "trhsinfa" Or _
                    mytabel.Trim.ToLower = "trhsrnfa" Or _
                    mytabel.Trim.ToLower = "trhsinefa" Or _
                    mytabel.Trim.ToLower = "trhsrnefa" Or _
                    mytabel.Trim.ToLower = "trhsrnefb") Then

                    trig = "CREATE TRIGGER " & mytrigger & " " & _
                    actiontime & " " & action_event & " ON " & _
                    mytabel & " FOR EACH ROW " & mystatement

                    If mytabel.Trim <> "" Then
                        SW.Write(trig & ";" & vbCrLf)
                        SW.Write(vbCrLf)
                    End If
                End If

            End While
            myReader.Close()


        Catch ex As Exception
            mycn.Close()
            SW.Close()
            Me.Cursor = Cursors.Default
            ' A False result makes the click handler call this method again.
            Return False
        End Try
        mycn.Close()
        SW.Close()
        Me.Cursor = Cursors.Default
        Return True
    End Function

    ''' <summary>
    ''' Replays the saved trigger file one chunk at a time, using RTBox as the text buffer. A chunk
    ''' ends at a line that starts with COMMIT or END;, and the ending line is included in the
    ''' chunk.
    ''' </summary>
    Sub PUpdate_koreksi()
        Me.Cursor = Cursors.WaitCursor
        Dim NorneMex1 As NorneMex
        Dim stSQL As String
        Dim mycn As New MySqlConnection
        Dim myCom As MySqlCommand
        NorneMex1 = New NorneMex
        Dim pathsv As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\NorneMex\"
        Dim Fnamegabung As String = pathsv & StrdbMain & "_triggers_sde.sql"

        ' Allow User Variables lets @names in the trigger bodies reach the server as session
        ' variables, so the connector does not treat them as missing command parameters.
        mycn.ConnectionString = "server=" & Strsvr & ";user id=" & strusr & _
        ";pwd=" & strpass & ";database=" & StrdbMain & ";Allow User Variables=true"
        Dim line As String, valine As String, vali As String, vali1 As String, ket As String
        Try
            mycn.Open()
            Dim objReader As StreamReader
            objReader = New StreamReader(Fnamegabung)
            ket = "" : valine = "" : vali = "" : vali1 = ""
            RTBox.Text = ""

            Do While objReader.Peek() <> -1

                line = objReader.ReadLine()

                ' Left returns the whole string when it is shorter than the count, so short or
                ' empty lines simply fail the match.
                If Microsoft.VisualBasic.Left(line, 6).ToUpper = "COMMIT" Or Microsoft.VisualBasic.Left(line, 4).ToUpper = "END;" Then
                    RTBox.Text += line + vbCrLf

                    Try
                        ' A failing chunk is reported and skipped, and the text buffer is still
                        ' cleared, so one bad trigger does not stop the others.
                        myCom = New MySqlCommand(RTBox.Text, mycn)
                        myCom.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("Error Code : " & ex.Message)
                    End Try
                    RTBox.Text = ""

                Else
                    RTBox.Text += line + vbCrLf

                End If

            Loop

            ' Any text after the last COMMIT or END; line is run as a final chunk.
            If RTBox.Text.Trim <> "" Then
                Try
                    myCom = New MySqlCommand(RTBox.Text, mycn)
                    myCom.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code : " & ex.Message)
                End Try
            End If

            objReader.Close()

        Catch ex As Exception
            ' This outer handler catches failures to open the connection or the file. Errors
            ' inside single chunks are handled above.
            MessageBox.Show("Error Code : " & ex.Message)

        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Validates the selection, asks the user to confirm, then runs the whole merge: key drop,
    ''' trigger save, one Gabung_SD per checked number, and trigger restore.
    ''' </summary>
    Private Sub BtnGabung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGabung.Click

        ' A target SDe must be chosen first. The error provider marks the combo box and the
        ' handler stops.
        If CBoxkeSDe.Text = "" Then
            ErrProv.SetError(CBoxkeSDe, "Gabung Ke SDe harus di pilih dulu")
            CBoxkeSDe.Focus()
            Exit Sub
        End If
        Dim objSDe As Object

        ' The target number is taken the same way as each source number, from the last 15
        ' characters of the item text, trimmed.
        Dim strmsisdndari4666 As String = Microsoft.VisualBasic.Right(CBoxkeSDe.Text, 15).Trim
        Dim strmsisdndari As String
        Dim strmgetmsisdn As String = ""
        ' Builds a " ,number" list for the confirmation text. It stops before any database work if
        ' a checked number equals the target.
        For Each objSDe In Me.ChkLBoxSDE.CheckedItems
            strmsisdndari = Microsoft.VisualBasic.Right(objSDe.ToString, 15).Trim
            strmgetmsisdn += " ," & strmsisdndari
            If strmsisdndari4666 = strmsisdndari Then
                MessageBox.Show("SDe yang akan digabung tidak boleh sama dengan data Gabung ke SDE")
                Exit Sub
            End If

        Next

        If MessageBox.Show("Informasi" & vbCrLf & "1. Pastikan MSISDN yang Anda masukkan sudah benar" & vbCrLf & "2. Selama Proses tidak boleh menggunakan POS" & vbCrLf & vbCrLf & "MSISDN SDe  " & strmgetmsisdn & "  diganti menjadi  " & CBoxkeSDe.Text & vbCrLf & " ,  Prosess mau dilanjutkan ?", "Proses Penggabungan", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

            Try

                mycn.Open()

                ' The result of dropping the key is ignored, and the merge goes on even if this
                ' statement fails.
                mySQL = " ALTER TABLE master_sev_rs DROP PRIMARY KEY"

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.ExecuteNonQuery()

            Catch ex As Exception

            End Try

            mycn.Close()

            Try


                ' Retried until it returns True, so the triggers are in the file before Gabung_SD
                ' drops them.
                While FTransferTriggersG() = False

                End While

                For Each objSDe In Me.ChkLBoxSDE.CheckedItems
                    strmsisdndari = Microsoft.VisualBasic.Right(objSDe.ToString, 15).Trim
                    ' Gabung_SD always returns True, so this runs exactly once for each checked
                    ' number.
                    While Gabung_SD(strmsisdndari) = False

                    End While
                Next
                ' The saved triggers are recreated only after all numbers are merged, so none of
                ' the prefixing updates fire them.
                PUpdate_koreksi()


                ' The success message is shown whenever no exception reaches this handler. Errors
                ' that the called methods report themselves do not stop it.
                MessageBox.Show("Proses Penggabungan Berhasil")
            Catch ex As Exception
            End Try

            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Enables the matching save button only when the value differs from the stored OldDecSAP and
    ''' intspecial is 1. "And" here evaluates both sides.
    ''' </summary>
    Private Sub TBoxTSAP_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxTSAP.ValueChanged
        If OldDecSAP <> TBoxTSAP.Value And intspecial = 1 Then
            Me.BtnPSimpanTLDsap.Enabled = True
        End If
    End Sub

    Private Sub TBoxTSAR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxTSAR.ValueChanged
        If OldDecSAR <> TBoxTSAR.Value And intspecial = 1 Then
            Me.BtnPSimpanTLDsar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The SD and RS SAP boxes compare against the same OldDecSAP as the TLD box, and the SAR boxes
    ''' against OldDecSAR.
    ''' </summary>
    Private Sub TBoxSSap_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxSSap.ValueChanged
        If OldDecSAP <> TBoxSSap.Value And intspecial = 1 Then
            Me.BtnPSimpanSDsap.Enabled = True
        End If
    End Sub

    Private Sub TBoxSSaR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxSSar.ValueChanged
        If OldDecSAR <> TBoxSSar.Value And intspecial = 1 Then
            Me.BtnPSimpanSDsar.Enabled = True
        End If
    End Sub

    Private Sub TBoxRSap_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxRSap.ValueChanged
        If OldDecSAP <> TBoxRSap.Value And intspecial = 1 Then
            Me.BtnPSimpanRSsap.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the SAR rule for the RS box, enabling BtnPSimpanRSsar on a change when intspecial is
    ''' 1.
    ''' </summary>
    Private Sub TBoxRSaR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxRSar.ValueChanged
        If OldDecSAR <> TBoxRSar.Value And intspecial = 1 Then
            Me.BtnPSimpanRSsar.Enabled = True
        End If
    End Sub


End Class
