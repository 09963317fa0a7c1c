' Runs one transfer through a modem's SIM toolkit menus, then reads the reply SMS to decide the
' result and stores it. Topup2Unit takes only the first row of DtProduc and requires its amount to
' be 5000 or 10000. It then drives a fixed chain of ModemWait calls: menu selections, the phone
' number, the amount and finally the PIN from TBoxPin. After the PIN is accepted, the incoming SMS
' is located through its "+CMTI:" indication, read, cut down and classified as S, G or P. That
' result goes to Updatedatabase2, and an optional summary SMS can go to the numbers in strhpcab.
' BooTopup, BooStatus, timer1 and the DisBut/EnaBut button state are shared with the rest of the
' form.
Imports System.IO, System.Text
Imports LumenWorks.Framework.IO.Csv
Imports System.Threading

Imports MySql.Data.MySqlClient

Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intrx is only passed on to Updatedatabase2. strhp is typed into the toolkit menu and logged.
    ''' strhpcab is a comma-separated list of numbers for the summary SMS. The outcome is stored as
    ''' "S", "G" or "P" rather than returned.
    ''' </summary>
    Sub Topup2Unit(ByVal intrx As Integer, ByVal strhp As String, ByVal strhpcab As String)
        Dim booHslSub As Boolean
        Dim j, intpjg, intStartString As Integer
        Dim SMSX, STatusBu, AntPesan, StrStockF As String
        Dim pinKartu, StrHpPesan As String
        Dim StrHpCab2, StrKelHp() As String
        Dim intRglr, intDttrf, intJmlSms As Integer

        Dim strhp0 As String
        Dim TopUrt As Integer

        Dim HslTopupOl As String


        Dim hasil As Integer
        Dim kirimpesanStr, kirimpesanStrNP, kirimpesanStrcab As String
        Dim strcmti, lastSMS As String
        Dim InitInStr As Integer
        Dim statusFieldSMS(), statusFieldSMSx As String
        Dim buatSorting, savVdouble As String
        Dim strFromString1, strToString1, strNewString1, strTopupID1, strTopupRCBT1, StrReplyTopup1, StrResponse1 As String
        Dim strNewStringMMSMS As String
        Dim KECUALIX As String
        Dim TopupRejectr As Integer

        ' BooTopup is set True on entry and reset False on every exit path, including the two
        ' validation exits below, so it is True only while this routine is running.
        BooTopup = True

        Dim delimit_idstart, delimit_idend, Row, jumlah_row As Integer
        Dim stat_periode_ini, stat__periode_kemarin As String
        Dim newResponse, kode_transaksi, keterangan_transaksi As String

        ' KECUALIX stays empty unless the number starts with "0". String.Contains("") is True, so
        ' an empty value makes the later success test depend on "berhasil" alone.
        KECUALIX = ""

        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")

            TBoxPin.Focus()
            BooTopup = False : Exit Sub
        End If

        If strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False : Exit Sub
        End If

        ' For example, "08123" becomes "8123", and the reply SMS is then matched against the
        ' number without its leading zero.
        If Microsoft.VisualBasic.Left(strhp, 1) = "0" Then
            KECUALIX = Microsoft.VisualBasic.Right(strhp, strhp.Length - 1)
        End If

        BtnRefresh.Enabled = False


        ' Every exit after this point calls EnaBut and re-enables BtnRefresh, so the buttons are
        ' never left disabled.
        Call DisBut()

        Dim objDr As Object


        Dim strtypecomand As String
        Dim intstr As Integer
        Dim strik As String

        Dim Typecommand() As String
        ReDim Typecommand(4)

        Typecommand(0) = "MUT;"

        Typecommand(1) = CboSDe.Text.Trim
        Typecommand(2) = ";"
        Typecommand(3) = strhp.Trim
        Typecommand(4) = ";"


        ' For example, CboSDe "A" and strhp "0812" give "MUT;A;0812;". This string later becomes
        ' the body of the summary SMS.
        strtypecomand = Typecommand(0) + Typecommand(1) + Typecommand(2) + Typecommand(3) + Typecommand(4)

        HslTopupOl = ""
        StrHpPesan = ""
        booHslSub = False
        Dim FlgStatusTSev As Boolean
        Dim FlgTSev5t, FlgTSev10t As Integer

        FlgTSev5t = 0 : FlgTSev10t = 0

        Label16.Text = 0

        ' Only the first row is read, because Exit For ends the loop after one pass. Column 0
        ' becomes StrHpPesan, which is stored with the result, and column 1 is the amount.
        For Each objDr In DtProduc.Rows
            StrHpPesan = objDr(0)
            ' Only 5000 and 10000 set a flag. Any other amount leaves both flags at 0, so no modem
            ' command is sent, the "GAGAL" line is logged and nothing is stored.
            Select Case objDr(1)
                Case 5000
                    FlgTSev5t = objDr(1)
                Case 10000
                    FlgTSev10t = objDr(1)

            End Select

            ' On the single pass the command still ends with ";", so the first branch applies. For
            ' example, row ("X", 5000) gives "MUT;A;0812;X=5000".
            If objDr(1) > 0 Then
                If Microsoft.VisualBasic.Right(strtypecomand.Trim, 1) = ";" Then
                    strtypecomand = strtypecomand & objDr(0) & "="
                    strtypecomand = strtypecomand & objDr(1)
                Else
                    strtypecomand = strtypecomand & "," & objDr(0) & "="
                    strtypecomand = strtypecomand & objDr(1)

                End If

            End If
            Exit For

        Next


        STatusBu = "" : AntPesan = "" : StrStockF = ""

        PBar.Value = 0

        If FlgTSev5t > 0 Or FlgTSev10t > 0 Then

            ' timer1 runs only during the modem exchange, and every exit from this branch disables
            ' it again.
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") + " Isi Reguler ke " + strhp + vbCrLf)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " Isi Reguler ke " + strhp + vbCrLf)


            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") + " delay.... " + vbCrLf)


            PBar.Value = 2

            ' Each ModemWait call gets a command, the reply token that counts as success and
            ' "ERROR". Its outcome lands in BooStatus, which is tested after the call.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            ' This sleep blocks the UI thread, and DoEvents afterwards lets the form repaint and
            ' show the log lines.
            System.Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()

            PBar.Value = 4

            ' BooStatus is tested only once after these four calls, so only the value left by the
            ' last one, STGI=0, decides whether to abort.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            PBar.Value = 6

            ' Each STGR answers the menu fetched by the STGI before it. The number after "+STIN:"
            ' in an expected token always matches the STGI type requested next, for example
            ' "+STIN: 3" followed by STGI=3.
            ModemWait("AT+STGR=0,1,5", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            PBar.Value = 8

            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' ">" is the prompt for typed input. The text sent next ends with Chr(26), Ctrl-Z,
            ' which closes that input.
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            PBar.Value = 55

            ' The destination number is entered here, and success is signalled by "+STIN: 6",
            ' which leads to the next menu selection.
            ModemWait(strhp + Chr(26), "+STIN: 6", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If


            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' 5000 selects item 1 and 10000 selects item 2 of this menu. Since only one row is
            ' read, at most one flag is set.
            If FlgTSev5t > 0 Then
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)

            ElseIf FlgTSev10t > 0 Then
                ModemWait("AT+STGR=6,1,2", "+STIN: 3", "ERROR", False, BooStatus)
            End If

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' The amount is typed as plain digits, for example "5000" followed by Ctrl-Z.
            If FlgTSev5t > 0 Then
                ModemWait(CStr(FlgTSev5t) + Chr(26), "+STIN: 1", "ERROR", False, BooStatus)


            ElseIf FlgTSev10t > 0 Then
                ModemWait(CStr(FlgTSev10t) + Chr(26), "+STIN: 1", "ERROR", False, BooStatus)

            End If

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' The PIN is typed as entered in TBoxPin. This is the only call here that passes True
            ' as the fourth argument.
            ModemWait(TBoxPin.Text + Chr(26), "+STIN", "ERROR", True, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' From this point the result is always stored. booHslSub being True makes
            ' Updatedatabase2 run either on the read-failure path or at the end, and the status
            ' stays "P" until the reply is parsed.
            booHslSub = True

            STatusBu = "P"
            BooTopup = True

            PBar.Value = 90

            ModemWait("", "+STIN:", "ERROR", False, BooStatus)
            ' The first wait consumes the next "+STIN:". The second returns the modem text up to
            ' the new-message indication "+CMTI: <storage>,<index>".
            HslTopupOl = ModemWait("", "+CMTI:", "ERROR", False, BooStatus)
            ' InStr is 1-based and returns 0 when the token is missing, so this gives the count of
            ' characters before "+CMTI:", or -1. For example, "xx+CMTI..." gives 3 - 1 = 2, and
            ' Right drops those 2 characters.
            InitInStr = InStr(HslTopupOl, "+CMTI:", CompareMethod.Text) - 1

            If InitInStr > 0 And HslTopupOl.Length > 0 Then
                HslTopupOl = Microsoft.VisualBasic.Right(HslTopupOl, HslTopupOl.Length - InitInStr)
            End If

            ' The index defaults to 1. For example, '+CMTI: "SM",4' becomes "4". Replace removes
            ' only the prefix, so any other leftover text makes IsNumeric fail and the code falls
            ' back to slot 1.
            lastSMS = 1
            If HslTopupOl.Contains("+CMTI: ""MT"",") Then
                lastSMS = HslTopupOl.Replace("+CMTI: ""MT"",", "")
            End If
            If HslTopupOl.Contains("+CMTI: ""SM"",") Then
                lastSMS = HslTopupOl.Replace("+CMTI: ""SM"",", "")
            End If


            If IsNumeric(lastSMS) Then
                HslTopupOl = ModemWait("AT+CMGR=" + lastSMS, "OK", "ERROR", False, BooStatus)
            Else
                HslTopupOl = ModemWait("AT+CMGR=1", "OK", "ERROR", False, BooStatus)
            End If


            ' If reading the SMS fails, the record is stored immediately as "G" with a fixed
            ' message before leaving.
            If BooStatus = False Then
                STatusBu = "G"
                AntPesan = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error " + vbCrLf)
                timer1.Enabled = False
                BooTopup = False

                Call Updatedatabase2(intrx, strhp, STatusBu, AntPesan.Replace("/", "-"), StrStockF, StrHpPesan)
                Call EnaBut()
                BtnRefresh.Enabled = True
                Exit Sub
            End If

            ' The first 50 characters of the CMGR response are dropped. A response shorter than 50
            ' characters gives Right a negative length, which throws and lands in the Catch below
            ' as "P".
            Try
                '=== SMS New ==='
                HslTopupOl = Microsoft.VisualBasic.Right(HslTopupOl, HslTopupOl.Length - 50)
                ' This removes everything up to 9 characters past the first quote. For example, a
                ' quote at position 4 gives 10 + 4 - 1 = 13 characters removed. With no quote,
                ' InStr returns 0 and 9 characters are removed.
                intStartString = 10 + InStr(HslTopupOl, """", CompareMethod.Text) - 1
                HslTopupOl = Microsoft.VisualBasic.Right(HslTopupOl, HslTopupOl.Length - intStartString)
                booHslSub = True
                AntPesan = HslTopupOl

                ' "S" requires both "berhasil" and the number without its leading zero. AntPesan
                ' keeps the cut reply text for every outcome except the timeout and exception
                ' cases.
                If HslTopupOl.Contains("berhasil") And HslTopupOl.Contains(KECUALIX) Then
                    STatusBu = "S"
                    Try
                        ' "trx id" is 6 chars, so InStr + 5 skips past it. Example: "... trx id
                        ' 123 berhasil" yields "123". If "berhasil" is not found after the id,
                        ' StrStockF keeps the whole remainder, which is then cut to 20 chars.
                        intStartString = InStr(HslTopupOl, "trx id", CompareMethod.Text) + 5
                        StrStockF = Microsoft.VisualBasic.Right(HslTopupOl, HslTopupOl.Length - intStartString).Trim
                        intStartString = InStr(StrStockF, "berhasil", CompareMethod.Text) - 1
                        If intStartString >= 0 Then StrStockF = Microsoft.VisualBasic.Left(StrStockF, intStartString).Trim

                        StrStockF = Microsoft.VisualBasic.Left(StrStockF, 20)
                    Catch ex As Exception

                    End Try

                Else

                    ' A reply containing "Modem Timeout" is left pending as "P" rather than marked
                    ' failed.
                    If HslTopupOl.Contains("Modem Timeout") Then
                        STatusBu = "P"
                        AntPesan = "Modem Timeout"
                    Else
                        STatusBu = "G"
                    End If

                End If

            Catch ex As Exception

                ' Any exception while cutting the reply leaves the record pending with a fixed
                ' message, and StrStockF keeps whatever it had reached.
                STatusBu = "P"
                AntPesan = "Unknow Error"

            End Try

            ' The slot that was read is deleted, using the same fallback to 1 as the read.
            If IsNumeric(lastSMS) Then
                ModemWait("AT+CMGD=" + lastSMS, "OK", "ERROR", False, BooStatus)
            Else
                ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            End If

            PBar.Value = 100

            ' The summary goes only when RBtnLvl1 and ChkBoxSMS are both checked and the list is
            ' not empty. Blank entries, as in "0811,,0812", are skipped. BooStatus is not tested
            ' here, so a failed summary does not change the stored result.
            If RBtnLvl1.Checked And ChkBoxSMS.Checked And Not strhpcab = "" Then

                StrKelHp = strhpcab.Split(",")

                For j = 0 To StrKelHp.Length - 1
                    If Not StrKelHp(j).Trim = "" Then
                        ModemWait("AT+CMGS=" + StrKelHp(j).Trim, ">", "ERROR", False, BooStatus)
                        ModemWait(strtypecomand + Chr(26), "OK", "ERROR", False, BooStatus)
                    End If
                Next

            End If


            ' This logs the reply after cutting, or the raw CMGR text if cutting threw before the
            ' first assignment.
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " " + HslTopupOl + vbCrLf)

        Else

            ' This branch is reached only for an amount other than 5000 or 10000, and no modem
            ' command was sent on it.
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") + " GAGAL, Modem Error" + vbCrLf)
        End If

        RTBoxSum.ScrollToCaret()
        timer1.Enabled = False

        If booHslSub Then

            ' "/" in the message is replaced with "-" before storing. StrStockF is filled only on
            ' the "S" path and is empty otherwise.
            Call Updatedatabase2(intrx, strhp, STatusBu, AntPesan.Replace("/", "-"), StrStockF, StrHpPesan)

        End If

        Call EnaBut()

        BtnRefresh.Enabled = True
        timer1.Enabled = False

        BooTopup = False

        ' This is shown on every path that reaches the end, including the unsupported-amount path,
        ' but not after the early exits.
        MessageBox.Show("Transfer Selesai")

    End Sub

End Class
