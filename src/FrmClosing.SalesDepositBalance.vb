' Recalculates each salesperson's deposit balance for one branch and date range and writes it back
' to the database. PApiSDSaldoAwal reads three sources in turn over one connection: opening
' balances from api_sales_ar_limit, movements from api_sales_deposit, then totals from sdb_sms.
' Each row is folded into a per-name row of the DtDep1 table, and the balance is recomputed after
' every addition. All rows are then saved back as deposit_bbq in one batched UPDATE.
Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    Public Sub PApiSDSaldoAwal(ByVal strbra As String, ByVal strdtfrom As String, ByVal strdtto As String)
        Dim ConMySQL As New MySql.Data.MySqlClient.MySqlConnection
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim DR As MySql.Data.MySqlClient.MySqlDataReader
        Dim DMySQL As New NorneMex
        Dim DSapiSD As New DSApiSD
        Dim strSQL As String = ""
        ConMySQL = DMySQL.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' Starts the working table empty so every row below comes from this call's queries.
        DSapiSD.Tables("DtDep1").Rows.Clear()

        Dim SameFound As Boolean
        Dim xDeposit As Decimal
        Dim xTgl As Date
        Dim Strkode_cus As String
        Dim xkode_sls_name As String
        Dim dr1, dr2, dr3, dr5, dr11, dr22, dr33 As DataRow

        Try
            ConMySQL.Open()
            ' Only positive deposit_bbq values are read, so a salesperson with a zero or negative
            ' stored value gets no opening amount here.
            strSQL = "select  a.`code`,b.`name`,a.`deposit_bbq` from api_sales_ar_limit a, master_sales b where  a.`branch`=b.`branch` AND a.`code`=b.`code` AND a.`deposit_bbq`>0 AND a.`branch`=@branch"

            cmd = New MySql.Data.MySqlClient.MySqlCommand(strSQL, ConMySQL)
            cmd.Parameters.AddWithValue("@branch", strbra)
            DR = cmd.ExecuteReader()
            While DR.Read
                xkode_sls_name = IIf(IsDBNull(DR("name")) = True, "", DR("name"))
                xDeposit = IIf(IsDBNull(DR("deposit_bbq")) = True, "", DR("deposit_bbq"))
                SameFound = False
                ' Rows are matched by trimmed name, not code, with single quotes doubled so an
                ' apostrophe cannot break the filter. Two codes sharing one name fold into one row
                ' that keeps the first code.
                For Each dr1 In DSapiSD.Tables("DtDep1").Select("sales='" & xkode_sls_name.Trim.Replace("'", "''") & "'", "sales")
                    dr1(1) += xDeposit
                    ' Balance is (opening + type 1 deposits) - (type 2 deposits + sdb totals). For
                    ' example, 100 opening, 50 type 1, 30 type 2 and 20 sdb give 150 - 50 = 100.
                    dr1(5) = (dr1(1) + dr1(2)) - (dr1(3) + dr1(4))
                    SameFound = True
                Next
                If SameFound = False Then
                    '1	sales	
                    '2	aw	
                    '3	jurnal 1 
                    '4	jurnal 2
                    '5	sdb Saldo
                    '6	deposit Saldo

                    dr2 = DSapiSD.Tables("DtDep1").NewRow
                    ' Zero-based columns: 0 name, 1 opening, 2 type 1 deposits, 3 type 2 deposits,
                    ' 4 sdb totals, 5 balance, 6 salesperson code, which is the UPDATE key.
                    dr2(0) = xkode_sls_name.Trim
                    dr2(1) = xDeposit
                    dr2(5) = xDeposit
                    dr2(6) = IIf(IsDBNull(DR("code")) = True, "", DR("code"))
                    DSapiSD.Tables("DtDep1").Rows.Add(dr2)
                End If
            End While
            DR.Close()

            ' Movements whose tgl falls within the range, inclusive at both ends through BETWEEN.
            strSQL = "select  a.`kd_sls`,a.`tgl`,a.`trno`,a.`jenis`,b.`name`,a.`deposit` from `api_sales_deposit` a, `master_sales` b where  a.`branch`=b.`branch` AND a.`kd_sls`=b.`code` AND a.`branch`=@branch  AND (a.`tgl` BETWEEN @dtfrom AND @dtto) "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(strSQL, ConMySQL)
            cmd.Parameters.AddWithValue("@branch", strbra)
            cmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            cmd.Parameters.AddWithValue("@dtto", strdtto)
            DR = cmd.ExecuteReader()
            While DR.Read
                xTgl = DR.GetDateTime("tgl")
                Strkode_cus = IIf(IsDBNull(DR("jenis")) = True, "", DR("jenis"))
                xkode_sls_name = IIf(IsDBNull(DR("name")) = True, "", DR("name"))
                xDeposit = IIf(IsDBNull(DR("deposit")) = True, 0, DR("deposit"))
                SameFound = False
                For Each dr11 In DSapiSD.Tables("DtDep1").Select("sales='" & xkode_sls_name.Trim.Replace("'", "''") & "'", "sales")
                    ' A jenis of "1" raises the balance through column 2 and "2" lowers it through
                    ' column 3. Any other value changes nothing, but the row still counts as
                    ' found.
                    Select Case Strkode_cus.Trim
                        Case "1"
                            dr11(2) += xDeposit
                        Case "2"
                            dr11(3) += xDeposit
                    End Select
                    dr11(5) = (dr11(1) + dr11(2)) - (dr11(3) + dr11(4))
                    SameFound = True
                Next
                If SameFound = False Then
                    dr22 = DSapiSD.Tables("DtDep1").NewRow
                    dr22(0) = xkode_sls_name.Trim
                    Select Case Strkode_cus.Trim
                        Case "1"
                            dr22(2) = xDeposit
                            dr22(5) = xDeposit
                        Case "2"
                            dr22(3) = xDeposit
                            ' A row first created by a type 2 movement has no opening amount, so
                            ' 30 becomes a balance of -30.
                            dr22(5) = xDeposit * -1
                    End Select
                    dr22(6) = IIf(IsDBNull(DR("kd_sls")) = True, "", DR("kd_sls"))
                    DSapiSD.Tables("DtDep1").Rows.Add(dr22)
                End If
            End While
            DR.Close()


            ' sdb_sms totals lower the balance. Rows with status 'G' are excluded.
            strSQL = "select  a.`cd_sls`,a.`tgl`,a.`trno`,b.`name`,a.`total` from `sdb_sms` a, `master_sales` b where  a.`branch`=b.`branch` AND a.`cd_sls`=b.`code` AND a.`status`<>'G' AND a.`branch`=@branch  AND (a.`tgl` BETWEEN @dtfrom AND @dtto) "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(strSQL, ConMySQL)
            cmd.Parameters.AddWithValue("@branch", strbra)
            cmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            cmd.Parameters.AddWithValue("@dtto", strdtto)
            DR = cmd.ExecuteReader()
            While DR.Read
                xTgl = DR.GetDateTime("tgl")
                xkode_sls_name = IIf(IsDBNull(DR("name")) = True, "", DR("name"))
                xDeposit = IIf(IsDBNull(DR("total")) = True, 0, DR("total"))
                SameFound = False
                For Each dr33 In DSapiSD.Tables("DtDep1").Select("sales='" & xkode_sls_name.Trim.Replace("'", "''") & "'", "sales")
                    dr33(4) += xDeposit
                    dr33(5) = (dr33(1) + dr33(2)) - (dr33(3) + dr33(4))
                    SameFound = True
                Next
                If SameFound = False Then
                    '1	sales	
                    '2	aw	
                    '3	sls inv
                    '4	bt sls
                    '5	sdb Saldo
                    '6	deposit saldo
                    '7	kode sls

                    dr3 = DSapiSD.Tables("DtDep1").NewRow
                    dr3(0) = xkode_sls_name.Trim
                    dr3(4) = xDeposit
                    dr3(5) = xDeposit
                    dr3(6) = IIf(IsDBNull(DR("cd_sls")) = True, "", DR("cd_sls"))
                    DSapiSD.Tables("DtDep1").Rows.Add(dr3)
                End If
            End While
            DR.Close()

            Dim strSQlUpdate As String
            Dim cmdUpdate As New MySql.Data.MySqlClient.MySqlCommand
            Dim intRow As Integer = 0

            ' @branch is shared by every statement, while each row gets its own numbered pair, so
            ' row 0 uses @dep0 and @code0 and row 1 uses @dep1 and @code1.
            cmdUpdate.Parameters.AddWithValue("@branch", strbra)
            strSQlUpdate = ""
            ' Every row is written back, including rows created only from movements.
            For Each dr5 In DSapiSD.Tables("DtDep1").Rows
                If strSQlUpdate.Trim = "" Then
                    strSQlUpdate = " UPDATE `api_sales_ar_limit` SET `deposit_bbq`=@dep" & intRow & " where branch=@branch and code=@code" & intRow & ";"
                Else
                    strSQlUpdate = strSQlUpdate & vbNewLine & " UPDATE `api_sales_ar_limit` SET `deposit_bbq`=@dep" & intRow & " where branch=@branch and code=@code" & intRow & ";"
                End If
                cmdUpdate.Parameters.AddWithValue("@dep" & intRow, dr5(5))
                cmdUpdate.Parameters.AddWithValue("@code" & intRow, dr5(6).ToString.Trim)
                intRow += 1
            Next

            ' The whole batch runs in a single ExecuteNonQuery, and an error is only shown, not
            ' rethrown. Because the new balance overwrites deposit_bbq, a later call reads it as
            ' its opening amount.
            If strSQlUpdate.Trim <> "" Then
                Try
                    cmd = cmdUpdate
                    cmd.CommandText = strSQlUpdate
                    cmd.Connection = ConMySQL
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Reached after success or after a caught error, since both Try blocks handle their
        ' exceptions.
        ConMySQL.Close()
    End Sub
End Class
