' Runs one top-up for a phone number by driving a GSM modem through a fixed SIM toolkit dialogue,
' then logs and records the result. Quantities per denomination are read from DtProduc and entered
' as answers in a fixed order. Optional blocks add the 2, 12, S8 and S30 flows, and the PIN is
' sent last, with the reply parsed for a status code and a reference. Each modem step goes through
' ModemWait, which leaves its outcome in the shared BooStatus flag, and a failed checked step logs
' a modem error and leaves the method. BooTopup marks a run in progress, and the Finally block
' restores the buttons on every return from inside the Try.
Imports System.IO.Ports
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win

Imports System.Threading
Imports Infragistics.Win.UltraWinGrid

Imports System.Data.DataRowExtensions
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' intrx and strhp are passed through to Updatedatabase, and strhp is also the number typed
    ''' into the toolkit menu. strhpcab is a comma-separated list of numbers that may receive the
    ''' summary SMS.
    ''' </summary>
    Sub Topup(ByVal intrx As Integer, ByVal strhp As String, ByVal strhpcab As String)
        ' BooTopup stays True for the whole run, and every exit path below sets it back to False.
        BooTopup = True
        ' These two guards return before the Try, so the buttons have not been disabled yet and
        ' the Finally block does not need to run for them.
        If TBoxPin.Text = "" Then MessageBox.Show("Masukkan Pin") : TBoxPin.Focus() : BooTopup = False : Exit Sub
        If strhp = "" Then MessageBox.Show("Masukkan No Hp") : BooTopup = False : Exit Sub
        ' Refresh and the other buttons stay off until the Finally block, which stops a second run
        ' from starting while the modem dialogue is in progress.
        BtnRefresh.Enabled = False
        DisBut()
        Try

        Dim c As Integer = 0
        Dim strsmstop As String
        ' This is the start of the summary SMS text. With CboSDe "X" and number "N", it begins as
        ' "TOP;X;N;", and item entries are appended to it in the loop below.
        strsmstop = "TOP;" & CboSDe.Text.Trim & ";" & strhp.Trim & ";"
        Dim BoolTopup As Boolean = False
        Dim BoolCab As Boolean = False
        Dim boolsmscab As Boolean = False
        'Kalkulasi magictop jumlahnya
        Dim Nom2 As Integer = 0
        Dim Nom5 As Integer = 0
        Dim Nom10 As Integer = 0
        Dim Nom12 As Integer = 0
        Dim Nom20 As Integer = 0
        Dim Nom25 As Integer = 0
        Dim Nom50 As Integer = 0
        Dim Nom100 As Integer = 0
        Dim Nom150 As Integer = 0

        Dim tNom5 As Integer = 0
        Dim tNom10 As Integer = 0
        Dim tNom30 As Integer = 0

        Dim NomG5 As Integer = 0
        ' The label is reset to zero at the start of each run.
        Label16.Text = 0
        ' Column 0 of each DtProduc row holds the item code and column 1 holds its quantity. The
        ' match compares strings, so a code must equal one of these literals exactly. If a code
        ' appears twice, the later row overwrites the variable, but both rows still go into the
        ' SMS text.
        For Each row In DtProduc.Rows
            Select Case row(0)
                Case "2"
                    Nom2 = row(1)
                Case "5"
                    Nom5 = row(1)
                Case "10"
                    Nom10 = row(1)
                Case "12"
                    Nom12 = row(1)
                Case "20"
                    Nom20 = row(1)
                Case "25"
                    Nom25 = row(1)
                Case "50"
                    Nom50 = row(1)
                Case "100"
                    Nom100 = row(1)
                Case "150"
                    Nom150 = row(1)
                Case "S5"
                    tNom5 = row(1)
                Case "S8"
                    tNom10 = row(1)
                Case "S30"
                    tNom30 = row(1)
                Case "G5"
                    NomG5 = row(1)

            End Select

            ' Every row with a positive quantity is added to the SMS as code=quantity=column 4.
            ' The last-character test decides the separator: the first entry follows the trailing
            ' ";" directly, and later ones get a comma. For example, rows ("5",2,..,"a") and
            ' ("10",1,..,"b") produce "TOP;X;N;5=2=a,10=1=b".
            If row(1) > 0 Then
                If Microsoft.VisualBasic.Right(strsmstop.Trim, 1) = ";" Then
                    strsmstop = strsmstop & row(0) & "=" & row(1) & "=" & row(4)
                Else
                    strsmstop = strsmstop & "," & row(0) & "=" & row(1) & "=" & row(4)
                End If
            End If
        Next

        ' Denominations 2 and 12 each use the same follow-up menu slot after the regular entries,
        ' so an order containing both is refused before any modem command is sent.
        If Nom2 > 0 And Nom12 > 0 Then
            MessageBox.Show("Trx GAGAL, Nom 2 dan 12 tidak bisa ditopup secara bersamaan")
            BooTopup = False
            Exit Sub
        End If

        Dim StrError As String = ""
        Dim strbal As String = ""
        Dim strRef As String = ""
        Dim Receive As String = ""
        PBar.Value = 0

        Nom150 = 0
        ' The modem dialogue runs only when at least one of these quantities is positive. An order
        ' that holds only S5 or G5 quantities skips straight to the Finally block and the closing
        ' message.
        If Nom2 > 0 Or Nom5 > 0 Or Nom10 > 0 Or Nom12 > 0 Or Nom20 > 0 _
            Or Nom25 > 0 Or Nom50 > 0 Or Nom100 > 0 Or tNom10 > 0 Or tNom30 > 0 Then
            ' timer1 runs only while the modem dialogue is active, and every failure exit below
            ' turns it off again.
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & vbNewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbNewLine)
            PBar.Value = 2
            ' This sets the modem's new-message indication mode. The configured delay and DoEvents
            ' then give the modem time to settle while keeping the form responsive.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus) : Thread.Sleep(intdelay_before_send) : Application.DoEvents()
            PBar.Value = 4
            ' These lines clear SMS storage slots 1 to 3, so that old messages cannot be mistaken
            ' for the reply.
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)
            ' Only the status left by AT+STGI=0 is tested here. The results of the three deletes
            ' are not checked on their own.
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 6
            ' From here the dialogue alternates: AT+STGI reads the pending toolkit item, and
            ' AT+STGR answers it. A "+STIN" indication then shows what the SIM presents next, and
            ' each ModemWait waits for the indication this fixed path expects.
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 8
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 10
            ' The ">" prompt means the modem is waiting for typed input. That input is the text
            ' sent next, ended with Chr(26) (Ctrl-Z).
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 12
            ' The target number is entered first. After that, the SIM is expected to show a
            ' selection item, which is read with AT+STGI=6.
            ModemWait(strhp & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 14
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 16
            ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 18
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 20
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 22
            ' The regular quantities are always sent in the order 5, 10, 20, 25, 50, 100, even
            ' when a quantity is zero, because each one answers a prompt the menu always asks. For
            ' example, Nom5 = 3 sends "3" followed by Ctrl-Z.
            ModemWait(Nom5 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 24
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 26
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 28
            ModemWait(Nom10 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 30
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 32
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 34
            ModemWait(Nom20 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 36
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 38
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 40
            ModemWait(Nom25 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 42
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 44
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 46
            ModemWait(Nom50 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 48
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            ' The progress bar skips 50 here. The percentages only show progress and have no
            ' effect on the dialogue.
            PBar.Value = 52
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 54
            ' After the 100 quantity, a selection item is expected instead of another input
            ' prompt. This is the point where the optional flows below branch off.
            ModemWait(Nom100 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            PBar.Value = 56
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
            Dim boolskip As Boolean = True
            ' The 2 flow picks item 1 of the selection, enters the fixed value "2000", then enters
            ' the quantity, and ends back at a selection item (+STIN: 6). The 12, S8 and S30
            ' blocks follow the same pattern with their own fixed values.
            If Nom2 > 0 Then
                boolskip = False
                PBar.Value = 58
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 60
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 62
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 64
                ModemWait("2000" & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 66
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 68
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 70
                ModemWait(Nom2 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 72
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                boolskip = True
            End If

            If Nom12 > 0 Then
                boolskip = False
                PBar.Value = 73
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 74
                ModemWait("12000" & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 75
                ModemWait(Nom12 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 76
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                boolskip = True
            End If

            If Nom150 > 0 Then
                boolskip = False
                PBar.Value = 58
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 60
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 62
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 64
                ModemWait("150" & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 66
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 68
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 70
                ModemWait(Nom150 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 72
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                boolskip = True
            End If

            ' The S8 flow enters "8000" and then the S8 quantity. Its progress values continue
            ' from 74 so that they fit after the earlier blocks.
            If tNom10 > 0 Then
                boolskip = False
                PBar.Value = 74
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 78
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 80
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 82
                ModemWait("8000" & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 83
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 84
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 85
                ModemWait(tNom10 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 86
                ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                boolskip = True
            End If

            ' The S30 flow enters 30000, which Visual Basic converts to the string "30000" before
            ' appending Ctrl-Z.
            If tNom30 > 0 Then
                boolskip = False
                PBar.Value = 87
                ModemWait("AT+STGR=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 88
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 89
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 90
                ModemWait(30000 & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 91
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 92
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 93
                ' When S8 was also entered, the reply after the S30 quantity is expected to be
                ' "+STIN: 1" rather than a selection item. That case goes straight to the closing
                ' steps.
                If tNom10 > 0 Then
                    ModemWait(tNom30 & Chr(26), "+STIN: 1", "ERROR", False, BooStatus)
                    If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                    boolskip = True
                Else
                    ModemWait(tNom30 & Chr(26), "+STIN: 6", "ERROR", False, BooStatus)
                    If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                    PBar.Value = 94
                    ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
                    If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                    boolskip = True
                End If

            End If
            ' This block runs the closing part of the dialogue: select item 2, confirm, then enter
            ' the PIN.
            If boolskip Then

                If tNom10 = 0 Or tNom30 = 0 Then

                    PBar.Value = 95
                    ModemWait("AT+STGR=6,1,2", "+STIN: 1", "ERROR", False, BooStatus)
                    If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                End If
                PBar.Value = 96
                ModemWait("AT+STGI=1", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 97
                ModemWait("AT+STGR=1", "+STIN: 3", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 98
                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                PBar.Value = 99
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If Not BooStatus Then RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False : BooTopup = False : Exit Sub
                ' The PIN is sent with the fourth argument set to True, and the text ModemWait
                ' collects becomes the reply that is parsed below. "SUKSES" is the text the modem
                ' waits for.
                Receive = ModemWait(TBoxPin.Text, "SUKSES", "ERROR", True, BooStatus)
                PBar.Value = 100
                ' A failure whose reply does not mention a timeout is treated as a hard failure.
                ' The method exits before any SMS is sent or any database update is made.
                If Not BooStatus And Not Receive.Contains("Modem Timeout") Then
                    boolsmscab = False
                    StrError = "G"
                    strbal = "GAGAL, Modem Error"
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbNewLine) : timer1.Enabled = False
                    EnaBut() : BooTopup = False : Exit Sub
                Else
                    Try
                        ' InStr returns 0 when the marker is missing, so ix is at least 31. Right
                        ' then drops the first ix characters. For example, with a 100-character
                        ' reply and the marker at position 10, ix is 41 and the last 59 characters
                        ' are kept. A reply shorter than ix gives a negative length, and the Catch
                        ' turns that into a timeout.
                        Dim ix As Integer = InStr(Receive, "M-Troni", CompareMethod.Text) + 31
                        Receive = Microsoft.VisualBasic.Right(Receive, Receive.Length - ix)
                    Catch ex As Exception
                        Receive = "Modem Timeout"
                    End Try
                    ' strbal records the trimmed reply. boolsmscab starts as True and is cleared
                    ' only when the outcome is neither success nor timeout.
                    strbal = Receive
                    boolsmscab = True
                    ' There are three outcome codes: S for success, P for pending when the text
                    ' mentions a timeout, and G for failure. Only S and P lead to a database
                    ' update.
                    If Receive.Contains("SUKSES") Then
                        StrError = "S"
                        Try
                            ' InStr plus 3 is greater than 3 only when "Ref" was found. The slice
                            ' removes the first ix characters, which skips "Ref" and the one
                            ' character after it. For example, with "Ref" at position 50, ix is
                            ' 53, and the reference is the up to 20 characters that start at
                            ' position 54.
                            Dim ix As Integer = InStr(Receive, "Ref", CompareMethod.Text) + 3
                            If ix > 3 Then
                                strRef = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(Receive, Receive.Length - ix), 20)
                            Else
                                strRef = ""
                            End If
                        Catch ex As Exception

                        End Try

                    Else
                        If Receive.Contains("Modem Timeout") Then
                            StrError = "P"
                        Else
                            StrError = "G"
                            boolsmscab = False
                        End If
                    End If
                End If
                PBar.Value = 100
                ' The summary SMS is sent only at level 1 with the SMS box ticked. It goes to each
                ' non-blank number in strhpcab, and each send is AT+CMGS followed by the text
                ' ended with Ctrl-Z.
                If RBtnLvl1.Checked Then
                    If ChkBoxSMS.Checked Then
                        Dim strcab() As String = strhpcab.Split(",")

                        For i As Integer = 0 To strcab.Length - 1
                            If Not strcab(i).Trim = "" Then
                                ' The status from these sends is not read afterwards, so the
                                ' outcome recorded for the top-up does not depend on them.
                                ModemWait("AT+CMGS=" & strcab(i).Trim, ">", "ERROR", False, BooStatus)
                                ModemWait(strsmstop & Chr(26), "OK", "ERROR", False, BooStatus)
                            End If
                        Next
                    End If
                End If

                ' The parsed reply is logged after any SMS sends, whatever the outcome.
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & Receive & vbNewLine)

            Else
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error" & vbNewLine)
            End If

            RTBoxSum.ScrollToCaret()
            timer1.Enabled = False
            ' The regular and S8/S30 parts are recorded as separate rows, typed "R" and "S". An
            ' order with both kinds writes two rows that share the same status, balance text and
            ' reference.
            If boolsmscab Then
                If Nom2 > 0 Or Nom5 > 0 Or Nom10 > 0 Or Nom12 > 0 Or Nom20 > 0 _
                Or Nom25 > 0 Or Nom50 > 0 Or Nom100 > 0 Then
                    Updatedatabase(intrx, strhp, "R", StrError, strbal, strRef)
                End If
                If tNom10 > 0 Or tNom30 > 0 Then
                    Updatedatabase(intrx, strhp, "S", StrError, strbal, strRef)
                End If
            End If

        End If

        Finally
        ' This Finally code runs on every Exit Sub inside the Try, including the many modem-error
        ' exits. That way the buttons are always enabled again.
        EnaBut()
        BtnRefresh.Enabled = True
        End Try
        ' These lines run only when the Try ends normally, so the "Transfer Selesai" message is
        ' not shown after an early exit.
        timer1.Enabled = False
        BooTopup = False
        MessageBox.Show("Transfer Selesai")

    End Sub
End Class
