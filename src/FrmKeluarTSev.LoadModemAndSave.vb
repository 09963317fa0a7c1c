Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmKeluarTSev
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The transfer screen of the electric stock-out (trhsinfa with jenis_sin 2): it lists the
    ''' lines of the chosen sender number, and the button of a line sends that transfer through the
    ''' modem and writes the result back to trdsinfa.
    ''' </summary>
    Private Sub FrmKeluarTSev_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        m_objComport = New ACOMPORTLib.ComPort
        CBoxPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        CBoxModemSpeed.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        CBoxModemSpeed.Text = "115200"
        TBoxModemWaitLimit.Text = "60"
        TBoxDelayAI.Text = "1000"
        TBoxDBS.Text = "500"
        TBoxDAE.Text = "1000"
        DtpFrom.Value = Now
        DtpTo.Value = Now
        strfile_nm_sum = Application.StartupPath & "\TSev_sum_" & Now.ToString("yyyyMMdd") & ".txt"
        strfile_nm_at = Application.StartupPath & "\TSev_at_" & Now.ToString("yyyyMMdd") & ".txt"

        DtProduc.Columns.Add("produk", GetType(String))
        DtProduc.Columns.Add("qty", GetType(Decimal))
        DtTld.Columns.Add("Nama") : DtTld.Columns.Add("MSISDN")
        DtSde.Columns.Add("Nama") : DtSde.Columns.Add("MSISDN")
        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            While myReader.Read
                DtTld.Rows.Add(IIf(IsDBNull(myReader("name")), "", myReader("name")), IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn")))
            End While
            myReader.Close()
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader = myCommand.ExecuteReader
            While myReader.Read
                DtSde.Rows.Add(IIf(IsDBNull(myReader("name")), "", myReader("name")), IIf(IsDBNull(myReader("msisdn")), "", myReader("msisdn")))
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycon.Close()
        CboSDe.DisplayMember = "MSISDN"
        CboSDe.ValueMember = "MSISDN"
        RBtnLvl1.Checked = True
        RBtnLvl1_Click(RBtnLvl1, EventArgs.Empty)
        GridInv.DisplayLayout.Bands(0).Columns(12).Style = ColumnStyle.Button
        DisBut()
    End Sub

    ''' <summary>
    ''' The modem port is released however the screen is left.
    ''' </summary>
    Private Sub FrmKeluarTSev_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If m_objComport IsNot Nothing AndAlso m_objComport.IsOpened Then m_objComport.Close()
    End Sub

    ''' <summary>
    ''' Takes the port, speed and delays from the settings boxes; an empty or non-numeric box keeps
    ''' the last value.
    ''' </summary>
    Sub SetModem()
        If IsNumeric(TBoxModemWaitLimit.Text) Then intmodem_wait_limit = CInt(TBoxModemWaitLimit.Text)
        If IsNumeric(TBoxDelayAI.Text) Then intdelay_after_init = CInt(TBoxDelayAI.Text)
        If IsNumeric(TBoxDBS.Text) Then intdelay_before_send = CInt(TBoxDBS.Text)
        If IsNumeric(TBoxDAE.Text) Then intdelay_after_execute = CInt(TBoxDAE.Text)
        If IsNumeric(CBoxModemSpeed.Text) Then intmodemspeed = CInt(CBoxModemSpeed.Text)
        If Not m_objComport.IsOpened Then
            If CBoxPort.Text <> "" Then m_objComport.Device = CBoxPort.Text
            If intmodemspeed > 0 Then m_objComport.BaudRate = intmodemspeed
        End If
    End Sub

    ''' <summary>
    ''' Sends strcmd to the modem and reads until the reply holds strok or strerr, or until
    ''' intmodem_wait_limit seconds pass; then booresult is False and the reply ends in "Modem
    ''' Timeout". With boowait the reading goes on for intdelay_after_execute ms after strok, so
    ''' the whole message that follows it is returned.
    ''' </summary>
    Function ModemWait(ByVal strcmd As String, ByVal strok As String, ByVal strerr As String, ByVal boowait As Boolean, ByRef booresult As Boolean) As String
        Dim strresp As String = ""
        booresult = False
        If Not m_objComport.IsOpened Then Return "Modem Error"
        RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " > " & strcmd & vbCrLf)
        m_objComport.WriteString(strcmd)
        Dim dtlimit As Date = Now.AddSeconds(intmodem_wait_limit)
        Do While Now < dtlimit
            strresp = strresp & m_objComport.ReadString()
            Application.DoEvents()
            If strresp.Contains(strok) Then
                booresult = True
                Exit Do
            End If
            If strresp.Contains(strerr) Then Exit Do
        Loop
        If booresult And boowait Then
            Dim dtmore As Date = Now.AddMilliseconds(intdelay_after_execute)
            Do While Now < dtmore
                strresp = strresp & m_objComport.ReadString()
                Application.DoEvents()
            Loop
        End If
        If Not booresult And Not strresp.Contains(strerr) Then strresp = strresp & " Modem Timeout"
        TboxResp.Text = strresp
        RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " < " & strresp.Trim & vbCrLf)
        RTBoxAt.ScrollToCaret()
        Return strresp
    End Function

    Private Sub BtnCon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCon.Click
        If CBoxPort.Text = "" Then
            MessageBox.Show("Port harus diisi dulu")
            CBoxPort.Focus()
            Exit Sub
        End If
        If m_objComport.IsOpened Then m_objComport.Close()
        SetModem()
        m_objComport.Open()
        If m_objComport.LastError() <> 0 Then
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Open failed, Error : " & m_objComport.GetErrorDescription(m_objComport.LastError) & vbCrLf)
            Exit Sub
        End If
        RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ]") & " Open: SUCCESS" & vbCrLf)
        Label16.Text = 0
        timer1.Enabled = True
        PBar.Value = 0
        RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Init Modem " & vbCrLf)
        ModemWait("atz", "OK", "ERROR", False, BooStatus)
        PBar.Value = 50
        ModemWait("at+cmgf=1", "OK", "ERROR", False, BooStatus)
        System.Threading.Thread.Sleep(intdelay_after_init)
        PBar.Value = 100
        timer1.Enabled = False
        RTBoxSum.AppendText(Now.ToString("[ HH:mm:ss ]") & " Init Modem Selesai " & vbCrLf)
        EnaBut()
    End Sub

    ''' <summary>
    ''' Lists the lines of the electric stock-outs sent from the chosen number in the date range. A
    ''' line with a reference number counts as done, one with only a top-up hour as pending.
    ''' </summary>
    Protected Overridable Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        DTSEV.Rows.Clear()
        If CboSDe.Text.Trim = "" Then
            ErrProv.SetError(CboSDe, "Pilih nomor pengirim")
            CboSDe.Focus()
            Exit Sub
        End If
        ErrProv.Clear()
        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            mySQL = "select a.`trno`,a.`trdate`,a.`to_msisdn`,a.`Remarks`,b.`product`,b.`qty`,b.`line`,b.`hour_topup`,b.`Refno` from `trhsinfa` a, `trdsinfa` b " & _
                "where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and a.`jenis_sin`='2' and a.`fr_msisdn`=@frmsisdn " & _
                "and a.`trdate` between @datefr and @dateto order by a.`trno`,b.`line`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@frmsisdn", CboSDe.Text.Trim)
            myCommand.Parameters.AddWithValue("@datefr", DtpFrom.Value.ToString("yyyy-MM-dd"))
            myCommand.Parameters.AddWithValue("@dateto", DtpTo.Value.ToString("yyyy-MM-dd"))
            Dim myReader As MySqlDataReader = myCommand.ExecuteReader
            Dim intno As Integer = 0
            While myReader.Read
                intno += 1
                Dim dr As DataRow = DTSEV.NewRow
                Dim strhour As String = IIf(IsDBNull(myReader("hour_topup")), "", myReader("hour_topup"))
                Dim strref As String = IIf(IsDBNull(myReader("Refno")), "", myReader("Refno"))
                dr(0) = intno
                dr(1) = myReader("trno")
                dr(2) = myReader("trdate")
                dr(3) = IIf(IsDBNull(myReader("to_msisdn")), "", myReader("to_msisdn"))
                dr(4) = IIf(IsDBNull(myReader("product")), "", myReader("product"))
                dr(5) = IIf(IsDBNull(myReader("qty")), 0, myReader("qty"))
                dr(6) = myReader("line")
                dr(7) = IIf(strref.Trim <> "", "Sukses", IIf(strhour.Trim <> "", "Pending", ""))
                dr(8) = IIf(IsDBNull(myReader("Remarks")), "", myReader("Remarks"))
                dr(9) = strhour
                dr(11) = strref
                dr(12) = "Transfer"
                DTSEV.Rows.Add(dr)
            End While
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycon.Close()
    End Sub

    ''' <summary>
    ''' The Transfer button of a line sends every line of the same stock-out in one transfer.
    ''' </summary>
    Private Sub GridInv_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInv.ClickCellButton
        If Not m_objComport.IsOpened Then
            MessageBox.Show("Belum ada koneksi ke Modem")
            BtnCon.Focus()
            Exit Sub
        End If
        If BooTopup Then
            MessageBox.Show("Sedang proses topup, silahkan menunggu")
            Exit Sub
        End If
        If DTSEV.Rows.Count = 0 Then Exit Sub
        SetModem()
        If e.Cell.Row.Cells(7).Text = "Sukses" Then
            MessageBox.Show("Tidak boleh transfer lagi, Transaksi sudah sukses")
            Exit Sub
        ElseIf e.Cell.Row.Cells(7).Text = "Pending" Then
            If MessageBox.Show("Transaksi masih Pending, cek dulu saldo pengirim dan penerima." & vbCrLf & "Ingin melanjutkan Transfer ?", "Transfer Pending", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Dim intrx As Integer = e.Cell.Row.Cells(1).Value
        Dim strhp As String = e.Cell.Row.Cells(3).Text.Trim
        DtProduc.Rows.Clear()
        For Each row As UltraGridRow In GridInv.Rows
            If row.Cells(1).Value = intrx And row.Cells(3).Text.Trim = strhp Then
                DtProduc.Rows.Add(row.Cells(4).Text.Trim, row.Cells(5).Value)
            End If
        Next
        If DtProduc.Rows.Count = 0 Then Exit Sub
        PBar.Value = 0
        Select Case NorneMexMod.StrProgramProduk.Trim().ToLower
            Case "axis"
                Topup1(intrx, strhp)
            Case Else
                Topup(intrx, strhp, "")
        End Select
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Label16.Text = Int32.Parse(Label16.Text) + 1
        Label16.Refresh()
    End Sub

    ''' <summary>
    ''' Level 1 sends from a TLD number to an SD, level 2 from an SDe number to an RS; the notice
    ''' SMS option belongs to level 1 only.
    ''' </summary>
    Private Sub RBtnLvl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnLvl1.Click
        LblSales.Text = "No. TLD"
        CboSDe.DataSource = DtTld
        CboSDe.Text = ""
        ChkBoxSMS.Visible = True
        DTSEV.Rows.Clear()
        GridInv.DisplayLayout.Bands(0).Columns(3).Header.Caption = "No. SD"
    End Sub

    Private Sub RBtnLvl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnLvl2.Click
        LblSales.Text = "No. SDe"
        CboSDe.DataSource = DtSde
        CboSDe.Text = ""
        ChkBoxSMS.Visible = False
        DTSEV.Rows.Clear()
        GridInv.DisplayLayout.Bands(0).Columns(3).Header.Caption = "No. RS"
    End Sub

    Sub DisBut()
        BtnSaldo.Enabled = False
        GridInv.DisplayLayout.Bands(0).Columns(12).CellActivation = Activation.NoEdit
    End Sub

    Sub EnaBut()
        BtnSaldo.Enabled = True
        GridInv.DisplayLayout.Bands(0).Columns(12).CellActivation = Activation.AllowEdit
    End Sub

    Private Sub RTBoxSum_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RTBoxSum.TextChanged
        Try
            RTBoxSum.SaveFile(strfile_nm_sum, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RTBoxAt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RTBoxAt.TextChanged
        Try
            RTBoxAt.SaveFile(strfile_nm_at, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes a transfer result to the grid and to the stock-out lines of intno sent to strmsisdn:
    ''' strjnsprod picks the lines (R numeric products, S and G by their first letter), strstatus is
    ''' S, P or G. A done or pending line gets its top-up hour, a done one also its reference; the
    ''' note goes to the header's Remarks.
    ''' </summary>
    Sub Updatedatabase(ByVal intno As Integer, ByVal strmsisdn As String, ByVal strjnsprod As String, ByVal strstatus As String, ByVal strkete As String, _
                       ByVal strnoref As String)
        Dim lines As New List(Of Object)
        For Each rows As UltraGridRow In GridInv.Rows
            If rows.Cells(1).Value = intno And rows.Cells(3).Text.Trim() = strmsisdn.Trim() Then
                Dim strprod As String = rows.Cells(4).Text.Trim()
                If (strjnsprod = "R" And IsNumeric(strprod)) Or (strjnsprod <> "R" And Strings.Left(strprod, 1) = strjnsprod) Then
                    lines.Add(rows.Cells(6).Value)
                End If
            End If
        Next
        PWriteResult(intno, strmsisdn, lines, strstatus, strkete, strnoref)
    End Sub

    ''' <summary>
    ''' The result of a menu top-up covers every line of intno sent to strmsisdn.
    ''' </summary>
    Sub Updatedatabase1(ByVal intno As Integer, ByVal strmsisdn As String, ByVal strstatus As String, ByVal strkete As String, ByVal strnoref As String)
        Dim lines As New List(Of Object)
        For Each rows As UltraGridRow In GridInv.Rows
            If rows.Cells(1).Value = intno And rows.Cells(3).Text.Trim() = strmsisdn.Trim() Then lines.Add(rows.Cells(6).Value)
        Next
        PWriteResult(intno, strmsisdn, lines, strstatus, strkete, strnoref)
    End Sub

    ''' <summary>
    ''' The result of a unit transfer covers the line of product strproduk; the stock the reply
    ''' reports is kept with the note.
    ''' </summary>
    Sub Updatedatabase2(ByVal intno As Integer, ByVal strmsisdn As String, ByVal strstatus As String, ByVal strkete As String, ByVal strstok As String, ByVal strproduk As String)
        Dim lines As New List(Of Object)
        For Each rows As UltraGridRow In GridInv.Rows
            If rows.Cells(1).Value = intno And rows.Cells(3).Text.Trim() = strmsisdn.Trim() And rows.Cells(4).Text.Trim() = strproduk.Trim() Then lines.Add(rows.Cells(6).Value)
        Next
        PWriteResult(intno, strmsisdn, lines, strstatus, (strkete & " " & strstok).Trim, "")
    End Sub

    Private Sub PWriteResult(ByVal intno As Integer, ByVal strmsisdn As String, ByVal lines As List(Of Object), ByVal strstatus As String, ByVal strkete As String, ByVal strnoref As String)
        Dim strtext As String = ""
        Select Case strstatus
            Case "S"
                strtext = "Sukses"
            Case "P"
                strtext = "Pending"
            Case "G"
                strtext = "Gagal"
        End Select
        Dim strhour As String = Now.ToString("HHmm")
        For Each rows As UltraGridRow In GridInv.Rows
            If rows.Cells(1).Value = intno And rows.Cells(3).Text.Trim() = strmsisdn.Trim() And lines.Contains(rows.Cells(6).Value) Then
                rows.Cells(7).Value = strtext
                rows.Cells(8).Value = strkete
                rows.Cells(9).Value = strhour
                rows.Cells(10).Value = Now.Date
                rows.Cells(11).Value = strnoref
            End If
        Next
        PSaveResult(intno, lines, strstatus, strkete, strnoref, strhour)
    End Sub

    ''' <summary>
    ''' Writes the result to the stock-out: a done or pending line gets its top-up hour, a done one
    ''' also its reference; the note goes to the header's Remarks.
    ''' </summary>
    Protected Overridable Sub PSaveResult(ByVal intno As Integer, ByVal lines As List(Of Object), ByVal strstatus As String, ByVal strkete As String, ByVal strnoref As String, ByVal strhour As String)
        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()
            If strstatus = "S" Or strstatus = "P" Then
                For Each objline As Object In lines
                    myCommand = New MySqlCommand("UPDATE `trdsinfa` SET `user_update`=@user,`grpu`=@grp,`hour_topup`=@hour,`Refno`=@refno WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line", mycon)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@hour", strhour)
                    myCommand.Parameters.AddWithValue("@refno", IIf(strstatus = "S", strnoref, ""))
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", intno)
                    myCommand.Parameters.AddWithValue("@line", objline)
                    myCommand.ExecuteNonQuery()
                Next
            End If
            myCommand = New MySqlCommand("UPDATE `trhsinfa` SET `user_update`=@user,`grpu`=@grp,`Remarks`=@remarks WHERE `branch`=@branch AND `trno`=@trno", mycon)
            myCommand.Parameters.AddWithValue("@user", strusr)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            myCommand.Parameters.AddWithValue("@remarks", Strings.Left(strkete.Trim, 200))
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", intno)
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error Code: " & ex.Message)
        End Try
        mycon.Close()
    End Sub

    ''' <summary>
    ''' A pending line that turned out to have arrived is marked done by hand.
    ''' </summary>
    Private Sub SetSuksesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetSuksesToolStripMenuItem.Click
        If GridInv.ActiveRow Is Nothing OrElse GridInv.ActiveRow.Cells(7).Text.Trim.ToUpper <> "PENDING" Then Exit Sub
        If MessageBox.Show("Anda yakin mau SUKSESIN No. " & GridInv.ActiveRow.Cells(1).Value & " ?", "SUKSESIN dari Status PENDING", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Updatedatabase1(GridInv.ActiveRow.Cells(1).Value, GridInv.ActiveRow.Cells(3).Text.Trim, "S", "Set Sukses", "Set Sukses")
        End If
    End Sub

End Class
