' Tops up one phone number through ModemWait by stepping a SIM menu screen by screen, in up to
' three independent passes: regular amounts, SMS packages and a GPRS package. Amounts come from
' the rows of DtProduc, and a pass runs only when at least one of its amounts is above zero. Each
' menu step pairs an AT+STGI read with an AT+STGR reply, and BooStatus is tested after the call to
' decide whether to go on. The last reply of a pass is trimmed into a status of S, P or G plus two
' notes and handed to Updatedatabase with the tag R, S or G. BooTopup marks a run in progress,
' timer1 runs only while a pass is active, and the buttons stay disabled from the start of the Try
' until its Finally block.
Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intrx is passed unchanged to Updatedatabase for every pass that gets recorded, and strhp is
    ''' typed into the menu as the destination number; the PIN comes from TBoxPin at the last step
    ''' of each pass. A modem failure at any step leaves the whole method, so passes after a failed
    ''' one never run. The Finally block still restores the buttons on those exits, but the closing
    ''' message is shown only when all three passes have finished.
    ''' </summary>
    Sub OldMenuTopup(ByVal intrx As Integer, ByVal strhp As String)
        ' Raised for the whole run; every exit below lowers it again, including both validation
        ' failures, each modem-error exit and the normal end of the method.
        BooTopup = True
        ' Validation happens before BtnRefresh is disabled and before the Try is entered, so these
        ' two exits leave the form's controls as they were.
        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")
            TBoxPin.Focus()
            BooTopup = False
            Exit Sub
        ElseIf strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False
            Exit Sub
        End If

        ' DisBut is paired with EnaBut in the Finally block below, which runs even on the many
        ' Exit Sub paths inside the Try.
        BtnRefresh.Enabled = False
        DisBut()
        Try
        ' Each BooDR flag decides whether its pass is written to the database, and BooIsi gates
        ' the closing confirmation steps of the regular pass.
        Dim BooIsi, BooDRReg, BooDRSMS, BooDRGPRS As Boolean
        ' Holds the number of leading characters to cut off a reply, worked out from the position
        ' of a marker in the text.
        Dim intstprsend As Integer
        Dim intstCount As Integer = 0
        Dim strStatus, strNote, strNote1 As String
        Dim strResp As String = ""
        ' One amount per product code, filled from DtProduc below; a code with no row keeps its
        ' amount at zero.
        Dim intAmStRg, intAmStTN, intAmStNg, intAmStSm, intAmStVH As Integer
        Dim intAmStEs, intAmStXl, intAmStST, intAmStPK, intAmStPW As Integer
        Dim intAmGPRS As Integer
        '=====================================================================================================================
        BooDRReg = False
        BooDRSMS = False
        BooDRGPRS = False
        intAmStRg = 0
        intAmStTN = 0
        intAmStNg = 0
        intAmStXl = 0
        intAmStSm = 0
        intAmStVH = 0
        intAmStEs = 0
        intAmStST = 0
        intAmStPK = 0
        intAmStPW = 0
        intAmGPRS = 0
        ' Label16 is set to zero here and again at the start of the SMS and GPRS passes.
        Label16.Text = 0
        '=====================================================================================================================
        For Each row In DtProduc.Rows
            Select Case row(0)
                Case "5"
                    intAmStTN = CInt(row(1))
                Case "10"
                    intAmStRg = CInt(row(1))
                Case "20"
                    intAmStNg = CInt(row(1))
                Case "25"
                    intAmStXl = CInt(row(1))
                Case "50"
                    intAmStEs = CInt(row(1))
                Case "100"
                    intAmStSm = CInt(row(1))
                Case "150"
                    intAmStVH = CInt(row(1))

                ' The S-prefixed codes feed only the SMS pass and G5 feeds only the GPRS pass,
                ' while the plain numeric codes above feed the regular pass.
                Case "S5"
                    intAmStST = CInt(row(1))
                Case "S8"
                    intAmStPK = CInt(row(1))
                Case "S30"
                    intAmStPW = CInt(row(1))

                Case "G5"
                    intAmGPRS = CInt(row(1))
            End Select
        Next
        '=====================================================================================================================
        strStatus = ""
        strNote = ""
        strNote1 = ""
        PBar.Value = 0
        ' Any one regular amount above zero runs the whole sequence. The first six amounts are
        ' then each typed at their own menu screen, zeros included, while the 150 code gets its
        ' screens only when its own amount is above zero.
        If intAmStTN > 0 Or intAmStRg > 0 Or intAmStNg > 0 Or intAmStXl > 0 Or intAmStEs > 0 Or intAmStSm > 0 Or intAmStVH > 0 Then
            ' timer1 is switched on for the length of the pass, and every exit below switches it
            ' off before leaving.
            timer1.Enabled = True
            ' RTBoxAt receives the step-by-step log and RTBoxSum the per-pass summary; each new
            ' pass writes its header to both.
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            'menghilangkan SMS dan DR
            PBar.Value = 2
            ' AT+CNMI with mt=2 and ds=1 asks the modem to route new messages and status reports
            ' straight to the port instead of storing them; the result of this call is not
            ' checked.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            ' The sleep blocks the UI thread for intdelay_before_send milliseconds, and DoEvents
            ' afterwards lets the log lines just appended be painted before the next blocking
            ' calls.
            Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()
            PBar.Value = 4
            ' AT+CMGD deletes the stored messages at indexes 1, 2 and 3 before the menu is driven.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ' From here on each AT+STGI=n is expected to answer OK. Each AT+STGR is expected to
            ' answer either the '>' prompt for text entry or a '+STIN: n' notice, and the number
            ' in the next STGI always matches the STIN number awaited just before it.
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            ' Every check in this method handles failure the same way: log to RTBoxSum, stop
            ' timer1, lower BooTopup and leave; a pass that fails at any of these steps writes
            ' nothing to the database.
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 6
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 8
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 10
            ' Waiting for '>' means the modem is ready for typed input; the next call supplies the
            ' text and ends it with Chr(26), the Ctrl-Z terminator.
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 12
            ' Typing the destination number must bring a '+STIN: 6' notice, which is why the
            ' following read is AT+STGI=6 rather than 3.
            ModemWait(strhp & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 14
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 16
            ' Answering the type-6 screen with 1,1 leads on to the amount entries. The SMS pass
            ' answers the same screen with 6,1,2 and the GPRS pass with 6,1,3, which is where the
            ' three sequences part ways.
            ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 18
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 20
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 22
            ' & turns the integer into text, so an amount of 3 is typed as '3' followed by Ctrl-Z,
            ' and an amount of 0 is typed as '0'.
            ModemWait(intAmStTN & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 24
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 26
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 28
            ' Each amount entry repeats the same three steps, AT+STGI=3, AT+STGR=3,1 and then the
            ' value, each with its own progress value.
            ModemWait(intAmStRg & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 30
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 32
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 34
            ModemWait(intAmStNg & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 36
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 38
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 40
            ModemWait(intAmStXl & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 42
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 44
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 46
            ModemWait(intAmStEs & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 48
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 52
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 54
            ' Unlike the five amounts before it, this entry must bring '+STIN: 6', so the
            ' following read is AT+STGI=6.
            ModemWait(intAmStSm & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 56
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            ' BooIsi is cleared while the optional 150 screens run and set again only when they
            ' complete. Every failure inside that block leaves the method, so the confirmation
            ' steps are reached only with BooIsi True.
            BooIsi = True
            ' The extra screens appear only for a nonzero 150 amount: the literal 150 is typed
            ' first, then its amount.
            If intAmStVH > 0 Then
                BooIsi = False
                PBar.Value = 58
                ' Here the type-6 screen is answered with 1,1 so the menu moves on to further
                ' entry screens rather than to the confirmation screens.
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 60
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 62
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 64
                ' The literal 150 is typed as the text '150' plus Ctrl-Z and does not depend on
                ' DtProduc.
                ModemWait(150 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 66
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 68
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 70
                ' As with the sixth regular amount, this entry must bring '+STIN: 6' before the
                ' confirmation steps.
                ModemWait(intAmStVH & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 72
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                BooIsi = True
            End If
            If BooIsi = True Then
                PBar.Value = 74
                ' Answering the type-6 screen with 1,2 instead of 1,1 must now bring a '+STIN: 1'
                ' screen, which AT+STGI=1 then reads.
                ModemWait("AT+STGR=6,1,2", "+STIN: 1", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 76
                ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 80
                ' AT+STGR=1 takes no further arguments and must lead to one last type-3 screen,
                ' where the PIN is entered.
                ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 90
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 96
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ' The PIN is typed at the last '>' prompt, and the call waits until the reply
                ' contains 'Ref'. This is the only call in the pass whose returned text is kept
                ' and parsed.
                strResp = ModemWait(TBoxPin.Text, "Ref", "ERROR", True, BooStatus)
                PBar.Value = 100
                ' A plain failure ends the method without writing anything. A reply containing
                ' 'Modem Timeout' is let through, so the pass can still be recorded with status P.
                ' EnaBut runs here and again in Finally.
                If BooStatus = False And Not (strResp.Contains("Modem Timeout")) Then
                    BooDRReg = False
                    strStatus = "G"
                    strNote = "GAGAL, Modem Error"
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    EnaBut()
                    BooTopup = False
                    Exit Sub

                End If
                ' InStr returns the 1-based position of the marker, compared without regard to
                ' case, or 0 when it is absent; adding 31 gives the number of leading characters
                ' to drop. With the marker at position 10 of a 100-character reply, 41 characters
                ' go and Right keeps the last 59.
                intstprsend = InStr(strResp, "M-Troni", CompareMethod.Text) + 31
                Try
                    ' When the drop count is larger than the reply, for example a reply under 31
                    ' characters with no marker, Right gets a negative length and throws. The
                    ' Catch then replaces the reply with 'Modem Timeout', which sends this pass to
                    ' status P below.
                    strResp = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                Catch ex As Exception
                    strResp = "Modem Timeout"
                End Try
                ' In this pass the note is always the trimmed reply, including when the status
                ' ends up P.
                strNote = strResp

                ' Set before the reply is classified and cleared only for the G outcome, so S and
                ' P passes are written and a rejected reply is not.
                BooDRReg = True
                If strResp.Contains("SUKSES") Then
                    strStatus = "S"
                    Try
                        ' Adding 3 skips the word 'Ref' itself. With 'Ref' at position 20 of a
                        ' 27-character reply, 23 characters go and the last 4, the text after
                        ' 'Ref', become strNote1. A failure here leaves strNote1 empty but keeps
                        ' status S.
                        intstprsend = InStr(strResp, "Ref", CompareMethod.Text) + 3
                        strNote1 = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                    Catch ex As Exception
                    End Try
                Else
                    ' A timeout reply, whether it came from ModemWait or was put in by the Catch
                    ' above, gives status P.
                    If strResp.Contains("Modem Timeout") Then
                        strStatus = "P"
                    Else
                        strStatus = "G"
                        BooDRReg = False
                    End If
                End If
                PBar.Value = 100
                ' The summary logs the trimmed reply, so what RTBoxSum shows matches the note
                ' passed to Updatedatabase for this pass.
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & strResp & vbNewLine)
            Else
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error" & vbNewLine)
            End If
            RTBoxSum.ScrollToCaret()
            timer1.Enabled = False
            If BooDRReg = True Then
                ' Tag R marks the regular pass, and the same intrx and strhp go to all three
                ' passes.
                Updatedatabase(intrx, strhp, "R", strStatus, strNote, strNote1)
            End If
        End If
        '=====================================================================================================================
        '=====================================================================================================================
        '=====================================================================================================================
        '=====================================================================================================================
        strStatus = ""
        strNote = ""
        strNote1 = ""
        PBar.Value = 0
        ' Any one of the three SMS amounts above zero runs this pass, and all three are then
        ' typed, zeros included.
        If intAmStST > 0 Or intAmStPK > 0 Or intAmStPW > 0 Then
            Label16.Text = 0
            timer1.Enabled = True
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi SMS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi SMS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            'menghilangkan SMS dan DR
            PBar.Value = 4
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()
            PBar.Value = 8
            ' Only stored message 1 is deleted here, unlike indexes 1 to 3 in the regular pass.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 12
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 16
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 20
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 24
            ' This number step passes True as the fourth argument, like the PIN steps, unlike the
            ' number steps of the other two passes.
            ModemWait(strhp & Chr(26), "+STIN: 6", "ERROR", True, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 28
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 32
            ' Unlike the regular pass, this 6,1,2 reply is awaited with a plain OK rather than a
            ' '+STIN' notice before screen 3 is read.
            ModemWait("AT+STGR=6,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 36
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 40
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 42
            ModemWait(intAmStST & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 46
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 50
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 54
            ModemWait(intAmStPK & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 58
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 62
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 66
            ' The last SMS amount must bring '+STIN: 6', and the confirmation steps that follow
            ' have the same order as in the regular pass.
            ModemWait(intAmStPW & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 70
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 74
            ModemWait("AT+STGR=6,1,2", "+STIN: 1", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 78
            ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 82
            ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 86
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 90
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 94
            ' In this pass's failure path EnaBut is not called directly; the Finally block still
            ' restores the buttons.
            strResp = ModemWait(TBoxPin.Text, "Ref", "ERROR", True, BooStatus)
            If BooStatus = False And Not (strResp.Contains("Modem Timeout")) Then
                BooDRSMS = False
                strStatus = "G"
                strNote = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            ' An exception that the inner handlers do not catch lands in the outer Catch. That
            ' Catch sets status P and the note 'Unknow Error' but leaves BooDRSMS as it was, so
            ' the pass is recorded only if the flag had already been set.
            Try
                intstprsend = InStr(strResp, "M-Troni", CompareMethod.Text) + 31
                Try
                    ' This Catch leaves strResp as it was, unlike the regular pass, which swaps in
                    ' 'Modem Timeout'. A reply too short to trim is therefore classified from its
                    ' untrimmed text.
                    strResp = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                Catch ex As Exception
                End Try

                strNote = strResp
                BooDRSMS = True

                If strResp.Contains("SUKSES") Then
                    strStatus = "S"
                    Try
                        intstprsend = InStr(strResp, "Ref", CompareMethod.Text) + 3
                        strNote1 = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                    Catch ex As Exception
                    End Try
                Else
                    If strResp.Contains("Modem Timeout") Then
                        strStatus = "P"
                        ' Unlike the regular pass, a timeout replaces the trimmed reply in strNote
                        ' with the fixed text 'Modem Timeout'.
                        strNote = "Modem Timeout"
                    Else
                        strStatus = "G"
                        BooDRSMS = False
                    End If
                End If
            Catch
                strStatus = "P"
                strNote = "Unknow Error"
            End Try
            PBar.Value = 100
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & strResp & vbNewLine)
            timer1.Enabled = False
            If BooDRSMS = True Then
                ' Tag S marks the SMS pass in the database.
                Updatedatabase(intrx, strhp, "S", strStatus, strNote, strNote1)
            End If
        End If
        '=====================================================================================================================
        '=====================================================================================================================
        '=====================================================================================================================
        '=====================================================================================================================
        strStatus = ""
        strNote = ""
        strNote1 = ""
        ' The GPRS pass depends only on the G5 amount, which is typed as the single entry of this
        ' pass.
        If intAmGPRS > 0 Then
            PBar.Value = 0
            Label16.Text = 0
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss]") & " Isi GPRS ke " & strhp & vbNewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss]") & " Isi GPRS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            'menghilangkan sms dan dr
            PBar.Value = 5
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()
            ' The window caption changes only in this pass, and nothing in this method sets it
            ' back afterwards.
            Me.Text = "STATUS : Proses Top Up SEV GPRS"
            PBar.Value = 10
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 15
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 20
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 25
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 30
            ModemWait(strhp & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 35
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 40
            ModemWait("AT+STGR=6,1,3", "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 45
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 50
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 55
            ' The single GPRS amount must bring '+STIN: 6' straight away, so there is no chain of
            ' type-3 entry screens here.
            ModemWait(intAmGPRS & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 60
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 65
            ModemWait("AT+STGR=6,1,2", "+STIN: 1", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 70
            ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 75
            ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 80
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 85
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 90
            ' Unlike the other two passes, the PIN is ended with Chr(26) here and the call waits
            ' for 'Ref.' with the trailing period.
            strResp = ModemWait(TBoxPin.Text & Chr(26), "Ref.", "ERROR", True, BooStatus)
            If BooStatus = False And Not (strResp.Contains("Modem Timeout")) Then
                BooDRGPRS = False
                strStatus = "G"
                strNote = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            Try
                ' The trimming works as in the other passes, but strNote is never filled from the
                ' trimmed reply here. An S or G result therefore keeps the empty note set above,
                ' and only strNote1 carries the text after 'Ref'.
                intstprsend = InStr(strResp, "M-Troni", CompareMethod.Text) + 31
                Try
                    strResp = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                Catch ex As Exception
                End Try
                BooDRGPRS = True

                If strResp.Contains("SUKSES") Then
                    strStatus = "S"
                    Try
                        intstprsend = InStr(strResp, "Ref", CompareMethod.Text) + 3
                        strNote1 = Microsoft.VisualBasic.Right(strResp, (strResp.Length - intstprsend))
                    Catch ex As Exception
                    End Try
                Else
                    If strResp.Contains("Modem Timeout") Then
                        strStatus = "P"
                        strNote = "Modem Timeout"
                    Else
                        strStatus = "G"
                        BooDRGPRS = False
                    End If
                End If
            Catch
                ' As in the SMS pass, an exception that reaches here sets status P without
                ' changing BooDRGPRS.
                strStatus = "P"
                strNote = "Unknow Error"
            End Try
            PBar.Value = 100

            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & strResp & vbNewLine)
            timer1.Enabled = False

            If BooDRGPRS = True Then
                ' Tag G marks the GPRS pass in the database.
                Updatedatabase(intrx, strhp, "G", strStatus, strNote, strNote1)
            End If
        End If
        '=====================================================================================================================
        Finally
        ' Runs on normal completion, on every Exit Sub inside the Try and on any exception, such
        ' as a failed CInt. The exception itself is not caught, so it still reaches the caller
        ' once the buttons have been restored.
        EnaBut()
        BtnRefresh.Enabled = True
        End Try
        ' These closing lines run only when no pass left early, so 'Transfer Selesai' means every
        ' pass that had an amount got through its menu steps, whatever status its reply was given.
        timer1.Enabled = False
        BooTopup = False
        MessageBox.Show("Transfer Selesai")
    End Sub

End Class
