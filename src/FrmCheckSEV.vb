' Reconciles one day's transfers from the MySQL POS tables against an operator's Excel export,
' limited to the dealer MSISDNs the user has selected. On load, the branch's TLD and SD MSISDNs
' are cached in DtMsisdn, and RBtn1 or RBtn2 copies one tier into Dtlevel. BtnExell reads the
' chosen workbook through Jet OLE DB into DTIndosat, using Pindosat or PXL depending on the
' operator option, and writes denomination totals into RTBox. BtnCheck has to run after an import.
' PCekIndosat or PCekXL pairs each POS row with one unused DTIndosat row and marks it through chk.
' Rows left unpaired on either side go to the RptFrmCheckSEV report.
Imports MySql.Data.MySqlClient
Public Class FrmCheckSEV
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim ObteNiaTra1 As New ObteNiaTra
    Dim boobaru As Boolean
    ''' <summary>
    ''' mySQL and myCommand are shared by the load handler and both import routines, and each
    ''' overwrites them before use. The two check routines declare their own local mySQL, which
    ''' hides this field.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' DtMsisdn caches the branch's TLD and SD MSISDNs so the tier radio buttons can rebuild
    ''' Dtlevel without another query. Column 2 holds "1" for TLD rows and "2" for SD rows.
    ''' </summary>
    Dim DtMsisdn As New DataTable
    Private Sub FrmCheckSEV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cols As DataColumn
        Dim cols2 As DataColumn
        Dim cols3 As DataColumn

        ' The columns are given only captions, so ADO.NET names them Column1 to Column3 with the
        ' default String type. The code below reads and writes them by index only.
        cols = New DataColumn
        cols2 = New DataColumn
        cols3 = New DataColumn

        cols.Caption = "msisdn"
        cols2.Caption = "nama"
        cols3.Caption = "jenis"
        DtMsisdn.Columns.Add(cols)
        DtMsisdn.Columns.Add(cols2)
        DtMsisdn.Columns.Add(cols3)

        Dim cn As New MySqlConnection
        ' The connection returned by F_con replaces the empty one just created. It is closed after
        ' the Try whether loading succeeded or failed.
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            cn.Open()
            '-------------------Data Msisdn TLD

            mySQL = "select `msisdn`, `name` from `master_sev_tld` where `branch`=@branch order by `msisdn`"
            ' For TLD rows, a NULL msisdn or name becomes an empty string, and the row is tagged
            ' "1" so RBtn1 can pick it out. The branch is passed as a parameter rather than pasted
            ' into the SQL text.
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim rd As MySqlDataReader
            rd = myCommand.ExecuteReader()
            While rd.Read()
                Dim Rows As DataRow
                Rows = DtMsisdn.NewRow

                Rows(0) = IIf(IsDBNull(rd("msisdn")), "", rd("msisdn"))
                Rows(1) = IIf(IsDBNull(rd("name")), "", rd("name"))
                Rows(2) = "1"
                DtMsisdn.Rows.Add(Rows)

            End While

            rd.Close()

            '--------------------------Data Msisdn SD
            mySQL = "select `msisdn`, `name` from `master_sev_sd` where `branch`=@branch AND `jenis`='1' order by `msisdn`"
            ' SD rows, limited to jenis '1' in master_sev_sd, are tagged "2" and appended after
            ' the TLD rows. They reuse the open connection and the shared myCommand.
            myCommand = New MySqlCommand(mySQL, cn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            rd = myCommand.ExecuteReader()
            While rd.Read()
                Dim Rows As DataRow
                Rows = DtMsisdn.NewRow

                Rows(0) = IIf(IsDBNull(rd("msisdn")), "", rd("msisdn"))
                Rows(1) = IIf(IsDBNull(rd("name")), "", rd("name"))
                Rows(2) = "2"
                DtMsisdn.Rows.Add(Rows)

            End While

            rd.Close()
            '---------------------
        Catch ex As Exception
            ' If either query fails, the message is shown and any rows read before the failure
            ' stay in DtMsisdn.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cn.Close()
        ' The check date starts at today. PXL, the POS queries and the report parameter all read
        ' it.
        DTPTgl.Value = Now
    End Sub

    Private Sub BtnExell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExell.Click


        ' Cancelling the dialog imports nothing. RBtnOp1 runs Pindosat and RBtnOp2 runs PXL; if
        ' neither is checked, the chosen file is ignored.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If RBtnOp1.Checked Then
                Pindosat()


            End If
            If RBtnOp2.Checked Then
                PXL()

            End If


        End If
    End Sub
    ''' <summary>
    ''' Loads a sheet with headers such as DATE, TRANS ID and INITIATOR_MSISDN into DTIndosat,
    ''' keeping only rows whose sender is a selected Dtlevel MSISDN. It then writes two summaries of
    ''' the whole sheet into RTBox. Unlike PXL, it applies no DTPTgl filter and no status filter,
    ''' because the query labels every row 'Complete' itself.
    ''' </summary>
    Sub Pindosat()
        Cursor = Cursors.WaitCursor

        Dim ExclConn As New OleDb.OleDbConnection
        ' Jet 4.0 with Excel 8.0 reads .xls workbooks. The first row of Sheet1 supplies the column
        ' names that the queries below refer to.
        ExclConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
        Dim jumlah As Integer = 0

        ' Clearing first makes each import replace the previous one, and the running number in
        ' column 0 restarts at 1.
        DTIndosat.Rows.Clear()

        Try
            ExclConn.Open()
            mySQL = "SELECT `DATE`,`TRANS ID`,`INITIATOR_MSISDN`,`DENOMINATION`,`AMOUNT`,`TARGET_MSISDN`,`TARGET_NAME`,'Complete' as Status FROM [Sheet1$]"

            Dim Excmd As New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Dim Excrd As OleDb.OleDbDataReader
            Excrd = Excmd.ExecuteReader()
            Dim statuscewk As Boolean
            Dim Tgl As DateTime
            Dim MSISDNJ, PRODUCT, d1, d2 As String, Rows, Rows2 As DataRow
            While Excrd.Read()
                d1 = IIf(IsDBNull(Excrd("Status")), "", Excrd("Status"))

                MSISDNJ = IIf(IsDBNull(Excrd("INITIATOR_MSISDN")), "", Excrd("INITIATOR_MSISDN"))
                ' Normalises the sender to the 0-prefixed local form: "6281234" becomes "081234",
                ' "81234" becomes "081234", and "081234" or an empty value is left unchanged.
                If MSISDNJ.Trim <> "" And Strings.Left(MSISDNJ, 1) <> "0" Then
                    If Strings.Left(MSISDNJ, 2) = "62" Then
                        MSISDNJ = "0" & Strings.Mid(MSISDNJ, 3, MSISDNJ.Length - 2)
                    Else
                        MSISDNJ = "0" & MSISDNJ
                    End If
                End If


                Dim cewk() As DataRow
                statuscewk = False
                If MSISDNJ <> "" Then
                    ' Only the first Dtlevel row with this MSISDN and pilih=1 counts. That row's
                    ' first column then replaces MSISDNJ, so the stored sender is the POS-side
                    ' number. RBtn1 and RBtn2 put the same MSISDN into both of their first two
                    ' columns.
                    cewk = Dtlevel.Select("msisdnindosat='" & MSISDNJ.Trim & "' and pilih=1", "msisdnindosat")
                    For Each Rows2 In cewk
                        MSISDNJ = Rows2(0)
                        statuscewk = True
                        Exit For
                    Next
                End If

                ' Rows from senders that are not selected are dropped without a message and do not
                ' advance the running number.
                If statuscewk = True Then


                    Try
                        ' The counter is raised before the row is built, so a row that fails
                        ' further down still uses up its number and the numbering in column 0 can
                        ' skip.
                        jumlah = jumlah + 1

                        Rows = DTIndosat.NewRow

                        Rows(0) = jumlah
                        Rows(1) = IIf(IsDBNull(Excrd("TRANS ID")), "", Excrd("TRANS ID"))
                        ' A DATE that IsDate rejects leaves Tgl at the default DateTime value
                        ' instead of failing the row. The same value is written to both columns 2
                        ' and 3.
                        Tgl = Nothing
                        If IsDate(Excrd("DATE")) Then Tgl = CDate(Excrd("DATE"))
                        Rows(2) = Tgl
                        Rows(3) = Tgl
                        Rows(4) = MSISDNJ
                        Rows(5) = IIf(IsDBNull(Excrd("TARGET_MSISDN")), "", Excrd("TARGET_MSISDN"))
                        Rows(6) = IIf(IsDBNull(Excrd("DENOMINATION")), "", Excrd("DENOMINATION"))
                        Rows(7) = ""
                        ' jumlah is an Integer column. A non-numeric AMOUNT throws here and the
                        ' row is skipped with a message.
                        Rows(8) = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))
                        Rows(10) = IIf(IsDBNull(Excrd("TARGET_NAME")), "", Excrd("TARGET_NAME"))
                        ' denom is a string column, so this comparison converts late-bound. 25000
                        ' becomes "25", 1500 becomes "1.5" and 1000 stays "1000". A non-numeric
                        ' denomination throws, and the Catch reports and drops the row.
                        If Rows(6) > 1000 Then
                            Rows(6) = Rows(6) / 1000
                        End If
                        Dim ffgr As String
                        ffgr = Strings.Left(Rows(7).ToString.Trim.ToUpper, 1)
                        Select Case ffgr
                            Case "R"
                            Case "S"
                                Rows(6) = "S" & Rows(6).ToString.Trim
                            Case "G"
                                Rows(6) = "G" & Rows(6).ToString.Trim
                        End Select

                        ' The target MSISDN in column 5 gets the same 62-to-0 normalisation as the
                        ' sender, applied after the denomination handling.
                        If Rows(5).ToString.Trim <> "" And Strings.Left(Rows(5), 1) <> "0" Then
                            If Strings.Left(Rows(5), 2) = "62" Then
                                Rows(5) = "0" & Strings.Mid(Rows(5), 3, Rows(5).ToString.Length - 2)
                            Else
                                Rows(5) = "0" & Rows(5)
                            End If
                        End If

                        DTIndosat.Rows.Add(Rows)

                    Catch ex As Exception
                        ' A failing row is reported and skipped, and the reader carries on with
                        ' the next sheet row.
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try

                End If
            End While
            Excrd.Close()
            RTBox.Clear()
            ' The first summary covers every sheet row, selected or not. It prints each
            ' DENOMINATION's AMOUNT total after the same divide-by-1000 step, so 25000 with a
            ' total of 1200 prints as "25 = 1,200" where the culture groups thousands with commas.
            mySQL = "SELECT `DENOMINATION`,SUM(`AMOUNT`) as `AMOUNT` FROM [Sheet1$] GROUP BY `DENOMINATION` ORDER BY `DENOMINATION`"

            Excmd = New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Excrd = Excmd.ExecuteReader()

            jumlah = 0
            Dim oldd As String = ""
            While Excrd.Read()

                ' d2 is a String, so the 1000 test and the division are late-bound. A NULL
                ' denomination is stored as "0" and prints as 0.
                d2 = IIf(IsDBNull(Excrd("DENOMINATION")), 0, Excrd("DENOMINATION"))
                PRODUCT = ""
                jumlah = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))


                If d2 > 1000 Then
                    d2 = d2 / 1000
                End If

                If PRODUCT <> oldd Then
                    oldd = PRODUCT
                    RTBox.AppendText(ControlChars.NewLine)
                    RTBox.AppendText(PRODUCT & ControlChars.NewLine)
                End If
                RTBox.AppendText(d2 & " = " & Format(jumlah, "##,##0") & ControlChars.NewLine)

            End While
            Excrd.Close()

            ' The second summary groups by the raw INITIATOR_MSISDN as written in the sheet, with
            ' no normalisation and no Dtlevel filter.
            mySQL = "SELECT `INITIATOR_MSISDN`,`DENOMINATION`,SUM(`AMOUNT`) as `AMOUNT` FROM [Sheet1$] GROUP BY INITIATOR_MSISDN,`DENOMINATION` ORDER BY INITIATOR_MSISDN,`DENOMINATION`"

            Excmd = New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Excrd = Excmd.ExecuteReader()

            jumlah = 0
            oldd = ""
            While Excrd.Read()
                MSISDNJ = IIf(IsDBNull(Excrd("INITIATOR_MSISDN")), "", Excrd("INITIATOR_MSISDN"))

                d2 = IIf(IsDBNull(Excrd("DENOMINATION")), 0, Excrd("DENOMINATION"))
                PRODUCT = ""
                jumlah = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))


                If d2 > 1000 Then
                    d2 = d2 / 1000
                End If

                ' A sender heading is written only when the MSISDN changes, which relies on the
                ' query's ORDER BY to keep each sender's groups together.
                If MSISDNJ <> oldd Then
                    oldd = MSISDNJ
                    RTBox.AppendText(ControlChars.NewLine)
                    RTBox.AppendText(MSISDNJ & ControlChars.NewLine)
                End If
                RTBox.AppendText(PRODUCT & " " & d2 & " = " & Format(jumlah, "##,##0") & ControlChars.NewLine)

            End While
            Excrd.Close()

        Catch ex As Exception

            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closing after the Try happens on both success and failure. An error in any of the three
        ' queries leaves DTIndosat and RTBox holding whatever was written before it.
        ExclConn.Close()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads an export with descriptive headers such as "Transaction Date:" and renames them in SQL
    ''' to the names Pindosat uses, so DTIndosat is filled in the same layout. Only Complete rows
    ''' dated on the DTPTgl day are kept, and rows with zero units become balance rows with denom
    ''' SALDO.
    ''' </summary>
    Sub PXL()
        Cursor = Cursors.WaitCursor
        Dim ExclConn As New OleDb.OleDbConnection
        ExclConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
        Dim jumlah As Integer = 0
        DTIndosat.Rows.Clear()

        '---------Define-----------

        Dim Tbl4 As New DataTable
        ' Tbl4 gathers the RTBox summary before printing, so the unit lines and the SALDO lines
        ' from two separate queries can be sorted together per dealer. SD and Nom are String
        ' columns; Nilai is Decimal with a default of 0.
        Dim Col As DataColumn
        Dim Col2 As DataColumn
        Dim Col3 As DataColumn

        'Membuat Field
        Col = New DataColumn
        Col2 = New DataColumn
        Col3 = New DataColumn
        '------------

        'Menambahkan Tipe Data kedalam field
        Col.ColumnName = "SD"
        Col2.ColumnName = "Nom"
        Col3.ColumnName = "Nilai"
        Col3.DataType = Type.GetType("System.Decimal")
        Col3.DefaultValue = 0

        'Menambahkan Field Yang sudah ada Type data nya kedalam Datatabel
        Tbl4.Columns.Add(Col)
        Tbl4.Columns.Add(Col2)
        Tbl4.Columns.Add(Col3)
        Try
            ExclConn.Open()
            ' The WHERE clause keeps only rows whose Transaction Status is Complete. The aliases
            ' let the loop below read the same column names as Pindosat.
            mySQL = "SELECT `Transaction Date:` as `DATE`,`Transaction Sequence No:` as `TRANS ID` ,`Reload Amount:` as `DENOMINATION`,`No of Units:` as `AMOUNT`,`Downline Dealer MSISDN:` as `TARGET_MSISDN`,`From Dealer MSISDN:` as `INITIATOR_MSISDN`,`Downline Dealer Name:` as `TARGET_NAME` FROM [Sheet1$] where `Transaction Status:` ='Complete'"

            Dim Excmd As New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Dim Excrd As OleDb.OleDbDataReader
            Excrd = Excmd.ExecuteReader()
            Dim statuscewk As Boolean
            Dim Tgl As DateTime
            Dim MSISDNJ, d2 As String, Rows, Rows2 As DataRow
            While Excrd.Read()
                MSISDNJ = IIf(IsDBNull(Excrd("INITIATOR_MSISDN")), "", Excrd("INITIATOR_MSISDN"))
                If MSISDNJ.Trim <> "" And Strings.Left(MSISDNJ, 1) <> "0" Then
                    If Strings.Left(MSISDNJ, 2) = "62" Then
                        MSISDNJ = "0" & Strings.Mid(MSISDNJ, 3, MSISDNJ.Length - 2)
                    Else
                        MSISDNJ = "0" & MSISDNJ
                    End If
                End If

                ' A DATE cell that CDate cannot convert throws to the outer Catch, which stops the
                ' whole import. The day test compares yyyyMMdd strings, so any time on the picked
                ' date matches. Rows from other days have MSISDNJ cleared, which skips the Dtlevel
                ' lookup and drops the row.
                Tgl = CDate(Excrd("DATE"))
                If Tgl.ToString("yyyyMMdd") <> DTPTgl.Value.ToString("yyyyMMdd") Then
                    MSISDNJ = ""
                End If

                Dim cewk() As DataRow
                statuscewk = False
                If MSISDNJ <> "" Then
                    cewk = Dtlevel.Select("msisdnindosat='" & MSISDNJ.Trim & "' and pilih=1", "msisdnindosat")
                    For Each Rows2 In cewk
                        MSISDNJ = Rows2(0)
                        statuscewk = True
                        Exit For
                    Next
                End If

                If statuscewk = True Then


                    Try
                        jumlah = jumlah + 1

                        Rows = DTIndosat.NewRow

                        Rows(0) = jumlah
                        Rows(1) = IIf(IsDBNull(Excrd("TRANS ID")), "", Excrd("TRANS ID"))
                        Rows(2) = Tgl
                        Rows(3) = Tgl
                        Rows(4) = MSISDNJ
                        Rows(5) = IIf(IsDBNull(Excrd("TARGET_MSISDN")), "", Excrd("TARGET_MSISDN"))
                        Rows(6) = IIf(IsDBNull(Excrd("DENOMINATION")), "", Excrd("DENOMINATION"))
                        Rows(7) = ""
                        Rows(8) = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))
                        Rows(10) = IIf(IsDBNull(Excrd("TARGET_NAME")), "", Excrd("TARGET_NAME"))
                        ' And evaluates both sides, and both comparisons are late-bound. When
                        ' units are above 0, the reload amount is scaled, so 5000 becomes 5.
                        If Rows(6) > 1000 And Rows(8) > 0 Then
                            Rows(6) = Rows(6) / 1000
                        End If
                        ' A row with 0 or fewer units is treated as a balance transfer. The reload
                        ' amount moves unscaled into column 8 and denom becomes "SALDO". For
                        ' example, reload 250000 with 0 units gives jumlah 250000 and denom SALDO.
                        If Rows(8) <= 0 Then
                            Rows(8) = Rows(6)
                            Rows(6) = "SALDO"

                        End If

                        If Rows(5).ToString.Trim <> "" And Strings.Left(Rows(5), 1) <> "0" Then
                            If Strings.Left(Rows(5), 2) = "62" Then
                                Rows(5) = "0" & Strings.Mid(Rows(5), 3, Rows(5).ToString.Length - 2)
                            Else
                                Rows(5) = "0" & Rows(5)
                            End If
                        End If


                        DTIndosat.Rows.Add(Rows)

                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try

                End If
            End While
            Excrd.Close()
            RTBox.Clear()
            ' Complete unit sales per date, dealer and reload amount. The date is filtered in code
            ' because the query groups on the raw date value.
            mySQL = "SELECT `Transaction Date:` as `DATE`,`From Dealer MSISDN:` as `INITIATOR_MSISDN`,`Reload Amount:` as `DENOMINATION`,SUM(`No of Units:`) as `AMOUNT` FROM [Sheet1$] where `Transaction Status:` ='Complete' and `No of Units:`>0 GROUP BY `Transaction Date:`,`From Dealer MSISDN:`,`Reload Amount:` ORDER BY `Transaction Date:`,`From Dealer MSISDN:`,`Reload Amount:`"

            Excmd = New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Excrd = Excmd.ExecuteReader()

            ' jumlah is reused here to hold each group's unit total instead of a row counter.
            jumlah = 0
            While Excrd.Read()
                MSISDNJ = IIf(IsDBNull(Excrd("INITIATOR_MSISDN")), "", Excrd("INITIATOR_MSISDN"))

                d2 = IIf(IsDBNull(Excrd("DENOMINATION")), 0, Excrd("DENOMINATION"))
                jumlah = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))
                Tgl = CDate(Excrd("DATE"))
                ' Only groups on the DTPTgl day go into Tbl4, with the same scaling as the detail
                ' rows, so "5000" is stored as "5".
                If Tgl.ToString("yyyyMMdd") = DTPTgl.Value.ToString("yyyyMMdd") Then


                    If d2 > 1000 Then
                        d2 = d2 / 1000
                    End If

                    Dim Rw As DataRow
                    Rw = Tbl4.NewRow

                    Rw(0) = MSISDNJ
                    Rw(1) = d2
                    Rw(2) = jumlah

                    Tbl4.Rows.Add(Rw)

                End If

            End While
            Excrd.Close()

            ' Complete zero-unit rows summed per parent dealer, each giving one SALDO line.
            mySQL = "SELECT `Transaction Date:` as `DATE`,`From Dealer MSISDN:` AS parent,SUM(`Reload Amount:`) as `AMOUNT` FROM [Sheet1$] where `Transaction Status:` ='Complete' and `No of Units:`= 0 GROUP BY `Transaction Date:`,`From Dealer Name:`,`From Dealer MSISDN:` ORDER BY `Transaction Date:`,`From Dealer MSISDN:`"

            ' The query also groups by From Dealer Name, so one MSISDN listed under two names
            ' produces two SALDO rows for the day.
            Excmd = New OleDb.OleDbCommand(mySQL, ExclConn)
            Excmd.CommandTimeout = 10000

            Excrd = Excmd.ExecuteReader()

            jumlah = 0
            While Excrd.Read()
                ' The parent is the From Dealer MSISDN exactly as written in the sheet; it gets no
                ' 62-to-0 normalisation.
                MSISDNJ = IIf(IsDBNull(Excrd("parent")), "", Excrd("parent"))

                d2 = "SALDO"

                jumlah = IIf(IsDBNull(Excrd("AMOUNT")), 0, Excrd("AMOUNT"))
                Tgl = CDate(Excrd("DATE"))
                If Tgl.ToString("yyyyMMdd") = DTPTgl.Value.ToString("yyyyMMdd") Then


                    Dim Rw2 As DataRow
                    Rw2 = Tbl4.NewRow

                    Rw2(0) = MSISDNJ
                    Rw2(1) = d2
                    Rw2(2) = jumlah

                    Tbl4.Rows.Add(Rw2)

                End If

            End While


            Excrd.Close()


            '---------------------
            Dim old As String = ""


            ' Sorting on SD and then Nom keeps each dealer's lines together. Nom is text, so the
            ' order is textual: "10" comes before "5", and SALDO comes after the numeric amounts.
            For Each Rw4 As DataRow In Tbl4.Select("", "SD,Nom")


                ' A new dealer gets a heading line. Two blank lines come before every heading
                ' except the first, when RTBox is still empty.
                If Rw4(0) <> old Then
                    old = Rw4(0)
                    If RTBox.Text <> "" Then
                        RTBox.AppendText(ControlChars.NewLine)
                        RTBox.AppendText(ControlChars.NewLine)
                    End If
                    RTBox.AppendText(Rw4(0) & ControlChars.NewLine)
                End If

                ' Each line prints as, for example, "5 = 1,200". SALDO lines show the summed
                ' reload amount.
                RTBox.AppendText(Rw4(1) & " = " & Format(Rw4(2), "##,##0") & ControlChars.NewLine)
            Next




        Catch ex As Exception

            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ExclConn.Close()

        Cursor = Cursors.Default
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds Dtlevel from the cached TLD rows, copying the MSISDN into the first two columns and
    ''' the name into the third. Each new row starts with column 3 at 0. Only rows whose pilih is 1
    ''' take part in imports and checks, and switching tiers discards earlier rows.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        Label1.Text = "Data TLD"

        Dtlevel.Rows.Clear()

        For Each Rwms As DataRow In DtMsisdn.Rows
            ' Rwms(2) is compared as a string; only rows tagged "1" by the TLD query are copied.
            If Rwms(2) = "1" Then
                Dim Rwnew As DataRow
                Rwnew = Dtlevel.NewRow

                Rwnew(0) = Rwms(0)
                Rwnew(1) = Rwms(0)
                Rwnew(2) = Rwms(1)
                Rwnew(3) = 0
                Dtlevel.Rows.Add(Rwnew)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Works the same way as RBtn1_Click but copies the SD rows tagged "2". Label1 shows which tier
    ''' is loaded.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        Label1.Text = "Data SD"

        Dtlevel.Rows.Clear()
        For Each Rwms As DataRow In DtMsisdn.Rows
            If Rwms(2) = "2" Then
                Dim Rwnew As DataRow
                Rwnew = Dtlevel.NewRow

                Rwnew(0) = Rwms(0)
                Rwnew(1) = Rwms(0)
                Rwnew(2) = Rwms(1)
                Rwnew(3) = 0
                Dtlevel.Rows.Add(Rwnew)

            End If
        Next
    End Sub

    ''' <summary>
    ''' The same option that chose Pindosat or PXL for the import chooses the check, PCekIndosat or
    ''' PCekXL.
    ''' </summary>
    Private Sub BtnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheck.Click
        If RBtnOp1.Checked Then
            PCekIndosat()


        End If
        If RBtnOp2.Checked Then
            PCekXL()

        End If
    End Sub
    ''' <summary>
    ''' Loads the branch's POS transfers for the DTPTgl day and reconciles them with DTIndosat. It
    ''' adds DtSev rows of type 1 for POS rows with no export match and type 2 for export rows that
    ''' nothing matched.
    ''' </summary>
    Sub PCekIndosat()

        Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim CR As RptFrmCheckSEV
        Dim ds As DataSet


        Dim mySQL As String
        Dim strprinted As String


        Dim Mysa, Mysda As MySqlDataAdapter
        Dim DST As DSMaintenance
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DST = New DSMaintenance


        ds = New DataSet
        mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='1' OR a.`topup_type`='2')"

        ' The tier option picks the topup types. TLD, or neither option, uses types 1 and 2; SD
        ' uses type 3. trdate is passed as a yyyyMMdd string.
        If RBtn1.Checked Then
            mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='1' OR a.`topup_type`='2')"
        End If
        If RBtn2.Checked Then

            mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and a.`topup_type`='3' "
        End If
        Dim avol() As DataRow

        ' Resetting chk on every row makes a repeated check start fresh. Without the reset, rows
        ' matched in an earlier run would neither be matched again nor listed as unmatched.
        avol = DTIndosat.Select("chk=1", "chk")
        For Each Rwms As DataRow In avol

            Rwms(9) = 0

        Next

        Try
            Dim rwAddCekm, rwAddCekm2 As DataRow
            cn.Open()
            Mysda = New MySqlDataAdapter(mySQL, cn)
            Mysda.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            Mysda.SelectCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            Mysda.Fill(ds)
            Dim cewek As Boolean = False

            For Each rwmsa As DataRow In ds.Tables(0).Rows
                cewek = False
                Dim cewk() As DataRow
                ' A POS row is considered only when its sender is a selected Dtlevel msisdnpos.
                ' Other senders are ignored rather than reported.
                cewk = Dtlevel.Select("msisdnpos='" & rwmsa(2).trim & "' and pilih=1", "msisdnpos")
                For Each Rwsa As DataRow In cewk
                    cewek = True
                    Exit For
                Next
                If cewek = True Then
                    cewek = False
                    Dim cewk2() As DataRow
                    ' A POS row matches the first export row with the same noref, denom, both
                    ' MSISDNs and quantity, and that row gets chk=1. Only rows with chk=0 are
                    ' matched, so two identical POS rows cannot match the same export row.
                    cewk2 = DTIndosat.Select("noref='" & rwmsa(6).ToString.Trim & "' and denom='" & rwmsa(4).ToString.Trim & "' and msisdn1='" & rwmsa(2).ToString.Trim & "' and msisdn2 ='" & rwmsa(3).ToString.Trim & "' and jumlah=" & rwmsa(5) & " and chk=0", "noref,denom,msisdn1,msisdn2,jumlah")
                    For Each Rwsa2 As DataRow In cewk2
                        Rwsa2(9) = 1
                        cewek = True
                        Exit For
                    Next
                    ' When no unused export row matched, the POS row is reported as type 1 with
                    ' noref, trno, hour_topup, both MSISDNs, product and qty.
                    If cewek = False Then
                        rwAddCekm = DST.Tables("DtSev").NewRow
                        rwAddCekm(0) = 1
                        rwAddCekm(1) = rwmsa(6)
                        rwAddCekm(2) = rwmsa(0)
                        rwAddCekm(3) = rwmsa(7)
                        rwAddCekm(4) = rwmsa(2)
                        rwAddCekm(5) = rwmsa(3)
                        rwAddCekm(6) = rwmsa(4)
                        rwAddCekm(7) = ""
                        rwAddCekm(8) = rwmsa(5)

                        DST.Tables("DtSev").Rows.Add(rwAddCekm)

                    End If
                End If

            Next
            ' Export rows still at chk=0 after every POS row has had its turn are added as type 2.
            ' They carry trno 0, the date from column 3 and the target name in column 9.
            avol = DTIndosat.Select("chk=0", "chk")
            For Each Rwms As DataRow In avol
                rwAddCekm2 = DST.Tables("DtSev").NewRow
                rwAddCekm2(0) = 2
                rwAddCekm2(1) = Rwms(1)
                rwAddCekm2(2) = 0
                rwAddCekm2(3) = Rwms(3)
                rwAddCekm2(4) = Rwms(4)
                rwAddCekm2(5) = Rwms(5)
                rwAddCekm2(6) = Rwms(6)
                rwAddCekm2(7) = Rwms(7)
                rwAddCekm2(8) = Rwms(8)
                rwAddCekm2(9) = Rwms(10)

                DST.Tables("DtSev").Rows.Add(rwAddCekm2)
            Next


        Catch ex As Exception
            ' On an error the message is shown, and the report is still built from whatever DtSev
            ' rows were added before the failure.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cn.Close()

        CR = New RptFrmCheckSEV
        ' Date and time parts are zero-padded, so 9:03:05 prints as "090305".
        strprinted = "Printed by: " + strusr.ToUpper.Trim + "\" _
      + CStr(Now.Year) + "" + Strings.Right("00" & Now.Month, 2) + "" + Strings.Right("00" & Now.Day, 2) + "\" + Strings.Right("00" & Now.TimeOfDay.Hours, 2) + "" + _
      Strings.Right("00" & Now.TimeOfDay.Minutes, 2) + "" + Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        CR.SetDataSource(DST)

        CR.SetParameterValue("strprinted", strprinted)
        CR.SetParameterValue("tgl", DTPTgl.Value)

        CRptV.Visible = True
        ' The viewer's previous report is disposed before the new one is assigned, so repeated
        ' checks do not keep old report objects alive. Tab 1 is then brought forward to show the
        ' result.
        If CRptV.ReportSource IsNot CR AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CR
        TabCtrl.Tabs(1).Selected = True
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Follows the same flow as PCekIndosat with two differences. The POS query adds balance
    ''' transfers from trdinvfb as product SALDO. The match key also leaves out noref, so any unused
    ''' export row with the same denom, MSISDNs and quantity is taken.
    ''' </summary>
    Sub PCekXL()

        Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim CR As RptFrmCheckSEV
        Dim ds As DataSet


        Dim mySQL As String
        Dim strprinted As String


        Dim Mysa, Mysda As MySqlDataAdapter
        Dim DST As DSMaintenance
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DST = New DSMaintenance


        ds = New DataSet
        mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='1' OR a.`topup_type`='2')"

        If RBtn1.Checked Then
            mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='1' OR a.`topup_type`='2')"
            ' The balance table trdinvfb joins with product fixed to 'SALDO', so it lines up with
            ' the rows PXL turns into denom "SALDO". UNION ALL keeps identical rows, so two equal
            ' POS transfers appear twice.
            mySQL = mySQL & " union all select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,'SALDO' as `product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfb` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='1' OR a.`topup_type`='2')"
            mySQL = mySQL & " order by `trno`,`from_msisdn`"

        End If
        If RBtn2.Checked Then

            mySQL = "select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,a.`product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfc` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and a.`topup_type`='3' "
            ' For SD, the balance part also takes topup type 4, while the transfer part keeps type
            ' 3 only.
            mySQL = mySQL & " union all select a.`trno`,a.`topup_type`,a.`from_msisdn`,a.`to_msisdn`,'SALDO' as `product`,a.`qty`,a.`noref`,a.`hour_topup` from `trdinvfb` a, `trhinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and b.`trdate`=@trdate and (a.`topup_type`='3' or a.`topup_type`='4')"
            mySQL = mySQL & " order by  `trno`,`from_msisdn`"

        End If
        Dim avol() As DataRow

        avol = DTIndosat.Select("chk=1", "chk")
        For Each Rwms As DataRow In avol

            Rwms(9) = 0

        Next

        Try
            Dim rwAddCekm, rwAddCekm2 As DataRow
            cn.Open()
            Mysda = New MySqlDataAdapter(mySQL, cn)
            Mysda.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            Mysda.SelectCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            Mysda.Fill(ds)
            Dim cewek As Boolean = False

            For Each rwmsa As DataRow In ds.Tables(0).Rows
                cewek = False
                Dim cewk() As DataRow
                cewk = Dtlevel.Select("msisdnpos='" & rwmsa(2).trim & "' and pilih=1", "msisdnpos")
                For Each Rwsa As DataRow In cewk
                    cewek = True
                    Exit For
                Next
                If cewek = True Then
                    cewek = False
                    Dim cewk2() As DataRow
                    ' PXL put a balance row's reload amount into jumlah, so a SALDO POS row
                    ' matches when its qty equals that amount. For example, qty 250000 matches a
                    ' reload of 250000 with 0 units.
                    cewk2 = DTIndosat.Select("denom='" & rwmsa(4).ToString.Trim & "' and msisdn1='" & rwmsa(2).ToString.Trim & "' and msisdn2 ='" & rwmsa(3).ToString.Trim & "' and jumlah=" & rwmsa(5) & " and chk=0", "denom,msisdn1,msisdn2,jumlah")
                    For Each Rwsa2 As DataRow In cewk2
                        Rwsa2(9) = 1
                        cewek = True
                        Exit For
                    Next
                    If cewek = False Then
                        rwAddCekm = DST.Tables("DtSev").NewRow
                        rwAddCekm(0) = 1
                        rwAddCekm(1) = rwmsa(6)
                        rwAddCekm(2) = rwmsa(0)
                        rwAddCekm(3) = rwmsa(7)
                        rwAddCekm(4) = rwmsa(2)
                        rwAddCekm(5) = rwmsa(3)
                        rwAddCekm(6) = rwmsa(4)
                        rwAddCekm(7) = ""
                        rwAddCekm(8) = rwmsa(5)

                        DST.Tables("DtSev").Rows.Add(rwAddCekm)

                    End If
                End If

            Next
            avol = DTIndosat.Select("chk=0", "chk")
            For Each Rwms As DataRow In avol
                rwAddCekm2 = DST.Tables("DtSev").NewRow
                rwAddCekm2(0) = 2
                rwAddCekm2(1) = Rwms(1)
                rwAddCekm2(2) = 0
                rwAddCekm2(3) = Rwms(3)
                rwAddCekm2(4) = Rwms(4)
                rwAddCekm2(5) = Rwms(5)
                rwAddCekm2(6) = Rwms(6)
                rwAddCekm2(7) = Rwms(7)
                rwAddCekm2(8) = Rwms(8)
                rwAddCekm2(9) = Rwms(10)

                DST.Tables("DtSev").Rows.Add(rwAddCekm2)
            Next


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        cn.Close()

        CR = New RptFrmCheckSEV
        ' Builds "Printed by: " followed by the trimmed, upper-cased user name, then the date as
        ' yyyyMMdd and the time as HHmmss, separated by backslashes.
        strprinted = "Printed by: " + strusr.ToUpper.Trim + "\" _
      + CStr(Now.Year) + "" + Strings.Right("00" & Now.Month, 2) + "" + Strings.Right("00" & Now.Day, 2) + "\" + Strings.Right("00" & Now.TimeOfDay.Hours, 2) + "" + _
      Strings.Right("00" & Now.TimeOfDay.Minutes, 2) + "" + Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        CR.SetDataSource(DST)

        CR.SetParameterValue("strprinted", strprinted)
        CR.SetParameterValue("tgl", DTPTgl.Value)

        CRptV.Visible = True
        If CRptV.ReportSource IsNot CR AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = CR
        TabCtrl.Tabs(1).Selected = True
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Searches GridHdr for a reference with a case-insensitive substring test on cell 1. It starts
    ''' at the active row, stops at the first hit and does not wrap back to the top. The guard
    ''' checks DTIndosat, not the grid.
    ''' </summary>
    Private Sub CariNoRefToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariNoRefToolStripMenuItem.Click
        If DTIndosat.Rows.Count > 0 Then
            Dim tgr As String
            tgr = InputBox("Masukan No Ref yang dicari ?", "Cari No Ref.")
            If tgr <> "" Then
                Dim sl As Integer = 0
                ' With no active row, reading its index throws, and the empty Catch leaves sl at 0
                ' so the scan starts from the top.
                Try
                    sl = GridHdr.ActiveRow.Index
                Catch ex As Exception

                End Try

                If sl > GridHdr.Rows.Count - 1 Then
                    sl = 0
                End If

                If sl <= GridHdr.Rows.Count - 1 Then
                    For i As Integer = sl To GridHdr.Rows.Count - 1
                        ' The active row is tested first, so if it already matches, it simply
                        ' stays active.
                        If GridHdr.Rows(i).Cells(1).Text.ToLower.Contains(tgr.ToLower) Then
                            GridHdr.Rows(i).Activate()
                            Exit For
                        End If
                    Next
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same forward scan as the reference search, on cell 5.
    ''' </summary>
    Private Sub CariKeMsisdnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariKeMsisdnToolStripMenuItem.Click
        If DTIndosat.Rows.Count > 0 Then
            Dim tgr As String
            tgr = InputBox("Masukan Ke Msisdn yang dicari ?", "Cari Ke Msisdn")
            If tgr <> "" Then
                Dim sl As Integer = 0
                Try
                    sl = GridHdr.ActiveRow.Index
                Catch ex As Exception

                End Try
                If sl > GridHdr.Rows.Count - 1 Then
                    sl = 0
                End If
                If sl <= GridHdr.Rows.Count - 1 Then
                    For i As Integer = sl To GridHdr.Rows.Count - 1
                        If GridHdr.Rows(i).Cells(5).Text.ToLower.Contains(tgr.ToLower) Then
                            GridHdr.Rows(i).Activate()
                            Exit For
                        End If
                    Next
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same forward scan, on cell 10.
    ''' </summary>
    Private Sub CariNamaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CariNamaToolStripMenuItem.Click
        If DTIndosat.Rows.Count > 0 Then
            Dim tgr As String
            tgr = InputBox("Masukan Nama yang dicari ?", "Cari Nama")
            If tgr <> "" Then
                Dim sl As Integer = 0
                Try
                    sl = GridHdr.ActiveRow.Index
                Catch ex As Exception

                End Try
                If sl > GridHdr.Rows.Count - 1 Then
                    sl = 0
                End If
                If sl <= GridHdr.Rows.Count - 1 Then
                    For i As Integer = sl To GridHdr.Rows.Count - 1
                        If GridHdr.Rows(i).Cells(10).Text.ToLower.Contains(tgr.ToLower) Then
                            GridHdr.Rows(i).Activate()
                            Exit For
                        End If
                    Next
                End If

            End If
        End If
    End Sub
End Class
