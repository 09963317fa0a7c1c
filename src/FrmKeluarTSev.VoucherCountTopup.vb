' Runs one voucher top-up as a scripted AT-command dialogue with the modem and records the
' outcome. Topup reads a quantity per denomination code from DtProduc and builds a summary text
' from the non-zero ones. It then walks a fixed chain of ModemWait calls, where the reply token
' named in each call decides through BooStatus whether the next step may run. The last step sends
' the PIN from TBoxPin, and its reply is cut down to a result text, a status letter and a
' reference. These may be texted to branch numbers and are passed to Updatedatabase. BooTopup
' stays True while the method runs, and the buttons turned off at the start come back through the
' Finally block.
Imports System.Math

Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intrx and strhp are passed unchanged to Updatedatabase, and strhpcab is a comma-separated
    ''' list of numbers that may receive the summary text. BooTopup is raised first and cleared
    ''' again on every path that returns normally. The Try has no Catch, so if an exception escapes
    ''' it, the buttons are still restored but BooTopup is left True.
    ''' </summary>
    Overridable Sub Topup(ByVal intrx As Integer, ByVal strhp As String, ByVal strhpcab As String)
        BooTopup = True

        ' The PIN is the text entered at the final step of the dialogue, so an empty box is
        ' refused before anything else, and focus goes back to the box. This exit and the next
        ' happen before any control is disabled, so they need no restore.
        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")
            TBoxPin.Focus()
            BooTopup = False
            Exit Sub
        End If

        ' strhp is the first value entered in the dialogue and part of the summary text. Only an
        ' exactly empty string is caught here; a string of spaces passes.
        If strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False
            Exit Sub
        End If

        ' Controls are turned off just before the Try so that the Finally block, which turns them
        ' back on, pairs with every exit that follows.
        BtnRefresh.Enabled = False
        DisBut() 'Disable button
        Try

        Dim intProc As Integer = 0

        Dim strSMS, strresult, strStatus, strRefno As String
        ' The loop below appends code=quantity pairs to this header. With CboSDe "X", number
        ' "0812" and rows (5, 3), (10, 0), (S8, 2), the text ends as MUT;X;0812;5=3,S8=2. The
        ' first pair follows the ';' and each later pair takes a comma.
        strSMS = "MUT;" & CboSDe.Text.Trim & ";" & strhp.Trim & ";"
        strRefno = ""
        ' BooTrx decides whether Updatedatabase is called at the end; it is only raised after the
        ' PIN reply has been parsed.
        Dim BooTrx As Boolean = False, BooTrxC As Boolean = False, BooFlagCab As Boolean = False

        ' Every quantity starts at zero, so a code missing from DtProduc counts as none. Its
        ' optional block is then skipped, and a fixed entry below sends 0 for it.
        Dim int2, int5, int10, int12, int20, int25, int50, int100, int150, intS5, intS8, intS30, intg5 As Integer
        int2 = 0
        int5 = 0
        int10 = 0
        int12 = 0
        int20 = 0
        int25 = 0
        int50 = 0
        int100 = 0
        int150 = 0
        intS5 = 0
        intS8 = 0
        intS30 = 0
        intg5 = 0

        Label16.Text = 0
        'Menentukan format data sms
        For Each row As Object In DtProduc.Rows
            ' Column 0 holds the denomination code and column 1 its quantity. If a code appears in
            ' two rows, the variable keeps the last row's quantity, but both rows are appended to
            ' the summary text.
            Select Case row(0)
                Case "2"
                    int2 = row(1)
                Case "5"
                    int5 = row(1)
                Case "10"
                    int10 = row(1)
                Case "12"
                    int12 = row(1)
                Case "20"
                    int20 = row(1)
                Case "25"
                    int25 = row(1)
                Case "50"
                    int50 = row(1)
                Case "100"
                    int100 = row(1)
                Case "150"
                    int150 = row(1)
                Case "S5"
                    intS5 = row(1)
                Case "S8"
                    intS8 = row(1)
                Case "S30"
                    intS30 = row(1)
                Case "G5"
                    intg5 = row(1)
            End Select

            ' This test sits outside the Select, so a row whose code matches no Case arm still
            ' enters the summary text when its quantity is above zero. The separator check looks
            ' at the last character: right after the header it is ';', so no comma is added.
            If row(1) > 0 Then
                If Microsoft.VisualBasic.Right(strSMS.Trim, 1) = ";" Then
                    strSMS = strSMS & row(0) & "=" & row(1)

                Else
                    strSMS = strSMS & "," & row(0) & "=" & row(1)
                End If
            End If


        Next

        'Cek apakah nominal 2 dan 12 dicheck bersamaan

        If int2 > 0 And int12 > 0 Then
            ' 2 and 12 together are rejected before anything reaches the modem. This Exit Sub is
            ' inside the Try, so Finally still restores the buttons, but timer1 and the lines
            ' after End Try are not reached.
            MessageBox.Show("Trx GAGAL, Nom 2 dan 12 tidak bisa ditopup secara bersamaan")
            BooTopup = False
            Exit Sub
        End If

        ' Refno stays empty unless a SUKSES reply carries a Ref marker; strStatus and strresult
        ' are filled from the parsed PIN reply.
        Dim Refno As String
        strStatus = ""
        strresult = ""
        Refno = ""

        PBar.Value = 0

        int150 = 0
        ' These ten quantities are the only ones that start the dialogue. When none of them is
        ' above zero, nothing is sent, logged or recorded, and control passes to Finally.
        If int2 > 0 Or int5 > 0 Or int10 > 0 Or int12 > 0 Or int20 > 0 Or int25 > 0 Or int50 > 0 Or int100 > 0 Or intS8 > 0 Or intS30 > 0 Then
            ' timer1 runs only for the length of the dialogue. Every failure exit below turns it
            ' off before leaving.
            timer1.Enabled = True
            RTBoxAt.AppendText((Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbCrLf))
            RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp) & vbCrLf)

            RTBoxAt.AppendText((Now.ToString("[ HH:mm:ss ]") & " delay.... ") & vbCrLf)
            PBar.Value = 2
            ' AT+CNMI is the standard command that sets how the modem reports new messages. Sleep
            ' blocks the UI thread for intdelay_before_send milliseconds, and DoEvents afterward
            ' lets the queued log lines and progress bar repaint.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()

            PBar.Value = 4
            'hapus smsin dan smsout

            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ' AT+CMGD deletes the stored messages at indexes 1 to 3, and then AT+STGI=0 is sent.
            ' The test below reads only the BooStatus left after AT+STGI=0, so a failure in an
            ' earlier call of this group is not caught by itself.
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)

            ' Every failure block has this shape: log one line to RTBoxSum, stop timer1, clear
            ' BooTopup and leave. Finally then restores the buttons, but a failed run never shows
            ' Transfer Selesai and never calls Updatedatabase.
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 6
            ' Each step names the reply that counts as success: OK, the > text prompt, or a +STIN:
            ' n line. The n that a step waits for is the n the following AT+STGI asks about, so
            ' the calls must stay in this order.
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 8

            'kirim sms

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 10

            ' AT+STGR=3,1 waits for the > prompt. The text written after it is ended with Chr(26),
            ' the Ctrl-Z that closes entered text in AT command mode.
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 12

            ' The destination number is the first entry. Here the modem is expected to answer
            ' +STIN: 6 instead of 3, which leads into the STGI=6 / STGR=6,1,1 pair that follows.
            ModemWait(strhp & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 14

            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 16

            ' Answering the +STIN: 6 step must bring the dialogue back to +STIN: 3 before the
            ' quantity entries can start.
            ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)

            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 18

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 20

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 22

            ' From here, the quantities for 5, 10, 20, 25, 50 and 100 are entered in that fixed
            ' order, each as STGI=3, STGR=3,1, then the value with Ctrl-Z. They are sent even when
            ' zero. An Integer joined with & becomes its decimal text, so a quantity of 3 sends
            ' "3" followed by Ctrl-Z.
            ModemWait(int5 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 24
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 26

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 28

            ' This is the entry for 10, using the same three-call pattern. A failure at any of the
            ' three calls ends the run with nothing recorded.
            ModemWait(int10 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 30
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 32

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 34

            ModemWait(int20 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 36
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 38

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 40

            ModemWait(int25 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 42
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 44

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 46

            ' The entry for 50 is the last one answered with +STIN: 3. The progress value jumps
            ' from 48 to 52 around it.
            ModemWait(int50 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 48
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 52

            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 54

            ' The quantity for 100 is expected to be answered with +STIN: 6, which the STGI=6
            ' below reads. Every optional block that follows starts with STGR=6,1,1 from this
            ' state.
            ModemWait(int100 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 56
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            ' boo100 is lowered when an optional block starts and raised again once that block
            ' completes its last step.
            Dim boo100 As Boolean = True

            ' The block for 2 goes back to +STIN: 3 and enters two values: the fixed 2000 and then
            ' int2. The second value is answered with +STIN: 6, so the next block or the closing
            ' part can start from state 6 again.
            If int2 > 0 Then
                boo100 = False

                PBar.Value = 58

                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 60
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 62

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 64

                ' The value 2000 is written as it stands, ahead of the quantity; it does not
                ' depend on any input.
                ModemWait(2000 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 66

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 68

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 70

                ModemWait(int2 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 72
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                boo100 = True

            End If

            ' The block for 12 follows the same pattern, with 12000 before int12, and uses
            ' progress values 73 to 76. The earlier check keeps it from running in the same call
            ' as the block for 2.
            If int12 > 0 Then
                boo100 = False
                PBar.Value = 73
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 74

                ' The fixed value 12000 is entered at the text prompt before the quantity for 12.
                ModemWait(12000 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 75

                ModemWait(int12 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 76
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                boo100 = True
            End If

            ' The block for 150 has the same shape, with the literal 150 before int150, and reuses
            ' the progress values of the block for 2.
            If int150 > 0 Then
                boo100 = False

                PBar.Value = 58

                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 60
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 62

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 64

                ModemWait(150 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 66

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 68

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 70

                ModemWait(int150 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                PBar.Value = 72
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                boo100 = True
            End If


            ' The block for S8 enters 8000 and then intS8. Like the earlier blocks it ends in
            ' state 6, so the S30 block can follow it directly.
            If intS8 > 0 Then
                boo100 = False

                PBar.Value = 74

                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 78
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 80

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 82

                ' The fixed value 8000 is entered at the text prompt before the S8 quantity.
                ModemWait(8000 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 83
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 84

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 85

                ModemWait(intS8 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 86
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                boo100 = True
            End If

            ' The block for S30 enters 30000 and then intS30. Its last expected reply depends on
            ' whether S8 was also entered in this run.
            If intS30 > 0 Then
                boo100 = False
                PBar.Value = 87
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 88
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 89
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 90
                ModemWait(30000 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 91
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 92

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 93
                ' When S8 was also entered, the modem is expected to answer +STIN: 1 directly.
                ' That replaces the STGR=6,1,2 step of the closing part, which is skipped in
                ' exactly this case. Otherwise, +STIN: 6 is expected and read with STGI=6 below.
                If intS8 > 0 Then
                    ModemWait(intS30 & Chr(26), "+STIN: 1", "ERROR", False, BooStatus)
                    If BooStatus = False Then
                        RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                        timer1.Enabled = False
                        BooTopup = False
                        Exit Sub
                    End If
                    boo100 = True
                Else
                    ModemWait(intS30 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                    If BooStatus = False Then
                        RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                        timer1.Enabled = False
                        BooTopup = False
                        Exit Sub
                    End If
                    PBar.Value = 94
                    ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                    If BooStatus = False Then
                        RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                        timer1.Enabled = False
                        BooTopup = False
                        Exit Sub
                    End If

                    boo100 = True
                End If


            End If


            If boo100 = True Then

                ' This step is skipped only when intS8 and intS30 are both above zero, because
                ' then the S30 entry already produced +STIN: 1. For example, intS8 = 2 with intS30
                ' = 1 skips it, while intS8 = 0 with intS30 = 1 runs it from the state 6 left by
                ' the S30 block.
                If intS8 = 0 Or intS30 = 0 Then
                    PBar.Value = 95
                    ModemWait("AT+STGR=6,1,2", "+STIN: 1", "ERROR", False, BooStatus)
                    If BooStatus = False Then
                        RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                        timer1.Enabled = False
                        BooTopup = False
                        Exit Sub
                    End If
                End If

                PBar.Value = 96
                ' From +STIN: 1, the dialogue reads item 1, answers it with AT+STGR=1, and must
                ' reach +STIN: 3 for the final text prompt.
                ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 97
                ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)

                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 98

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                PBar.Value = 99

                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ' The PIN is the last entry, and SUKSES is the success token given for it. The
                ' text returned in strRefno is the reply that gets parsed below.
                strRefno = ModemWait(TBoxPin.Text, "SUKSES", "ERROR", True, BooStatus)
                PBar.Value = 100
                ' A failed status ends the run only when the returned text lacks Modem Timeout. A
                ' text holding Modem Timeout continues and is recorded below with status P.
                If BooStatus = False And strRefno.Contains("Modem Timeout") = False Then
                    BooTrx = False
                    strStatus = "G"
                    strresult = "GAGAL, Modem Error"
                    RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error ") & vbCrLf)
                    timer1.Enabled = False
                    EnaBut()
                    BooTopup = False
                    Exit Sub
                End If

                '15/10/2021
                Dim intpos As Integer
                ' InStr is 1-based, returns 0 when the marker is absent, and ignores case under
                ' CompareMethod.Text. Adding 31 and keeping Length - intpos characters from the
                ' right drops the first intpos characters. With the marker at position 10 in a
                ' 100-character reply, characters 1 to 41 are dropped and 59 remain. Without the
                ' marker, the first 31 characters are dropped.
                intpos = InStr(strRefno, "M-Troni", CompareMethod.Text) + 31
                Try
                    ' When the reply is shorter than intpos, the length passed to Right is
                    ' negative and the call throws. The Catch then replaces the text with Modem
                    ' Timeout, so it is classed as pending.
                    strRefno = Microsoft.VisualBasic.Right(strRefno, strRefno.Length - intpos)
                Catch ex As Exception
                    strRefno = "Modem Timeout"
                End Try

                ' BooTrx is raised for every reply that gets this far and lowered again only in
                ' the G branch, so S and P results both reach Updatedatabase.
                strresult = strRefno
                BooTrx = True

                ' The status letter is S when the text holds SUKSES, P when it holds Modem
                ' Timeout, and G otherwise. The SUKSES test comes first, so a text holding both
                ' words counts as S.
                If strRefno.Contains("SUKSES") Then
                    strStatus = "S"

                    Try
                        Dim intpos1 As Integer
                        ' The reference starts one character past the end of "Ref" and is at most
                        ' 20 characters long. For "SUKSES Ref:12345", Ref starts at 8 and intpos1
                        ' is 11, so Right keeps the last 5 characters and Refno is "12345". A
                        ' result of 3 means Ref was not found, which leaves Refno empty.
                        intpos1 = InStr(strRefno, "Ref", CompareMethod.Text) + 3
                        If intpos1 > 3 Then
                            Refno = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(strRefno, strRefno.Length - intpos1), 20)
                        Else
                            Refno = ""
                        End If
                    Catch ex As Exception

                    End Try
                ElseIf strRefno.Contains("Modem Timeout") Then
                    strStatus = "P"
                Else
                    strStatus = "G"
                    BooTrx = False
                End If

                PBar.Value = 100
                'Kirim SMS otomatis cabang
                If RBtnLvl1.Checked AndAlso ChkBoxSMS.Checked = True And strhpcab <> "" Then
                    Dim A As String(), B As Integer
                    ' strhpcab is split on commas, and each entry is trimmed. Blank entries, such
                    ' as the middle of "0811,,0812" or one after a trailing comma, are skipped.
                    A = strhpcab.Split(",")
                    For B = 0 To A.Length - 1
                        If A(B).Trim <> "" Then
                            ' AT+CMGS with the number waits for the > prompt, and the summary text
                            ' closed by Ctrl-Z is sent after it. BooStatus is not tested in this
                            ' loop, so a failed number does not stop the other numbers or the
                            ' recording below.
                            ModemWait("AT+CMGS=" & A(B).Trim, ">", "ERROR", False, BooStatus)
                            ModemWait(strSMS & Chr(26), "OK", "ERROR", False, BooStatus)
                        End If
                    Next
                End If

                ' The parsed result text, or Modem Timeout, is the last summary log line of a
                ' completed dialogue.
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " " & strRefno) & vbCrLf)

            Else
                RTBoxSum.AppendText((Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error") & vbCrLf)
            End If
            RTBoxSum.ScrollToCaret()

            timer1.Enabled = False


            ' This is reached with BooTrx raised only after a PIN reply classed S or P. A run
            ' holding both regular quantities and S8/S30 quantities writes two records under the
            ' same intrx: type R, then type S, sharing strStatus, strresult and Refno.
            If BooTrx = True Then
                If int2 > 0 Or int5 > 0 Or int10 > 0 Or int12 > 0 Or int20 > 0 Or int25 > 0 Or int50 > 0 Or int100 > 0 Then 'Nominal

                    Updatedatabase(intrx, strhp, "R", strStatus, strresult, Refno)

                End If

                ' Type S is recorded whenever S8 or S30 had a quantity, independently of the type
                ' R record above.
                If intS8 > 0 Or intS30 > 0 Then 'Nominal

                    Updatedatabase(intrx, strhp, "S", strStatus, strresult, Refno)

                End If


            End If
        End If
        ' The buttons come back on every exit. The rest of this closing block runs when the dialogue
        ' ends normally or when no counted denomination was selected.
        Finally
        EnaBut()
        BtnRefresh.Enabled = True
        End Try
        ' Every run that gets here shows the same closing message, including one whose PIN reply
        ' was classed G.
        timer1.Enabled = False
        BooTopup = False
        MessageBox.Show("Transfer Selesai")
    End Sub
End Class
