' Performs a top-up for one phone number by driving a modem through fixed scripts of AT commands.
' There are up to three sections, regular credit, SMS packages and GPRS, and each runs only when
' DtProduc gives it a positive quantity. Every command goes through ModemWait, and the shared
' BooStatus field is read after each call; the first failed check leaves the method. The final
' reply of a section is trimmed and classified as S, P or G, and S and P results are written
' through Updatedatabase with a section letter. BooTopup, the buttons and timer1 are restored in a
' Finally block on every exit from the Try.
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intrx is not used by the modem script; it is only handed on to Updatedatabase. strhp is both
    ''' sent to the modem and passed to Updatedatabase. The two input checks below run before DisBut
    ''' and before the Try, so when they exit the Finally block does not run. That is why each of
    ''' them resets BooTopup itself.
    ''' </summary>
    Sub OldMenuTopup(ByVal intrx As Integer, ByVal strhp As String)
        ' BooTopup stays True for the whole run. Every path out of the method sets it back to
        ' False: the two input checks do it directly, each failure branch does it, and the Finally
        ' block does it again.
        BooTopup = True
        ' An empty PIN stops the run before any modem traffic or button change. Focus moves to the
        ' PIN box so it can be typed straight away.
        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")
            TBoxPin.Focus()
            BooTopup = False
            Exit Sub
        End If

        ' An empty phone number is rejected the same way, but no control gets focus. Only an empty
        ' string is rejected; the number's format is not checked here.
        If strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False
            Exit Sub
        End If

        ' BtnRefresh stays disabled until the Finally block turns it back on. This covers normal
        ' completion, every early Exit Sub inside the Try and any exception thrown inside it.
        BtnRefresh.Enabled = False

        ' DisBut is called before the Try. The EnaBut call in the Finally block is what undoes it
        ' on every exit from the Try.
        DisBut()
        ' The Try has a Finally but no Catch. If any step throws, for example a non-numeric
        ' quantity in DtProduc, the UI is restored and the exception then reaches the caller. In
        ' that case the closing "Transfer Selesai" message is never shown.
        Try
        ' Each local holds the quantity read from DtProduc for one product code. Zero means the
        ' code was missing or set to zero. A section runs only when at least one of its quantities
        ' is above zero.
        Dim isireg5k As Integer
        Dim isireg10k As Integer
        Dim isireg20k As Integer
        Dim isireg25k As Integer
        Dim isireg50k As Integer
        Dim isireg100k As Integer
        Dim isireg150k As Integer

        Dim isis5 As Integer
        Dim isis8 As Integer
        Dim isis30 As Integer

        Dim isig5 As Integer

        ' The three flags decide whether a section's result is written through Updatedatabase.
        ' Each starts False and becomes True only when that section's final reply is classified as
        ' S or P.
        Dim booSIMT As Boolean
        Dim booSimS As Boolean
        Dim boosimg5 As Boolean

        ' s9 holds the raw reply to a section's final PIN step, and is then trimmed in place. It
        ' is shared by all three sections but is always overwritten before it is read.
        Dim s9 As String = ""

        booSIMT = False

        booSimS = False

        boosimg5 = False

        isireg5k = 0
        isireg10k = 0
        isireg20k = 0
        isireg25k = 0
        isireg50k = 0
        isireg100k = 0
        isireg150k = 0

        isis5 = 0
        isis8 = 0
        isis30 = 0

        isig5 = 0

        ' The Integer 0 is converted implicitly to the text "0". The same reset is done again at
        ' the start of the SMS and GPRS sections.
        Label16.Text = 0

        ' Column 0 of each row is matched as a product code and column 1 is converted to Integer.
        ' Codes not listed below are ignored. When a code appears in more than one row, the last
        ' row wins. A value in column 1 that cannot convert to Integer throws, and that ends the
        ' whole method.
        For Each r As Object In DtProduc.Rows
            Select Case r(0)
                Case "5"
                    isireg5k = r(1)
                Case "10"
                    isireg10k = r(1)
                Case "20"
                    isireg20k = r(1)
                Case "25"
                    isireg25k = r(1)
                Case "50"
                    isireg50k = r(1)
                Case "100"
                    isireg100k = r(1)
                Case "150"
                    isireg150k = r(1)
                Case "S5"
                    isis5 = r(1)
                Case "S8"
                    isis8 = r(1)
                Case "S30"
                    isis30 = r(1)
                Case "G5"
                    isig5 = r(1)
            End Select
        Next

        ' stat is the one-letter outcome: S when the reply contains SUKSES, P when it contains
        ' "Modem Timeout", G otherwise. s10 is the message stored with it, and s8 is the reference
        ' text cut from a successful reply.
        Dim stat As String = ""
        Dim s10 As String = ""
        Dim s8 As String = ""
        PBar.Value = 0

        ' The regular section runs when any one of its seven quantities is positive. The script
        ' below still sends all seven values, so a quantity of zero is sent as "0". Only the 150
        ' step depends on its own quantity.
        If isireg5k > 0 Or isireg10k > 0 Or isireg20k > 0 Or isireg25k > 0 Or isireg50k > 0 Or isireg100k > 0 Or isireg150k > 0 Then
            ' timer1 runs only while a section is working. It is switched off on each exit path of
            ' the section and again in the Finally block.
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            PBar.Value = 2
            ' The result of this command is not checked directly. The next ModemWait calls
            ' overwrite BooStatus before anything reads it.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            ' Thread.Sleep takes milliseconds and blocks the UI thread for intdelay_before_send.
            ' DoEvents then processes queued window messages, so the log lines and progress bar
            ' appended above repaint before the script continues.
            System.Threading.Thread.Sleep(intdelay_before_send)

            Application.DoEvents()
            PBar.Value = 4
            ' The three deletes are never checked on their own. Each ModemWait call overwrites
            ' BooStatus, so the check after AT+STGI=0 sees only that last call's outcome.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            ' Every check in the script follows the same pattern: log the failure, stop timer1,
            ' clear BooTopup and leave. Leaving skips the closing message and skips Updatedatabase
            ' for this section and for every later one.
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 6
            ' From here on the script alternates AT+STGI and AT+STGR commands. Each call names the
            ' exact reply text ModemWait must see before the next command is allowed to go out.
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
            ' A ">" reply is the prompt that lets the next call send free text. That text is
            ' finished with Chr(26), the Ctrl+Z character.
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 12
            ' The phone number is sent as typed, followed by Ctrl+Z. The script then needs "+STIN:
            ' 6" rather than "+STIN: 3", which is why AT+STGI=6 follows.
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
            ' The last field of AT+STGR=6,1,x is the one value in this position that differs
            ' between sections. It is 1 here, 2 in the SMS section and 3 in the GPRS section.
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
            ' The Integer quantity becomes decimal text by concatenation. For example, isireg5k =
            ' 2 sends "2" followed by Ctrl+Z. A missing 5 code sends "0" followed by Ctrl+Z.
            ModemWait(isireg5k & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ModemWait(isireg10k & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ModemWait(isireg20k & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ModemWait(isireg25k & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ModemWait(isireg50k & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ' After the 100 quantity the script waits for "+STIN: 6" instead of "+STIN: 3". This
            ' ends the chain of amount prompts and leads into the AT+STGI=6 step.
            ModemWait(isireg100k & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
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

            ' boneeds is cleared at the start of the 150 branch and set again at its end. Every
            ' failure inside that branch leaves the method, so boneeds is True on every path that
            ' reaches the If boneeds test.
            Dim boneeds As Boolean = True
            ' The extra 150 steps are sent only when the 150 quantity is positive. Otherwise the
            ' script moves straight from the AT+STGI=6 above to the closing steps.
            If isireg150k > 0 Then
                boneeds = False
                PBar.Value = 58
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
                ' The literal text "150" is answered at this prompt before the 150 quantity is
                ' sent at the next one. For example, a quantity of 3 sends "150" and then "3",
                ' each followed by Ctrl+Z.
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
                ModemWait(isireg150k & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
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
                boneeds = True
            End If

            If boneeds Then
                PBar.Value = 74
                ' The closing steps are AT+STGR=6,1,2 expecting "+STIN: 1", then AT+STGI=1 and
                ' AT+STGR=1 expecting "+STIN: 3". They lead to a final ">" prompt where the PIN is
                ' entered.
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

                ' The PIN from TBoxPin is sent without Ctrl+Z, and the call waits for a reply
                ' containing "Ref". Unlike the earlier steps, the returned text is kept, because
                ' it carries the outcome of the top-up.
                s9 = ModemWait(TBoxPin.Text, "Ref", "ERROR", True, BooStatus)
                PBar.Value = 100
                ' A failed status stops the section only when the reply does not mention "Modem
                ' Timeout". A timeout carries on and is classified as pending (P) below. Because
                ' And evaluates both sides, s9.Contains is called even when BooStatus is True.
                If BooStatus = False And s9.Contains("Modem Timeout") = False Then
                    booSIMT = False
                    stat = "G"
                    s10 = "GAGAL, Modem Error"
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                    timer1.Enabled = False
                    EnaBut()
                    BooTopup = False
                    Exit Sub
                End If
                ' InStr is 1-based and returns 0 when the text is absent. With "M-Troni" at
                ' position 5, iOke is 36 and Right keeps everything after the first 36 characters.
                ' If "M-Troni" is absent, the first 31 characters are dropped. A reply shorter
                ' than iOke gives Right a negative length, which throws.
                Dim iOke As Integer = InStr(s9, "M-Troni", CompareMethod.Text) + 31
                Try
                    s9 = Microsoft.VisualBasic.Right(s9, (s9.Length - iOke))
                Catch ex As Exception
                    ' In this section a failed trim replaces the reply with "Modem Timeout", so
                    ' the check below classifies it as P. The SMS and GPRS sections instead keep
                    ' the untrimmed reply when the trim throws.
                    s9 = "Modem Timeout"
                End Try

                ' Here s10 is the trimmed reply for every outcome, including a timeout. The other
                ' two sections store the fixed text "Modem Timeout" for that case.
                s10 = s9
                booSIMT = True
                ' Contains is case-sensitive, so only upper-case SUKSES counts as success. For S,
                ' the reference is cut from the text after the first "Ref", which InStr matches
                ' without regard to case.
                If s9.Contains("SUKSES") Then
                    stat = "S"
                    Try
                        ' iAt is the match position plus 3, so "Ref" and the one character after
                        ' it are dropped. For example, in "SUKSES Ref:ABC" the match is at 8, iAt
                        ' is 11, and Right(s9, 14 - 11) gives "ABC". If there is no match, only
                        ' the first three characters are dropped.
                        Dim iAt As Integer = InStr(s9, "Ref", CompareMethod.Text) + 3
                        s8 = Microsoft.VisualBasic.Right(s9, (s9.Length - iAt))
                    Catch ex As Exception
                    End Try
                ElseIf s9.Contains("Modem Timeout") Then
                    stat = "P"
                Else
                    ' A G result clears booSIMT, so the failed reply is logged but not written
                    ' through Updatedatabase.
                    stat = "G"
                    booSIMT = False
                End If
                PBar.Value = 100
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & s9 & vbNewLine)


            Else

                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error" & vbNewLine)

            End If
            ' ScrollToCaret keeps the newest line of the summary log visible.
            RTBoxSum.ScrollToCaret()
            timer1.Enabled = False
            ' Only S and P outcomes reach Updatedatabase. They are recorded with the section
            ' letter "R", the outcome letter, the stored message and the reference, which stays
            ' empty unless the result was S.
            If booSIMT Then
                Updatedatabase(intrx, strhp, "R", stat, s10, s8)
            End If
        End If

        ' The outcome variables are cleared between sections so that a value from the regular run
        ' cannot be written with the SMS or GPRS record.
        stat = ""
        s10 = ""
        s8 = ""
        PBar.Value = 0

        ' The SMS section runs when any one of S5, S8 or S30 is positive. All three values are
        ' still sent, with zero going out as "0".
        If isis5 > 0 Or isis8 > 0 Or isis30 > 0 Then
            Label16.Text = 0
            timer1.Enabled = True
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi SMS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi SMS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            PBar.Value = 4
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            System.Threading.Thread.Sleep(intdelay_before_send)

            Application.DoEvents()
            PBar.Value = 8
            ' Only one delete is sent here, and as in the regular section its result is
            ' overwritten by AT+STGI=0 before it is checked.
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
            ' This phone-number step passes True as the fourth ModemWait argument. The regular and
            ' GPRS sections pass False at the same step.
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
            ' In this section AT+STGR=6,1,2 is expected to return "OK", not "+STIN: 3". The script
            ' then reads item 3 with AT+STGI=3.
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
            ' The SMS quantities are sent in the order S5, S8, S30. Each one follows a ">" prompt
            ' and is finished with Ctrl+Z.
            ModemWait(isis5 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ModemWait(isis8 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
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
            ' After S30 the script waits for "+STIN: 6". This ends the chain of SMS amount
            ' prompts, as the 100 step does in the regular section.
            ModemWait(isis30 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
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
            ' The PIN is sent without Ctrl+Z, and the call waits for "Ref", the same as in the
            ' regular section.
            s9 = ModemWait(TBoxPin.Text, "Ref", "ERROR", True, BooStatus)
            ' As in the regular section, only a failure that is not a timeout stops here. A
            ' timeout goes on to be classified as P.
            If BooStatus = False And s9.Contains("Modem Timeout") = False Then
                booSimS = False
                stat = "G"
                s10 = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            Try
                ' The trim uses the same arithmetic as the regular section. Here, though, a
                ' throwing Right is swallowed and s9 keeps the untrimmed reply.
                Dim iOke As Integer = InStr(s9, "M-Troni", CompareMethod.Text) + 31

                Try
                    s9 = Microsoft.VisualBasic.Right(s9, (s9.Length - iOke))
                Catch ex As Exception
                End Try
                ' s10 starts as the trimmed or untrimmed reply, and is then replaced with fixed
                ' text for a timeout.
                s10 = s9

                ' booSimS becomes True before the reply is classified, and only a G result turns
                ' it back to False.
                booSimS = True
                If s9.Contains("SUKSES") Then
                    stat = "S"
                    Try
                        Dim iAt As Integer = InStr(s9, "Ref", CompareMethod.Text) + 3
                        s8 = Microsoft.VisualBasic.Right(s9, (s9.Length - iAt))
                    Catch ex As Exception

                    End Try
                ElseIf s9.Contains("Modem Timeout") Then
                    stat = "P"
                    ' For a timeout the stored message is the fixed text "Modem Timeout", whatever
                    ' else the reply contained.
                    s10 = "Modem Timeout"
                Else
                    stat = "G"
                    booSimS = False
                End If
            Catch ex As Exception
                ' If anything in this block throws before booSimS is set, the flag stays False. In
                ' that case the P status and "Unknow Error" message are logged only through s9 and
                ' are not passed to Updatedatabase.
                stat = "P"
                s10 = "Unknow Error"
            End Try
            PBar.Value = 100
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & s9 & vbNewLine)

            timer1.Enabled = False
            If booSimS Then
                ' SMS results are recorded with the section letter "S", and again only for S or P
                ' outcomes.
                Updatedatabase(intrx, strhp, "S", stat, s10, s8)
            End If
        End If
        ' These are cleared so that the GPRS record starts empty, just as after the regular
        ' section.
        stat = ""
        s10 = ""
        s8 = ""

        ' The GPRS section has a single quantity, G5, and runs only when it is positive.
        If isig5 > 0 Then
            PBar.Value = 0
            Label16.Text = 0
            timer1.Enabled = True
            ' This timestamp format has no space before the closing bracket, so these two log
            ' lines look slightly different from all the others.
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss]") & " Isi GPRS ke " & strhp & vbNewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss]") & " Isi GPRS ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            PBar.Value = 5
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            System.Threading.Thread.Sleep(intdelay_before_send)

            Application.DoEvents()
            ' The window title is changed here and nothing shown resets it, so it stays after the
            ' method returns.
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
            ' The last field is 3 here, which is what tells this section's script apart from the
            ' regular and SMS scripts at the same step.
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
            ' G5 is the only GPRS amount. After it the script waits for "+STIN: 6" directly, with
            ' no further amount prompts.
            ModemWait(isig5 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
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
            ' Unlike the other two sections, the PIN is finished with Ctrl+Z here, and the call
            ' waits for "Ref." with a dot.
            s9 = ModemWait(TBoxPin.Text & Chr(26), "Ref.", "ERROR", True, BooStatus)
            ' A failure that is not a timeout stops here without writing a record, exactly as in
            ' the other sections.
            If BooStatus = False And s9.Contains("Modem Timeout") = False Then
                boosimg5 = False
                stat = "G"
                s10 = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine)


                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            Try
                ' The trim is the same as in the SMS section: a reply too short to trim keeps its
                ' full text.
                Dim iOke As Integer = InStr(s9, "M-Troni", CompareMethod.Text) + 31
                Try
                    s9 = Microsoft.VisualBasic.Right(s9, (s9.Length - iOke))
                Catch ex As Exception
                End Try

                ' s10 holds the trimmed reply text, replaced below for a timeout result.
                s10 = s9
                ' boosimg5 becomes True before classification, so both S and P outcomes lead to a
                ' database write.
                boosimg5 = True
                If s9.Contains("SUKSES") Then
                    stat = "S"
                    Try
                        Dim iAt As Integer = InStr(s9, "Ref", CompareMethod.Text) + 3
                        s8 = Microsoft.VisualBasic.Right(s9, (s9.Length - iAt))
                    Catch ex As Exception

                    End Try
                ElseIf s9.Contains("Modem Timeout") Then
                    stat = "P"
                    s10 = "Modem Timeout"
                Else
                    stat = "G"
                    boosimg5 = False
                End If

            Catch ex As Exception
                ' An exception here leaves boosimg5 as it was. If the flag was not yet set,
                ' nothing is written.
                stat = "P"
                s10 = "Unknow Error"
            End Try

            PBar.Value = 100
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & s9 & vbNewLine)

            timer1.Enabled = False
            If boosimg5 Then
                ' GPRS results are recorded with the section letter "G".
                Updatedatabase(intrx, strhp, "G", stat, s10, s8)
            End If
        End If
        ' The buttons are re-enabled on every exit. The closing message is reached only when no
        ' section left early, and appears even if some sections ended as "G".
        Finally
        ' The Finally block runs on normal completion, on every Exit Sub inside the Try and on any
        ' exception. It restores the buttons, switches timer1 off and clears BooTopup, whatever
        ' state the failed section left them in.
        EnaBut()
        BtnRefresh.Enabled = True
        timer1.Enabled = False
        BooTopup = False
        End Try
        ' The message is shown only after all three sections have finished without an early exit
        ' or an exception.
        MessageBox.Show("Transfer Selesai")
    End Sub
End Class
