' Saves or deletes one record of the `trhsinefa` table and drives keyboard and mouse navigation
' across the form's header fields. PSaved runs its checks first: period, closing, permission and
' empty fields. It then opens a MySQL connection and obtains the transaction number. Next it
' resolves the destination branch codes from the Cboke grid rows and runs a DELETE, a full INSERT,
' or an UPDATE built only from fields that differ from the Old* snapshot values. The event
' handlers move focus on Enter and enable toolbar tool 1 when a field differs from its Old* value
' and the boobaru, intCreate, intEdit and OldStrdst state allows it.
Imports MySql.Data.MySqlClient

Partial Public Class FrmKeluarSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strstat "D" deletes the record; any other value saves it, as an insert when boobaru is True
    ''' and as an update otherwise. Every early exit before the Try restores the default cursor but
    ''' leaves the form's inputs as they are, so the user can correct them.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Dim inti As Integer = 0
        Dim strTgl, strTglTopUp, strJam, strJenis As String
        Dim bool As Boolean
        Dim int As Integer
        Dim myConn As MySqlConnection

        Me.Cursor = Cursors.WaitCursor

        bool = False
        'satrtpert
        Dim ClsTra As New ObteNiaTra
        ' F_Period must return "O" for the period of the chosen date; any other result stops the
        ' save before a connection is made.
        If ClsTra.F_Period(DTpTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTpTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'cek edit spv
        If BooPOSEdit = True And intspecial <> 0 Then
        Else
            int = ClsTra.F_edit(DTpTgl.Value)
            If BooPOSEdit = False And int = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            BooPOSEdit = False
        End If

        ' At least one of intCreate, intEdit and intDelete must be nonzero for any save or delete
        ' to go ahead.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        'edn gen

        If Cboke.Text.Trim = "" Then
            ErrProv.SetError(Cboke, "Cabang Tujuan tidak boleh kosong")
            bool = True
        End If
        If CBOMSIDNDari.Text.Trim = "" Then
            ErrProv.SetError(CBOMSIDNDari, "MSISDN TLD\SDe tidak boleh kosong")
            bool = True
        End If
        If CBOMSIDNKe.Text.Trim = "" Then
            ErrProv.SetError(CBOMSIDNKe, "MSISDN SDe\RS tidak boleh kosong")
            bool = True
        End If
        If CEdtJlh.Value = 0 Then
            ErrProv.SetError(CEdtJlh, "Amount (Rp) tidak boleh nol(0)")
            bool = True
        End If
        ' When editing, TBoxNo must still equal OldStrNo as it was loaded. The error is attached
        ' to DTpTgl rather than to TBoxNo.
        If boobaru = False And Not TBoxNo.Text.Trim = OldStrNo.Trim Then
            ErrProv.SetError(DTpTgl, "NO. Mutasi tidak boleh diganti")
            bool = True
        End If
        If bool = True Then Me.Cursor = Cursors.Default : Exit Sub
        ' The command built here is replaced before any execution, and myConn is reassigned to the
        ' connection returned by NorneMex1.F_con, which the later commands use.
        myConn = New MySqlConnection
        myCommand = New MySqlCommand(mySQL, myConn)
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        'ada isi
        mySQL = ""
        ' Both dates are sent as eight-digit year-month-day text, so time of day never reaches the
        ' database.
        strTgl = DTpTgl.Value.ToString("yyyyMMdd")
        strTglTopUp = DtpTopUp.Value.ToString("yyyyMMdd")
        strJam = TBoxJam.Text
        strJenis = ""
        Dim strKe As String = ""
        Dim strkebra As String = ""


        'hitung ada jenis mutasi
        If RBtn1.Checked = True Then
            strJenis = "1"
        End If
        If RBtn2.Checked = True Then
            strJenis = "2"
        End If
        If RBtn3.Checked = True Then
            strJenis = "3"
        End If
        If RBtn4.Checked = True Then
            strJenis = "4"
        End If
        If RBtn5.Checked = True Then
            strJenis = "5"
        End If
        If RBtn6.Checked = True Then
            strJenis = "6"
        End If

        If RBtn7.Checked = True Then
            strJenis = "7"
        End If

        Try
            myConn.Open()
            ' A new record takes its number from F_Generate for strgbra and strformcode. A result
            ' of 0 means no running number is configured, so the method closes the connection and
            ' exits without clearing the form.
            If boobaru = True Then
                int = ClsTra.F_Generate(strgbra, strformcode)

                If int = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    myConn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' An existing record reuses the typed number. Text that is not numeric throws
                ' here, and the Catch below reports it.
                int = Integer.Parse(TBoxNo.Text)
            End If

            ' Finds the Cboke row whose column 0 text matches the shown text. Column 1 becomes
            ' strKe for to_branch and column 2 becomes strkebra for branch1. If no row matches,
            ' both stay "".
            For inti = 0 To Cboke.Rows.Count - 1

                If Cboke.Text = Cboke.Rows(inti).Cells(0).Text Then
                    strKe = Cboke.Rows(inti).Cells(1).Text
                    strkebra = Cboke.Rows(inti).Cells(2).Text
                    Exit For
                End If
            Next

            mySQL = ""
            ' The delete is keyed by the current branch strgbra and the transaction number, the
            ' same key the update uses.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhsinefa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(int))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' The insert writes every column, stamping user_edit and grpe with the current
                    ' user and group.
                    mySQL = "INSERT INTO trhsinefa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis`,`to_branch`,`branch1`,`Remarks`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Refno1`,`Qty`,modal)"
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno," & _
                    "@trdate,@jenis," & _
                    "@to_branch,@branch1," & _
                    "@remarks,@from_msisdn,@to_msisdn," & _
                    "@dt_topup," & _
                    "@hour_topup,@refno1," & _
                    "@qty,@modal)"

                Else
                    ' On an update, each field is compared with its Old* snapshot and only the
                    ' changed ones are joined into the SET list with commas. For example, if only
                    ' the remarks and the amount changed, the list becomes
                    ' "`remarks`=@remarks,`qty`=@qty". jenis is not among the compared fields, so
                    ' an update never writes it.
                    If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If strKe <> OldstrKe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_branch`=@to_branch"
                        Else
                            mySQL = mySQL & ",`to_branch`=@to_branch"
                        End If
                    End If
                    If strkebra <> OldKeBra Then
                        If mySQL.Trim = "" Then
                            mySQL = "`branch1`=@branch1"
                        Else
                            mySQL = mySQL & ",`branch1`=@branch1"
                        End If
                    End If
                    If TBoxKet.Text <> OldstrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If CBOMSIDNDari.Text <> OldStrMSISDNDariNo Then
                        If mySQL.Trim = "" Then
                            mySQL = "`from_MSISDN`=@from_msisdn"
                        Else
                            mySQL = mySQL & ",`from_MSISDN`=@from_msisdn"
                        End If
                    End If
                    If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_MSISDN`=@to_msisdn"
                        Else
                            mySQL = mySQL & ",`to_MSISDN`=@to_msisdn"
                        End If
                    End If

                    If strJam <> OldStrJam Then
                        If mySQL.Trim = "" Then
                            mySQL = "`hour_topup`=@hour_topup"
                        Else
                            mySQL = mySQL & ",`hour_topup`=@hour_topup"
                        End If
                    End If
                    If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_topup`=@dt_topup"
                        Else
                            mySQL = mySQL & ",`dt_topup`=@dt_topup"
                        End If
                    End If


                    If TboxTupNoRef.Text <> OldTupNoRef Then
                        If mySQL.Trim = "" Then
                            mySQL = "`Refno1`=@refno1"
                        Else
                            mySQL = mySQL & ",`Refno1`=@refno1"
                        End If
                    End If

                    If CEdtJlh.Value <> OldDecJlh Then
                        If mySQL.Trim = "" Then
                            mySQL = "`qty`=@qty"
                        Else
                            mySQL = mySQL & ",`qty`=@qty"
                        End If
                    End If
                    If CEdtModal.Value <> OldDecModal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`modal`=@modal"
                        Else
                            mySQL = mySQL & ",`modal`=@modal"
                        End If
                    End If
                    ' The user_update and grpu stamps are prepended only when something changed.
                    ' With the example above the statement becomes "UPDATE `trhsinefa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks,`qty`=@qty WHERE ...".
                    ' With no changes mySQL stays "" and no command runs, yet the saved message
                    ' below still appears.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr" & _
                        ",`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsinefa` SET " & mySQL & _
                       " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                ' The same full set of sixteen parameters is bound for both the insert and the
                ' update, so whichever placeholders the SET list picked up all have values.
                If Not mySQL = "" Then
                    myCommand = New MySqlCommand(mySQL, myConn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(int))
                    myCommand.Parameters.AddWithValue("@trdate", strTgl)
                    myCommand.Parameters.AddWithValue("@jenis", strJenis)
                    myCommand.Parameters.AddWithValue("@to_branch", strKe)
                    myCommand.Parameters.AddWithValue("@branch1", strkebra)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@from_msisdn", CBOMSIDNDari.Text)
                    myCommand.Parameters.AddWithValue("@to_msisdn", CBOMSIDNKe.Text)
                    myCommand.Parameters.AddWithValue("@dt_topup", strTglTopUp)
                    myCommand.Parameters.AddWithValue("@hour_topup", strJam)
                    myCommand.Parameters.AddWithValue("@refno1", TboxTupNoRef.Text)
                    myCommand.Parameters.AddWithValue("@qty", CEdtJlh.Value)
                    myCommand.Parameters.AddWithValue("@modal", CEdtModal.Value)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            ' The message joins the TBoxCons prefix, a dot and the number; for example, prefix "A"
            ' and number 15 show "A.15".
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & int & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & int & " telah disimpan ")
            End If

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        myConn.Close()
        Me.Cursor = Cursors.Default
        PClear()

    End Sub
    ''' <summary>
    ''' F1 replaces the number with what the FBrw browse over trno returns. On Enter, a non-empty
    ''' number is loaded through FTampil0; if it is not found, the error is marked, the form is
    ''' cleared and focus stays on TBoxNo. An empty box enables tool 1 only for a new record with
    ''' create rights. Otherwise focus moves on to DTpTgl.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Mutasi tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            ElseIf intCreate = 1 And boobaru = True Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            DTpTgl.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A right click opens the same trno browse as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to Cboke. Any other key compares the date with OldDTPTgl at day precision. VB
    ''' gives And priority over Or, so the test reads (intCreate=1 And boobaru) Or (intEdit=1 And
    ''' Not boobaru And OldStrdst not "006").
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl.KeyUp
        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                Cboke.Focus()
                Exit Sub
        End Select
        If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
                Exit Sub
            End If
        End If
        Exit Sub

    End Sub
    ''' <summary>
    ''' Repeats the key handler's test so that a date picked with the mouse also enables tool 1.
    ''' </summary>
    Private Sub DTpTgl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTgl.ValueChanged
        If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a new record with create rights, any change enables tool 1. For an existing record, the
    ''' text is put back to the row whose column 1 equals OldstrKe, so the destination cannot be
    ''' changed from here while editing.
    ''' </summary>
    Private Sub Cboke_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cboke.ValueChanged
        If Cboke.Text <> OldstrKe Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                Dim inta As Integer

                For inta = 0 To Cboke.Rows.Count - 1
                    If OldstrKe = Cboke.Rows(inta).Cells(1).Value Then
                        Cboke.Text = Cboke.Rows(inta).Cells(0).Value
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to TBoxKet. Any other key restores Cboke to the row whose column 1 equals
    ''' OldstrKe, and the text is left as typed only when no row matches.
    ''' </summary>
    Private Sub CboKe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cboke.KeyUp
        Dim inta As Integer

        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                TBoxKet.Focus()
            Case Else
                For inta = 0 To Cboke.Rows.Count - 1
                    If OldstrKe = Cboke.Rows(inta).Cells(1).Value Then
                        Cboke.Text = Cboke.Rows(inta).Cells(0).Value
                        Exit For
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to the source MSISDN. Other keys enable tool 1 when the remarks differ from
    ''' OldstrKet, under the same permission test as the date.
    ''' </summary>
    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                CBOMSIDNDari.Focus()
                Exit Sub
        End Select
        If Not TBoxKet.Text = OldstrKet Then
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the source number differs from the loaded one. Setting it back to its
    ''' original value changes nothing.
    ''' </summary>
    Private Sub CBOMSIDNDari_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOMSIDNDari.ValueChanged

        If CBOMSIDNDari.Text = OldStrMSISDNDariNo Then Exit Sub
        ' Each option looks up the source name in a table whose column 0 is the number and column
        ' 1 the name, then loads and binds the destination list. The options map as: 1 is DtTLD to
        ' "sd"/DtSDe, 2 is DtSDe to "rs"/DtRS, 3 is DtSDe to "sd1"/DtSDe1, 4 is DtTLD to
        ' "sd2"/DtSDe1, 5 is DtSDe to "sd2"/DtSDe1, 6 is DtSDe to "rs1"/DtRS, and 7 is DtRS to
        ' "rs2"/DtRS1.
        If RBtn1.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtTLD.Rows.Count - 1
                If DtTLD.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtTLD.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("sd")
            CBOMSIDNKe.DataSource = DtSDe
        End If

        If RBtn2.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtSDe.Rows.Count - 1
                If DtSDe.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtSDe.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("rs")
            CBOMSIDNKe.DataSource = DtRS
        End If

        If RBtn3.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtSDe.Rows.Count - 1
                If DtSDe.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtSDe.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("sd1")
            CBOMSIDNKe.DataSource = DtSDe1
        End If
        If RBtn4.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtTLD.Rows.Count - 1
                If DtTLD.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtTLD.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("sd2")
            CBOMSIDNKe.DataSource = DtSDe1
        End If

        If RBtn5.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtSDe.Rows.Count - 1
                If DtSDe.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtSDe.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("sd2")
            CBOMSIDNKe.DataSource = DtSDe1
        End If
        If RBtn6.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtSDe.Rows.Count - 1
                If DtSDe.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtSDe.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("rs1")
            CBOMSIDNKe.DataSource = DtRS
        End If

        If RBtn7.Checked = True Then
            Dim inti As Integer
            For inti = 0 To DtRS.Rows.Count - 1
                If DtRS.Rows(inti).Item(0) = CBOMSIDNDari.Text Then
                    TboxDariNm.Text = DtRS.Rows(inti).Item(1)
                    Exit For
                End If
            Next
            MSISDN_Isi("rs2")
            CBOMSIDNKe.DataSource = DtRS1
        End If

        ' CBOMSIDNKe was just rebound to a new list, so the previous destination, its name and the
        ' amount are reset together.
        CBOMSIDNKe.Text = ""
        TboxKeNm.Text = ""
        CEdtJlh.Value = 0

        ' If Fmodal throws, modal falls back to 0 so the handler still finishes and can enable the
        ' toolbar.
        Try
            CEdtModal.Value = Fmodal()
        Catch ex As Exception
            CEdtModal.Value = 0
        End Try

        If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enter reloads and rebinds the destination list with the same mapping as the value-changed
    ''' handler, but without the name lookup or the resets, and then focuses the destination. This
    ''' handler compares .Value rather than .Text against OldStrMSISDNDariNo.
    ''' </summary>
    Private Sub CBOMSIDNDari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBOMSIDNDari.KeyUp
        Select Case (e.KeyCode)
            Case Windows.Forms.Keys.Enter
                If CBOMSIDNDari.Value <> OldStrMSISDNDariNo Then
                    If RBtn1.Checked = True Then
                        MSISDN_Isi("sd")
                        CBOMSIDNKe.DataSource = DtSDe
                    End If

                    If RBtn2.Checked = True Then
                        MSISDN_Isi("rs")
                        CBOMSIDNKe.DataSource = DtRS
                    End If

                    If RBtn3.Checked = True Then
                        MSISDN_Isi("sd1")
                        CBOMSIDNKe.DataSource = DtSDe1
                    End If
                    If RBtn4.Checked = True Then
                        MSISDN_Isi("sd2")
                        CBOMSIDNKe.DataSource = DtSDe1
                    End If
                    If RBtn5.Checked = True Then
                        MSISDN_Isi("sd2")
                        CBOMSIDNKe.DataSource = DtSDe1
                    End If

                    If RBtn6.Checked = True Then
                        MSISDN_Isi("rs1")
                        CBOMSIDNKe.DataSource = DtRS
                    End If

                    If RBtn7.Checked = True Then
                        MSISDN_Isi("rs2")
                        CBOMSIDNKe.DataSource = DtRS1
                    End If
                End If
                CBOMSIDNKe.Focus()

            ' Keys other than Enter only enable tool 1 under the shared permission test; the
            ' destination list is left untouched.
            Case Else
                If CBOMSIDNDari.Value <> OldStrMSISDNDariNo Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub



End Class
