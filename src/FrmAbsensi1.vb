Imports MySql.Data.MySqlClient
Public Class FrmAbsensi1
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Verification flag for the employee login: TBoxPass_KeyUp sets it to True only when a row
    ''' with a non-blank name matches the nik and password, and resets it to False after each
    ''' successful save.
    ''' </summary>
    Dim BooNikktm As Boolean
    ''' <summary>
    ''' Each handler replaces this connection with a fresh one from F_con before opening it. PGenAtt
    ''' uses its own local connection instead.
    ''' </summary>
    Private mycn As MySqlConnection = New MySqlConnection
    Private mySQL As String
    ''' <summary>
    ''' Loaded once in the Load handler from master_setup. It is then used as the `level` value when
    ''' looking up the branch head's nik in master_sales.
    ''' </summary>
    Private strkdkacab As String
    ''' <summary>
    ''' Branch head's attendance password, read in the Load handler. TBoxPass1_KeyUp compares typed
    ''' input against it before the entry group box is shown.
    ''' </summary>
    Private StrkacabPass As String
    Private myCommand As MySqlCommand
    Private Sub FrmAbsensi1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "paea1")
        'Jam Masuk nya ganti jadi pulang kalo lewat Jam 12 siang
        If Now.Hour >= 12 Then
            RBtn2.Checked = True
        End If
        TBoxPass1.Focus()
    End Sub

    Private Sub FrmAbsensi1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "paea1")
        ' Calls sp_gen_absensi for today before anything else. The UPDATE in TBoxPass_KeyUp
        ' changes only rows already present for branch, date and nik, and inserts nothing.
        PGenAtt("")

        ' Hour, minute and second are not zero-padded. For example, 9:05:03 shows as "9:5:3".
        Label3.Text = Now.Hour & ":" & Now.Minute & ":" & Now.Second
        ' The string packs seven day names into fixed 6-character slots, indexed by DayOfWeek
        ' starting at Sunday=0. For Wednesday, DayOfWeek is 3, giving start 3*6+1=19, which yields
        ' "Rabu  ".
        Label7.Text = Mid("MingguSenin SelasaRabu  Kamis Jumat Sabtu ", Now.DayOfWeek * 6 + 1, 6)

        BooNikktm = False
        ' These "0" defaults remain when no schedule row is found. They also remain when the Load
        ' handler exits early below.
        LblMsk.Text = "0"
        LblKlr.Text = "0"

        Dim darter As New ObteNiaTra
        'Get Nik Kacab
        Dim KacabNY As String = ""
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            'Get Kode Kacab
            mySQL = "select `kode_kacab` from master_setup where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim objReader3 As MySqlDataReader
            objReader3 = myCommand.ExecuteReader()
            ' If several rows match, the last one read wins. With no row, strkdkacab stays
            ' Nothing.
            While objReader3.Read
                strkdkacab = IIf(IsDBNull(objReader3("kode_kacab")) = True, "", objReader3("kode_kacab"))
            End While
            objReader3.Close()

            'Get Nik Kacab
            mySQL = "select distinct `nik` from `master_sales` where `branch`=@branch and `level`=@level and `status`='1'"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' If coalesces a Nothing code to "", so the parameter always gets a string value.
            myCommand.Parameters.AddWithValue("@level", If(strkdkacab, ""))
            Dim objReader2 As MySqlDataReader
            objReader2 = myCommand.ExecuteReader()
            ' Only the last nik read is kept as the branch head's nik.
            While objReader2.Read
                KacabNY = IIf(IsDBNull(objReader2("nik")) = True, "", objReader2("nik"))
            End While
            objReader2.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        ' Without a branch head nik, ordinary users stop here. The schedule and the head's
        ' password are then never loaded, so StrkacabPass keeps whatever value it already had.
        ' When intspecial is not 0, loading continues even with an empty nik.
        If KacabNY = "" And NorneMexMod.intspecial = 0 Then
            MessageBox.Show("Kacab Tidak Ketemu, Set Nik Kacab dulu di Master Sales" & vbCrLf & "Hubungin Dep IT untuk pertolongan")
            Exit Sub
        End If

        'Get dari nik
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Try
            mycn.Open()
            'Ambil data jam terus copy ke Absensi
            mySQL = "select `jam_msk`,`jam_klr` from master_jam_kerja where `branch`=@branch and `hari`=@hari"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' The schedule table is keyed by the numeric weekday as text, so Sunday is matched as
            ' "0".
            myCommand.Parameters.AddWithValue("@hari", CInt(Now.DayOfWeek).ToString)
            Dim objReader77 As MySqlDataReader
            objReader77 = myCommand.ExecuteReader()
            While objReader77.Read
                LblMsk.Text = IIf(IsDBNull(objReader77("jam_msk")) = True, "0", objReader77("jam_msk"))
                LblKlr.Text = IIf(IsDBNull(objReader77("jam_klr")) = True, "0", objReader77("jam_klr"))
                ' The stored time is reshaped into HH:MM from its first two and last two
                ' characters. For example, "0800" becomes "08:00", while a null time stored as "0"
                ' becomes "0:0".
                LblMsk.Text = Microsoft.VisualBasic.Left(LblMsk.Text, 2) & ":" & Microsoft.VisualBasic.Right(LblMsk.Text, 2)
                LblKlr.Text = Microsoft.VisualBasic.Left(LblKlr.Text, 2) & ":" & Microsoft.VisualBasic.Right(LblKlr.Text, 2)
            End While
            objReader77.Close()

            'Cari Password Kacab
            mySQL = "select distinct `password_absensi` from `apk_pribadi` where `branch`=@branch and `nik`=@nik"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' Looks up the password for the nik found in the master database, now in the personnel
            ' database.
            myCommand.Parameters.AddWithValue("@nik", KacabNY.Trim)
            Dim objReader As MySqlDataReader
            objReader = myCommand.ExecuteReader()
            While objReader.Read
                StrkacabPass = IIf(IsDBNull(objReader("password_absensi")) = True, "", objReader("password_absensi"))
            End While
            objReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub
   
    ''' <summary>
    ''' Refreshes the clock and weekday once per timer tick. In clock-in mode, it colours the clock
    ''' red once the scheduled start time has passed.
    ''' </summary>
    Private Sub Tmr1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr1.Tick
        Label3.Text = Now.Hour & ":" & Now.Minute & ":" & Now.Second
        Label7.Text = Mid("MingguSenin SelasaRabu  Kamis Jumat Sabtu ", Now.DayOfWeek * 6 + 1, 6)

        Label3.ForeColor = Color.Navy
        If RBtn1.Checked = True Then
            If LblMsk.Text.Replace(":", "").Trim = "" Then
            Else
                ' With LblMsk "08:00": at 09:10 the hour 9 exceeds 8, so the clock turns red. At
                ' 08:05 this test fails, but the minute test below turns it red. At exactly 08:00
                ' the clock stays navy.
                If Now.Hour > Integer.Parse(Microsoft.VisualBasic.Left(LblMsk.Text.Replace(":", ""), 2)) Then
                    Label3.ForeColor = Color.Red
                Else
                    If Now.Hour = Integer.Parse(Microsoft.VisualBasic.Left(LblMsk.Text.Replace(":", ""), 2)) AndAlso Now.Minute > Integer.Parse(Microsoft.VisualBasic.Right(LblMsk.Text.Replace(":", ""), 2)) Then
                        Label3.ForeColor = Color.Red
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both mode buttons do the same thing, revealing the nik and password boxes. The chosen mode
    ''' is read later from RBtn1 and RBtn2 when saving.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        TBoxNik.Visible = True
        TBoxPass.Visible = True
        TBoxNik.Focus()
    End Sub

    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        TBoxNik.Visible = True
        TBoxPass.Visible = True
        TBoxNik.Focus()
    End Sub
    Private Sub TBoxNik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        LblPesan.Text = ""
        If e.KeyCode = Keys.Enter Then
            ' Accepts a combined "nik-password" entry, for example from a scanner. "12345-abc"
            ' fills the nik box with "12345" and the password box with "abc", then saves
            ' immediately through a simulated Enter. Parts after a second dash are ignored.
            If TBoxNik.Text.Contains("-") = True Then
                Dim arrayTestSplit() As String
                arrayTestSplit = TBoxNik.Text.Split("-") 'source separated by "-"
                TBoxNik.Text = arrayTestSplit(0).ToString.Trim
                TBoxPass.Text = arrayTestSplit(1).ToString.Trim
                ' Passing Nothing as sender is acceptable because TBoxPass_KeyUp only reads the
                ' key code from its arguments.
                Call TBoxPass_KeyUp(Nothing, New System.Windows.Forms.KeyEventArgs(Windows.Forms.Keys.Enter))
            Else
                TBoxPass.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves one attendance entry. It checks the nik and password against apk_pribadi, then updates
    ''' today's absensi row with the current time in the clock-in or clock-out column, depending on
    ''' the selected radio button.
    ''' </summary>
    Private Sub TBoxPass_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass.KeyUp
        LblPesan.Text = ""
        If e.KeyCode = Keys.Enter Then
            BooNikktm = False
            Dim darter As New ObteNiaTra
            mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
            Dim BooAbs As Integer = 0
            Try
                mycn.Open()
                Dim NamaKary As String = ""
                ' The password is trimmed but the nik is not, so stray spaces in the nik box make
                ' the match fail.
                mySQL = "select distinct `namek` from `apk_pribadi` where `branch`=@branch and `nik`=@nik and `password_absensi`=@pass order by `branch`,`nik`"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@nik", TBoxNik.Text)
                myCommand.Parameters.AddWithValue("@pass", TBoxPass.Text.Trim)

                Dim objReader2 As MySqlDataReader
                objReader2 = myCommand.ExecuteReader()

                While objReader2.Read
                    NamaKary = IIf(IsDBNull(objReader2("namek")) = True, "", objReader2("namek"))
                    ' A matching row whose name is blank does not count as a successful login.
                    If NamaKary.Trim = "" Then
                    Else
                        BooNikktm = True
                    End If
                End While
                objReader2.Close()

                If BooNikktm = True Then
                    ' Current time as zero-padded HHMM, for example 7:05 becomes "0705". The same
                    ' format is used for the stored jam value and for comparison with the
                    ' schedule.
                    Dim StrDtJam As String = Microsoft.VisualBasic.Right("00" & Now.Hour, 2) & Microsoft.VisualBasic.Right("00" & Now.Minute, 2)
                    Dim StrDtDdate As String = Now.Date.ToString("yyyyMMdd")
                    Dim strDtstat As String = ""
                    ' Removing the colon turns "08:00" into "0800", which parses as 800. A missing
                    ' schedule "0:0" becomes "00", which parses as 0 and skips the lateness check.
                    Dim StrDtMsk As String = LblMsk.Text.Replace(":", "")
                    Dim StrDtklr As String = LblKlr.Text.Replace(":", "")
                    ' Every update records the acting user and group. The mode-specific columns
                    ' are appended after this.
                    mySQL = "`user_update`=@usr,`grpu`=@grp"
                    If RBtn1.Checked = True Then
                        If Integer.Parse(StrDtMsk) > 0 Then
                            ' Compares times as HHMM integers. Arriving at 08:15 gives 815 > 800,
                            ' so status is "L". Arriving at 07:55 gives 755, so status stays "".
                            If Integer.Parse(StrDtJam) > Integer.Parse(StrDtMsk) Then
                                strDtstat = "L"
                            Else
                                If Integer.Parse(StrDtJam) <= Integer.Parse(StrDtMsk) Then
                                    strDtstat = ""
                                End If
                            End If
                        End If
                        mySQL = mySQL & ",`jam_msk`=@jam,`status`=@stat"
                    End If
                    If RBtn2.Checked = True Then
                        ' Clock-out writes only jam_klr and leaves the arrival status untouched.
                        ' If neither button is checked, only the user and group columns change.
                        mySQL = mySQL & ",`jam_klr`=@jam"
                    End If

                    mySQL = "UPDATE `absensi` SET " & mySQL & " WHERE `branch`=@branch and `trdate`=@trdate" & _
                    " and `nik`=@nik"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@jam", StrDtJam)
                    myCommand.Parameters.AddWithValue("@stat", strDtstat)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", StrDtDdate)
                    myCommand.Parameters.AddWithValue("@nik", TBoxNik.Text)
                    ' No row is inserted here. If no absensi row exists yet for this branch, date
                    ' and nik, nothing is written, yet the success message is still shown.
                    myCommand.ExecuteNonQuery()
                    If RBtn1.Checked Then
                        LblPesan.Text = " Nik " & TBoxNik.Text & " (" & NamaKary & ")" & " Absensi Datang Anda telah disimpan"
                    End If
                    If RBtn2.Checked Then
                        LblPesan.Text = " Nik " & TBoxNik.Text & " (" & NamaKary & ")" & " Absensi Pulang Anda telah disimpan"
                    End If
                End If
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            mycn.Close()

            ' An error raised before the login check also leaves the flag False, so the
            ' wrong-password message follows the error box.
            If BooNikktm = False Then
                MessageBox.Show("Nik atau Password ini Salah, Silahkan Ulangin lagi")
                TBoxNik.Focus()
            Else
                TBoxNik.Text = ""
                TBoxPass.Text = ""
                TBoxPass1.Text = ""
                ' Clearing the flag ensures the next person must pass the password check again.
                BooNikktm = False
                TBoxNik.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the entry group box once the branch head's password is entered. A
    ''' "something-password" scan is accepted, with the part after the first dash used as the
    ''' password. Input without a dash is compared whole.
    ''' </summary>
    Private Sub TBoxPass1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPass1.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim arrayTestSplit() As String
            arrayTestSplit = TBoxPass1.Text.Trim.Split("-") 'source separated by "-"
            Dim NewPass As String = arrayTestSplit(0)
            If arrayTestSplit.Length >= 2 Then
                NewPass = arrayTestSplit(1)
            End If
            If StrkacabPass <> NewPass Then
                MessageBox.Show("Password Otorisasi Kacab/Wakil salah")
                TBoxPass1.Focus()
                Exit Sub
            End If
            ' The password box and its label are hidden, so this unlock happens once for each
            ' opening of the form.
            GBox.Visible = True
            TBoxNik.Focus()
            TBoxPass1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub Backup_TBoxPass1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        'Backup
        If BooNikktm = False Then
            MessageBox.Show("Nik atau Password ini Salah, Silahkan Ulangin lagi")
            TBoxNik.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            If StrkacabPass <> TBoxPass1.Text.Trim Then
                MessageBox.Show("Password Otorisasi Kacab/Wakil salah")
                TBoxPass1.Focus()
                Exit Sub
            End If
            If BooNikktm = True Then
                Dim StrDtJam As String = Microsoft.VisualBasic.Right("00" & Now.Hour, 2) & Microsoft.VisualBasic.Right("00" & Now.Minute, 2)
                Dim StrDtDdate As String = Now.Date.ToString("yyyyMMdd")
                Dim strDtstat As String = ""
                Dim StrDtMsk As String = LblMsk.Text.Replace(":", "")
                Dim StrDtklr As String = LblKlr.Text.Replace(":", "")
                mySQL = "`user_update`=@usr,`grpu`=@grp"
                If RBtn1.Checked = True Then
                    If Integer.Parse(StrDtMsk) > 0 Then
                        If Integer.Parse(StrDtJam) > Integer.Parse(StrDtMsk) Then
                            strDtstat = "L"
                        Else
                            If Integer.Parse(StrDtJam) <= Integer.Parse(StrDtMsk) Then
                                strDtstat = ""
                            End If
                        End If
                    End If
                    mySQL = mySQL & ",`jam_msk`=@jam,`status`=@stat"
                End If
                If RBtn2.Checked = True Then
                    mySQL = mySQL & ",`jam_klr`=@jam"
                End If

                mySQL = "UPDATE `absensi` SET " & mySQL & " WHERE `branch`=@branch and `trdate`=@trdate" & _
                " and `nik`=@nik"
                mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
                Try
                    mycn.Open()
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@jam", StrDtJam)
                    myCommand.Parameters.AddWithValue("@stat", strDtstat)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trdate", StrDtDdate)
                    myCommand.Parameters.AddWithValue("@nik", TBoxNik.Text)
                    myCommand.ExecuteNonQuery()
                    LblPesan.Text = " Nik " & TBoxNik.Text & " Absensi anda telah disimpan"
                Catch myerror As Exception
                    LblPesan.Text = " Nik " & TBoxNik.Text & " Absensi anda gagal disimpan"
                End Try
                mycn.Close()
            End If

            TBoxNik.Text = ""
            TBoxPass.Text = ""
            TBoxPass1.Text = ""
            BooNikktm = False
            TBoxNik.Focus()
        End If
    End Sub

    Sub PGenAtt(ByVal strnik As String)
        Dim zCmd As MySqlCommand = New MySqlCommand()
        Dim mycn As MySqlConnection = New MySqlConnection
        ' Uses a local connection, so the form's shared mycn is not touched by this call.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Try
            mycn.Open()
            zCmd.Connection = mycn
            zCmd.CommandText = "sp_gen_absensi"
            ' MySQL stored procedure parameters use the "?" prefix here, and all of them are input
            ' only.
            zCmd.CommandType = CommandType.StoredProcedure

            zCmd.Parameters.AddWithValue("?strusr", NorneMexMod.strusr)
            zCmd.Parameters("?strusr").Direction = ParameterDirection.Input
            zCmd.Parameters.AddWithValue("?strgrp", NorneMexMod.strgrp)
            zCmd.Parameters("?strgrp").Direction = ParameterDirection.Input
            zCmd.Parameters.AddWithValue("?strbranch", NorneMexMod.strgbra)
            zCmd.Parameters("?strbranch").Direction = ParameterDirection.Input

            ' The procedure receives today's date in the same yyyyMMdd format that TBoxPass_KeyUp
            ' uses for trdate.
            zCmd.Parameters.AddWithValue("?dtdate", Now.Date.ToString("yyyyMMdd"))
            zCmd.Parameters("?dtdate").Direction = ParameterDirection.Input
            zCmd.Parameters.AddWithValue("?strnik", "")
            zCmd.Parameters("?strnik").Direction = ParameterDirection.Input

            zCmd.ExecuteNonQuery()
        Catch myerror As Exception
            ' A failure is only reported. Loading continues, and later saves then depend on
            ' whether today's rows already exist.
            MessageBox.Show("Error call procedure 'sp_gen_absensi', Error code " & myerror.Message)
        End Try
        mycn.Close()
    End Sub

    Private Sub FrmAbsensi1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Compares the configured attendance server with the current connection's server, ignoring
        ' case and surrounding spaces. On a mismatch, the form closes.
        Dim CekServerAbsen As String = NorneMex1.F_setting01("server", "svrabsensi", "", False)
        If CekServerAbsen.ToLower.Trim <> NorneMexMod.Strsvr.ToLower.Trim Then
            MessageBox.Show("Absensi Online hanya bisa dilakukan diServer")
            Me.Close()
        End If

        ' Users with intspecial = 1 get the entry box at once. Everyone else must first pass the
        ' branch head password in TBoxPass1.
        If NorneMexMod.intspecial = 1 Then
            GBox.Visible = True
            TBoxNik.Focus()
        Else
            GBox.Visible = False
        End If
    End Sub
End Class
