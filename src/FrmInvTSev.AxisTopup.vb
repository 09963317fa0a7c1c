' Sends a balance top-up through a serial modem's menu and records the outcome in MySQL, as part
' of the FrmInvTSev form. Topup1 runs a fixed chain of AT commands through ModemWait and tests the
' shared BooStatus flag after each step. It then turns the final reply into a status letter (S, P
' or G), a reference text and a short number, and passes them to Updatedatabase1. BooTopup is
' raised while a top-up runs, and timer1 counts elapsed ticks in Label16. Updatedatabase writes
' one outcome to matching grid rows, their trdinvfc lines and the trhinvfa header.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    Public Sub Topup1(ByVal intrx As Integer, ByVal strhp As String)
        ' BooTopup is raised before validation and cleared again on each early exit below.
        BooTopup = True
        If TBoxPin.Text = "" Then
            MessageBox.Show("Masukkan Pin")
            TBoxPin.Focus()
            BooTopup = False
            Exit Sub
        End If

        If strhp = "" Then
            MessageBox.Show("Masukkan No Hp")
            BooTopup = False
            Exit Sub
        End If

        ' The buttons are disabled before the Try, so any later Exit Sub still runs Finally and
        ' re-enables them. Such an exit skips the completion message after End Try.
        BtnRefresh.Enabled = False
        DisBut()
        Try
        Dim Strsumm, Strtrans, Strnoref, strnosms As String
        Dim IntPd50, IntPd1, IntPd5, IntPdser, IntPr, intpd10 As Integer
        Dim intbig, inttimeaddon As Integer
        Dim booplat As Boolean


        Strtrans = ""
        booplat = False
        IntPr = 0
        IntPd50 = 0
        IntPd1 = 0
        IntPd5 = 0
        IntPdser = 0
        intpd10 = 0
        Label16.Text = CStr(0)

        ' Column 1 of each product row is its nominal. The values 50000, 100000, 300000 and
        ' 1000000 fill their own variable, and any other value becomes the custom amount IntPr.
        ' Each variable holds the nominal itself, so non-zero means selected, and when two rows
        ' fall in one bucket the last one wins.
        For Each lrow In DtProduc.Rows
            Select Case lrow(1)
                Case 50000
                    IntPd50 = lrow(1)
                Case 100000
                    IntPd1 = lrow(1)
                Case 300000
                    IntPd5 = lrow(1)
                Case 1000000
                    intpd10 = lrow(1)
                Case Else
                    IntPr = lrow(1)
            End Select
        Next

        Strsumm = ""
        Strnoref = ""
        strnosms = ""

        PBar.Value = 0

        ' CBool(intpd10) is true for any non-zero value, like the > 0 tests. With no product
        ' selected the modem is never used: only a failure line is logged, nothing is stored, and
        ' the completion message still shows.
        If (IntPd50 > 0 Or IntPd1 > 0 Or IntPd5 > 0) Or CBool(intpd10) Or IntPr > 0 Then

            ' timer1 starts the Label16 counter, which was reset to 0 above.
            timer1.Enabled = True
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & ControlChars.NewLine)
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Isi Reguler ke " & strhp & ControlChars.NewLine)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & ControlChars.NewLine)
            PBar.Value = 2
            ' Sets new-message indication, waits the configured delay, then deletes stored
            ' messages 1 to 3 before the menu is opened.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            System.Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()
            PBar.Value = 4
            ModemWait("AT+CMGD=1", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=2", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+CMGD=3", "OK", "ERROR", False, BooStatus)
            ModemWait("AT+STGI=0", "OK", "ERROR", False, BooStatus)

            ' Only the BooStatus left by AT+STGI=0 is tested here, not the results of the calls
            ' before it. Each failure check in this method logs the same line, stops the timer,
            ' clears BooTopup and leaves through Finally.
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 6
            ' STGI/STGR pairs step through the modem's menu, and the literal item numbers fix the
            ' path taken.
            ModemWait("AT+STGR=0,1,2", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 8
            ModemWait("AT+STGI=6", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            ' Each selected fixed nominal sends its own item number, 1 to 4, under menu 6. When
            ' several are selected, all are sent in this order.
            If IntPd50 > 0 Then
                ModemWait("AT+STGR=6,1,1", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
            End If
            If IntPd1 > 0 Then
                ModemWait("AT+STGR=6,1,2", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
            End If
            If IntPd5 > 0 Then
                ModemWait("AT+STGR=6,1,3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
            End If
            If intpd10 > 0 Then
                ModemWait("AT+STGR=6,1,4", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
            End If

            ' A custom amount picks item 5 and waits for '+STIN' rather than OK. It then types the
            ' amount at the '>' prompt and ends it with Chr(26) (Ctrl-Z).
            If IntPr > 0 Then
                ModemWait("AT+STGR=6,1,5", "+STIN", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

                ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If
                ' On the custom-amount path the bar reads 64 here and then drops back to 50 at the
                ' phone-number step.
                PBar.Value = 64
                ModemWait(IntPr & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
                If BooStatus = False Then
                    RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                    timer1.Enabled = False
                    BooTopup = False
                    Exit Sub
                End If

            End If

            ' The destination number is entered the same way: STGI=3, then STGR=3,1 waiting for
            ' '>', then the number ended by Ctrl-Z.
            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            PBar.Value = 50
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 55
            ModemWait(strhp & Chr(26), "+STIN: 3", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            ModemWait("AT+STGI=3", "OK", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 70
            ModemWait("AT+STGR=3,1", ">", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            ' The PIN goes through the same prompt and is the last value typed in.
            ModemWait(TBoxPin.Text & Chr(26), "+STIN", "ERROR", True, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If

            ' STGI=1 followed by STGR=1 finishes the menu. Once '+STIN:' arrives, the request
            ' counts as sent.
            ModemWait("AT+STGI=1", "OK", "ERROR", True, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            PBar.Value = 80
            ModemWait("AT+STGR=1", "+STIN:", "ERROR", False, BooStatus)
            If BooStatus = False Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            ' From here a database update follows, with P (pending) as the default outcome, unless
            ' the wait for the reply fails.
            booplat = True
            Strsumm = "P"
            BooTopup = True
            PBar.Value = 90
            ' The empty command sends nothing and only waits. The text ModemWait returns while
            ' waiting for 'Ref.' becomes the raw reply.
            Strtrans = ModemWait("", "Ref.", "ERROR", False, BooStatus)
            If BooStatus = False Then
                Strsumm = "G"
                Strnoref = "GAGAL, Modem Error"
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & ControlChars.NewLine)
                timer1.Enabled = False
                BooTopup = False
                Exit Sub
            End If
            Try
                ' Drops characters up to 14 past the start of 'CMT:'. For example, 'CMT:' at
                ' position 3 gives intbig 17, so the first 17 characters go. If 'CMT:' is absent,
                ' InStr gives 0 and the first 14 go. If the reply is shorter than intbig, Right
                ' throws, the empty Catch ignores it, and Strtrans stays whole.
                intbig = InStr(Strtrans, "CMT:", CompareMethod.Text) + 14
                Try
                    Strtrans = Strings.Right(Strtrans, Strtrans.Length - intbig).Replace("""", "")
                Catch ex As Exception
                End Try
                booplat = True
                ' The cleaned reply is kept as the reference text for every outcome except a
                ' timeout.
                Strnoref = Strtrans

                ' The outcome comes from the reply text: the success phrase gives S, 'Modem
                ' Timeout' gives P, and anything else gives G.
                If Strtrans.Contains("Kamu telah berhasil") Then
                    Strsumm = "S"
                    Try
                        ' InStr gives the 1-based start of 'Ref.'. Adding 4 and dropping that many
                        ' characters removes 'Ref.' plus one more character. For example, 'ok Ref.
                        ' 12345' has 'Ref.' at 4, so inttimeaddon is 8, leaving '12345', and at
                        ' most 20 characters are kept. Without 'Ref.' the value is 4 and strnosms
                        ' stays empty.
                        inttimeaddon = InStr(Strtrans, "Ref.", CompareMethod.Text) + 4
                        If inttimeaddon > 4 Then
                            strnosms = Strings.Left(Strings.Right(Strtrans, Strtrans.Length - inttimeaddon), 20)
                        Else
                            strnosms = ""
                        End If
                    Catch ex As Exception
                    End Try
                ElseIf Strtrans.Contains("Modem Timeout") Then
                    Strsumm = "P"
                    Strnoref = "Modem Timeout"

                Else
                    Strsumm = "G"

                End If

            Catch ex As Exception
                ' Any other failure while parsing is recorded as pending with a fixed note.
                Strsumm = "P"
                Strnoref = "Unknow Error"
            End Try

            PBar.Value = 100
            ' The log shows the cleaned reply, not the raw modem text.
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & Strtrans & ControlChars.NewLine)

        Else
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error" & ControlChars.NewLine)

        End If

        RTBoxSum.ScrollToCaret()

        timer1.Enabled = False

        ' Only a run that got a reply after the confirmation step reaches the update. Slashes in
        ' the reference become dashes before it is passed on.
        If booplat = True Then
            Updatedatabase1(intrx, strhp, Strsumm, Strnoref.Replace("/", "-"), strnosms)
        End If
        Finally
        EnaBut()
        BtnRefresh.Enabled = True
        End Try
        ' Reached only when no Exit Sub ran, that is, on the full path or the no-product path.
        timer1.Enabled = False
        BooTopup = False
        MessageBox.Show("Transfer Selesai")
    End Sub

    ''' <summary>
    ''' Closes the serial port only when IsOpened reports -1, then closes the form either way.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        If m_objComport.IsOpened = -1 Then
            m_objComport.Close()
        End If
        Me.Close()

    End Sub


    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        ' Label16 holds the tick count since Topup1 reset it to 0. Refresh repaints it at once
        ' instead of waiting for the next paint.
        Label16.Text = Int32.Parse(Label16.Text) + 1
        Label16.Refresh()
    End Sub

    ''' <summary>
    ''' Level 1 lists DtTld in CboSDe, shows the SMS option and retitles grid column 3. Clearing
    ''' DTSEV drops the rows picked for the other level.
    ''' </summary>
    Private Sub RBtnLvl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnLvl1.Click
        LblSales.Text = "No. TLD"
        Me.CboSDe.DataSource = DtTld
        CboSDe.Text = ""
        ChkBoxSMS.Visible = True
        DTSEV.Rows.Clear()
        CboSDe.Focus()
        Me.GridInv.DisplayLayout.Bands(0).Columns(3).Header.Caption = "No. SD"
    End Sub

    ''' <summary>
    ''' Mirrors level 1, but uses DtSde, hides the SMS option and uses the 'No. RS' caption.
    ''' </summary>
    Private Sub RBtnLvl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnLvl2.Click
        LblSales.Text = "No. SDe"
        Me.CboSDe.DataSource = DtSde
        CboSDe.Text = ""
        ChkBoxSMS.Visible = False
        DTSEV.Rows.Clear()
        CboSDe.Focus()
        Me.GridInv.DisplayLayout.Bands(0).Columns(3).Header.Caption = "No. RS"
    End Sub

    ''' <summary>
    ''' Writes one top-up outcome for transaction intno and number strmsisdn: first the grid rows,
    ''' then the detail lines in trdinvfc, then a remark on the trhinvfa header. strjnsprod decides
    ''' which rows qualify: for R, column 4 must be numeric; for S or G, it must start with that
    ''' letter.
    ''' </summary>
    Sub Updatedatabase(ByVal intno As Integer, ByVal strmsisdn As String, ByVal strjnsprod As String, ByVal strstatus As String, ByVal strkete As String, _
                       ByVal strnoref As String)
        Dim ExecSql As String = ""
        Dim Myconn As MySqlConnection
        Dim Sqlc As MySqlCommand
        Dim Str As String = ""
        Dim inti As Int32
        Dim DateNow As String = Now.ToString("HHmm")
        ' ExecSql holds the word shown in the grid, not SQL, and an unknown status leaves it
        ' empty. The database receives the raw letter through @status.
        Select Case strstatus
            Case "S"
                ExecSql = "Sukses"
            Case "P"
                ExecSql = "Pending"
            Case "G"
                ExecSql = "Gagal"
        End Select

        ' One command object carries every parameter. Each matched row adds its own @lineN, and
        ' the shared values are added once after the loop.
        Sqlc = New MySqlCommand()
        For Each rows As Infragistics.Win.UltraWinGrid.UltraGridRow In GridInv.Rows
            ' A row matches when column 1 equals intno and trimmed column 3 equals the number.
            ' Columns 7, 9 and 10 then take the status word, the HHmm time and the date.
            If rows.Cells(1).Value = intno And rows.Cells(3).Text.Trim() = strmsisdn.Trim() Then
                Select Case strjnsprod
                    Case "R"
                        If IsNumeric(rows.Cells(4).Text.Trim()) Then
                            rows.Cells(7).Value = (ExecSql)
                            rows.Cells(8).Value = rows.Cells(8).Text.Trim() & " " & strkete
                            rows.Cells(9).Value = DateNow
                            rows.Cells(10).Value = Now.Date
                            ' Each matched row appends a separate UPDATE keyed by its column 6
                            ' line value, numbered by inti from 0. For example, two matches give
                            ' @line0 and @line1, and both statements run in one batch.
                            Str = Str & " Update `trdinvfc` set `user_update`=@usr,`grpu`=@grp,`hour_topup`='" & DateNow & "',`dt_topup`='" & Now.ToString("yyyyMMdd") & "',`noref`=@noref,`Status_topup`=@status where `branch`=@bra and trno=" & intno & " and `to_MSISDN`=@msisdn and `line`=@line" & inti & "; " & ControlChars.NewLine
                            Sqlc.Parameters.AddWithValue("@line" & inti, rows.Cells(6).Value)
                            inti += 1
                        End If
                    Case "S"
                        If Strings.Left(rows.Cells(4).Text.Trim(), 1) = "S" Then
                            rows.Cells(7).Value = (ExecSql)
                            ' S notes are appended to column 13, G notes to column 14, and R notes
                            ' to column 8.
                            rows.Cells(13).Value = rows.Cells(13).Text.Trim() & " " & strkete
                            rows.Cells(9).Value = DateNow
                            rows.Cells(10).Value = Now.Date
                            Str = Str & " Update `trdinvfc` set `user_update`=@usr,`grpu`=@grp,`hour_topup`='" & DateNow & "',`dt_topup`='" & Now.ToString("yyyyMMdd") & "',`noref`=@noref,`Status_topup`=@status where `branch`=@bra and trno=" & intno & " and `to_MSISDN`=@msisdn and `line`=@line" & inti & "; " & ControlChars.NewLine
                            Sqlc.Parameters.AddWithValue("@line" & inti, rows.Cells(6).Value)
                            inti += 1
                        End If

                    Case "G"
                        If Strings.Left(rows.Cells(4).Text.Trim(), 1) = "G" Then
                            rows.Cells(7).Value = (ExecSql)
                            rows.Cells(14).Value = rows.Cells(14).Text.Trim() & " " & strkete
                            rows.Cells(9).Value = DateNow
                            rows.Cells(10).Value = Now.Date
                            Str = Str & " Update `trdinvfc` set `user_update`=@usr,`grpu`=@grp,`hour_topup`='" & DateNow & "',`dt_topup`='" & Now.ToString("yyyyMMdd") & "',`noref`=@noref,`Status_topup`=@status where `branch`=@bra and trno=" & intno & " and `to_MSISDN`=@msisdn and `line`=@line" & inti & "; " & ControlChars.NewLine
                            Sqlc.Parameters.AddWithValue("@line" & inti, rows.Cells(6).Value)
                            inti += 1
                        End If
                End Select
            End If
        Next
        Sqlc.Parameters.AddWithValue("@usr", strusr)
        Sqlc.Parameters.AddWithValue("@grp", strgrp)
        Sqlc.Parameters.AddWithValue("@noref", strnoref)
        Sqlc.Parameters.AddWithValue("@status", strstatus)
        Sqlc.Parameters.AddWithValue("@bra", strgbra)
        Sqlc.Parameters.AddWithValue("@msisdn", strmsisdn)
        Myconn = New MySqlConnection
        Myconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            ' If Open fails, the error is shown here, and the header update below then reports its
            ' own error.
            Myconn.Open()
            ' With no matching rows Str is empty and the detail batch is skipped, but the header
            ' remark is still written.
            If Str.Trim() <> "" Then
                Sqlc.CommandText = Str
                Sqlc.Connection = Myconn
                Sqlc.ExecuteNonQuery()
            End If

        Catch ex As Exception
            MessageBox.Show("Error Code: " & ex.Message)
        End Try
        Try
            ' R, S and G write remarks, remarks1 and remarks2 respectively.
            Select Case strjnsprod
                Case "R"
                    Str = " Update `trhinvfa` set `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks where `branch`=@bra and trno=" & intno & ""
                Case "S"
                    Str = " Update `trhinvfa` set `user_update`=@usr,`grpu`=@grp,`remarks1`=@remarks where `branch`=@bra and trno=" & intno & ""
                Case "G"
                    Str = " Update `trhinvfa` set `user_update`=@usr,`grpu`=@grp,`remarks2`=@remarks where `branch`=@bra and trno=" & intno & ""
            End Select
            ' The note is trimmed and cut to 200 characters. Adding @remarks to the same command
            ' keeps the earlier parameters, so @usr, @grp and @bra serve this statement too.
            Sqlc.Parameters.AddWithValue("@remarks", Strings.Left(Trim(strkete), 200))
            If Str.Trim() <> "" Then
                Sqlc.CommandText = Str
                Sqlc.Connection = Myconn
                Sqlc.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show("Error Code: " & ex.Message)
        End Try
        ' The connection is closed whether or not either update succeeded.
        Myconn.Close()
    End Sub


End Class
