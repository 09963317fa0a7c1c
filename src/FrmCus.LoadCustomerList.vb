' Loads the customer list for the current branch from the master_customer table into DTCus. The
' method picks one SQL query based on which radio button is checked and narrows it using the combo
' box text. It then binds every parameter and turns each result row into a numbered DTCus row,
' with defaults for nulls and the price plan code swapped for a value from Dtprice. Errors inside
' the Try block are reported in a message box, and the connection and cursor are reset afterwards
' in both outcomes.
Imports MySql.Data.MySqlClient

Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor

        Dim stktemp As String
        Dim cnb As New MySqlConnection
        Dim rds As MySqlDataReader
        Dim cmb As MySqlCommand
        Dim strtemp As String
        Dim hitung As Integer
        Dim drBaru, drbrs As DataRow
        cnb = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        strtemp = ""

        ' Clearing happens before the connection opens, so a failed query leaves the table empty
        ' rather than holding rows from the previous load.
        DTCus.Rows.Clear()

        Try
            cnb.Open()

            If RbtnT1.Checked = True Then
                strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch"

            End If

            ' The two date pickers are bound as yyyyMMdd strings, so dt_gabung is compared
            ' inclusively against those two text values.
            If RbtnT2.Checked = True Then
                strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch and (`dt_gabung` between @dt1 and @dt2)"

            End If

            If RbtnT3.Checked = True Then
                ' For the last three filters, blank combo text falls back to the plain
                ' whole-branch query.
                If CBoxTampil.Text.Trim = "" Then
                    strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch"
                Else
                    ' Matches customers whose service record in master_customer_sev has msisdn1
                    ' equal to the typed number and jenis '2'.
                    strtemp = "SELECT DISTINCT a.`code`,a.`name`,a.`person`,a.`hp`,a.`fax`,a.`status`,a.`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` a,`master_customer_sev` b where a.`branch`=b.`branch` and  a.`code`=b.`cd_cust` and a.`branch`=@branch and b.`msisdn1`=@msisdn and b.`jenis`='2'"
                End If
            End If

            If RbtnT4.Checked = True Then
                If CBoxTampil.Text.Trim = "" Then
                    strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch"
                Else
                    strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch and `sales`=@sales"
                End If
            End If

            If RbtnT5.Checked = True Then
                If CBoxTampil.Text.Trim = "" Then
                    strtemp = "SELECT DISTINCT `code`,`name`,`person`,`hp`,`fax`,`status`,`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` where `branch`=@branch"
                Else
                    ' Links customers to master_server through msisdn2 equal to rs, then keeps
                    ' only those whose sd_bayangan equals the combo text.
                    strtemp = "SELECT DISTINCT a.`code`,a.`name`,a.`person`,a.`hp`,a.`fax`,a.`status`,a.`sales`,`price_plan`,`rek_piutang_dagang`,target FROM `master_customer` a,`master_customer_sev` b,master_server c where a.`branch`=b.`branch` and  a.`code`=b.`cd_cust` and a.`branch`=c.`branch` and b.`msisdn2`=c.`rs` and a.`branch`=@branch and c.`sd_bayangan`=@sd"
                End If
            End If

            ' Appending works because each query text ends inside its WHERE clause.
            If ChkBoxActive.Checked = True Then
                strtemp = strtemp & " and status='1' "
            End If

            cmb = New MySqlCommand(strtemp, cnb)
            ' Every parameter is bound for every query, so each query text can refer to any subset
            ' of them.
            cmb.Parameters.AddWithValue("@branch", strgbra)
            cmb.Parameters.AddWithValue("@dt1", DtpMG1.Value.ToString("yyyyMMdd"))
            cmb.Parameters.AddWithValue("@dt2", DtpMG2.Value.ToString("yyyyMMdd"))
            ' Only the leading characters are used: 20 for the number and 5 for the salesperson.
            ' For example, "AB123 - Name" gives @sales "AB123".
            cmb.Parameters.AddWithValue("@msisdn", Microsoft.VisualBasic.Left(CBoxTampil.Text, 20))
            cmb.Parameters.AddWithValue("@sales", Microsoft.VisualBasic.Left(CBoxTampil.Text, 5))
            cmb.Parameters.AddWithValue("@sd", CBoxTampil.Text.Trim)
            rds = cmb.ExecuteReader
            hitung = 0

            Do While rds.Read

                ' A null status counts as "0", so that customer is shown as inactive.
                stktemp = IIf(IsDBNull(rds.Item("status")) = True, "0", rds.Item("status"))

                drBaru = DTCus.NewRow
                hitung = hitung + 1
                ' Column 0 is a 1-based sequence in read order, so the third row read gets 3.
                drBaru(0) = hitung
                drBaru(1) = IIf(IsDBNull(rds.Item("code")) = True, "", rds.Item("code"))
                drBaru(2) = IIf(IsDBNull(rds.Item("name")) = True, "", rds.Item("name"))
                drBaru(3) = IIf(IsDBNull(rds.Item("person")) = True, "", rds.Item("person"))
                drBaru(4) = IIf(IsDBNull(rds.Item("hp")) = True, "", rds.Item("hp"))
                drBaru(5) = IIf(IsDBNull(rds.Item("fax")) = True, "", rds.Item("fax"))
                ' Column 6 starts at 0 and becomes 1 only when status is "1".
                drBaru(6) = 0
                drBaru(7) = IIf(IsDBNull(rds.Item("sales")) = True, "", rds.Item("sales"))
                drBaru(8) = IIf(IsDBNull(rds.Item("price_plan")) = True, "", rds.Item("price_plan"))

                drBaru(9) = IIf(IsDBNull(rds.Item("rek_piutang_dagang")) = True, "", rds.Item("rek_piutang_dagang"))
                ' A null target becomes the number 0, unlike the text columns, which default to an
                ' empty string.
                drBaru(10) = IIf(IsDBNull(rds.Item("target")) = True, 0, rds.Item("target"))

                If stktemp = "1" Then
                    drBaru(6) = 1
                End If

                ' The price plan code is replaced with the first column of the first Dtprice row
                ' whose kode matches. With no match, the code stays as read.
                If drBaru(8) > 0 Then
                    Dim drr() As DataRow = Dtprice.Select("kode='" & drBaru(8).ToString.Trim & "'", "kode")
                    For Each drbrs In drr
                        drBaru(8) = drbrs(0)
                        Exit For
                    Next

                End If

                DTCus.Rows.Add(drBaru)

            Loop

            rds.Close()
        Catch ex As Exception
            ' Rows added before the failure stay in DTCus.
            MessageBox.Show("Error Code " & ex.Message)

        End Try
        ' Placing this after the Try block means it runs after a caught error as well as after
        ' success.
        cnb.Close()
        Me.Cursor = Cursors.Default
    End Sub

End Class
