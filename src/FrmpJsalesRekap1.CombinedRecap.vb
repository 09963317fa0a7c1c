' Builds a per-salesperson sales recap for one branch over the date range picked in DTPTgl1 and
' DTPTgl2, and writes it into the DTRekapSales table of DSLapPenjualan1. P_invoice runs a fixed
' sequence of MySQL queries on one open connection. The amount queries come first: product
' quantities with voucher and starter-pack totals, then payments and service amounts. These create
' or update one recap row per resolved sales key. The counting queries run after them and only
' increment counters on rows that already exist, so that order must be kept. Sales codes are
' turned into keys and labels through the form-level tables DtBra and DtSales, and the product
' mapping follows Strprogramproduk.
Partial Public Class FrmpJsalesRekap1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DTRekapSales for the branch code in strbranch. Each reader is read to the end and
    ''' closed before the next command runs, because the MySQL connector allows only one open reader
    ''' per connection. If a later query throws, the rows built so far stay in the table. The error
    ''' is shown in a message box and the remaining sections are skipped.
    ''' </summary>
    Public Sub P_invoice(ByVal strbranch As String)
        Dim strTgl01, strTgl02, strcabang, strsales As String
        Dim strtipe As String
        Dim aqty, jmlspof As Decimal
        Dim StrType_Sales As String
        Dim conn As New MySql.Data.MySqlClient.MySqlConnection
        ' The connection is built from the shared server settings but is opened only inside the
        ' Try, so a failure to connect also ends up in the message box.
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim clsT As ObteNiaTra = New ObteNiaTra
        Dim strKodeform As String
        ' The dates are formatted as yyyyMMdd and concatenated straight into each SQL string for
        ' the BETWEEN filter, which includes both ends. Only the branch goes in as a parameter.
        strTgl01 = DTPTgl1.Value.ToString("yyyyMMdd")
        strTgl02 = DTPTgl2.Value.ToString("yyyyMMdd")

        ' This is the human-readable period, for example "01-03-2024 s/d 31-03-2024". It is
        ' written into column 1 of every recap row this method creates.
        Dim strTgl As String = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        strKodeform = clsT.F_formcode("INV")
        Dim blExist As Boolean = False
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        Dim Sqlstring, com, strKodeLevelKacab As String
        Dim row, rowdet, rowx As DataRow
        Try
            ' Everything from opening the connection to the last reader is under one handler, so
            ' any failure stops the whole rebuild at that point.
            conn.Open()
            Sqlstring = ""
            StrSales = ""
            com = ""
            ' The recap is emptied first, so each call rebuilds it from scratch for the given
            ' branch instead of adding to a previous run.
            DSLapPenjualan1.Tables("DTRekapSales").Rows.Clear()
            '============ CLEAR SALES PER PRODUK
            Sqlstring = "select a.`trno`,a.type,a.`type_sales`,a.`cd_sales`,b.`product`,sum(b.`qty`) as jlh,sum((b.`qty`*b.`price`)-b.disca) jlh1,sum(b.`price`-b.disca) jlh2 from trhinvfa a,trdinvfa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND (a.`type_sales`=1 OR a.`type_sales`=4) AND (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "')  group by a.`type_sales`,a.`cd_sales`,b.`product`,a.`type` " &
            "order by a.`type_sales`,a.`cd_sales`,b.`product`"

            ' The first query joins invoice headers (trhinvfa) to their product lines (trdinvfa)
            ' for the branch and period, keeping only type_sales 1 or 4. It returns one row per
            ' type_sales, cd_sales, product and invoice type. The row carries the summed quantity
            ' (jlh), the summed net value qty*price minus disca (jlh1) and the summed price minus
            ' disca (jlh2). Because type is in the GROUP BY, one product of one salesperson can
            ' come back as several rows, and each one is added in turn.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            ' CommandTimeout is in seconds, so each query here may run for about a quarter of an
            ' hour before it fails.
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            Dim StrPrd As String
            ' Each result row is turned into a sales key, a label and a team heading. It then
            ' either adds its figures to the recap row for that key or starts a new recap row.
            While reader.Read
                ' DB nulls become empty strings. type_sales is compared below as the text "1" or
                ' "4", so a numeric column value only matches after its implicit conversion to
                ' string.
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strtipe = IIf(IsDBNull(reader.Item("type")), "", reader.Item("type"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                StrPrd = IIf(IsDBNull(reader.Item("product")), "", reader.Item("product"))
                ' jmlspof holds the unit quantity that goes into the per-product column, and aqty
                ' holds the money amount that goes into the group totals.
                jmlspof = IIf(IsDBNull(reader.GetDecimal("jlh")), 0, reader.GetDecimal("jlh"))
                aqty = IIf(IsDBNull(reader.GetDecimal("jlh1")), 0, reader.GetDecimal("jlh1"))
                ' For invoice type "014", a zero net value falls back to price minus discount.
                ' Example: a line with qty 0, price 10000 and disca 0 gives jlh1 = 0 and jlh2 =
                ' 10000, so 10000 is counted as the amount.
                If strtipe = "014" AndAlso aqty = 0 Then
                    aqty = IIf(IsDBNull(reader.GetDecimal("jlh2")), 0, reader.GetDecimal("jlh2"))
                End If
                ' Labels are reset on every row. A code that matches nothing in DtBra or DtSales
                ' keeps its raw cd_sales as the key, with an empty salesperson label and an empty
                ' heading.
                com = ""
                strsales = ""
                ' For type 1 the code is looked up in DtBra, and for type 4 in DtSales. In both
                ' cases column 1 is compared after trimming, and column 0 of the first match
                ' becomes the key stored on the recap row.
                Select Case StrType_Sales
                    Case "1"
                        ' Every type 1 match is reported under the fixed label "OWN OUTLET" with
                        ' the heading "TOTAL OWN OUTLET ".
                        For Each rowx In DtBra.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = "OWN OUTLET"
                                com = "TOTAL OWN OUTLET "
                                Exit For
                            End If
                        Next
                    Case "4"
                        ' For type 4, column 2 of DtSales gives the salesperson label and heading,
                        ' and column 3 gives a level code that is checked against strlevelkacab.
                        For Each rowx In DtSales.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = rowx(2)
                                strKodeLevelKacab = rowx(3)
                                com = "TOTAL " & rowx(2)
                                ' The KACAB relabel applies only when strlevelkacab is set, is not
                                ' "0", and equals this row's level code. Example: with
                                ' strlevelkacab "3", a salesperson whose column 3 is "3" is shown
                                ' as "KACAB" under "TOTAL KACAB ". With strlevelkacab "0", nobody
                                ' is relabelled.
                                If strlevelkacab = strKodeLevelKacab And strlevelkacab <> "" And strlevelkacab <> "0" Then
                                    strsales = "KACAB"
                                    com = "TOTAL KACAB "
                                End If
                                Exit For
                            End If
                        Next
                End Select
                ' blExist records whether an existing recap row took the figures. If none did, a
                ' new row is created below.
                blExist = False
                ' Apostrophes are doubled so that a key containing a quote still forms a valid
                ' DataTable filter. Only the first matching row that updates without an exception
                ' receives the figures, because of the Exit For.
                For Each rowdet In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    ' If updating a row throws, the exception is swallowed and blExist stays
                    ' False. The loop then tries the next matching row, and if none succeeds a
                    ' fresh row is added for the same key.
                    Try
                        ' Strprogramproduk picks the product mapping. The value is trimmed and
                        ' lowercased, so any value other than "indosat" or "axis" leaves the row's
                        ' product columns untouched.
                        Select Case Strprogramproduk.Trim.ToLower
                            Case "indosat"
                                ' Product codes are matched in lowercase. Each code adds its
                                ' quantity to one product column and its amount to one of three
                                ' totals: totalvchrp, totalspsevrp or totalsprp. A code not listed
                                ' here changes nothing.
                                Select Case StrPrd.ToLower
                                    Case "i10"
                                        rowdet("i10") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "i100"
                                        rowdet("i100") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "i15"
                                        rowdet("i15") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "i25"
                                        rowdet("i25") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "i5"
                                        rowdet("i5") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "i50"
                                        rowdet("i50") += jmlspof
                                        rowdet("totalvchrp") += aqty

                                    Case "lt"
                                        rowdet("ilt") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "m10"
                                        rowdet("m10") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "m100"
                                        rowdet("m100") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "m25"
                                        rowdet("m25") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "m50"
                                        rowdet("m50") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    ' The sevm and sevi families are the only codes whose amounts
                                    ' go to totalspsevrp rather than to the other two totals.
                                    Case "sevm", "sevm5"
                                        rowdet("sevm") += jmlspof
                                        rowdet("totalspsevrp") += aqty
                                    Case "sevi", "sevi5"
                                        rowdet("sevi") += jmlspof
                                        rowdet("totalspsevrp") += aqty
                                    Case "so10"
                                        rowdet("so10") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "so100"
                                        rowdet("so100") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "so20"
                                        rowdet("so20") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "so50"
                                        rowdet("so50") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    ' Size variants collapse into one column. For example, spi,
                                    ' spi5, spi3 and spi2 all add to spi and totalsprp, so the
                                    ' recap cannot tell those variants apart.
                                    Case "spi", "spi5", "spi3", "spi2"
                                        rowdet("spi") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spm", "spm5", "spm3", "spm2"
                                        rowdet("spm") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spso", "spso5"
                                        rowdet("spso") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "sv10"
                                        rowdet("sv10") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "sv100"
                                        rowdet("sv100") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "sv25"
                                        rowdet("sv25") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "sv5"
                                        rowdet("sv5") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "sv50"
                                        rowdet("sv50") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    ' All three spds variants accumulate into the column named
                                    ' spds5.
                                    Case "spds5", "spds3", "spds2"
                                        rowdet("spds5") += jmlspof
                                        rowdet("totalsprp") += aqty

                                    ' spa15 is grouped with the spb codes into column spb, while
                                    ' spa24 below has a column of its own.
                                    Case "spa15", "spb10", "spb15", "spb20", "spb5"
                                        rowdet("spb") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "im50"
                                        rowdet("im50") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "im100"
                                        rowdet("im100") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "im150"
                                        rowdet("im150") += jmlspof
                                        rowdet("totalvchrp") += aqty
                                    Case "iin25"
                                        rowdet("iin") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spa24"
                                        rowdet("spa24") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spbb5"
                                        rowdet("spbb5") += jmlspof
                                        rowdet("totalsprp") += aqty

                                    Case "spib", "spib3", "spib5"
                                        rowdet("spib") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spmb", "spmb3", "spmb5"
                                        rowdet("spmb") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spig", "spig3", "spig5"
                                        rowdet("spig") += jmlspof
                                        rowdet("totalsprp") += aqty
                                    Case "spmg", "spmg3", "spmg5"
                                        rowdet("spmg") += jmlspof
                                        rowdet("totalsprp") += aqty


                                End Select
                            ' In the axis mapping only quantities are added; no total column is
                            ' touched. The codes reuse the indosat column names, with x20 going
                            ' into column sv25 and the spxr, spxe6 and spg codes into spi, spm and
                            ' spso.
                            Case "axis"
                                Select Case StrPrd.ToLower
                                    Case "x5"
                                        rowdet("sv5") += jmlspof
                                    Case "x10"
                                        rowdet("sv10") += jmlspof
                                    Case "x20"
                                        rowdet("sv25") += jmlspof
                                    Case "x50"
                                        rowdet("sv50") += jmlspof
                                    Case "spxr2", "spxr3"
                                        rowdet("spi") += jmlspof
                                    Case "spxe6"
                                        rowdet("spm") += jmlspof
                                    Case "spg5", "spg10"
                                        rowdet("spso") += jmlspof
                                End Select
                        End Select
                        ' This is reached even when the product code matched nothing. An unmatched
                        ' product on an existing row is therefore dropped rather than starting a
                        ' new row.
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
                ' The new row is created only when no existing row for this key was updated. Its
                ' product and total columns are assigned, not added, because the row starts empty.
                If blExist = False Then
                    rowx = DSLapPenjualan1.Tables("DTRekapSales").NewRow
                    ' strcompany and strbranchx are form-level values copied into every new row
                    ' next to the period text, the key (index 3) and the salesperson label (index
                    ' 4).
                    rowx(0) = strcompany
                    rowx(1) = strTgl
                    rowx(2) = strbranchx
                    rowx(3) = strcabang
                    rowx(4) = strsales
                    ' Index 5 starts at zero on every new row; nothing else in this method writes
                    ' it.
                    rowx(5) = 0
                    ' jdl_team carries the heading prepared during code resolution, such as "TOTAL
                    ' OWN OUTLET " or "TOTAL " plus the salesperson name, or an empty string when
                    ' unresolved.
                    rowx("jdl_team") = com
                    ' This repeats the mapping of the update branch with the same
                    ' product-to-column pairs. A change to one branch has to be made in the other
                    ' as well, or new rows and updated rows will disagree.
                    Select Case Strprogramproduk.Trim.ToLower
                        Case "indosat"
                            Select Case StrPrd.ToLower
                                Case "i10"
                                    rowx("i10") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "i100"
                                    rowx("i100") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "i15"
                                    rowx("i15") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "i25"
                                    rowx("i25") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "i5"
                                    rowx("i5") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "i50"
                                    rowx("i50") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "lt"
                                    rowx("ilt") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "m10"
                                    rowx("m10") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "m100"
                                    rowx("m100") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "m25"
                                    rowx("m25") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "m50"
                                    rowx("m50") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "sevm", "sevm5"
                                    rowx("sevm") = jmlspof
                                    rowx("totalspsevrp") = aqty
                                Case "sevi", "sevi5"
                                    rowx("sevi") = jmlspof
                                    rowx("totalspsevrp") = aqty
                                Case "so10"
                                    rowx("so10") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "so100"
                                    rowx("so100") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "so20"
                                    rowx("so20") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "so50"
                                    rowx("so50") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "spi", "spi5", "spi3", "spi2"
                                    rowx("spi") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spm", "spm5", "spm3", "spm2"
                                    rowx("spm") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spso", "spso5"
                                    rowx("spso") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "sv10"
                                    rowx("sv10") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "sv100"
                                    rowx("sv100") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "sv25"
                                    rowx("sv25") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "sv5"
                                    rowx("sv5") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "sv50"
                                    rowx("sv50") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "spds5", "spds3", "spds2"
                                    rowx("spds5") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spa15", "spb10", "spb15", "spb20", "spb5"
                                    rowx("spb") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "im50"
                                    rowx("im50") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "im100"
                                    rowx("im100") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "im150"
                                    rowx("im150") = jmlspof
                                    rowx("totalvchrp") = aqty
                                Case "iin25"
                                    rowx("iin") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spa24"
                                    rowx("spa24") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spbb5"
                                    rowx("spbb5") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spib", "spib3", "spib5"
                                    rowx("spib") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spmb", "spmb3", "spmb5"
                                    rowx("spmb") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spig", "spig3", "spig5"
                                    rowx("spig") = jmlspof
                                    rowx("totalsprp") = aqty
                                Case "spmg", "spmg3", "spmg5"
                                    rowx("spmg") = jmlspof
                                    rowx("totalsprp") = aqty
                            End Select
                        ' As in the update branch, axis products fill only quantity columns on a
                        ' new row.
                        Case "axis"
                            Select Case StrPrd.ToLower
                                Case "x5"
                                    rowx("sv5") = jmlspof
                                Case "x10"
                                    rowx("sv10") = jmlspof
                                Case "x20"
                                    rowx("sv25") = jmlspof
                                Case "x50"
                                    rowx("sv50") = jmlspof
                                Case "spxr2", "spxr3"
                                    rowx("spi") = jmlspof
                                Case "spxe6"
                                    rowx("spm") = jmlspof
                                Case "spg5", "spg10"
                                    rowx("spso") = jmlspof
                            End Select
                    End Select
                    ' The row is added only after it is fully filled, so a key first seen with an
                    ' unknown product still gets a row holding just the identifying columns and
                    ' the heading.
                    DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(rowx)
                End If
            End While
            ' The reader is closed here because the next command runs on the same connection.
            reader.Close()
            '==========  CARI PIUTANG SEV
            Sqlstring = "select a.`trno`,a.`type_sales`,a.`cd_sales`,sum(b.`bayar`) as `jlh` from trhinvfa a,trdinvfb b " &
            "where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND (a.`type_sales`=1 OR a.`type_sales`=4) AND (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') " &
            "group by a.`type_sales`,a.`cd_sales` order by a.`type_sales`,a.`cd_sales`"
            ' The second query sums bayar from trdinvfb per type_sales and cd_sales, for the same
            ' branch, period and sales types. Each sum is added to sev_deposit on the
            ' salesperson's recap row.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                ' aqty is reused here for the summed payment. IIf turns a null result into 0.
                aqty = IIf(IsDBNull(reader.GetDecimal("jlh")), 0, reader.GetDecimal("jlh"))
                com = ""
                strsales = ""
                ' The code resolution is the same as in the first section, so a salesperson is
                ' matched to the row that section created.
                Select Case StrType_Sales
                    Case "1"
                        For Each rowx In DtBra.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = "OWN OUTLET"
                                com = "TOTAL OWN OUTLET "
                                Exit For
                            End If
                        Next
                    Case "4"
                        For Each rowx In DtSales.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = rowx(2)
                                strKodeLevelKacab = rowx(3)
                                com = "TOTAL " & rowx(2)
                                If strlevelkacab = strKodeLevelKacab And strlevelkacab <> "" And strlevelkacab <> "0" Then
                                    strsales = "KACAB"
                                    com = "TOTAL KACAB "
                                End If
                                Exit For
                            End If
                        Next
                End Select
                blExist = False
                ' Unlike the product section there is no Exit For, so the payment is added to
                ' every row carrying this key. If duplicate rows exist, each one receives the full
                ' amount.
                For Each rowx In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        rowx("sev_deposit") += aqty
                        blExist = True
                    Catch ex As Exception

                    End Try
                Next
                ' A salesperson with payments but no product lines gets a new row here, holding
                ' only sev_deposit and the identifying columns.
                If blExist = False Then
                    rowx = DSLapPenjualan1.Tables("DTRekapSales").NewRow
                    rowx(0) = strcompany
                    rowx(1) = strTgl
                    rowx(2) = strbranchx
                    rowx(3) = strcabang
                    rowx(4) = strsales
                    rowx(5) = 0
                    rowx("sev_deposit") = aqty
                    rowx("jdl_team") = com
                    DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(rowx)
                End If
            End While
            reader.Close()
            ' The third query works on trdinvfc lines. Per type_sales, cd_sales and invoice type
            ' it sums qty*price minus disca as jlh, and price minus disca as jlh1.
            Sqlstring = "select a.`trno`,a.`type`,a.`type_sales`,a.`cd_sales`,sum((b.`qty`*b.`price`)-b.`disca`) as `jlh`,sum(b.`price`-b.`disca`) as `jlh1` from trhinvfa a,trdinvfC b where a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch AND (a.`type_sales`=1 OR a.`type_sales`=4) AND (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type` order by a.`type_sales`,a.`cd_sales`"
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strtipe = IIf(IsDBNull(reader.Item("type")), "", reader.Item("type"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                aqty = IIf(IsDBNull(reader.GetDecimal("jlh")), 0, reader.GetDecimal("jlh"))
                ' This uses the same type "014" fallback as the first section. A zero net value is
                ' replaced by the summed price minus discount.
                If strtipe = "014" AndAlso aqty = 0 Then
                    aqty = IIf(IsDBNull(reader.GetDecimal("jlh1")), 0, reader.GetDecimal("jlh1"))
                End If
                com = ""
                strsales = ""
                Select Case StrType_Sales
                    Case "1"
                        For Each rowx In DtBra.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = "OWN OUTLET"
                                com = "TOTAL OWN OUTLET "
                                Exit For
                            End If
                        Next
                    Case "4"
                        For Each rowx In DtSales.Rows
                            If rowx(1).ToString().Trim() = strcabang.Trim Then
                                strcabang = rowx(0)
                                strsales = rowx(2)
                                strKodeLevelKacab = rowx(3)
                                com = "TOTAL " & rowx(2)
                                If strlevelkacab = strKodeLevelKacab And strlevelkacab <> "" And strlevelkacab <> "0" Then
                                    strsales = "KACAB"
                                    com = "TOTAL KACAB "
                                End If
                                Exit For
                            End If
                        Next
                End Select
                blExist = False
                For Each rowx In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        ' These amounts go into the same sev_deposit column as the trdinvfb
                        ' payments, so that column holds the sum of both sources. Example: 200000
                        ' in payments plus 50000 from trdinvfc gives 250000.
                        rowx("sev_deposit") += aqty
                        blExist = True
                    Catch ex As Exception

                    End Try
                Next
                ' A salesperson who appears only in trdinvfc also gets a row created here. This is
                ' the last section that creates rows.
                If blExist = False Then
                    rowx = DSLapPenjualan1.Tables("DTRekapSales").NewRow
                    rowx(0) = strcompany
                    rowx(1) = strTgl
                    rowx(2) = strbranchx
                    rowx(3) = strcabang
                    rowx(4) = strsales
                    rowx(5) = 0
                    rowx("sev_deposit") = aqty
                    rowx("jdl_team") = com
                    DSLapPenjualan1.Tables("DTRekapSales").Rows.Add(rowx)
                End If
            End While
            reader.Close()
            '==========  HITUNG FAKTUR SALES
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfa  b,master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and c.`category`=2 and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' The query above lists the distinct (type_sales, cd_sales, type_cust, cd_cust,
            ' trdate) combinations whose invoices contain category 2 products. Each combination
            ' adds 1 to tot_faktur_sp, so two invoices to one customer on one day count once,
            ' while two customers on one day count twice.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                ' The counting sections do not restrict type_sales to 1 or 4. Other sales types
                ' keep their raw code as the key and are counted only if a row with that exact key
                ' exists.
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                ' Here the code is resolved through the Nama column with DataTable.Select, not by
                ' comparing column 1 as the amount sections do. A key counts only when this yields
                ' the same key value the amount sections stored.
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                ' Counting never creates rows. A combination whose key has no recap row is not
                ' counted anywhere.
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        row("tot_faktur_sp") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While
            reader.Close()
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfa  b,master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and c.`category`=1 and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "

            ' The same distinct counting as above, restricted to category 1 products, feeds
            ' tot_faktur_vch.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        ' An exception while incrementing is swallowed, and the next matching row,
                        ' if any, is tried instead.
                        row("tot_faktur_vch") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While
            reader.Close()
            '===== CARI TOT_FAKTUR
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfb  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            ' Every distinct customer-and-day combination with trdinvfb lines adds 1 to
            ' tot_faktur, whatever the invoice type.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        row("tot_faktur") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While

            '=====  CARI TOTAL FAKTUR SEV_D1
            '=====  INVOICE LANGSUNG SEV
            reader.Close()
            ' Only headers of invoice type "001" are counted here, into tot_faktur_sev_d1.
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfb  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`='001' and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        row("tot_faktur_sev_d1") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While
            '===== CARI TOT_FAKTUR_SEV_OO
            reader.Close()
            ' Headers of any other type feed tot_faktur_sev_oo. A customer who on one day has both
            ' a "001" invoice and another type counts once in each of the two counters.
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfb  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`type`<>'001' and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        row("tot_faktur_sev_oo") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While
            '=====  CARI TOTAL FAKTUR_SERVICE
            reader.Close()
            ' The trdinvfc combinations add to the same tot_faktur column as the trdinvfb count
            ' above, so one customer-and-day present in both tables adds 2.
            Sqlstring = "select a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` from trhinvfa a,trdinvfc  b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`branch`=@branch and (a.`trdate` BETWEEN '" & strTgl01 & "' AND '" & strTgl02 & "') group by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` order by a.`type_sales`,a.`cd_sales`,a.`type_cust`,a.`cd_cust`,a.`trdate` "
            cmd = New MySql.Data.MySqlClient.MySqlCommand(Sqlstring, conn)
            cmd.CommandTimeout = 1000
            cmd.Parameters.AddWithValue("@branch", strbranch)
            reader = cmd.ExecuteReader    ' Create record-set object from table 
            While reader.Read
                StrType_Sales = IIf(IsDBNull(reader.Item("type_sales")), "", reader.Item("type_sales"))
                strcabang = IIf(IsDBNull(reader.Item("cd_sales")), "", reader.Item("cd_sales"))
                Select Case StrType_Sales
                    Case "1"
                        For Each row In DtBra.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                    Case "4"
                        For Each row In DtSales.Select("Nama='" & strcabang.Trim.Replace("'", "''") & "'", "Nama")
                            strcabang = row(0)
                            Exit For
                        Next
                End Select
                For Each row In DSLapPenjualan1.Tables("DTRekapSales").Select("sales='" & strcabang.Replace("'", "''") & "'", "sales")
                    Try
                        row("tot_faktur") += 1
                        blExist = True
                        Exit For
                    Catch ex As Exception

                    End Try
                Next
            End While
            ' This closes the last reader before control leaves the Try.
            reader.Close()
        Catch ex As Exception
            ' Any failure outside the per-row handlers ends up here, and the rows built up to that
            ' point are left in DTRekapSales.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try, so this runs both after a complete rebuild and
        ' after an error has been shown.
        conn.Close()
    End Sub

End Class
