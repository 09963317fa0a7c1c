' Fills the DtPersediaanDetail table of DSLapInventory1 with detail rows of stock movements for
' one branch, between the dates picked in DTPTgl1 and DTPTgl2. Up to four queries run one after
' another on a single connection, and each reader is closed before the next command executes. The
' product type from CboProduk decides which queries run: any type other than "2" runs the first
' two, any type other than "1" runs the last two, and an empty type runs all four. Rows are only
' appended and the table is never cleared here, so calling this twice for the same range
' duplicates rows.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_masuk_detail(ByVal strbranch As String)
        Dim ConSql As New MySqlConnection
        ' The connection is built from the shared server, user, password and database strings, but
        ' it is not opened until the Try block.
        ConSql = NorneMex1.F_con(Strsvr, StrUsr, StrPass, StrdbMain)
        ' Both dates are formatted as yyyy-MM-dd and concatenated into every query's BETWEEN
        ' clause, which includes both ends of the range.
        Dim strFdate As String = DTPTgl1.Value.ToString("yyyy-MM-dd")
        Dim strTdate As String = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Dim SqlQuery, strtype As String
        Dim Cmd3 As MySqlCommand
        Dim rd3 As MySqlDataReader
        Dim curqty As Decimal
        Dim TrDate As Date
        Dim trdesc, colli As String
        Dim strform, strform1, strproduct, strprodtype As String
        Dim r As DataRow
        strproduct = ""
        strprodtype = ""
        ' With no text in the combo, both product code and type stay empty, so no product filter
        ' is applied and every query section runs.
        If CboProduk.Text <> "" Then
            strproduct = CboProduk.ActiveRow.Cells(1).Text
            strprodtype = CboProduk.ActiveRow.Cells(2).Text
        End If

        Try
            ConSql.Open()
            strform = NorneMexTra1.F_formcode("WSA")
            ' Only type "2" skips this section. The later section is skipped only for type "1".
            If strprodtype <> "2" Then
                SqlQuery = "select a.`trno`,a.`trdate`,b.`product`,b.`qty`,b.`colli`,c.`desc` from trhsafa a,trdsafa b,master_product c where " & _
                           " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch AND (a.`trdate` BETWEEN '" & strFdate & "' AND '" & strTdate & "') "
                If strproduct <> "" Then
                    SqlQuery = SqlQuery & " AND b.`product`=@product"
                End If
                SqlQuery = SqlQuery & " order by a.`trno`,c.`desc`"
                Cmd3 = New MySqlCommand(SqlQuery, ConSql)
                Cmd3.Parameters.AddWithValue("@branch", strbranch)
                ' @product is always added, but the query text refers to it only when the filter
                ' clause above was appended.
                Cmd3.Parameters.AddWithValue("@product", strproduct)
                rd3 = Cmd3.ExecuteReader
                Do While rd3.Read
                    TrDate = rd3.GetDateTime("trdate")
                    ' Database nulls become an empty string for text columns and 0 for quantity,
                    ' so the row never receives DBNull in these columns.
                    trdesc = IIf(IsDBNull(rd3.Item("desc")) = True, "", rd3.Item("desc"))
                    colli = IIf(IsDBNull(rd3.Item("colli")) = True, "", rd3.Item("colli"))
                    curqty = IIf(IsDBNull(rd3.Item("qty")) = True, 0, rd3.Item("qty"))

                    ' Columns filled here are 0 company, 1 period, 2 branch text, 5 document
                    ' number, 6 trno, 7 description, 8 colli, 9 quantity and 13 date. Columns 10,
                    ' 11, 12 and 14 stay unset for this source.
                    r = Me.DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    r(0) = strcompany
                    r(1) = strperiod
                    r(2) = CboBra.Text
                    r(6) = rd3.Item("trno")
                    ' The document number joins the form code fetched for this section to the trno
                    ' with a dot, so r(6) must be assigned before this line.
                    r(5) = strform.ToString & "." & r(6).ToString
                    r(7) = trdesc
                    r(8) = colli
                    r(9) = curqty
                    r(13) = rd3.Item("trdate")
                    Me.DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(r)
                Loop
                rd3.Close()

                'ini Resi WPB
                strform = NorneMexTra1.F_formcode("WPB")
                ' The join to master_transaction_tipe keeps only types whose form_code is WPB, and
                ' the type's name is later stored in column 14.
                SqlQuery = "select a.`trno`,a.`trdate`,a.`type`,d.`name`,b.`product`,b.`colli`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c,master_transaction_tipe d where " & _
                           " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`=c.`product` AND a.`type`=d.`code` AND d.`form_code`='WPB' AND a.`branch`=@branch " & _
                           " AND (a.`trdate` BETWEEN '" & strFdate & "' AND '" & strTdate & "') "
                If strproduct <> "" Then
                    SqlQuery = SqlQuery & " AND b.`product`=@product"
                End If
                SqlQuery = SqlQuery & " order by a.`trno`,c.`desc`"
                Cmd3 = New MySqlCommand(SqlQuery, ConSql)
                Cmd3.Parameters.AddWithValue("@branch", strbranch)
                Cmd3.Parameters.AddWithValue("@product", strproduct)
                rd3 = Cmd3.ExecuteReader
                Do While rd3.Read
                    TrDate = rd3.GetDateTime("trdate")
                    ' The type code read here chooses the quantity columns in the Select Case
                    ' below.
                    strtype = IIf(IsDBNull(rd3.Item("type")) = True, "", rd3.Item("type"))
                    trdesc = IIf(IsDBNull(rd3.Item("desc")) = True, "", rd3.Item("desc"))
                    colli = IIf(IsDBNull(rd3.Item("colli")) = True, "", rd3.Item("colli"))
                    curqty = IIf(IsDBNull(rd3.Item("qty")) = True, 0, rd3.Item("qty"))
                    strform1 = IIf(IsDBNull(rd3.Item("name")) = True, "", rd3.Item("name"))

                    r = Me.DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    r(0) = strcompany
                    r(1) = strperiod
                    r(2) = CboBra.Text
                    r(6) = rd3.Item("trno")
                    r(5) = strform.ToString & "." & r(6).ToString
                    r(7) = trdesc
                    r(8) = colli
                    r(13) = rd3.Item("trdate")
                    r(14) = strform1

                    ' For type 005 with qty 4, the row gets r(9)=4 and r(12)=-4. Type 002 with qty
                    ' 4 gets only r(10)=4. A type not listed in either case still adds a row, but
                    ' columns 9, 10 and 12 are left empty.
                    Select Case strtype
                        Case "001", "006", "007", "008", "012", "003", "005", "009", "010", "011"
                            r(9) = curqty
                            Select Case strtype
                                Case "003", "005", "009", "010", "011"
                                    r(12) = -curqty
                            End Select
                        Case "002", "004"
                            r(10) = curqty
                    End Select
                    Me.DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(r)
                Loop
                rd3.Close()
            End If


            '----- penejualan ---------
            If strprodtype <> "1" Then


                '------- pertama ambil data dari trhsrnefa
                'ini resi WPS
                strform = NorneMexTra1.F_formcode("WPS")
                ' This source has no product table join. to_MSISDN serves as the description, and
                ' it is also the column matched against the product code picked in the combo.
                SqlQuery = "select a.`trno`,a.`trdate`,a.`type`,b.`name`,a.`to_MSISDN`,a.`Qty` from `trhsrnefa` a,`master_transaction_tipe` b where " & _
                "a.`type`=b.`code` AND b.`form_code`='WPS' AND a.`branch`=@branch " & _
                " AND (a.`trdate` BETWEEN '" & strFdate & "' AND '" & strTdate & "') "
                If strproduct <> "" Then
                    SqlQuery = SqlQuery & " AND a.`to_MSISDN`=@product"
                End If
                SqlQuery = SqlQuery & " order by a.`trno`"
                Cmd3 = New MySqlCommand(SqlQuery, ConSql)
                Cmd3.Parameters.AddWithValue("@branch", strbranch)
                Cmd3.Parameters.AddWithValue("@product", strproduct)
                rd3 = Cmd3.ExecuteReader
                Do While rd3.Read
                    TrDate = rd3.GetDateTime("trdate")
                    strtype = IIf(IsDBNull(rd3.Item("type")) = True, "", rd3.Item("type"))
                    trdesc = IIf(IsDBNull(rd3.Item("to_MSISDN")) = True, "", rd3.Item("to_MSISDN"))
                    curqty = IIf(IsDBNull(rd3.Item("qty")) = True, 0, rd3.Item("qty"))
                    strform1 = IIf(IsDBNull(rd3.Item("name")) = True, "", rd3.Item("name"))

                    r = Me.DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    r(0) = strcompany
                    r(1) = strperiod
                    r(2) = CboBra.Text
                    r(6) = rd3.Item("trno")
                    r(5) = strform.ToString & "." & r(6).ToString
                    r(7) = trdesc
                    ' These sources have no colli value, so column 8 is set to an empty string
                    ' rather than left unset.
                    r(8) = ""
                    r(9) = curqty
                    r(13) = rd3.Item("trdate")
                    r(14) = strform1

                    Me.DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(r)
                Loop
                rd3.Close()

                '--- Ini Struk penjualan
                '----------- data dari trhsrnefa selesai -------------------

                strform = NorneMexTra1.F_formcode("WOS")
                ' trhsrnefb is read without a type join, so rows from this query leave column 14
                ' unset, unlike the WPS rows.
                SqlQuery = "select `trno`,`trdate`,`to_MSISDN`,`Qty` from `trhsrnefb` where `branch`=@branch " & _
                " AND (`trdate` BETWEEN '" & strFdate & "' AND '" & strTdate & "') "
                If strproduct <> "" Then
                    SqlQuery = SqlQuery & " AND `to_MSISDN`=@product"
                End If
                SqlQuery = SqlQuery & " order by `trno`"
                Cmd3 = New MySqlCommand(SqlQuery, ConSql)
                Cmd3.Parameters.AddWithValue("@branch", strbranch)
                Cmd3.Parameters.AddWithValue("@product", strproduct)
                rd3 = Cmd3.ExecuteReader
                Do While rd3.Read
                    TrDate = rd3.GetDateTime("trdate")
                    trdesc = IIf(IsDBNull(rd3.Item("to_MSISDN")) = True, "", rd3.Item("to_MSISDN"))
                    curqty = IIf(IsDBNull(rd3.Item("qty")) = True, 0, rd3.Item("qty"))

                    r = Me.DSLapInventory1.Tables("DtPersediaanDetail").NewRow
                    r(0) = strcompany
                    r(1) = strperiod
                    r(2) = CboBra.Text
                    r(6) = rd3.Item("trno")
                    r(5) = strform.ToString & "." & r(6).ToString
                    r(7) = trdesc
                    r(8) = ""
                    r(9) = curqty
                    r(13) = rd3.Item("trdate")
                    Me.DSLapInventory1.Tables("DtPersediaanDetail").Rows.Add(r)

                Loop
                rd3.Close()


            End If
        Catch myerror As Exception
            ' The exception is swallowed after the message. Rows added before the failure remain
            ' in the table, and execution continues to the Close below.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        ' Because the Catch does not rethrow, this Close runs after both success and failure.
        ConSql.Close()
    End Sub


End Class
