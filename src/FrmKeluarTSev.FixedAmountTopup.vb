' Runs one prepaid top-up to a phone number by driving the modem's SIM Toolkit menu with AT
' commands, then records the outcome. Topup1 checks the PIN box and the number, reads the amounts
' from DtProduc and steps through the menu with ModemWait, stopping at the first step whose
' BooStatus comes back False. After the last menu step it waits for the SMS reply, classifies it
' as "S", "G" or "P" and hands it to Updatedatabase1. Buttons stay disabled and timer1 runs during
' the exchange, and BooTopup is cleared before each return.
Imports Infragistics.Win
Imports LumenWorks.Framework.IO.Csv
Imports System.IO.Ports

Imports Infragistics.Documents.Excel
Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intrx is used only when passing the result to Updatedatabase1. The two checks below sit
    ''' before the Try, so failing them leaves the buttons enabled and shows no closing message.
    ''' </summary>
    Sub Topup1(ByVal intrx As Integer, ByVal strhp As String)
        BooTopup = True
        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")
            TBoxPin.Focus()
            BooTopup = False
            Return
        End If
        If strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False
            Return
        End If
        ' The Finally re-enables these buttons on every exit from the Try, but a Return inside it
        ' skips the "Transfer Selesai" box at the end.
        BtnRefresh.Enabled = False
        DisBut()
        Try
        Dim BooReady As Boolean
        Dim introw As Integer = 0
        Dim intisistub, int100, int1000, int300, int50 As Integer
        Dim strmsg, strsts As String
        Dim strreadatzb As String = ""
        Dim strresult As String
        BooReady = False
        intisistub = 0
        int50 = 0
        int100 = 0
        int300 = 0
        int1000 = 0
        ' Label16 always shows 0 here, because intisistub was just reset and the scan below runs
        ' afterwards.
        Label16.Text = intisistub
        ' Column 1 of each row is an amount: the four fixed nominals fill their own slots and any
        ' other value becomes the custom amount. A later row overwrites an earlier one in the same
        ' slot, so rows 50000 and 75000 give int50 = 50000 and intisistub = 75000, and both menu
        ' items are sent.
        For Each row In DtProduc.Rows
            Select Case row(1)
                Case 50000
                    int50 = row(1)
                Case 100000
                    int100 = row(1)
                Case 300000
                    int300 = row(1)
                Case 1000000
                    int1000 = row(1)
                Case Else
                    intisistub = row(1)
            End Select
        Next

        strresult = ""
        strmsg = ""
        strsts = ""
        PBar.Value = 0
        ' If no amount is positive, the Else branch only logs a failure and BooReady stays False,
        ' so nothing is written to the database.
        If int50 > 0 Or int100 > 0 Or int300 > 0 Or int1000 Or intisistub > 0 Then
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbCrLf)  'logging
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbCrLf)
            'logging

            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbCrLf)  'logging
            PBar.Value = 2
            ' The standard +CNMI setting 2,2,2,1,1 makes the modem push new SMS straight to the
            ' serial link as +CMT lines. The reply parsing at the end searches for that "CMT:"
            ' text.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)

            ' Sleep blocks the UI thread, and DoEvents then lets the queued log and progress-bar
            ' repaints run.
            Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()
            PBar.Value = 4
            ' The three deletes clear SMS slots 1 to 3. BooStatus is overwritten by each call, so
            ' only the result of AT+STGI=0 is tested below.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ' +STGI reads the pending SIM Toolkit command and +STGR answers it, the first argument
            ' naming the command type. Each call waits for its expected text or "ERROR".
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If

            PBar.Value = 6
            ' This answers the main menu with item 2, and AT+STGI=6 then reads the item list it
            ' opens.
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False


                Return
            End If
            PBar.Value = 8
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If

            ' Item numbers 1 to 4 select the fixed nominals in ascending order; item 5 is the
            ' custom amount.
            If int50 > 0 Then
                ModemWait("AT+STGR=6,1,1", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
            End If

            If int100 > 0 Then
                ModemWait("AT+STGR=6,1,2", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
            End If

            If int300 > 0 Then
                ModemWait("AT+STGR=6,1,3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
            End If

            If int1000 > 0 Then
                ModemWait("AT+STGR=6,1,4", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
            End If

            If intisistub > 0 Then
                ' The custom item waits for "+STIN", the next toolkit command. Then comes the
                ' input dialog: STGI=3 reads it, STGR=3,1 waits for the ">" prompt, and the text
                ' ended by Chr(26) (Ctrl-Z) submits it. For 75000 the modem receives "75000"
                ' followed by Ctrl-Z.
                ModemWait("AT+STGR=6,1,5", "+STIN", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
                PBar.Value = 64
                ModemWait(intisistub & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                    timer1.Enabled = False
                    BooTopup = False
                    Return
                End If
            End If
            ' The phone number goes through the same three-step input dialog, waiting for "+STIN:
            ' 3" before the next prompt.
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            PBar.Value = 50
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            PBar.Value = 55
            ModemWait(strhp & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            PBar.Value = 70

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            ' The PIN is typed from TBoxPin the same way, but any "+STIN" is accepted as the next
            ' step.
            ModemWait(TBoxPin.Text & Chr(26), "+STIN", "ERROR", True, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            ModemWait("AT+STGI=1", "OK", "ERROR", True, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            PBar.Value = 80
            ' This answers the display-text command read by STGI=1, and it is the last menu step.
            ModemWait("AT+STGR=1", "+STIN:", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
                Return
            End If
            ' The top-up has been sent. The result stays pending ("P") until the reply is parsed.
            ' If the read below fails, it is recorded as failed ("G"); a timeout stays pending ("P").
            BooReady = True
            strresult = "P"
            BooTopup = True
            PBar.Value = 90
            ' An empty command sends nothing new and only waits for "Ref." or "ERROR" in the
            ' incoming text. A timeout is recognised later only by "Modem Timeout" appearing in
            ' the returned string.
            strreadatzb = ModemWait("", "Ref.", "ERROR", False, BooStatus)
            ' Only a failure that is not a timeout is recorded as "G" here. A timeout goes to the
            ' Else branch, where its "Modem Timeout" text leads to "P".
            If BooStatus = False And strreadatzb.Contains("Modem Timeout") = False Then
                strresult = "G"
                strmsg = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)  'logging
                timer1.Enabled = False
                BooTopup = False
            Else
            Try
                ' InStr is 1-based and returns 0 when the tag is absent, so intindex is at least
                ' 14. If "CMT:" starts at position 3, intindex is 17 and the first 17 characters
                ' are dropped.
                Dim intindex As Integer = InStr(strreadatzb, "CMT:", CompareMethod.Text) + 14
                Try
                    ' When the text is shorter than intindex, Right gets a negative length and
                    ' throws. The catch then leaves strreadatzb as it was, quotes included.
                    strreadatzb = Strings.Right(strreadatzb, strreadatzb.Length - intindex).Replace(Chr(34), "")
                Catch ex As Exception

                End Try
                BooReady = True

                strmsg = strreadatzb
                ' Only this success phrase gives "S". Any other reply without the timeout text is
                ' "G", and the whole text becomes the stored message.
                If strreadatzb.Contains("Kamu telah berhasil") Then
                    strresult = "S"
                    Try
                        ' If "Ref." starts at position 50, intindex1 is 54 and strsts is up to 20
                        ' characters starting at position 55. When "Ref." is missing, intindex1 is
                        ' exactly 4 and strsts stays empty.
                        Dim intindex1 As Integer = InStr(strreadatzb, "Ref.", CompareMethod.Text) + 4
                        If intindex1 > 4 Then
                            strsts = Strings.Left(Strings.Right(strreadatzb, strreadatzb.Length - intindex1), 20)
                        Else
                            strsts = ""
                        End If
                    Catch ex As Exception

                    End Try
                ElseIf strreadatzb.Contains("Modem Timeout") Then
                    strresult = "P"
                    strmsg = "Modem Timeout"
                Else
                    strresult = "G"
                End If

            Catch ex As Exception
                ' Any other exception while parsing leaves the top-up pending rather than failed.
                strresult = "P"
                strmsg = "Unknow Error"
            End Try
            End If
            PBar.Value = 100
            ' This logs the reply after trimming, or the raw text when trimming threw.
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & strreadatzb & vbCrLf)  'logging

        Else

            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error" & vbCrLf)  'logging

        End If
        RTBoxSum.ScrollToCaret()

        timer1.Enabled = False
        ' BooReady becomes True only after every menu step succeeded, so a write happens even for
        ' "G" results read after that point. Slashes in the message are turned into dashes before
        ' it is passed on.
        If BooReady = True Then
            Updatedatabase1(intrx, strhp, strresult, strmsg.Replace("/", "-"), strsts)    'update database
        End If
        Finally
        EnaBut()

        BtnRefresh.Enabled = True
        End Try
        ' This code is reached only when the Try ran to its end without a Return, including the
        ' no-amount case, so the closing message shows then too.
        timer1.Enabled = False
        BooTopup = False
        MessageBox.Show("Transfer Selesai")
    End Sub

End Class
