' Drives a serial GSM modem from this form. The connect handler opens the port and sends a series
' of setup AT commands. PsaldoAxis steps through a chain of modem commands that ends with the PIN
' and logs the balance reply. The grid button handler gathers related rows into DtProduc and
' passes them to Topup or Topup1. All three call SetModem first and use m_objComport and
' ModemWait, whose outcome is read from BooStatus; connect must run before the others will do
' anything.
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows progress in PBar while timer1 runs, and logs each step to RTBoxAt and RTBoxSum. If the
    ''' port is not open, nothing is sent and nothing is logged.
    ''' </summary>
    Public Sub PsaldoAxis()
        SetModem()

        Dim strtnd As String = ""

        Label16.Text = 0
        If m_objComport.IsOpened Then
            timer1.Enabled = True
            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Proces " & "Cek Saldo " & vbCrLf)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Proces " & "Cek Saldo " & vbCrLf)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " delay.... " & vbCrLf)
            PBar.Value = 0
            ' The result of this call is not checked, and the thread then sleeps for
            ' intdelay_before_send. DoEvents lets the log boxes repaint during the blocking wait.
            ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
            System.Threading.Thread.Sleep(intdelay_before_send)
            Application.DoEvents()


            ' From here on, each step that fails logs "GAGAL", stops timer1 and leaves the sub, so
            ' PBar stays at the last value reached.
            ModemWait("at+stgi=0", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If
            PBar.Value = 10

            ' The reply awaited here is "+STIN: 6", and the next request uses 6. Likewise, the
            ' reply "+STIN: 3" leads to a request with 3. Each selection therefore depends on the
            ' indication the modem returned for the step before it.
            ModemWait("at+stgr=0,1,3", "+STIN: 6", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If


            PBar.Value = 20
            ModemWait("at+stgi=6", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If


            PBar.Value = 30
            ModemWait("at+stgr=6,1,1", "+STIN: 3", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If

            PBar.Value = 40
            ModemWait("at+stgi=3", "OK", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If


            PBar.Value = 50
            ' Waits for the ">" prompt, which means the modem is ready to accept the text typed
            ' next.
            ModemWait("at+stgr=3,1", ">", "ERROR", False, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If

            PBar.Value = 90
            ' Chr(26) is Ctrl-Z, which ends the typed entry. This is the only call here that
            ' passes True, and its reply text is kept so it can be parsed.
            strtnd = ModemWait(TBoxPin.Text & Chr(26), "Jumlah", "ERROR", True, BooStatus)
            If Not BooStatus Then
                RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " GAGAL, Modem Error " & vbCrLf)
                timer1.Enabled = False
                Exit Sub
            End If

            ' InStr is 1-based, so IG is the count of characters before "Jumlah". For example,
            ' with "ab Jumlah 5", InStr gives 4 and IG is 3. Right then keeps 11 − 3 = 8
            ' characters, "Jumlah 5", which drops everything before the keyword.
            Dim IG As Integer = InStr(strtnd, "Jumlah", CompareMethod.Text) - 1
            strtnd = VB.Right(strtnd, strtnd.Length - IG)


            PBar.Value = 100

            timer1.Enabled = False

            RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " " & strtnd & vbCrLf)

            RTBoxSum.ScrollToCaret()

        End If
    End Sub
    ''' <summary>
    ''' Closes the port if it is already open, reopens it, and sends the setup commands. BtnRefresh
    ''' stays disabled until the open fails or the setup finishes.
    ''' </summary>
    Private Sub BtnCon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCon.Click
        BtnRefresh.Enabled = False
        SetModem()

        If CBoxPort.Text = "" Then
            MessageBox.Show("Port harus diisi dulu")
            CBoxPort.Focus()
            Exit Sub
        End If
        If m_objComport.IsOpened = -1 Then
            m_objComport.Close()

            ' The short pause and DoEvents give the close time to complete before Open is called
            ' again.
            System.Threading.Thread.Sleep(50)

            Application.DoEvents()
        End If
        m_objComport.Open()
        ' A nonzero LastError means the open failed. The handler then stops before any command is
        ' sent and re-enables BtnRefresh.
        If m_objComport.LastError() <> 0 Then

            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Open failed, Error : " & m_objComport.GetErrorDescription(m_objComport.LastError) & vbCrLf)
            BtnRefresh.Enabled = True
            Exit Sub
        Else
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Open: SUCCESS" & vbCrLf)
        End If
        Label16.Text = 0
        timer1.Enabled = True
        PBar.Value = 20
        RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Init Modem " & vbCrLf)
        ' None of the setup replies are checked except the cnmi step below. Later commands still
        ' run even if an earlier one returned ERROR.
        ModemWait("atz", "OK", "ERROR", False, BooStatus)
        PBar.Value = 40
        ModemWait("at+cmgf=1", "OK", "ERROR", False, BooStatus)
        PBar.Value = 60
        ModemWait("at+stsf=2,""5FFFFFFF7F"",20,1", "OK", "ERROR", False, BooStatus)
        PBar.Value = 80
        ModemWait("at+stsf=1", "OK", "ERROR", False, BooStatus)
        Dim strtnd As String = ""
        ' Resends the command for as long as the reply contains "ERROR". There is no retry limit.
        Do
            strtnd = ModemWait("at+cnmi=2,2,2,1,1", "OK", "ERROR", False, BooStatus)
        Loop While strtnd.Contains("ERROR")
        PBar.Value = 100
        ModemWait("at+csmp=0,0,0,0", "OK", "ERROR", False, BooStatus)
        System.Threading.Thread.Sleep(intdelay_after_init)
        Application.DoEvents()
        timer1.Enabled = False
        RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Init Modem Selesai " & vbCrLf)
        RTBoxSum.ScrollToCaret()
        ' EnaBut runs only after a successful open and after every setup command has been sent.
        EnaBut()
        BtnRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs a top-up for the group of rows that shares the clicked row's cell 1 value. It refuses
    ''' to run while the port is closed or BooTopup is set.
    ''' </summary>
    Private Sub GridInv_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInv.ClickCellButton
        If m_objComport.IsOpened = False Then
            MessageBox.Show("Belum ada koneksi ke Modem")
            BtnCon.Focus()
            Exit Sub
        End If

        If BooTopup Then
            MessageBox.Show("Sedang proses topup, silahkan menunggu")
            Exit Sub
        End If

        If DTSEV.Rows.Count > 0 Then
            SetModem()

            ' Cell 7 holds the row's status. "Sukses" blocks a new transfer. "Pending" continues
            ' only if the user answers Yes to the checklist prompt.
            If GridInv.ActiveRow.Cells(7).Text = "Sukses" Then
                MessageBox.Show("Tidak boleh transfer lagi, Transaksi sudah sukses")
                Exit Sub
            ElseIf GridInv.ActiveRow.Cells(7).Text = "Pending" Then
                If MessageBox.Show("SOP berikut sudah dijalankan? (tolong ditanyakan,jika belum masuk baru di Topup lagi) : " & vbCrLf _
                                   & "1. Cek Saldo TLD/SD (berkurang atau tidak)" & vbCrLf _
                                   & "2. Cek ke 202 " & vbCrLf _
                                   & "3. Cek ke Dep SEV HO " & vbCrLf _
                                   & "4. Cek ke Outlet (jika belum masuk maka bikin perjanjian kalau masuk maka harus bayar)" & vbCrLf _
                                   & "Ingin melanjutkan Topup ?", "SOP yang harus dijalankan", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' These cell texts are converted implicitly, so a non-numeric cell 1 fails at this
            ' point.
            Dim intfrekwensi As Integer = GridInv.ActiveRow.Cells(1).Text
            Dim strnopel As String = GridInv.ActiveRow.Cells(3).Text
            Dim strnovoc As String = GridInv.ActiveRow.Cells(16).Text
            DtProduc.Rows.Clear()
            Dim DRow As System.Data.DataRow
            Dim I As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Every grid row whose cell 1 matches is copied into the cleared DtProduc. Item 2 is
            ' filled only by the Indosat branch below.
            For Each I In GridInv.Rows
                If intfrekwensi = I.Cells(1).Value Then
                    DRow = DtProduc.NewRow

                    DRow.Item(0) = I.Cells(4).Text.Trim()
                    DRow.Item(1) = I.Cells(5).Value 'hrg jual , karna kolom disembunyikan


                    DRow.Item(3) = I.Cells(6).Value
                    DRow.Item(4) = I.Cells(17).Value

                    ' For Indosat, a numeric cell 4 is coded "R". Otherwise the first letter is
                    ' used if it is "G" or "S"; any other letter leaves item 2 unset. The Axis
                    ' case sets nothing.
                    Select Case NorneMexMod.StrProgramProduk.Trim().ToLower()
                        Case "indosat"
                            If IsNumeric(I.Cells(4).Text) Then
                                DRow.Item(2) = "R"
                            Else
                                Dim Strc As String = VB.Left(I.Cells(4).Text, 1)
                                If Strc = "G" Then
                                    DRow.Item(2) = "G"
                                ElseIf Strc = "S" Then
                                    DRow.Item(2) = "S"
                                End If
                            End If

                        Case "axis"
                    End Select

                    DtProduc.Rows.Add(DRow)
                End If
            Next
            ' A top-up runs only when at least one row matched. Indosat passes the voucher value
            ' from cell 16, while Axis does not.
            If DtProduc.Rows.Count > 0 Then
                PBar.Value = 0
                Select Case NorneMexMod.StrProgramProduk.Trim().ToLower
                    Case "indosat"
                        Topup(intfrekwensi, strnopel, strnovoc)

                    Case "axis"
                        Topup1(intfrekwensi, strnopel)
                End Select

                PBar.Value = 100

            End If

        End If


    End Sub

End Class
