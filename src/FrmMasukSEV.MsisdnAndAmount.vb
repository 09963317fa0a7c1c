' Handles the sender and recipient number pickers and the date, time, reference, amount and cost
' fields of this form, and reads lookup data from MySQL. Pressing Enter in each field moves focus
' along a fixed chain: recipient type, recipient number, date, time, reference, amount, then cost.
' Any other key compares the field with its stored Old value and, if it differs, enables toolbar
' tool 1. Radio buttons choose which DataTable feeds each combo, and MSISDN_Isi refills those
' tables. Fmodal and MSISDN_stok each read a single column for one number. All queries share the
' form-level mySQL and myCommand fields and open their own connection.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any key other than Enter reloads DtSDe, but only when the stored recipient type is not "2".
    ''' The reload is filtered by the sender number currently in CBOMSIDNDari.
    ''' </summary>
    Private Sub RBtnKe2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtnKe2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                If Not OldStrMSISDNKe = "2" Then
                    MSISDN_Isi("sde")
                    ' And binds tighter than Or, so this reads as (intCreate = 1 And boobaru) Or
                    ' (intEdit = 1 And Not boobaru And OldStrdst <> "006"). The same test appears
                    ' after every detected change in this file.
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True

                End If

        End Select
    End Sub

    Private Sub RBtnKe3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtnKe3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                If Not OldStrMSISDNKe = "3" Then
                    MSISDN_Isi("rs")
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Looks up the selected sender number in the table for the checked sender type and copies its
    ''' name from column 1 into TboxDariNm. Nothing happens if the text still equals the stored
    ''' original number.
    ''' </summary>
    Private Sub CBOMSIDNDari_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOMSIDNDari.ValueChanged
        If CBOMSIDNDari.Text <> OldStrMSISDNDariNo Then
            If RBtnDari1.Checked Then
                ' The search stops at the first matching row, so with duplicate numbers the first
                ' row's name is used. If there is no match, the previous name stays in the box.
                For n As Integer = 0 To DtTLDDari.Rows.Count - 1
                    If DtTLDDari.Rows(n).Item(0) = CBOMSIDNDari.Text Then
                        TboxDariNm.Text = DtTLDDari.Rows(n).Item(1)
                        Exit For
                    End If
                Next n
            End If

            If RBtnDari2.Checked Then
                For n As Integer = 0 To DtSDeDari.Rows.Count - 1
                    If DtSDeDari.Rows(n).Item(0) = CBOMSIDNDari.Text Then
                        TboxDariNm.Text = DtSDeDari.Rows(n).Item(1)
                        Exit For
                    End If
                Next n
            End If
            ' The toolbar is enabled even when no lookup matched, because the number itself has
            ' changed.
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub CBOMSIDNDari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBOMSIDNDari.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                RBtnKe1.Focus()
            Case Else
                ' Uses Value rather than Text here. Typing alone can therefore enable the toolbar
                ' before ValueChanged has filled in a name.
                If CBOMSIDNDari.Value <> OldStrMSISDNDariNo Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Fills TboxKeNm from whichever of DtTLD, DtSDe or DtRS backs the checked recipient type.
    ''' Column 0 holds the number and column 1 the name, matching the layout MSISDN_Isi builds.
    ''' </summary>
    Private Sub CBOMSIDNKe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOMSIDNKe.ValueChanged
        If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
            If RBtnKe1.Checked Then
                For n As Integer = 0 To DtTLD.Rows.Count - 1
                    If DtTLD.Rows(n).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtTLD.Rows(n).Item(1)
                        Exit For
                    End If
                Next n
            End If

            If RBtnKe2.Checked Then
                For n As Integer = 0 To DtSDe.Rows.Count - 1
                    If DtSDe.Rows(n).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe.Rows(n).Item(1)
                        Exit For
                    End If
                Next n
            End If

            If RBtnKe3.Checked Then
                For n As Integer = 0 To DtRS.Rows.Count - 1
                    If DtRS.Rows(n).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtRS.Rows(n).Item(1)
                        Exit For
                    End If
                Next n
            End If
            ' Only when boobaru is set is the cost field refreshed from Fmodal for the new
            ' recipient. In the other case the cost loaded with the record is kept.
            If boobaru Then
                Try
                    CEdtModal.Value = Fmodal()
                Catch ex As Exception
                    ' Any exception while reading or assigning the cost leaves the field at zero
                    ' instead of stopping the event.
                    CEdtModal.Value = 0
                End Try

            End If
            If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub CBOMSIDNKe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBOMSIDNKe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DtpTopUp.Focus()
            Case Else
                If CBOMSIDNKe.Value <> OldStrMSISDNKeNo Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Dates are compared as yyyyMMdd strings, so a change in the time part alone does not count as
    ''' a change.
    ''' </summary>
    Private Sub DtpTopUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTopUp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxJam.Focus()
            Case Else
                If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    Private Sub TBoxJam_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxJam.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxTupNoRef.Focus()
            Case Else
                If TBoxJam.Text <> OldJam Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    Private Sub TboxTupNoRef_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxTupNoRef.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtJlh.Focus()
            Case Else
                If TboxTupNoRef.Text <> OldTupNoRef Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Limits the amount against DecJlh before enabling the toolbar. When the limit is hit, the
    ''' value is reset and an error is attached to the field through ErrProv.
    ''' </summary>
    Private Sub CEdtJlh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtJlh.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtModal.Focus()
            Case Else
                If CEdtJlh.Value <> OldDecJlh Then
                    If boobaru Then
                        ' Example: with DecJlh 100000 and strkodetipe "001", typing 150000 resets
                        ' the field to 100000. Other type codes are not limited when boobaru is
                        ' set.
                        If CEdtJlh.Value > DecJlh And strkodetipe = "001" Then
                            CEdtJlh.Value = DecJlh
                            ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " & DecJlh)
                        End If
                    Else
                        Select Case strkodetipe
                            Case "001" 'seharusnya tambah rupanta
                                ' For "001" the ceiling is DecJlh plus the amount already stored.
                                ' Example: DecJlh 100000 and OldDecJlh 50000 allow at most 150000.
                                If CEdtJlh.Value > (DecJlh + OldDecJlh) Then
                                    CEdtJlh.Value = DecJlh + OldDecJlh
                                    ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " & DecJlh + OldDecJlh)
                                End If
                            Case "002", "003"
                                ' DecJlh is overwritten with the balance of the original recipient
                                ' OldStrMSISDNKeNo, chosen by the checked radio button. With no
                                ' button checked, the key is "", which matches no case in
                                ' MSISDN_stok, so the balance comes back as 0.
                                DecJlh = MSISDN_stok(IIf(RBtnKe1.Checked, "tld", IIf(RBtnKe2.Checked, "sd", IIf(RBtnKe3.Checked, "rs", ""))), OldStrMSISDNKeNo)
                                ' Example: OldDecJlh 80000 and a new value of 20000 give a
                                ' reduction of 60000. If the balance is 50000, that exceeds it, so
                                ' the field returns to 80000.
                                If OldDecJlh - CEdtJlh.Value > DecJlh Then
                                    CEdtJlh.Value = OldDecJlh
                                    ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " & DecJlh)
                                End If
                        End Select
                    End If

                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    Private Sub CEdtModal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtModal.KeyUp
        Select Case e.KeyCode
            ' Enter does nothing because the cost field ends the focus chain.
            Case Keys.Enter
            Case Else
                If CEdtModal.Value <> OldDecModal Then
                    If intCreate = 1 And boobaru = True Or intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Clears and refills one lookup table, where "tld" selects DtTLD, "sde" selects DtSDe and "rs"
    ''' selects DtRS. Column 0 holds the number, column 1 the name and, for sde and rs, column 2 the
    ''' parent number. Any other key opens and closes the connection but loads nothing.
    ''' </summary>
    Sub MSISDN_Isi(ByVal strjenis As String)
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Dim myRead As MySqlDataReader
            Dim Dr1 As DataRow
            Dim Drsd As DataRow
            Dim Drrs As DataRow
            Dim strMSISDN As String
            Dim strstsisi As String
            Dim strMSISDNtld As String
            conn.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    ' Rows are cleared before the query runs, so a failed query leaves the table
                    ' empty rather than stale.
                    DtTLD.Rows.Clear()
                    mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myRead = myCommand.ExecuteReader
                    Do While myRead.Read()
                        ' NULL names or numbers are stored as empty strings, so the DataRow
                        ' columns never receive DBNull.
                        strstsisi = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))
                        strMSISDN = IIf(IsDBNull(myRead.Item("msisdn")) = True, "", myRead.Item("msisdn"))

                        Dr1 = DtTLD.NewRow
                        Dr1(0) = strMSISDN 'item pertama
                        Dr1(1) = strstsisi 'item kedua
                        DtTLD.Rows.Add(Dr1)
                    Loop
                    myRead.Close()

                Case "sde"
                    DtSDe.Rows.Clear()
                    mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch"
                    ' The parent filter is added only when a sender number is entered. With the
                    ' sender box blank, every active row for the branch is listed.
                    If CBOMSIDNDari.Text.Trim <> "" Then
                        mySQL &= " and msisdn_tld=@msisdn"
                    End If

                    mySQL &= " and `jenis`='1' order by `name`"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    ' The parameter is added under the same condition as the SQL clause, so the
                    ' placeholder and its value always appear together.
                    If CBOMSIDNDari.Text.Trim <> "" Then myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    myRead = myCommand.ExecuteReader
                    Do While myRead.Read()
                        strMSISDNtld = IIf(IsDBNull(myRead.Item("msisdn_tld")) = True, "", myRead.Item("msisdn_tld"))
                        strstsisi = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))
                        strMSISDN = IIf(IsDBNull(myRead.Item("msisdn")) = True, "", myRead.Item("msisdn"))

                        Drsd = DtSDe.NewRow
                        Drsd(0) = strMSISDN 'item pertama
                        Drsd(1) = strstsisi 'item kedua
                        Drsd(2) = strMSISDNtld
                        DtSDe.Rows.Add(Drsd)
                    Loop
                    myRead.Close()
                Case "rs"
                    DtRS.Rows.Clear()
                    ' Same pattern as the sde case, but column 2 takes msisdn_sd, and the sender
                    ' number filters on that column.
                    mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch"
                    If CBOMSIDNDari.Text.Trim <> "" Then
                        mySQL &= " and msisdn_sd=@msisdn"
                    End If

                    mySQL &= " and `jenis`='1' order by `name`"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    If CBOMSIDNDari.Text.Trim <> "" Then myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNDari.Text)
                    myRead = myCommand.ExecuteReader
                    Do While myRead.Read()
                        strMSISDNtld = IIf(IsDBNull(myRead.Item("msisdn_sd")) = True, "", myRead.Item("msisdn_sd"))
                        strstsisi = IIf(IsDBNull(myRead.Item("name")) = True, "", myRead.Item("name"))
                        strMSISDN = IIf(IsDBNull(myRead.Item("msisdn")) = True, "", myRead.Item("msisdn"))

                        Drrs = DtRS.NewRow
                        Drrs(0) = strMSISDN 'item pertama
                        Drrs(1) = strstsisi 'item kedua
                        Drrs(2) = strMSISDNtld
                        DtRS.Rows.Add(Drrs)
                    Loop
                    myRead.Close()
            End Select
        Catch ex As Exception
            ' Errors are only shown in a message box. The table keeps whatever rows were added
            ' before the failure, and the connection is still closed below.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Returns hrg_modal for the recipient number in CBOMSIDNKe, read from the table that matches
    ''' the checked recipient type. It returns 0 when there is no row, the value is NULL, or an
    ''' error occurs.
    ''' </summary>
    Function Fmodal() As Decimal
        Dim conn As New MySqlConnection
        Fmodal = 0
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Dim myRead As MySqlDataReader
            conn.Open()
            mySQL = ""
            ' If no recipient button is checked, mySQL stays "" and executing it raises an error.
            ' That error is reported in the message box, and the result stays 0.
            If RBtnKe1.Checked Then
                mySQL = "select `hrg_modal` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtnKe2.Checked Then
                mySQL = "select `hrg_modal` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtnKe3.Checked Then
                mySQL = "select `hrg_modal` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNKe.Text.Trim)
            myRead = myCommand.ExecuteReader
            ' Exit Do keeps only the first row in name order when several rows share the number.
            Do While myRead.Read()
                Fmodal = IIf(IsDBNull(myRead.Item("hrg_modal")) = True, 0, myRead.Item("hrg_modal"))
                Exit Do
            Loop
            myRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()
    End Function

    ''' <summary>
    ''' Switching the sender type rebinds the combo and blanks both the number and the name. This
    ''' happens before any value from the new list is chosen.
    ''' </summary>
    Private Sub RBtnDari1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnDari1.CheckedChanged
        If RBtnDari1.Checked Then
            CBOMSIDNDari.DataSource = DtTLDDari
            CBOMSIDNDari.Text = ""
            TboxDariNm.Text = ""
        End If
    End Sub

    Private Sub RBtnDari2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnDari2.CheckedChanged
        If RBtnDari2.Checked Then
            CBOMSIDNDari.DataSource = DtSDeDari
            CBOMSIDNDari.Text = ""
            TboxDariNm.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' DtTLD is bound as it stands; unlike the other two recipient buttons, this handler does not
    ''' reload it.
    ''' </summary>
    Private Sub RBtnKe1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe1.CheckedChanged
        If RBtnKe1.Checked Then
            CBOMSIDNKe.DataSource = DtTLD
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The table is refilled before it is bound, so the combo shows only rows matching the current
    ''' sender number.
    ''' </summary>
    Private Sub RBtnKe2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe2.CheckedChanged
        If RBtnKe2.Checked Then
            MSISDN_Isi("sde")
            CBOMSIDNKe.DataSource = DtSDe
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub

    Private Sub RBtnKe3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnKe3.CheckedChanged
        If RBtnKe3.Checked Then
            MSISDN_Isi("rs")
            CBOMSIDNKe.DataSource = DtRS
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Returns the saldo for one number from the table selected by strjenis, where "tld", "sd" and
    ''' "rs" are the valid keys. Note that "sd" differs from the "sde" key used by MSISDN_Isi. The
    ''' result is 0 for an unknown key, no row, NULL or an error.
    ''' </summary>
    Function MSISDN_stok(ByVal strjenis As String, strMsisdn As String) As Decimal
        Dim conn As New MySqlConnection
        MSISDN_stok = 0
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Dim myRead As MySqlDataReader

            conn.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    mySQL = "select `saldo` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    myRead = myCommand.ExecuteReader
                    ' This loop has no Exit Do, so if several rows match, the last row read
                    ' supplies the value.
                    Do While myRead.Read()
                        MSISDN_stok = IIf(IsDBNull(myRead.Item("saldo")) = True, 0, myRead.Item("saldo"))
                    Loop
                    myRead.Close()

                Case "sd"
                    mySQL = "select `saldo` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    myRead = myCommand.ExecuteReader
                    Do While myRead.Read()
                        MSISDN_stok = IIf(IsDBNull(myRead.Item("saldo")) = True, 0, myRead.Item("saldo"))
                    Loop
                    myRead.Close()
                Case "rs"
                    mySQL = "select `saldo` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, conn)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    myRead = myCommand.ExecuteReader
                    Do While myRead.Read()
                        MSISDN_stok = IIf(IsDBNull(myRead.Item("saldo")) = True, 0, myRead.Item("saldo"))
                    Loop
                    myRead.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        conn.Close()
    End Function

    ''' <summary>
    ''' Rejected keystrokes in the masked time box raise no message; the handler body is empty.
    ''' </summary>
    Private Sub TBoxJam_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles TBoxJam.MaskInputRejected

    End Sub
End Class
