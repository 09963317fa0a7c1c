' Lists one day's records for one branch in the GrdTrx grid from one of three MySQL tables: sales
' transactions (RBtn1), gateway transactions (RBtn2) or outgoing SMS (RBtn3). Load fills the chip,
' sales and branch lookup tables and reads the server date. BtnSearch and Timer1 then call
' PviewAll, PviewAlli or PviewSMS, and each of these builds a parameterized WHERE clause, fills a
' DataSet, renames columns by position, numbers the rows and writes counts to LblStatus.
' GrdTrx_InitializeRow colours rows by status, and clicking gateway rows parses stock figures out
' of their message text. The context-menu actions change the database row under the active grid
' row, using the branch code that the last PviewAll or PviewSMS call stored in strlistbra, so they
' depend on such a search having run first.
Imports LumenWorks.Framework.IO
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Math
Imports Infragistics.Documents.Excel
Imports Infragistics.Win

''' <summary>
''' The fields below are shared by Load, the three view methods, the grid handlers and the menu
''' actions. Many handlers reach grid cells by fixed index, so those indexes depend on the column
''' order of each view's SELECT list.
''' </summary>
Public Class FrmApiSdTrx
    ''' <summary>
    ''' Nornemex1 supplies each connection through F_con, called with the global server, user,
    ''' password and database values before every Open.
    ''' </summary>
    Dim Nornemex1 As New NorneMex
    Dim NornemexUser1 As New NorneMexUser
    Dim boobarur As Boolean
    ''' <summary>
    ''' This is the connection used by the three view methods. Each view replaces it with a new one
    ''' from F_con and closes it at the end, whether the query worked or not.
    ''' </summary>
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' These three tables are built once in Load and bound to CBoChip, CBoSales and CboBra. The
    ''' view methods also read DtBra to turn the branch name shown in CboBra back into its code.
    ''' </summary>
    Public DtChip, DtSales, DtBra As New DataTable
    ''' <summary>
    ''' mySQL and myCommand are scratch slots reused by Load and the menu actions. Each new
    ''' statement replaces the previous one, so neither holds a value worth reading later.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim strlistbra As String = ""
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The database server's date, read once in Load; it falls back to the local Now if the value
    ''' is null. The context menu compares it with the picker date to decide which actions to offer.
    ''' </summary>
    Public dtmysqltgl As Date
    ''' <summary>
    ''' Tick counter used by Timer1 to time automatic reloads. It is reset to 0 at each reload.
    ''' </summary>
    Public Intdetik As Integer

  
    ''' <summary>
    ''' Repeats the F_frmrights call made in Load each time the form gains focus, with the group
    ''' strgrp and the form key "apisd2".
    ''' </summary>
    Private Sub FrmApiSdTrx_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim F_Right As New NorneMexUser
        F_Right.F_frmrights(strgrp, "apisd2")
    End Sub

    ''' <summary>
    ''' Builds the three lookup tables, reads the server date and binds the combos. All queries
    ''' share one connection and one Try. An exception shows its message and skips the remaining
    ''' queries, but the binding code after the Try still runs with whatever rows were loaded by
    ''' then.
    ''' </summary>
    Private Sub FrmApiSdTrx_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim F_Right As New NorneMexUser
        F_Right.F_frmrights(strgrp, "apisd2")
        ' Col_Kd and Col_Nm get only captions and no ColumnName, so DtBra gives them default names
        ' when they are added. All code reaches them by index: 0 is the branch name and 1 the
        ' code, matching the order of the Add calls below.
        Dim Col_Kd, Col_Nm, Col_Chip, Col_Msisdn, Col_Kode, Col_Nama As New DataColumn
        Col_Chip.Caption = "Chip"
        Col_Chip.ColumnName = "Chip"
        Col_Msisdn.Caption = "Msisdn"
        Col_Msisdn.ColumnName = "Msisdn"
        Col_Nama.Caption = "Nama"
        Col_Nama.ColumnName = "Nama"
        Col_Kode.Caption = "Kode"
        Col_Kode.ColumnName = "Kode"
        DtChip.Columns.Add(Col_Chip)
        DtChip.Columns.Add(Col_Msisdn)
        DtSales.Columns.Add(Col_Kode)
        DtSales.Columns.Add(Col_Nama)
        Col_Kd.Caption = "Kode"
        Col_Nm.Caption = "Nama"
        DtBra.Columns.Add(Col_Nm)
        DtBra.Columns.Add(Col_Kd)
        Dim intbranyak As Integer
        ' This local mycn hides the field of the same name. It is closed after the Try whether or
        ' not a query failed.
        Dim mycn As New MySqlConnection
        mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain) ' nyambung database Nornemex
        Try
            mycn.Open()
            ' Reads distinct chip numbers and names for branch strgbra where jenis is '1'. Each
            ' DBNull becomes an empty string, so the combo never holds nulls.
            mySQL = "select distinct `msisdn`,`name` from `master_sev_sd` where branch=@branch and jenis='1'"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myreaderz As MySqlDataReader = myCommand.ExecuteReader()
            Do While myreaderz.Read()
                Dim newRow As DataRow = DtChip.NewRow()
                ' Values are stored by position: column 0 ("Chip") receives msisdn and column 1
                ' ("Msisdn") receives name.
                newRow(0) = IIf(IsDBNull(myreaderz("msisdn")), "", myreaderz("msisdn"))
                newRow(1) = IIf(IsDBNull(myreaderz("name")), "", myreaderz("name"))
                DtChip.Rows.Add(newRow)
            Loop
            myreaderz.Close()
            ' Reads sales codes and names for the branch, sorted by name. Column 0 gets the code
            ' and column 1 the name, matching the Kode/Nama order of DtSales.
            mySQL = "select name, code from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myreader As MySqlDataReader = myCommand.ExecuteReader()
            Do While myreader.Read()
                Dim newRow As DataRow = DtSales.NewRow()
                newRow(1) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                newRow(0) = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                DtSales.Rows.Add(newRow)
            Loop
            myreader.Close()
            Dim strbag As String = strgrp
            ' Reads the branches linked to the group strgrp, one row per branch code thanks to
            ' GROUP BY, ordered by code. intbranyak counts the rows, and that count decides below
            ' whether the branch picker is shown.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@group", strbag)
            myreader = myCommand.ExecuteReader()
            Do While myreader.Read()
                Dim newRow As DataRow = DtBra.NewRow()
                newRow(0) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                newRow(1) = IIf(IsDBNull(myreader("branch")), "", myreader("branch"))
                DtBra.Rows.Add(newRow)
                intbranyak = intbranyak + 1
            Loop
            myreader.Close()
            'proses ambil datetime
            mySQL = "select date(now()) as tgl"
            ' The date comes from the database server rather than the local clock, so the menu's
            ' same-day checks follow the server's calendar.
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim myreaderd As MySqlDataReader = myCommand.ExecuteReader()
            Do While myreaderd.Read()
                dtmysqltgl = IIf(IsDBNull(myreaderd("tgl")), Now, myreaderd("tgl"))
            Loop
            myreaderd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycn.Close()
        ' Combo column widths are set by band column index, following the column order of each
        ' bound table.
        CBoChip.DataSource = DtChip
        CBoChip.DisplayLayout.Bands(0).Columns(0).Width = 120
        CBoChip.DisplayLayout.Bands(0).Columns(1).Width = 160
        CBoSales.DataSource = DtSales
        CBoSales.DisplayLayout.Bands(0).Columns(0).Width = 50
        CBoSales.DisplayLayout.Bands(0).Columns(1).Width = 160
        LblStatus.Text = ""
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        Dim i As Integer
        ' Preselects branch strgbra by comparing it, trimmed, with each row's code (item 1), then
        ' shows that row's name. If no code matches, CboBra stays empty, and the view methods then
        ' refuse to query while the picker is visible.
        For i = 0 To DtBra.Rows.Count - 1 Step 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' The picker and its label are shown only when the group has two or more branches. With
        ' one branch or none, CboBra stays hidden and the views query strgbra directly.
        If intbranyak > 1 Then
            CboBra.Visible = True
            Label2.Visible = True
        Else
            CboBra.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the filter boxes and sets the picker to the current date and time. The grid contents
    ''' and the branch choice are left as they are.
    ''' </summary>
    Private Sub BtnClear_Click(sender As System.Object, e As System.EventArgs) Handles BtnClear.Click
        CBoSales.Text = ""
        CBoChip.Text = ""
        TBoxHp.Text = ""
        TBoxStat.Text = ""
        TBoxTrx.Text = ""
        LblStatus.Text = ""
        DtpTrx.Value = Now
    End Sub

    ''' <summary>
    ''' Clears the grid first, then runs the view for each checked mode button. With no button
    ''' checked, the grid stays empty.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        GrdTrx.DataSource = Nothing
        If RBtn1.Checked Then
            PviewAll()
        End If
        If RBtn2.Checked Then
            PviewAlli()
        End If
        If RBtn3.Checked Then
            PviewSMS()
        End If

    End Sub

    ''' <summary>
    ''' Lists sales transactions from sdb_sms for one branch on the picker's date. It resolves the
    ''' branch, builds WHERE text from the filled filters, queries, renames columns for display,
    ''' numbers and totals the rows into LblStatus, then sets widths and masks by column index. User
    ''' values always go in as parameters; only fixed SQL fragments are joined into kbb.
    ''' </summary>
    Sub PviewAll()
        Me.Cursor = Cursors.WaitCursor
        Dim dsMy = New DataSet
        mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim SelectCommand As String = ""
        Dim kbb As String = ""
        Dim strbra As String = strgbra
        Dim strhp As String = ""
        Dim cmdSearch As New MySqlCommand

        ' If the picker is shown but empty, focus moves to it and nothing is queried; the grid
        ' stays cleared by the caller.
        If CboBra.Visible = True And CboBra.Text = "" Then
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Turns the chosen branch name back into its code by matching DtBra item 0. If no name
        ' matches, strbra keeps the value strgbra.
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    strbra = row(1)
                    Exit For
                End If
            Next
        End If
        cmdSearch.Parameters.AddWithValue("@bra", strbra)
        ' Stored so that the menu actions update rows of the branch that was just listed.
        strlistbra = strbra
        ' Every query is tied to the picker date, passed as an eight-digit yyyyMMdd string. Each
        ' further condition is appended after " and ".
        kbb = "a.`tgl`=@tgl"
        cmdSearch.Parameters.AddWithValue("@tgl", DtpTrx.Value.ToString("yyyyMMdd"))
        If TBoxHp.Text.Trim <> "" Then
            ' A % anywhere in the text switches equality to LIKE, with the text passed exactly as
            ' typed. For example, "12%" produces "a.`rs` LIKE @hp" and matches outlet numbers that
            ' start with 12.
            If TBoxHp.Text.Contains("%") = True Then
                strhp = "a.`rs` LIKE @hp"
            Else
                strhp = "a.`rs`=@hp"

            End If
            cmdSearch.Parameters.AddWithValue("@hp", TBoxHp.Text)
            kbb = kbb & " and " & strhp
        End If
        If TBoxTrx.Text.Trim <> "" Then
            If TBoxTrx.Text.Contains("%") = True Then
                strhp = "a.`trno` LIKE @trx"
            Else
                strhp = "a.`trno`=@trx"

            End If
            cmdSearch.Parameters.AddWithValue("@trx", TBoxTrx.Text)
            kbb = kbb & " and " & strhp
        End If
        If TBoxStat.Text.Trim <> "" Then
            kbb = kbb & " and a.`status`=@stat"
            ' Only the first letter of the trimmed, upper-cased text is compared. So "sukses", "S"
            ' and " s" all filter on status 'S'.
            cmdSearch.Parameters.AddWithValue("@stat", Microsoft.VisualBasic.Left(TBoxStat.Text.Trim.ToUpper, 1))
        End If
        If CBoChip.Text.Trim <> "" Then
            kbb = kbb & " and a.`sd`=@sd"
            cmdSearch.Parameters.AddWithValue("@sd", CBoChip.Text)
        End If
        If CBoSales.Text.Trim <> "" Then
            kbb = kbb & " and a.`cd_sls`=@sls"
            cmdSearch.Parameters.AddWithValue("@sls", CBoSales.Text.Trim)
        End If
        Try
            mycn.Open()
            ' The journey option joins master_customer and keeps only rows whose sales code
            ' differs from the customer's own sales (b.sales). This adds a "sales" column at index
            ' 40 and moves sd_paralel to 41, while the indexes 0 to 39 used below keep their
            ' meaning.
            If CboJurney.Checked = True Then
                SelectCommand = "select a.`branch` as no,a.action,a.`trno`,a.`jns_byr`,a.`jam_start`,a.`jam_end`,a.`inv_no`,a.`total`,a.`sd`,a.`jenis`,a.`cd_sls`,a.`hp`,a.`message`,a.`info`,a.`cd_cust`,a.`rs`,a.`namars`,a.`cd_wil`,a.`balas_sales`,a.`status`,a.`m1`,a.`m2`,a.`m5`,a.`m10`,a.`m12`,a.`m25`,a.`m50`,a.`m100`,a.saldo,a.`h1`,a.`h2`,a.`h5`,a.`h10`,a.`h12`,a.`h25`,a.`h50`,a.`h100`,a.discsaldo,a.`discrp`,a.`progress`,b.sales,a.sd_paralel from `sdb_sms` a,master_customer b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`cd_sls`<>b.sales and  a.`branch`=@bra and " & kbb
                SelectCommand = SelectCommand & " order by `trno`"
            Else
                SelectCommand = "select a.`branch` as no,a.action,a.`trno`,a.`jns_byr`,a.`jam_start`,a.`jam_end`,a.`inv_no`,a.`total`,a.`sd`,a.`jenis`,a.`cd_sls`,a.`hp`,a.`message`,a.`info`,a.`cd_cust`,a.`rs`,a.`namars`,a.`cd_wil`,a.`balas_sales`,a.`status`,a.`m1`,a.`m2`,a.`m5`,a.`m10`,a.`m12`,a.`m25`,a.`m50`,a.`m100`,a.saldo,a.`h1`,a.`h2`,a.`h5`,a.`h10`,a.`h12`,a.`h25`,a.`h50`,a.`h100`,a.discsaldo,a.`discrp`,a.`progress`,a.sd_paralel from `sdb_sms` a where a.`branch`=@bra and " & kbb
                SelectCommand = SelectCommand & " order by `trno`"
            End If
            cmdSearch.CommandText = SelectCommand
            cmdSearch.Connection = mycn
            Dim myCommandz As New MySqlDataAdapter(cmdSearch)
            ' The initial DataColumn in myData is replaced by the For Each below. That loop maps
            ' each SQL column name to a display caption and renames the column at position j.
            ' Names not listed keep their SQL name.
            Dim myData As DataColumn = New DataColumn()
            myCommandz.Fill(dsMy, "MyTable")
            Dim j As Int16
            For Each myData In dsMy.Tables("MyTable").Columns
                Dim sa As String = myData.ColumnName
                Dim ko As String = myData.ColumnName
                Select Case ko
                    Case "no"
                        sa = "No."
                    Case "action"
                        sa = "User"
                    Case "trno"
                        sa = "No Ref"
                    Case "jns_byr"
                        sa = "Jns Byr"
                    Case "jam_start"
                        sa = "Start"
                    Case "jam_end"
                        sa = "End"
                    Case "inv_no"
                        sa = "No. Inv."
                    Case "total"
                        sa = "Tagihan"
                    Case "sd"
                        sa = "Dari SD"
                    Case "jenis"
                        sa = "Jenis Sales"
                    Case "sales"
                        sa = "Sales JP"
                    Case "cd_sls"
                        sa = "Sales"
                    Case "hp"
                        sa = "HP Sales"
                    Case "message"
                        sa = "SMS"
                    Case "info"
                        sa = "Info Isat"
                    Case "cd_cust"
                        sa = "Kode Outlet"
                    Case "rs"
                        sa = "Msisdn Outlet"
                    Case "namars"
                        sa = "Nama Outlet"
                    Case "cd_wil"
                        sa = "Wilayah Jual"
                    Case "balas_sales"
                        sa = "SMS Balasan ke Sales"
                    Case "status"
                        sa = "Status"
                    Case "m1"
                        sa = "Minta(1)"
                    Case "m2"
                        sa = "Minta(2)"
                    Case "m5"
                        sa = "Minta(5)"
                    Case "m10"
                        sa = "Minta(10)"
                    Case "m12"
                        sa = "Minta(12)"
                    Case "m25"
                        sa = "Minta(25)"
                    Case "m50"
                        sa = "Minta(50)"
                    Case "m100"
                        sa = "Minta(100)"
                    Case "saldo"
                        sa = "Minta(Saldo)"
                    Case "h1"
                        sa = "Harga(1)"
                    Case "h2"
                        sa = "Harga(2)"
                    Case "h5"
                        sa = "Harga(5)"
                    Case "h10"
                        sa = "Harga(10)"
                    Case "h12"
                        sa = "Harga(12)"
                    Case "h25"
                        sa = "Harga(25)"
                    Case "h50"
                        sa = "Harga(50)"
                    Case "h100"
                        sa = "Harga(100)"
                    Case "discsaldo"
                        sa = "Disc Saldo (%)"
                    Case "discrp"
                        sa = "Disc Rp/pcs"
                    Case "sd_paralel"
                        sa = "SD Paralel"

                End Select

                ' Renaming by index works because j advances in step with the For Each over the
                ' same column collection.
                dsMy.Tables("MyTable").Columns(j).ColumnName = sa
                j = j + 1
            Next
            GrdTrx.Text = "Daftar Transaksi"
            GrdTrx.DataSource = dsMy
            GrdTrx.DataMember = "MyTable"
            GrdTrx.Visible = True
            LblStatus.Text = ""
            Dim jmlpending As Integer = 0
            Dim jmlgagal As Integer = 0
            Dim jmlsukses As Integer = 0
            ' GrdTrx.Rows.Count is the number of fetched rows. With no rows, the label stays empty
            ' until the status counts are appended below.
            If GrdTrx.Rows.Count > 0 Then
                LblStatus.Text = "Jumlah Trx = " & GrdTrx.Rows.Count
            End If
            Dim sumTotal As Decimal = 0
            Dim sum1 As Integer = 0
            Dim sum2 As Integer = 0
            Dim sum5 As Integer = 0
            Dim sum10 As Integer = 0
            Dim sum12 As Integer = 0
            Dim sum25 As Integer = 0
            Dim sum50 As Integer = 0
            Dim sum100 As Integer = 0
            Dim sumsaldo As Decimal = 0
            Dim i As Integer
            ' Cell 0 carries the branch only as a placeholder (aliased "no") and is overwritten
            ' with 1, 2, 3 and so on in grid order. The same pass sums total (7), m1 to m100 (20
            ' to 27) and saldo (28), and counts status letters in column 19. Only S, P and G are
            ' counted, so S + P + G can be less than the row count.
            For Each row As UltraWinGrid.UltraGridRow In GrdTrx.Rows
                i = i + 1
                row.Cells(0).Value = i
                sumTotal = sumTotal + row.Cells(7).Value
                sum1 = sum1 + row.Cells(20).Value
                sum2 = sum2 + row.Cells(21).Value
                sum5 = sum5 + row.Cells(22).Value
                sum10 = sum10 + row.Cells(23).Value
                sum12 = sum12 + row.Cells(24).Value
                sum25 = sum25 + row.Cells(25).Value
                sum50 = sum50 + row.Cells(26).Value
                sum100 = sum100 + row.Cells(27).Value
                sumsaldo = sumsaldo + row.Cells(28).Value
                Dim stattrx As String = row.Cells(19).Text.Trim
                Select Case stattrx
                    Case "S"
                        jmlsukses = jmlsukses + 1
                    Case "P"
                        jmlpending = jmlpending + 1
                    Case "G"
                        jmlgagal = jmlgagal + 1
                End Select
            Next
            LblStatus.Text = LblStatus.Text & "  S = " & jmlsukses & " P = " & jmlpending & " G = " & jmlgagal
            ' Format "##,##0" groups thousands and always shows at least one digit. With comma
            ' grouping, 1234567 prints as "1,234,567" and 0 prints as "0". N12 is printed before
            ' N10 in this line.
            LblStatus.Text = LblStatus.Text & "  TOTAL = " & Format(sumTotal, "##,##0") & "   ** N1 = " & Format(sum1, "##,##0") & " ** N2 = " & Format(sum2, "##,##0") & " ** N5 = " & Format(sum5, "##,##0") & " ** N12 = " & Format(sum12, "##,##0") & " ** N10 = " & Format(sum10, "##,##0") & " ** N25 = " & Format(sum25, "##,##0") & " ** N50 = " & Format(sum50, "##,##0") & " ** N100 = " & Format(sum100, "##,##0") & " ** Saldo = " & Format(sumsaldo, "##,##0")

            ' Widths and masks follow the SELECT order. Columns 4 and 5 (start and end time) get
            ' an hh:mm:ss mask, and 7 (total) and 28 (saldo) get money masks. Column 39 (progress)
            ' is hidden but still read by GrdTrx_InitializeRow.
            GrdTrx.DisplayLayout.Bands(0).Columns(0).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            GrdTrx.DisplayLayout.Bands(0).Columns(1).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(2).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            GrdTrx.DisplayLayout.Bands(0).Columns(3).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(4).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            GrdTrx.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC}hh:mm:ss"
            GrdTrx.DisplayLayout.Bands(0).Columns(5).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            GrdTrx.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}hh:mm:ss"
            GrdTrx.DisplayLayout.Bands(0).Columns(6).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(7).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(7).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            GrdTrx.DisplayLayout.Bands(0).Columns(7).MaskInput = "{LOC} nn,nnn,nnn"
            GrdTrx.DisplayLayout.Bands(0).Columns(8).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(9).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(10).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(11).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(12).Width = 150
            GrdTrx.DisplayLayout.Bands(0).Columns(13).Width = 250
            GrdTrx.DisplayLayout.Bands(0).Columns(14).Width = 50
            GrdTrx.DisplayLayout.Bands(0).Columns(15).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(16).Width = 150
            GrdTrx.DisplayLayout.Bands(0).Columns(17).Width = 50
            GrdTrx.DisplayLayout.Bands(0).Columns(18).Width = 250
            GrdTrx.DisplayLayout.Bands(0).Columns(19).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(20).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(21).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(22).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(23).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(24).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(25).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(26).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(27).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(28).Width = 120
            GrdTrx.DisplayLayout.Bands(0).Columns(28).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            GrdTrx.DisplayLayout.Bands(0).Columns(28).MaskInput = "{LOC} nn,nnn,nnn,nnn"
            GrdTrx.DisplayLayout.Bands(0).Columns(29).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(30).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(31).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(32).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(33).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(34).Width = 70
            GrdTrx.DisplayLayout.Bands(0).Columns(39).Hidden = True

        Catch myerror As Exception
            ' Any error, including a failed Open, is shown as a message. The connection is then
            ' closed and the cursor restored either way.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists gateway transactions from api_isatgw_summary. It uses the same branch check and date
    ''' filter as PviewAll, but on unprefixed column names, with full status words and a chip filter
    ''' covering two columns. It has no sales or journey filter and no totals.
    ''' </summary>
    Sub PviewAlli()
        Me.Cursor = Cursors.WaitCursor
        Dim dsMy = New DataSet
        mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim SelectCommand As String = ""
        Dim kbb As String = ""
        Dim strbra As String = strgbra
        Dim strhp As String = ""
        Dim cmdSearch As New MySqlCommand

        If CboBra.Visible = True And CboBra.Text = "" Then
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    strbra = row(1)
                    Exit For
                End If
            Next
        End If
        cmdSearch.Parameters.AddWithValue("@bra", strbra)
        kbb = "`tgl`=@tgl"
        cmdSearch.Parameters.AddWithValue("@tgl", DtpTrx.Value.ToString("yyyyMMdd"))
        If TBoxHp.Text.Trim <> "" Then
            If TBoxHp.Text.Contains("%") = True Then
                strhp = "`msisdn` LIKE @hp"
            Else
                strhp = "`msisdn`=@hp"

            End If
            cmdSearch.Parameters.AddWithValue("@hp", TBoxHp.Text)
            kbb = kbb & " and " & strhp
        End If
        If TBoxTrx.Text.Trim <> "" Then
            If TBoxTrx.Text.Contains("%") = True Then
                strhp = "`notrx` LIKE @trx"
            Else
                strhp = "`notrx`=@trx"

            End If
            cmdSearch.Parameters.AddWithValue("@trx", TBoxTrx.Text)
            kbb = kbb & " and " & strhp
        End If
        If CBoChip.Text.Trim <> "" Then
            ' A chip matches if it is either the host chip or the master chip. The same named
            ' parameter @chip appears twice in the clause but is added only once.
            kbb = kbb & " and (`host_chip_msisdn_no`=@chip or `master_chip_msisdn_no`=@chip)"
            cmdSearch.Parameters.AddWithValue("@chip", CBoChip.Text)
        End If
        If TBoxStat.Text.Trim <> "" Then
            ' The letter is mapped to the stored word: p becomes PENDING, s SUKSES and g GAGAL.
            ' Any other text adds no status filter at all.
            Select Case TBoxStat.Text.Trim.ToLower
                Case "p"
                    kbb = kbb & " and `status`='PENDING'"
                Case "s"
                    kbb = kbb & " and `status`='SUKSES'"
                Case "g"
                    kbb = kbb & " and `status`='GAGAL'"
            End Select
        End If
        Try
            mycn.Open()
            ' Column order is 0 no, 1 notrx, 2 time, 3 msisdn, 4 denom, 5 status, 6 msg, then the
            ' chip columns. GrdTrx_InitializeRow relies on status being at 5, and GrdTrx_ClickCell
            ' on the message being at 6.
            SelectCommand = "select `branch` as no,`notrx`,`time`,`msisdn`,`denom`,`status`,`msg`,`host_chip_info`,`host_chip_msisdn_no`,master_chip_msisdn_no from `api_isatgw_summary` where `branch`=@bra and " & kbb
            cmdSearch.CommandText = SelectCommand
            cmdSearch.Connection = mycn
            Dim myCommandz As New MySqlDataAdapter(cmdSearch)
            Dim myData As DataColumn = New DataColumn()
            myCommandz.Fill(dsMy, "MyTable")
            Dim j As Int16
            For Each myData In dsMy.Tables("MyTable").Columns
                Dim sa As String = myData.ColumnName
                Dim ko As String = myData.ColumnName
                Select Case ko
                    Case "no"
                        sa = "No."
                    Case "notrx"
                        sa = "No Ref"
                    Case "time"
                        sa = "Jam"
                    Case "msisdn"
                        sa = "HP"
                    Case "denom"
                        sa = "Nom"
                    Case "status"
                        sa = "Status"
                    Case "msg"
                        sa = "Message"
                    Case "host_chip_info"
                        sa = "Chip Info"
                    Case "host_chip_msisdn_no"
                        sa = "Chip Msisdn"
                    Case "master_chip_msisdn_no"
                        sa = "Chip Master SD Msisdn"
                End Select

                dsMy.Tables("MyTable").Columns(j).ColumnName = sa
                j = j + 1
            Next
            GrdTrx.Text = "Daftar Transaksi IsatGw"
            GrdTrx.DataSource = dsMy
            GrdTrx.DataMember = "MyTable"
            GrdTrx.Visible = True
            LblStatus.Text = ""
            Dim jmlpending As Integer = 0
            Dim jmlgagal As Integer = 0
            Dim jmlsukses As Integer = 0
            If GrdTrx.Rows.Count > 0 Then
                LblStatus.Text = "Jumlah Trx = " & GrdTrx.Rows.Count
            End If

            Dim i As Integer
            ' SUKSES and PENDING are counted by name. Every other status, including an empty one,
            ' counts as G, so S + P + G always equals the row count.
            For Each row As UltraWinGrid.UltraGridRow In GrdTrx.Rows
                i = i + 1
                row.Cells(0).Value = i
                Dim stattrx As String = row.Cells(5).Text.Trim
                Select Case stattrx
                    Case "SUKSES"
                        jmlsukses = jmlsukses + 1
                    Case "PENDING"
                        jmlpending = jmlpending + 1
                    Case Else
                        jmlgagal = jmlgagal + 1
                End Select
            Next
            LblStatus.Text = LblStatus.Text & "  S = " & jmlsukses & " P = " & jmlpending & " G = " & jmlgagal
            ' Only a few columns get explicit widths. The time in column 2 is masked as hh:mm:ss.
            GrdTrx.DisplayLayout.Bands(0).Columns(0).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            GrdTrx.DisplayLayout.Bands(0).Columns(1).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(2).Width = 60
            GrdTrx.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            GrdTrx.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC}hh:mm:ss"
            GrdTrx.DisplayLayout.Bands(0).Columns(4).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(6).Width = 150
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Lists outgoing SMS from api_sms_out, filtered on `tanggal`, msisdn and a numeric status
    ''' code. It stores the branch in strlistbra so that Resend SMS updates rows of the listed
    ''' branch.
    ''' </summary>
    Sub PviewSMS()
        Me.Cursor = Cursors.WaitCursor
        Dim dsMy = New DataSet
        mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim SelectCommand As String = ""
        Dim kbb As String = ""
        Dim strbra As String = strgbra
        Dim strhp As String = ""
        Dim cmdSearch As New MySqlCommand

        If CboBra.Visible = True And CboBra.Text = "" Then
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    strbra = row(1)
                    Exit For
                End If
            Next
        End If
        cmdSearch.Parameters.AddWithValue("@bra", strbra)
        strlistbra = strbra
        kbb = "`tanggal`=@tgl"
        cmdSearch.Parameters.AddWithValue("@tgl", DtpTrx.Value.ToString("yyyyMMdd"))
        If TBoxHp.Text.Trim <> "" Then
            If TBoxHp.Text.Contains("%") = True Then
                strhp = "`msisdn` LIKE @hp"
            Else
                strhp = "`msisdn`=@hp"

            End If
            cmdSearch.Parameters.AddWithValue("@hp", TBoxHp.Text)
            kbb = kbb & " and " & strhp
        End If
        If TBoxStat.Text.Trim <> "" Then
            ' The letters a, p, s, g and b map to codes 0 to 4. These are the same codes the loop
            ' below turns into Antri, Progress, Sukses, Gagal and Batal. Any other text adds no
            ' filter.
            Select Case TBoxStat.Text.Trim.ToLower
                Case "a"
                    kbb = kbb & " and `status`=0"
                Case "p"
                    kbb = kbb & " and `status`=1"
                Case "s"
                    kbb = kbb & " and `status`=2"
                Case "g"
                    kbb = kbb & " and `status`=3"
                Case "b"
                    kbb = kbb & " and `status`=4"
            End Select

        End If
        Try
            mycn.Open()
            ' msisdn is selected twice. The second copy, aliased Status at index 5, only provides
            ' a text slot that the loop overwrites with a status label. The numeric status sits at
            ' 6 as status1, and line at 7 identifies the row for Resend SMS; both are hidden after
            ' the loop.
            SelectCommand = "select line as no,`date_edit`,`date_update`,`msisdn`,`msg`,`msisdn` As Status,`status` as status1,line from `api_sms_out` where `branch`=@bra and " & kbb

            cmdSearch.CommandText = SelectCommand
            cmdSearch.Connection = mycn
            Dim myCommandz As New MySqlDataAdapter(cmdSearch)
            Dim myData As DataColumn = New DataColumn()
            myCommandz.Fill(dsMy, "MyTable")
            Dim j As Int16
            For Each myData In dsMy.Tables("MyTable").Columns
                Dim sa As String = myData.ColumnName
                Dim ko As String = myData.ColumnName
                Select Case ko
                    Case "no"
                        sa = "No."
                    Case "date_edit"
                        sa = "Start"
                    Case "date_update"
                        sa = "End"
                    Case "msisdn"
                        sa = "Tujuan"
                    Case "msg"
                        sa = "Message"
                    Case "status"
                        sa = "Status"
                End Select

                dsMy.Tables("MyTable").Columns(j).ColumnName = sa
                j = j + 1
            Next
            GrdTrx.Text = "Daftar SMS Keluar"
            GrdTrx.DataSource = dsMy
            GrdTrx.DataMember = "MyTable"
            GrdTrx.Visible = True
            LblStatus.Text = ""
            Dim jmlpending As Integer = 0
            Dim jmlgagal As Integer = 0
            Dim jmlsukses As Integer = 0
            Dim jmlantri As Integer = 0
            Dim jmlbatal As Integer = 0
            If GrdTrx.Rows.Count > 0 Then
                LblStatus.Text = "Jumlah Trx = " & GrdTrx.Rows.Count
            End If

            Dim i As Integer
            For Each row As UltraWinGrid.UltraGridRow In GrdTrx.Rows
                i = i + 1
                row.Cells(0).Value = i
                ' Example: a row with status1 = 2 gets the label "Sukses" in column 5 and adds one
                ' to S. A code outside 0 to 4 is labelled and counted as Gagal, so the five counts
                ' always add up to the row count.
                Select Case row.Cells(6).Value
                    Case 0
                        jmlantri = jmlantri + 1
                        row.Cells(5).Value = "Antri"
                    Case 1
                        jmlpending = jmlpending + 1
                        row.Cells(5).Value = "Progress"
                    Case 2
                        jmlsukses = jmlsukses + 1
                        row.Cells(5).Value = "Sukses"
                    Case 3
                        jmlgagal = jmlgagal + 1
                        row.Cells(5).Value = "Gagal"
                    Case 4
                        jmlbatal = jmlbatal + 1
                        row.Cells(5).Value = "Batal"
                    Case Else
                        jmlgagal = jmlgagal + 1
                        row.Cells(5).Value = "Gagal"
                End Select
            Next
            ' The counts appear in the order A, P, S, G, B, the same order as the letters in the
            ' status hint set by RBtn3.
            LblStatus.Text = LblStatus.Text & "  A = " & jmlantri & " P = " & jmlpending & " S = " & jmlsukses & " G = " & jmlgagal & " B = " & jmlbatal
            GrdTrx.DisplayLayout.Bands(0).Columns(0).Width = 40
            GrdTrx.DisplayLayout.Bands(0).Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            GrdTrx.DisplayLayout.Bands(0).Columns(1).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(1).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            GrdTrx.DisplayLayout.Bands(0).Columns(1).MaskInput = "{LOC}hh:mm:ss"
            GrdTrx.DisplayLayout.Bands(0).Columns(2).Width = 100
            GrdTrx.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            GrdTrx.DisplayLayout.Bands(0).Columns(2).MaskInput = "{LOC}hh:mm:ss"
            GrdTrx.DisplayLayout.Bands(0).Columns(4).Width = 150
            GrdTrx.DisplayLayout.Bands(0).Columns(6).Hidden = True
            GrdTrx.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Styles each row by the current mode, using cell indexes from that mode's SELECT list. Any
    ''' exception is ignored, so a row that lacks a referenced cell simply keeps its default look.
    ''' </summary>
    Private Sub GrdTrx_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdTrx.InitializeRow
        Try
            If RBtn1.Checked Then
                ' In sales mode, a row whose hidden progress column (39) equals 4 and whose status
                ' text is PENDING is tinted MistyRose. Otherwise rows at even index (0, 2, 4 and
                ' so on) get LavenderBlush, giving alternating bands.
                If e.Row.Cells(39).Value = 4 And e.Row.Cells(19).Text.Trim = "PENDING" Then
                    e.Row.Appearance.BackColor = System.Drawing.Color.MistyRose
                Else
                    If e.Row.Index Mod 2 = 0 Then
                        e.Row.Appearance.BackColor = Color.LavenderBlush
                    End If
                End If
                ' Text colour comes from the first letter of the status: P is green, S DodgerBlue
                ' and G red. Any other letter keeps the default colour.
                Select Case Microsoft.VisualBasic.Left(e.Row.Cells(19).Text.Trim.ToUpper, 1)
                    Case "P"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Green
                    Case "S"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.DodgerBlue
                    Case "G"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Red
                End Select

            End If
            If RBtn2.Checked Then
                ' Gateway mode: PENDING is green, SUKSES blue and everything else red, matching
                ' the way PviewAlli counts any other status as a failure.
                Select Case e.Row.Cells(5).Text.Trim.ToUpper
                    Case "PENDING"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Green
                    Case "SUKSES"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.DodgerBlue
                    Case Else
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Red
                End Select

            End If
            If RBtn3.Checked Then
                ' SMS mode reads the label that PviewSMS writes into column 5. Unknown labels are
                ' shown in red.
                Select Case e.Row.Cells(5).Text.Trim
                    Case "Antri"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Black
                    Case "Progress"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Green
                    Case "Sukses"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.DodgerBlue
                    Case "Gagal"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Red
                    Case "Batal"
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.DarkRed
                    Case Else
                        e.Row.CellAppearance.ForeColor = System.Drawing.Color.Red
                End Select
            End If
        Catch myerror As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sales mode shows every filter, including sales, status, the journey option, reference and
    ''' chip, and sets the status hint to P/S/G.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBtn1.CheckedChanged
        If RBtn1.Checked = True Then
            Label7.Visible = True
            CBoSales.Visible = True
            Label9.Visible = True
            TBoxStat.Visible = True
            CboJurney.Visible = True
            Label1.Text = "P/S/G"
            Label11.Visible = True
            TBoxTrx.Visible = True
            Label12.Visible = True
            CBoChip.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Gateway mode hides the sales filter and the journey option and shows reference and chip. The
    ''' status box and its hint keep whatever the previous mode set.
    ''' </summary>
    Private Sub RBtn2_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked = True Then
            Label7.Visible = False
            CBoSales.Visible = False
            CboJurney.Visible = False
            Label11.Visible = True
            TBoxTrx.Visible = True
            Label12.Visible = True
            CBoChip.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' SMS mode hides the sales, reference and chip filters. The hint A/P/S/G/B matches the letters
    ''' PviewSMS accepts. Hidden boxes keep their text, but PviewSMS never reads TBoxTrx, CBoChip or
    ''' CBoSales.
    ''' </summary>
    Private Sub RBtn3_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBtn3.CheckedChanged
        If RBtn3.Checked = True Then
            Label7.Visible = False
            CBoSales.Visible = False
            Label9.Visible = True
            TBoxStat.Visible = True
            CboJurney.Visible = True
            Label1.Text = "A/P/S/G/B"
            Label11.Visible = False
            TBoxTrx.Visible = False
            Label12.Visible = False
            CBoChip.Visible = False
        End If

    End Sub

    Private Sub GrdTrx_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GrdTrx.MouseClick
    End Sub

    ''' <summary>
    ''' Works in gateway mode only, reading the message (column 6) of the active row. With one
    ''' selected row it lists the stock figures in that message; with two it shows the difference
    ''' per denomination. An empty message or any other selection count shows nothing, and every
    ''' exception is swallowed without a message.
    ''' </summary>
    Private Sub GrdTrx_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles GrdTrx.ClickCell
        Try
            Dim str As String = ""
            Dim strinfo As String = ""
            If RBtn2.Checked Then
                str = GrdTrx.ActiveRow.Cells(6).Text
            End If
            If str <> "" Then
                If GrdTrx.Selected.Rows.Count = 1 Then
                    strinfo = " Stok Anda : " & vbNewLine
                    ' Handles the "Stok anda" form. Contains is case-sensitive, but InStr with
                    ' CompareMethod.Text ignores case. The text is cut before the first ". Ref",
                    ' dots are removed, it is split on commas and the first piece is skipped. For
                    ' example, "Stok anda,2k:5,5k:3. Ref 99" becomes "Stok anda,2k:5,5k:3" and
                    ' lists "2k:5" and "5k:3".
                    If str.Contains("Stok anda") Then
                        Dim pss As Integer = InStr(str, ". Ref", CompareMethod.Text)
                        str = Microsoft.VisualBasic.Left(str, If(pss > 0, pss - 1, str.Length)).Replace(".", "").Trim

                        Dim sw1() = str.Split(",")
                        For i As Integer = 0 To sw1.Length - 1 Step 1
                            If i > 0 Then
                                strinfo = strinfo & sw1(i) & vbNewLine
                            End If
                        Next
                    End If
                    ' Handles the "SUKSES" form. This test sees str as possibly rewritten by the
                    ' block above.
                    If str.Contains("SUKSES") Then
                        ' pss points at the space after "Stok" (the InStr position plus 4). Mid
                        ' then keeps everything from there up to, but not including, the last two
                        ' characters of the trimmed text. For a 20-character text with "Stok " at
                        ' position 1, pss is 5 and Mid takes 14 characters, positions 5 to 18.
                        Dim pss As Integer = InStr(str, "Stok ", CompareMethod.Text) + 4

                        str = Mid(str.Trim, pss, str.Trim.Length - (pss + 1)).Replace(".", "").Trim

                        pss = InStr(str, ".", CompareMethod.Text)

                        str = Microsoft.VisualBasic.Left(str, str.Length - pss).Replace(".", "").Replace("OK", "").Trim
                        ' Items are labelled by position: 0 is 2k, 1 is 5k, and so on up to 9 for
                        ' 100k. Items past the tenth are not listed.
                        Dim sw1() = str.Split(",")
                        For i As Integer = 0 To sw1.Length - 1 Step 1
                            Select Case i
                                Case 0
                                    strinfo = strinfo + "2k:" & sw1(i) & vbNewLine
                                Case 1
                                    strinfo = strinfo + "5k:" & sw1(i) & vbNewLine
                                Case 2
                                    strinfo = strinfo + "8k:" & sw1(i) & vbNewLine
                                Case 3
                                    strinfo = strinfo + "10k:" & sw1(i) & vbNewLine
                                Case 4
                                    strinfo = strinfo + "12k:" & sw1(i) & vbNewLine
                                Case 5
                                    strinfo = strinfo + "20k:" & sw1(i) & vbNewLine
                                Case 6
                                    strinfo = strinfo + "25k:" & sw1(i) & vbNewLine
                                Case 7
                                    strinfo = strinfo + "30k:" & sw1(i) & vbNewLine
                                Case 8
                                    strinfo = strinfo + "50k:" & sw1(i) & vbNewLine
                                Case 9
                                    strinfo = strinfo + "100k:" & sw1(i) & vbNewLine
                            End Select
                        Next
                    End If
                    
                ElseIf GrdTrx.Selected.Rows.Count = 2 Then
                    ' pp holds the counts from the first row in Selected.Rows and pi those from
                    ' the second. All start at 0, so a denomination missing from one row is
                    ' compared against 0.
                    Dim pp1, pp5, pp8, pp10, pp12, pp20, pp25, pp30, pp50, pp100 As Integer
                    Dim pi1, pi5, pi8, pi10, pi12, pi20, pi25, pi30, pi50, pi100 As Integer
                    Dim ctr As Integer = 0
                    For Each row As UltraWinGrid.UltraGridRow In GrdTrx.Selected.Rows
                        str = row.Cells(6).Text
                        ctr = ctr + 1

                        ' In this form index 1 is the first denomination, because index 0 holds
                        ' the text before the first comma. An item whose part after the colon is
                        ' not numeric leaves that counter unchanged.
                        If str.Contains("Stok anda") Then
                            Dim pss As Integer = InStr(str, ". Ref", CompareMethod.Text)
                            str = Microsoft.VisualBasic.Left(str, If(pss > 0, pss - 1, str.Length)).Replace(".", "").Trim

                            Dim sw1() = str.Split(",")
                            For i As Integer = 0 To sw1.Length - 1 Step 1
                                If i > 0 Then
                                    Dim sw2() = sw1(i).Split(":")
                                    If sw2.Length = 2 Then
                                        ' The value after the colon is read only when it is
                                        ' numeric, and the item's position picks the
                                        ' denomination it fills.
                                        If IsNumeric(sw2(1)) Then
                                            Select Case i
                                                Case 1
                                                    If ctr = 1 Then
                                                        pp1 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi1 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 2
                                                    If ctr = 1 Then
                                                        pp5 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi5 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 3
                                                    If ctr = 1 Then
                                                        pp8 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi8 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 4
                                                    If ctr = 1 Then
                                                        pp10 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi10 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 5
                                                    If ctr = 1 Then
                                                        pp12 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi12 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 6
                                                    If ctr = 1 Then
                                                        pp20 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi20 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 7
                                                    If ctr = 1 Then
                                                        pp25 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi25 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 8
                                                    If ctr = 1 Then
                                                        pp30 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi30 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 9
                                                    If ctr = 1 Then
                                                        pp50 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi50 = Integer.Parse(sw2(1))
                                                    End If
                                                Case 10
                                                    If ctr = 1 Then
                                                        pp100 = Integer.Parse(sw2(1))
                                                    Else
                                                        pi100 = Integer.Parse(sw2(1))
                                                    End If
                                            End Select

                                        End If
                                    End If
                                End If
                            Next
                        End If
                        ' In this form index 0 is the first denomination. Integer.Parse throws on
                        ' any non-numeric item, which ends the handler through the empty Catch
                        ' with nothing shown.
                        If str.Contains("SUKSES") Then
                            Dim pss As Integer = InStr(str, "Stok ", CompareMethod.Text) + 4
                            str = Mid(str.Trim, pss, str.Trim.Length - (pss + 1)).Replace(".", "").Trim

                            pss = InStr(str, ".", CompareMethod.Text)
                            str = Microsoft.VisualBasic.Left(str, str.Length - pss).Replace(".", "").Replace("OK", "").Trim
                            Dim sw1() = str.Split(",")
                            For i As Integer = 0 To sw1.Length - 1 Step 1
                                Select Case i
                                    Case 0
                                        If ctr = 1 Then
                                            pp1 = Integer.Parse(sw1(i))
                                        Else
                                            pi1 = Integer.Parse(sw1(i))
                                        End If
                                    Case 1
                                        If ctr = 1 Then
                                            pp5 = Integer.Parse(sw1(i))
                                        Else
                                            pi5 = Integer.Parse(sw1(i))
                                        End If
                                    Case 2
                                        If ctr = 1 Then
                                            pp8 = Integer.Parse(sw1(i))
                                        Else
                                            pi8 = Integer.Parse(sw1(i))
                                        End If
                                    Case 3
                                        If ctr = 1 Then
                                            pp10 = Integer.Parse(sw1(i))
                                        Else
                                            pi10 = Integer.Parse(sw1(i))
                                        End If
                                    Case 4
                                        If ctr = 1 Then
                                            pp12 = Integer.Parse(sw1(i))
                                        Else
                                            pi12 = Integer.Parse(sw1(i))
                                        End If
                                    Case 5
                                        If ctr = 1 Then
                                            pp20 = Integer.Parse(sw1(i))
                                        Else
                                            pi20 = Integer.Parse(sw1(i))
                                        End If
                                    Case 6
                                        If ctr = 1 Then
                                            pp25 = Integer.Parse(sw1(i))
                                        Else
                                            pi25 = Integer.Parse(sw1(i))
                                        End If
                                    Case 7
                                        If ctr = 1 Then
                                            pp30 = Integer.Parse(sw1(i))
                                        Else
                                            pi30 = Integer.Parse(sw1(i))
                                        End If
                                    Case 8
                                        If ctr = 1 Then
                                            pp50 = Integer.Parse(sw1(i))
                                        Else
                                            pi50 = Integer.Parse(sw1(i))
                                        End If
                                    Case 9
                                        If ctr = 1 Then
                                            pp100 = Integer.Parse(sw1(i))
                                        Else
                                            pi100 = Integer.Parse(sw1(i))
                                        End If

                                End Select

                            Next
                        End If
                    Next
                    ' Only denominations that differ are listed, as first row minus second. For
                    ' example, 2k counts of 5 and 3 give "2k:2". The subtraction happens before
                    ' joining because & binds less tightly than -. If all counts are equal, only
                    ' the heading is shown.
                    strinfo = "Selisih Stok :" & vbNewLine
                    If pp1 <> pi1 Then
                        strinfo = strinfo & "2k:" & pp1 - pi1 & vbNewLine
                    End If
                    If pp5 <> pi5 Then
                        strinfo = strinfo & "5k:" & pp5 - pi5 & vbNewLine
                    End If
                    If pp8 <> pi8 Then
                        strinfo = strinfo & "8k:" & pp8 - pi8 & vbNewLine
                    End If
                    If pp10 <> pi10 Then
                        strinfo = strinfo & "10k:" & pp10 - pi10 & vbNewLine
                    End If
                    If pp12 <> pi12 Then
                        strinfo = strinfo & "12k:" & pp12 - pi12 & vbNewLine
                    End If
                    If pp20 <> pi20 Then
                        strinfo = strinfo & "20k:" & pp20 - pi20 & vbNewLine
                    End If
                    If pp25 <> pi25 Then
                        strinfo = strinfo & "25k:" & pp25 - pi25 & vbNewLine
                    End If
                    If pp30 <> pi30 Then
                        strinfo = strinfo & "30k:" & pp30 - pi30 & vbNewLine
                    End If
                    If pp50 <> pi50 Then
                        strinfo = strinfo & "50k:" & pp50 - pi50 & vbNewLine
                    End If
                    If pp100 <> pi100 Then
                        strinfo = strinfo & "100k:" & pp100 - pi100 & vbNewLine
                    End If
                End If
            End If
            If strinfo <> "" Then
                MessageBox.Show(strinfo)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CMenuSms_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMenuSms.Opening
        Try
            ' In sales mode the menu opens only when intspecial is not 0. Otherwise all three
            ' items start hidden, and at most the ones that fit the active row and mode are shown.
            ' In gateway mode the menu therefore opens with no item visible.
            If intspecial = 0 And RBtn1.Checked = True Then
                e.Cancel = True
            Else
                SetReTopupToolStripMenuItem1.Visible = False
                SetTransaksiGAGALToolStripMenuItem1.Visible = False
                SetResendSMSToolStripMenuItem.Visible = False
                If GrdTrx.Rows.Count > 0 And RBtn1.Checked Then
                    SetReTopupToolStripMenuItem1.Visible = False
                    SetTransaksiGAGALToolStripMenuItem1.Visible = False
                    ' Status column 19 is accepted as either the full word or the single letter. A
                    ' failed row can be re-topped-up only when the picker date equals the server
                    ' date read in Load. A pending row can be failed only on a different date, so
                    ' a same-day pending row offers neither action.
                    Select Case GrdTrx.ActiveRow.Cells(19).Text.Trim
                        Case "GAGAL", "G"
                            If dtmysqltgl.ToString("yyyyMMdd") = DtpTrx.Value.ToString("yyyyMMdd") Then
                                SetReTopupToolStripMenuItem1.Visible = True
                            End If
                        Case "PENDING", "P"
                            If dtmysqltgl.ToString("yyyyMMdd") <> DtpTrx.Value.ToString("yyyyMMdd") Then
                                SetTransaksiGAGALToolStripMenuItem1.Visible = True
                            End If
                    End Select
                End If
                If RBtn3.Checked Then
                    SetResendSMSToolStripMenuItem.Visible = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, and only for a pending row, reads the row's progress. Unless progress is
    ''' 1, it refunds the amount and marks the row failed, then PviewAll reloads the grid. Answering
    ''' No leaves through Exit Sub before the reload.
    ''' </summary>
    Private Sub SetTransaksiGAGALToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SetTransaksiGAGALToolStripMenuItem1.Click
        Try
            If GrdTrx.Rows.Count > 0 Then
                If MessageBox.Show("Anda mau GAGAL-kan trx ke " & GrdTrx.ActiveRow.Cells(0).Text & " ?", "GAGAL-kan Transaksi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Dim mycn As New MySqlConnection
                If GrdTrx.ActiveRow.Cells(19).Text.ToUpper.Trim = "PENDING" Or GrdTrx.ActiveRow.Cells(19).Text.ToUpper.Trim = "P" Then
                    mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim intprog As Integer = 0
                    Dim mylocTime As String = Date.Now.ToString("HHmmss")
                    Try
                        mycn.Open()
                        mySQL = "select progress from sdb_sms where branch=@branch and trno=@trno"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strlistbra)
                        ' The reference from column 2 and the branch from strlistbra select the
                        ' database row. If no row is found, intprog stays 0 and both updates still
                        ' run.
                        myCommand.Parameters.AddWithValue("@trno", GrdTrx.ActiveRow.Cells(2).Value)
                        Dim myreader As MySqlDataReader = myCommand.ExecuteReader()
                        Do While myreader.Read()
                            intprog = IIf(IsDBNull(myreader("progress")), 0, myreader("progress"))
                            Exit Do
                        Loop
                        myreader.Close()
                        If intprog <> 1 Then
                            ' Adds the row's total (column 7) back to the deposit limit of the
                            ' sales code in column 10; a total of 50,000 raises the limit by
                            ' 50,000. ReTopup subtracts the same amount, so the two actions mirror
                            ' each other.
                            mySQL = "UPDATE `api_sales_ar_limit` SET `deposit_limit`=`deposit_limit`+@total WHERE `branch`=@branch and `code`=@code"
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@total", GrdTrx.ActiveRow.Cells(7).Value)
                            myCommand.Parameters.AddWithValue("@branch", strlistbra)
                            myCommand.Parameters.AddWithValue("@code", GrdTrx.ActiveRow.Cells(10).Text)
                            myCommand.ExecuteNonQuery()
                            ' The reply is written into column 18 first because the next statement
                            ' sends that cell as @balas. It holds the outlet name (16), the outlet
                            ' number (15), the formatted total and the reference.
                            GrdTrx.ActiveRow.Cells(18).Value = "Trx ke **" & GrdTrx.ActiveRow.Cells(16).Text & " (" & GrdTrx.ActiveRow.Cells(15).Text.Trim & ")** GAGAL,Saldo telah dikembalikan, Total=" & Format(GrdTrx.ActiveRow.Cells(7).Value, "##,##0") & vbNewLine & "No Ref. " & GrdTrx.ActiveRow.Cells(2).Text

                            mySQL = ""
                            ' Marks the row failed: status 'G', inv_no 0, jam_end set to the local
                            ' time as HHmmss, and action set to the current user.
                            mySQL = mySQL & " UPDATE sdb_sms SET action=@action,`inv_no`=0,jam_end=@jamend,`status`='G',`balas_sales`=@balas where branch=@branch and trno=@trno; "
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@action", strusr)
                            myCommand.Parameters.AddWithValue("@jamend", mylocTime)
                            myCommand.Parameters.AddWithValue("@balas", GrdTrx.ActiveRow.Cells(18).Text.Trim)
                            myCommand.Parameters.AddWithValue("@branch", strlistbra)
                            myCommand.Parameters.AddWithValue("@trno", GrdTrx.ActiveRow.Cells(2).Value)
                            myCommand.ExecuteNonQuery()
                        End If
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " + myerror.Message)
                    End Try
                    mycn.Close()
                End If
            End If
        Catch ex As Exception

        End Try
        ' The reload also runs after an error, because the Catch blocks above end quietly and
        ' control falls through to here.
        PviewAll()
    End Sub

    ''' <summary>
    ''' Same guard as the fail action, but for failed rows. Unless progress is 1, it deducts the
    ''' total from the deposit limit and resets the row to pending with progress 0 and an empty
    ''' sd_paralel, then reloads through PviewAll.
    ''' </summary>
    Private Sub SetReTopupToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SetReTopupToolStripMenuItem1.Click
        Try
            If GrdTrx.Rows.Count > 0 Then
                If MessageBox.Show("Anda mau ReTOPUP trx ke " & GrdTrx.ActiveRow.Cells(0).Text & " ?", "ReTOPUP Transaksi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Dim mycn As New MySqlConnection
                If GrdTrx.ActiveRow.Cells(19).Text.ToUpper.Trim = "GAGAL" Or GrdTrx.ActiveRow.Cells(19).Text.ToUpper.Trim = "G" Then
                    mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Dim intprog As Integer = 0
                    Dim mylocTime As String = Date.Now.ToString("HHmmss")
                    Try
                        mycn.Open()
                        mySQL = "select progress from sdb_sms where branch=@branch and trno=@trno"
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strlistbra)
                        myCommand.Parameters.AddWithValue("@trno", GrdTrx.ActiveRow.Cells(2).Value)
                        Dim myreader As MySqlDataReader = myCommand.ExecuteReader()
                        Do While myreader.Read()
                            intprog = IIf(IsDBNull(myreader("progress")), 0, myreader("progress"))
                            Exit Do
                        Loop
                        myreader.Close()
                        If intprog <> 1 Then
                            mySQL = "UPDATE `api_sales_ar_limit` SET `deposit_limit`=`deposit_limit`-@total WHERE `branch`=@branch and `code`=@code"
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@total", GrdTrx.ActiveRow.Cells(7).Value)
                            myCommand.Parameters.AddWithValue("@branch", strlistbra)
                            myCommand.Parameters.AddWithValue("@code", GrdTrx.ActiveRow.Cells(10).Text)
                            myCommand.ExecuteNonQuery()

                            mySQL = ""
                            mySQL = mySQL & " UPDATE sdb_sms SET action=@action,sd_paralel='',`progress`=0,jam_end=@jamend,`status`='P' where branch=@branch and trno=@trno; "
                            myCommand = New MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@action", strusr)
                            myCommand.Parameters.AddWithValue("@jamend", mylocTime)
                            myCommand.Parameters.AddWithValue("@branch", strlistbra)
                            myCommand.Parameters.AddWithValue("@trno", GrdTrx.ActiveRow.Cells(2).Value)
                            myCommand.ExecuteNonQuery()
                            ' Only redraws the grid; the PviewAll call at the end replaces the
                            ' data with what is now stored.
                            GrdTrx.Refresh()
                        End If
                    Catch myerror As Exception
                        MessageBox.Show("Error Code " + myerror.Message)
                    End Try
                    mycn.Close()
                End If
            End If
        Catch ex As Exception

        End Try
        PviewAll()
    End Sub

    ''' <summary>
    ''' The handler checks no status itself; the menu offers it only in SMS mode. It resets the row
    ''' to status 0, which PviewSMS shows as Antri, clears sms_queue_id and sets date_edit to the
    ''' server's current time. The row is identified by line from the hidden column 7.
    ''' </summary>
    Private Sub SetResendSMSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SetResendSMSToolStripMenuItem.Click
        Try
            If GrdTrx.Rows.Count > 0 Then
                If MessageBox.Show("Anda mau Resend SMS ke " & GrdTrx.ActiveRow.Cells(0).Text & " ?", "Resend SMS", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Dim mycn As New MySqlConnection
                mycn = Nornemex1.F_con(Strsvr, strusr, strpass, StrdbMain)

                Dim intprog As Integer = 0
                Dim mylocTime As String = Date.Now.ToString("HHmmss")
                Try
                    mycn.Open()
                    mySQL = ""
                    mySQL = mySQL & " UPDATE api_sms_out SET status=0,sms_queue_id='',date_edit=now() where branch=@branch and line=@line; "
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", strlistbra)
                    myCommand.Parameters.AddWithValue("@line", GrdTrx.ActiveRow.Cells(7).Value)
                    myCommand.ExecuteNonQuery()
                    ' Only the visible label changes; there is no reload, so the Start column
                    ' shows the old time until the next search. If the update throws, this line is
                    ' skipped and the label keeps its old value.
                    GrdTrx.ActiveRow.Cells(5).Value = "Antri"
                Catch myerror As Exception
                    MessageBox.Show("Error Code " + myerror.Message)
                End Try
                mycn.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A value of 0 in NUDRefresh turns automatic reload off and leaves Intdetik at its current
    ''' value until a non-zero value is chosen again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            If NUDRefresh.Value > 0 Then
                Intdetik = Intdetik + 1
                ' The timer ticks once a second (Interval 1000), so Intdetik counts seconds. With
                ' NUDRefresh = 5, the reload happens when Intdetik reaches 300, since 300 / 60 =
                ' 5. The reload happens once Intdetik / 60 reaches or passes NUDRefresh.
                If Intdetik / 60 >= NUDRefresh.Value Then
                    ' The counter is reset before reloading so the next reload waits a full
                    ' interval. The grid is cleared and the view chosen exactly as BtnSearch does.
                    Intdetik = 0
                    GrdTrx.DataSource = Nothing
                    If RBtn1.Checked Then
                        PviewAll()
                    End If
                    If RBtn2.Checked Then
                        PviewAlli()
                    End If
                    If RBtn3.Checked Then
                        PviewSMS()
                    End If
                End If
               
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
