' When a branch is picked in the CboBra grid combo, this handler finds that branch's code in DtBra
' and reloads three form-level tables for it from MySQL. DtBra1 gets the branch's names and codes.
' DtProductPrc gets product cost prices with dates, and DtProduk gets msisdn and cost-price pairs
' from three tables. The queries share the form's mySQL and myCommand fields and one connection,
' so each reader is closed before the next command runs.
Imports MySql.Data.MySqlClient
Partial Public Class FrmPJSumPrint
    Inherits System.Windows.Forms.Form

    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim branch As String = ""
        ' The combo text is matched, trimmed, against column 0 and the first match wins; column 1
        ' gives the code used in every query. For example, text "North " matches a row whose
        ' column 0 is "North".
        For Each Row As DataRow In DtBra.Rows
            If CboBra.Text.Trim = Row(0).ToString.Trim Then
                branch = Row(1)
                Exit For
            End If
        Next
        ' With no match or a blank code nothing is cleared, so the tables keep the previously
        ' selected branch's rows.
        If branch.Trim = "" Then
        Else
            Dim MyConHR As New MySqlConnection
            MyConHR = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                MyConHR.Open()

                ' Clearing before the refill keeps repeated selections from piling up duplicate
                ' rows.
                DtBra1.Rows.Clear()
                mySQL = "select name, code from master_branch where `branch`=@branch order by name"
                myCommand = New MySqlCommand(mySQL, MyConHR)
                myCommand.Parameters.AddWithValue("@branch", branch)
                Dim DR As MySqlDataReader
                DR = myCommand.ExecuteReader
                Do While DR.Read = True
                    ' NULL columns become empty strings rather than DBNull in the table.
                    Dim Kode As String = IIf(IsDBNull(DR("code")) = True, "", DR("code"))
                    Dim Nama As String = IIf(IsDBNull(DR("name")) = True, "", DR("name"))

                    Dim NewRow As DataRow
                    NewRow = DtBra1.NewRow
                    NewRow(0) = Nama
                    NewRow(1) = Kode
                    DtBra1.Rows.Add(NewRow)
                Loop
                ' MySQL allows only one open reader per connection, so this must close before the
                ' next ExecuteReader.
                DR.Close()

                'TLD
                DtProduk.Rows.Clear()
                ' This single variable is reused by all four loops; each row overwrites it, and a
                ' NULL price becomes 0.
                Dim hrg_modal As Decimal = 0
                '============= Product =========
                DtProductPrc.Rows.Clear()
                ' Sorting by product and then date keeps each product's price history in date
                ' order.
                mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
                myCommand = New MySqlCommand(mySQL, MyConHR)
                myCommand.Parameters.AddWithValue("@branch", branch)
                DR = myCommand.ExecuteReader
                Do While DR.Read
                    Dim product As String = IIf(IsDBNull(DR("product")) = True, "", DR("product"))
                    hrg_modal = IIf(IsDBNull(DR("hrg_modal")) = True, 0, DR("hrg_modal"))
                    ' A NULL or unreadable date leaves the date text empty, and the row is still
                    ' added.
                    Dim dateprd As Date

                    Dim myDate As String = ""
                    Try
                        dateprd = DR.GetDateTime("date")
                        ' The date is stored as eight-digit year-month-day text, which sorts as
                        ' text in the same order as the dates.
                        myDate = dateprd.ToString("yyyyMMdd")
                    Catch ex As Exception
                    End Try
                    Dim NewRow As DataRow
                    NewRow = DtProductPrc.NewRow
                    NewRow(0) = product
                    NewRow(1) = myDate
                    NewRow(2) = hrg_modal
                    DtProductPrc.Rows.Add(NewRow)
                Loop
                DR.Close()
                ' DtProduk is cleared only once, above, and is then appended to from the TLD, SD
                ' and RS tables in turn; the same msisdn in two tables yields two rows.
                mySQL = "select `msisdn`,`hrg_modal` from `master_sev_tld` where `branch`=@branch order by `msisdn`"
                myCommand = New MySqlCommand(mySQL, MyConHR)
                myCommand.Parameters.AddWithValue("@branch", branch)
                DR = myCommand.ExecuteReader
                Do While DR.Read = True
                    Dim Prod As String = IIf(IsDBNull(DR("msisdn")) = True, "", DR("msisdn"))
                    hrg_modal = IIf(IsDBNull(DR("hrg_modal")) = True, 0, DR("hrg_modal"))

                    Dim NewRow As DataRow
                    NewRow = DtProduk.NewRow
                    NewRow(0) = Prod
                    NewRow(1) = hrg_modal
                    DtProduk.Rows.Add(NewRow)
                Loop
                DR.Close()
                'SD
                mySQL = "select `msisdn`,`hrg_modal` from `master_sev_sd` where `jenis`='1' and `branch`=@branch order by `msisdn`"
                myCommand = New MySqlCommand(mySQL, MyConHR)
                myCommand.Parameters.AddWithValue("@branch", branch)
                DR = myCommand.ExecuteReader
                Do While DR.Read = True
                    Dim Prod As String = IIf(IsDBNull(DR("msisdn")) = True, "", DR("msisdn"))
                    hrg_modal = IIf(IsDBNull(DR("hrg_modal")) = True, 0, DR("hrg_modal"))

                    Dim NewRow As DataRow
                    NewRow = DtProduk.NewRow
                    NewRow(0) = Prod
                    NewRow(1) = hrg_modal
                    DtProduk.Rows.Add(NewRow)
                Loop
                DR.Close()
                'RS
                mySQL = "select `msisdn`,`hrg_modal` from `master_sev_rs` where `jenis`='1' and `branch`=@branch order by `msisdn`"
                myCommand = New MySqlCommand(mySQL, MyConHR)
                myCommand.Parameters.AddWithValue("@branch", branch)
                DR = myCommand.ExecuteReader
                Do While DR.Read = True
                    Dim Prod As String = IIf(IsDBNull(DR("msisdn")) = True, "", DR("msisdn"))
                    hrg_modal = IIf(IsDBNull(DR("hrg_modal")) = True, 0, DR("hrg_modal"))

                    Dim NewRow As DataRow
                    NewRow = DtProduk.NewRow
                    NewRow(0) = Prod
                    NewRow(1) = hrg_modal
                    DtProduk.Rows.Add(NewRow)
                Loop
                DR.Close()
            Catch myerror As Exception
                ' Rows added before the error stay, so the tables can be left partly filled.
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            ' This sits after the Try, so the connection is closed both on success and after a
            ' caught error.
            MyConHR.Close()
        End If

    End Sub
End Class
