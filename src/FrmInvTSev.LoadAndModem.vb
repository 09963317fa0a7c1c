Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmInvTSev
    Inherits System.Windows.Forms.Form

    Private Sub FrmInvTSev_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_objComport = New ACOMPORTLib.ComPort
        CBoxPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        If CBoxPort.Items.Count > 0 Then CBoxPort.SelectedIndex = 0
        strfile_nm_sum = IO.Path.Combine(Application.StartupPath, "TopupSum" & Now.ToString("yyyyMMdd") & ".txt")
        strfile_nm_at = IO.Path.Combine(Application.StartupPath, "TopupAt" & Now.ToString("yyyyMMdd") & ".txt")
        DtpFrom.Value = Now
        DtpTo.Value = Now

        ' Column 0 is the number shown in the combo and column 1 its name.
        DtTld.Columns.Add("MSISDN")
        DtTld.Columns.Add("Nama")
        DtSde.Columns.Add("MSISDN")
        DtSde.Columns.Add("Nama")
        DtSales.Columns.Add("Nama")
        DtSales.Columns.Add("Kode")
        ' Product code, quantity, product kind (R, S or G), line and price, as GridInv_ClickCellButton fills them.
        DtProduc.Columns.Add("produk")
        DtProduc.Columns.Add("qty", GetType(Decimal))
        DtProduc.Columns.Add("jenis")
        DtProduc.Columns.Add("line")
        DtProduc.Columns.Add("harga", GetType(Decimal))

        Dim Myconn As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim reader As MySqlDataReader
        Try
            Myconn.Open()
            myCommand = New MySqlCommand("select `msisdn`,`name` from `master_sev_tld` where `branch`=@branch order by `name`", Myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            reader = myCommand.ExecuteReader
            Do While reader.Read
                DtTld.Rows.Add(IIf(IsDBNull(reader("msisdn")), "", reader("msisdn")), IIf(IsDBNull(reader("name")), "", reader("name")))
            Loop
            reader.Close()
            myCommand = New MySqlCommand("select `msisdn`,`name` from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `name`", Myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            reader = myCommand.ExecuteReader
            Do While reader.Read
                DtSde.Rows.Add(IIf(IsDBNull(reader("msisdn")), "", reader("msisdn")), IIf(IsDBNull(reader("name")), "", reader("name")))
            Loop
            reader.Close()
            myCommand = New MySqlCommand("select `name`,`code` from `master_sales` where `branch`=@branch order by `name`", Myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            reader = myCommand.ExecuteReader
            Do While reader.Read
                DtSales.Rows.Add(IIf(IsDBNull(reader("name")), "", reader("name")), IIf(IsDBNull(reader("code")), "", reader("code")))
            Loop
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Myconn.Close()

        CboSDe.DataSource = DtTld
        CboSales.DataSource = DtSales
        ' Cell 11 is the button that starts the top-up; line, branch numbers and price stay hidden.
        With GridInv.DisplayLayout.Bands(0)
            .Columns(11).Style = ColumnStyle.Button
            .Columns(11).ButtonDisplayStyle = ButtonDisplayStyle.Always
            .Columns(6).Hidden = True
            .Columns(16).Hidden = True
            .Columns(17).Hidden = True
        End With
        ChkBoxSMS.Visible = True
        BtnSaldo.Enabled = False
    End Sub

    ''' <summary>
    ''' Takes the port, speed and delays from the screen. The port and speed change only while the
    ''' port is closed.
    ''' </summary>
    Sub SetModem()
        intmodem_wait_limit = Val(TBoxModemWaitLimit.Text)
        intdelay_after_init = Val(TBoxDelayAI.Text)
        intdelay_before_send = Val(TBoxDBS.Text)
        intdelay_after_execute = Val(TBoxDAE.Text)
        intmodemspeed = Val(CBoxModemSpeed.Text)
        If Not m_objComport.IsOpened Then
            If CBoxPort.Text <> "" Then m_objComport.Device = CBoxPort.Text
            If intmodemspeed > 0 Then m_objComport.BaudRate = intmodemspeed
        End If
    End Sub

    ''' <summary>
    ''' Sends strcmd and reads the reply until it holds strok (booStat True), strerr, or the wait
    ''' limit passes, when " Modem Timeout" is added to the reply. Returns the reply; with boofull
    ''' the whole reply goes to the AT log, otherwise its last line.
    ''' </summary>
    Function ModemWait(ByVal strcmd As String, ByVal strok As String, ByVal strerr As String, ByVal boofull As Boolean, ByRef booStat As Boolean) As String
        Dim strresp As String = ""
        Dim dtmulai As Date = Now
        booStat = False
        RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ] ") & strcmd & vbCrLf)
        m_objComport.WriteString(strcmd)
        Do
            strresp = strresp & m_objComport.ReadString()
            If strresp.Contains(strok) Then booStat = True : Exit Do
            If strresp.Contains(strerr) Or m_objComport.LastError <> 0 Then Exit Do
            If Now.Subtract(dtmulai).TotalMilliseconds > intmodem_wait_limit Then strresp = strresp & " Modem Timeout" : Exit Do
            System.Threading.Thread.Sleep(50)
            Application.DoEvents()
        Loop
        System.Threading.Thread.Sleep(intdelay_after_execute)
        TboxResp.Text = strresp
        If boofull Then
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ] ") & strresp.Trim & vbCrLf)
        Else
            Dim strline() As String = strresp.Trim.Split(ControlChars.Lf)
            RTBoxAt.AppendText(Now.ToString("[ HH:mm:ss ] ") & strline(strline.Length - 1).Trim & vbCrLf)
        End If
        strResult = strresp
        Return strresp
    End Function

    ''' <summary>
    ''' Lists the top-up lines of the invoices dated DtpFrom to DtpTo sent from the number in
    ''' CboSDe: trdinvfc lines for indosat, trdinvfb lines for axis.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        If CboSDe.Text.Trim = "" Then
            ErrProv.SetError(CboSDe, LblSales.Text & " harus diisi")
            CboSDe.Focus()
            Exit Sub
        End If
        ErrProv.Clear()
        Dim strdetail As String
        If NorneMexMod.StrProgramProduk.Trim().ToLower() = "axis" Then
            strdetail = "d.`topup_type` as `product`,d.`Qty` as `qty`,d.`Bayar` as `price` from `trhinvfa` a join `trdinvfb` d"
        Else
            strdetail = "d.`product`,d.`qty`,d.`price` from `trhinvfa` a join `trdinvfc` d"
        End If
        mySQL = "select a.`trno`,a.`trdate`,a.`cd_cust`,a.`remarks`,a.`remarks1`,a.`remarks2`,s.`name` as `sales`," & _
            "(select group_concat(c.`msisdn2`) from `master_customer_sev` c where c.`branch`=a.`branch` and c.`cd_cust`=a.`cd_cust`) as `hpcab`," & _
            "d.`line`,d.`to_MSISDN`,d.`hour_topup`,d.`dt_topup`,d.`Status_topup`," & strdetail & _
            " on (a.`branch`=d.`branch` and a.`trno`=d.`trno`) left join `master_sales` s on (a.`branch`=s.`branch` and a.`cd_sales`=s.`code`)" & _
            " where a.`branch`=@branch and d.`from_MSISDN`=@from and a.`trdate` between @tgla and @tglb order by a.`trno`,d.`line`"
        DTSEV.Rows.Clear()
        Dim Myconn As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Myconn.Open()
            myCommand = New MySqlCommand(mySQL, Myconn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@from", CboSDe.Text.Trim)
            myCommand.Parameters.AddWithValue("@tgla", DtpFrom.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@tglb", DtpTo.Value.ToString("yyyyMMdd"))
            Dim reader As MySqlDataReader = myCommand.ExecuteReader
            Do While reader.Read
                Dim DRow As DataRow = DTSEV.NewRow
                DRow(0) = DTSEV.Rows.Count + 1
                DRow(1) = reader("trno")
                DRow(2) = IIf(IsDBNull(reader("cd_cust")), "", reader("cd_cust"))
                DRow(3) = IIf(IsDBNull(reader("to_MSISDN")), "", reader("to_MSISDN"))
                DRow(4) = IIf(IsDBNull(reader("product")), "", reader("product"))
                DRow(5) = IIf(IsDBNull(reader("qty")), 0, reader("qty"))
                DRow(6) = IIf(IsDBNull(reader("line")), 0, reader("line"))
                Select Case IIf(IsDBNull(reader("Status_topup")), "", reader("Status_topup"))
                    Case "S" : DRow(7) = "Sukses"
                    Case "P" : DRow(7) = "Pending"
                    Case "G" : DRow(7) = "Gagal"
                    Case Else : DRow(7) = ""
                End Select
                DRow(8) = IIf(IsDBNull(reader("remarks")), "", reader("remarks"))
                DRow(9) = IIf(IsDBNull(reader("hour_topup")), "", reader("hour_topup"))
                If Not IsDBNull(reader("dt_topup")) AndAlso IsDate(reader("dt_topup")) Then DRow(10) = CDate(reader("dt_topup"))
                DRow(11) = "TopUp"
                DRow(12) = reader("trdate")
                DRow(13) = IIf(IsDBNull(reader("remarks1")), "", reader("remarks1"))
                DRow(14) = IIf(IsDBNull(reader("remarks2")), "", reader("remarks2"))
                DRow(15) = IIf(IsDBNull(reader("sales")), "", reader("sales"))
                DRow(16) = IIf(IsDBNull(reader("hpcab")), "", reader("hpcab"))
                DRow(17) = IIf(IsDBNull(reader("price")), 0, reader("price"))
                DTSEV.Rows.Add(DRow)
            Loop
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Myconn.Close()
    End Sub

    Private Sub BtnSaldo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSaldo.Click
        PsaldoAxis()
    End Sub

    Private Sub CboSDe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSDe.RowSelected
        DTSEV.Rows.Clear()
        DtpFrom.Focus()
    End Sub

    Private Sub DtpFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpFrom.KeyDown
        If e.KeyCode = Keys.Enter Then DtpTo.Focus()
    End Sub

    Private Sub DtpTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTo.KeyDown
        If e.KeyCode = Keys.Enter Then BtnRefresh.PerformClick()
    End Sub

    Private Sub TBoxPin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPin.KeyDown
        If e.KeyCode = Keys.Enter Then GridInv.Focus()
    End Sub

End Class
