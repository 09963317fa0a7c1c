' Fills the report table DtPersediaanGlobal of DSLapInventory1 for one branch, keying rows by
' column 3, by appending new rows and updating matching ones. P_masuksev first walks three outlet
' master tables. Each table yields a spacer row, a section header, one row per new outlet followed
' by one child row per entry of DtSetItemsev, and a closing total row, and every outlet seen is
' registered once in DtSev with its hrg_modal. Stock-detail balances and dated transactions are
' then added into those rows: amounts before DTPTgl1 go to the pair in columns 5 and 6, later ones
' to pairs between 7 and 14, and the balance pair in 15 and 16 is recomputed after every change.
' Purchase prices are cached in a local table before the final query, which needs them to value
' its quantities, and any error shows a message box and skips every remaining step.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmInvPersediaanPrint
    Inherits Form

    ''' <summary>
    ''' strbranch filters every query by the branch column, while the branch label written to column
    ''' 2 comes from CboBra.Text. Rows are appended to whatever the report table already holds, and
    ''' a row with the same key is updated rather than duplicated, so a second call for the same
    ''' branch adds the same amounts a second time.
    ''' </summary>
    Sub P_masuksev(ByVal strbranch As String)

        Dim DtProductloc As DataTable
        Dim cn As MySqlConnection = New MySqlConnection
        ' F_con supplies the connection from Strsvr, strusr, strpass and StrdbMain; it is opened
        ' inside the Try and closed after the handler.
        cn = F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim StrTgl1 As String
        Dim stradd1 As String
        Dim stradd2 As String
        Dim dttgl1 As Date
        Dim dttrans As Date
        ' stradd1 and stradd2 bound every dated query as yyyy-MM-dd strings, and DTPTgl1 splits
        ' that window into an opening part and an in-range part.
        StrTgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' The period start is taken from the second cell of CboPeriod's active row; this read sits
        ' before the Try, so a missing row or a non-date cell raises out of the method instead of
        ' reaching the message box.
        dttgl1 = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        stradd1 = dttgl1.ToString("yyyy-MM-dd")
        stradd2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' Local cache holding one unit price per pair of pono (a transaction number) and product;
        ' the two purchase queries fill it, and the final loop reads it for type "001" lines.
        DtProductloc = New DataTable


        Dim columnnamaloc As DataColumn
        Dim columnproductloc As DataColumn
        Dim columnhargaloc As DataColumn

        columnnamaloc = New DataColumn()
        columnproductloc = New DataColumn()
        columnhargaloc = New DataColumn()

        columnnamaloc.ColumnName = "pono"

        columnproductloc.ColumnName = "product"


        columnhargaloc.ColumnName = "harga"
        ' harga is Decimal with default 0, so a cached price is numeric even when set from a
        ' rounded database value.
        columnhargaloc.DataType = System.Type.[GetType]("System.Decimal")
        columnhargaloc.DefaultValue = 0

        DtProductloc.Columns.Add(columnnamaloc)
        DtProductloc.Columns.Add(columnproductloc)
        DtProductloc.Columns.Add(columnhargaloc)

        Dim strcari1 As String
        Dim strmsisdn As String
        Dim strnm As String

        Dim intz As Short
        Dim blhdr As Boolean

        Try

            cn.Open()
            intz = 0
            blhdr = False
            ' TLD section: every outlet of the branch in master_sev_tld, ordered by name, with
            ' intz and blhdr reset just above so numbering and header apply to this section alone.
            strcari1 = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"

            Dim sqlcmd1 As New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            Dim sdr1 As MySqlDataReader = sqlcmd1.ExecuteReader()
            Dim drsearch As DataRow
            Dim bfound As Boolean
            Dim dr1 As DataRow
            Dim drtot1 As DataRow
            Dim mtgbelitoko As Decimal
            Dim mtghargabelitoko As Decimal
            Dim strbarangnew As String
            Dim mtgqty As Decimal
            Dim strprod As String
            Dim strppn As String
            Dim mtgnetto As Decimal
            While sdr1.Read
                intz += 1
                ' DBNull values become an empty string or 0; bbq serves as the quantity, bbq_rp as
                ' a ready value and hrg_modal as a unit price for deriving a value.
                strmsisdn = IIf(IsDBNull(sdr1("msisdn")), "", sdr1("msisdn"))
                strnm = IIf(IsDBNull(sdr1("name")), "", sdr1("name"))
                mtgbelitoko = IIf(IsDBNull(sdr1("bbq")), 0, sdr1("bbq"))
                mtghargabelitoko = IIf(IsDBNull(sdr1("bbq_rp")), 0, sdr1("bbq_rp"))
                mtgnetto = IIf(IsDBNull(sdr1("hrg_modal")), 0, sdr1("hrg_modal"))
                mtgqty = mtgbelitoko

                bfound = False
                ' Each outlet is registered once in DtSev with its name and with hrg_modal at
                ' index 2. The first section an outlet appears in therefore supplies the price
                ' that the trhsrnefa loop later reads for it.
                For Each drsearch In DtSev.Rows
                    If drsearch(0).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        Exit For
                    End If
                Next
                If bfound = False Then
                    dr1 = DtSev.NewRow
                    dr1(0) = strmsisdn
                    dr1(1) = strnm
                    dr1(2) = mtgnetto
                    DtSev.Rows.Add(dr1)
                End If
                bfound = False
                ' Looks for a report row whose trimmed key equals the outlet, which exists when
                ' the outlet was added earlier in this call or was already in the table; only the
                ' first match is updated.
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        drtot1(5) += mtgqty
                        ' The value is bbq_rp when positive, otherwise quantity times hrg_modal
                        ' divided by 1.1, e.g. bbq 10 and hrg_modal 11000 give 110000 / 1.1 =
                        ' 100000. A zero or negative bbq_rp both take the derived path.
                        If mtghargabelitoko > 0 Then
                            drtot1(6) += mtghargabelitoko
                        Else
                            drtot1(6) += (mtgqty * mtgnetto) / 1.1
                        End If
                        ' Quantity balance in 15 is columns 5 + 7 + 9 minus 11 + 13, and value
                        ' balance in 16 is the same from 6, 8, 10, 12 and 14; with 10, 4, 2 in and
                        ' 1, 3 out the balance is 12. Recomputing both after every change keeps
                        ' them in step with the latest amounts.
                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next
                ' Only an outlet with no report row yet gets its own row and child rows; a
                ' repeated outlet just adds into the row found above.
                If bfound = False Then
                    ' The header is added before the first new outlet of a section.
                    ' intz counts every outlet read, whether it matched an existing row or not.
                    If blhdr = False Then
                        blhdr = True
                        ' The spacer row has a blank key and label and is the only kind of row
                        ' here with column 18 set to 1. The header row after it uses the section
                        ' code as key and copies its label into column 17, the tag carried by
                        ' every row of the section.
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 1
                        drtot1(3) = " "
                        drtot1(4) = " "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = "TLD"
                        drtot1(4) = "## S E V   -   T L D "
                        drtot1(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                    End If
                    ' The outlet row is keyed by msisdn and labelled with its number, msisdn and
                    ' name, e.g. "  3. X( Y )". It starts with this record's amounts, computed the
                    ' same way as for a matched row.
                    drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drtot1(0) = strcompany
                    drtot1(1) = strperiod
                    drtot1(2) = CboBra.Text
                    drtot1(18) = 0
                    drtot1(3) = strmsisdn
                    drtot1(4) = "  " & intz & ". " & strmsisdn & "( " & strnm & " )"
                    drtot1(5) += mtgqty
                    If mtghargabelitoko > 0 Then
                        drtot1(6) += mtghargabelitoko
                    Else
                        drtot1(6) += (mtgqty * mtgnetto) / 1.1
                    End If
                    drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                    drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                    drtot1(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                    ' One child row per entry in DtSetItemsev, keyed by msisdn followed by the
                    ' entry's first column, e.g. outlet A1 and item X9 give A1X9. The stock-detail
                    ' and final detail loops build the same key, so their amounts land under the
                    ' right outlet; b2 restarts at 1 for each outlet.
                    Dim b2 As Integer = 0
                    For Each dritem As DataRow In DtSetItemsev.Rows
                        b2 += 1
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = strmsisdn & dritem(0)
                        drtot1(4) = "    " & b2 & ". " & dritem(1)
                        drtot1(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)

                    Next

                End If
            End While

            ' The closing row is added whenever the reader returned at least one outlet, even if
            ' all of them matched existing rows and no header was written. It carries the section
            ' code as key and a TTL label, but no amounts are set on it here.
            If intz > 0 Then
                drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drtot1(0) = strcompany
                drtot1(1) = strperiod
                drtot1(2) = CboBra.Text
                drtot1(18) = 0
                drtot1(3) = "TLD"
                drtot1(4) = "TTL ## S E V   -   T L D "
                drtot1(17) = "## S E V   -   T L D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
            End If
            sdr1.Close()

            ' SD section repeats the same steps from master_sev_sd, limited to jenis '1'.
            ' Resetting intz and blhdr gives it its own numbering and its own spacer and header.
            strcari1 = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch AND `jenis`='1' order by `name`"

            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sdr1 = sqlcmd1.ExecuteReader()
            intz = 0
            blhdr = False
            While sdr1.Read
                intz += 1
                strmsisdn = IIf(IsDBNull(sdr1("msisdn")), "", sdr1("msisdn"))
                strnm = IIf(IsDBNull(sdr1("name")), "", sdr1("name"))
                mtgbelitoko = IIf(IsDBNull(sdr1("bbq")), 0, sdr1("bbq"))
                mtghargabelitoko = IIf(IsDBNull(sdr1("bbq_rp")), 0, sdr1("bbq_rp"))
                mtgnetto = IIf(IsDBNull(sdr1("hrg_modal")), 0, sdr1("hrg_modal"))
                mtgqty = mtgbelitoko

                bfound = False
                For Each drsearch In DtSev.Rows
                    If drsearch(0).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        Exit For
                    End If
                Next
                If bfound = False Then
                    dr1 = DtSev.NewRow
                    dr1(0) = strmsisdn
                    dr1(1) = strnm
                    dr1(2) = mtgnetto
                    DtSev.Rows.Add(dr1)
                End If
                bfound = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        drtot1(5) += mtgqty
                        If mtghargabelitoko > 0 Then
                            drtot1(6) += mtghargabelitoko
                        Else
                            drtot1(6) += (mtgqty * mtgnetto) / 1.1
                        End If
                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next
                If bfound = False Then
                    If blhdr = False Then
                        blhdr = True
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 1
                        drtot1(3) = ""
                        drtot1(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = "SD"
                        drtot1(4) = "## S E V   -   S D "
                        drtot1(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                    End If
                    drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drtot1(0) = strcompany
                    drtot1(1) = strperiod
                    drtot1(2) = CboBra.Text
                    drtot1(18) = 0
                    drtot1(3) = strmsisdn
                    drtot1(4) = "  " & intz & ". " & strmsisdn & "( " & strnm & " )"
                    drtot1(5) += mtgqty
                    If mtghargabelitoko > 0 Then
                        drtot1(6) += mtghargabelitoko
                    Else
                        drtot1(6) += (mtgqty * mtgnetto) / 1.1
                    End If
                    drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                    drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                    drtot1(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                    Dim b2 As Integer = 0
                    For Each dritem As DataRow In DtSetItemsev.Rows
                        b2 += 1
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = strmsisdn & dritem(0)
                        drtot1(4) = "    " & b2 & ". " & dritem(1)
                        drtot1(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)

                    Next

                End If
            End While
            sdr1.Close()
            If intz > 0 Then
                drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drtot1(0) = strcompany
                drtot1(1) = strperiod
                drtot1(2) = CboBra.Text
                drtot1(18) = 0
                drtot1(3) = "SD"
                drtot1(4) = "TTL ## S E V   -   S D "
                drtot1(17) = "## S E V   -   S D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
            End If

            ' RS section, the same steps again from master_sev_rs with jenis '1', tagged "## S E V
            ' -   R S " in column 17.
            strcari1 = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@branch AND `jenis`='1' order by `name`"

            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sdr1 = sqlcmd1.ExecuteReader()
            intz = 0
            blhdr = False
            While sdr1.Read
                intz += 1
                strmsisdn = IIf(IsDBNull(sdr1("msisdn")), "", sdr1("msisdn"))
                strnm = IIf(IsDBNull(sdr1("name")), "", sdr1("name"))
                mtgbelitoko = IIf(IsDBNull(sdr1("bbq")), 0, sdr1("bbq"))
                mtghargabelitoko = IIf(IsDBNull(sdr1("bbq_rp")), 0, sdr1("bbq_rp"))
                mtgnetto = IIf(IsDBNull(sdr1("hrg_modal")), 0, sdr1("hrg_modal"))
                mtgqty = mtgbelitoko

                bfound = False
                For Each drsearch In DtSev.Rows
                    If drsearch(0).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        Exit For
                    End If
                Next
                If bfound = False Then
                    dr1 = DtSev.NewRow
                    dr1(0) = strmsisdn
                    dr1(1) = strnm
                    dr1(2) = mtgnetto
                    DtSev.Rows.Add(dr1)
                End If
                bfound = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmsisdn.Trim Then
                        bfound = True
                        drtot1(5) += mtgqty
                        If mtghargabelitoko > 0 Then
                            drtot1(6) += mtghargabelitoko
                        Else
                            drtot1(6) += (mtgqty * mtgnetto) / 1.1
                        End If
                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next
                If bfound = False Then
                    If blhdr = False Then
                        blhdr = True
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 1
                        drtot1(3) = ""
                        drtot1(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = "RS"
                        drtot1(4) = "## S E V   -   R S "
                        drtot1(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                    End If
                    drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drtot1(0) = strcompany
                    drtot1(1) = strperiod
                    drtot1(2) = CboBra.Text
                    drtot1(18) = 0
                    drtot1(3) = strmsisdn
                    drtot1(4) = "  " & intz & " ." & strmsisdn & "( " & strnm & " )"
                    drtot1(5) += mtgqty
                    If mtghargabelitoko > 0 Then
                        drtot1(6) += mtghargabelitoko
                    Else
                        drtot1(6) += (mtgqty * mtgnetto) / 1.1
                    End If
                    drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                    drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                    drtot1(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)

                    Dim b2 As Integer = 0
                    For Each dritem As DataRow In DtSetItemsev.Rows
                        b2 += 1
                        drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drtot1(0) = strcompany
                        drtot1(1) = strperiod
                        drtot1(2) = CboBra.Text
                        drtot1(18) = 0
                        drtot1(3) = strmsisdn & dritem(0)
                        drtot1(4) = "    " & b2 & ". " & dritem(1)
                        drtot1(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)

                    Next

                End If
            End While
            sdr1.Close()
            If intz > 0 Then
                drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drtot1(0) = strcompany
                drtot1(1) = strperiod
                drtot1(2) = CboBra.Text
                drtot1(18) = 0
                drtot1(3) = "RS"
                drtot1(4) = "TTL ## S E V   -   R S "
                drtot1(17) = "## S E V   -   R S "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
            End If

            ' Stock detail per outlet and product, joined to master_product for the description.
            ' Its bbq and bbq_rp are added as they are, without the 1.1 derivation used for outlet
            ' rows, to the child row keyed msisdn plus product.
            strcari1 = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b where  a.`product`= b.`product` AND a.`branch`=@branch order by b.`desc`"
            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sdr1 = sqlcmd1.ExecuteReader()
            Dim dbqty As Decimal
            Dim dbhrg As Decimal
            While sdr1.Read
                strmsisdn = IIf(IsDBNull(sdr1("msisdn")), "", sdr1("msisdn"))
                strprod = IIf(IsDBNull(sdr1("product")), "", sdr1("product"))
                strnm = IIf(IsDBNull(sdr1("desc")), "", sdr1("desc"))
                dbqty = IIf(IsDBNull(sdr1("bbq")), 0, sdr1("bbq"))
                dbhrg = IIf(IsDBNull(sdr1("bbq_rp")), 0, sdr1("bbq_rp"))
                mtgnetto = 0
                strbarangnew = strmsisdn & strprod

                bfound = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strbarangnew.Trim Then
                        bfound = True
                        drtot1(5) += dbqty
                        drtot1(6) += dbhrg
                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next
                ' A pair with no row yet gets a new row labelled with the product description and
                ' with no section tag, appended after every row added so far.
                If bfound = False Then

                    drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drtot1(0) = strcompany
                    drtot1(1) = strperiod
                    drtot1(2) = CboBra.Text
                    drtot1(18) = 0
                    drtot1(3) = strbarangnew
                    drtot1(4) = strnm
                    drtot1(5) += dbqty
                    drtot1(6) += dbhrg
                    drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                    drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                End If
            End While
            sdr1.Close()

            ' trhsrnefa records dated from the period start to DTPTgl2, with BETWEEN including
            ' both ends. Amounts go only to rows already present; a to_MSISDN that matches no
            ' report row adds nothing.
            strcari1 = "select `trdate`,`type`,`to_MSISDN`,`Qty` from trhsrnefa where `branch`=@branch  AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlcmd1.Parameters.AddWithValue("@tgl1", stradd1)
            sqlcmd1.Parameters.AddWithValue("@tgl2", stradd2)
            sdr1 = sqlcmd1.ExecuteReader()

            While sdr1.Read
                dttrans = sdr1.GetDateTime("trdate")
                strppn = IIf(IsDBNull(sdr1("type")), "", sdr1("type"))
                strmsisdn = IIf(IsDBNull(sdr1("to_msisdn")), "", sdr1("to_msisdn"))
                mtgqty = IIf(IsDBNull(sdr1.GetDecimal("qty")), 0, sdr1.GetDecimal("qty"))
                mtgnetto = 0

                ' The unit price is the hrg_modal stored in DtSev for the target outlet, or 0 when
                ' the outlet was never registered by the three sections, in which case the record
                ' adds quantity without value.
                For Each drsearch In DtSev.Rows
                    If strmsisdn.Trim = drsearch(0).ToString.Trim Then
                        mtgnetto = drsearch(2)
                        Exit For
                    End If
                Next

                bfound = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmsisdn.Trim Then
                        bfound = True

                        ' Records dated before DTPTgl1 (date part only) roll into the opening
                        ' pair. From DTPTgl1 on, type "001" goes to columns 7 and 8 and every
                        ' other type to 9 and 10. With the period starting on day 1 and DTPTgl1 on
                        ' day 10, a day-5 record counts as opening. Values are quantity times
                        ' price with no 1.1 division.
                        If dttrans < DTPTgl1.Value.Date Then
                            drtot1(5) += mtgqty
                            drtot1(6) += (mtgqty * mtgnetto)
                        Else
                            If strppn.Trim = "001" Then
                                drtot1(7) += mtgqty
                                drtot1(8) += mtgqty * mtgnetto
                            Else
                                drtot1(9) += mtgqty
                                drtot1(10) += mtgqty * mtgnetto
                            End If
                        End If

                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next

            End While
            sdr1.Close()


            ' trhsrnefb records carry their own modal, so each value is quantity times modal
            ' instead of a DtSev price.
            strcari1 = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@branch  AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"

            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlcmd1.Parameters.AddWithValue("@tgl1", stradd1)
            sqlcmd1.Parameters.AddWithValue("@tgl2", stradd2)
            sdr1 = sqlcmd1.ExecuteReader()
            Dim dbbiaya As Decimal
            Dim dbnilai As Decimal
            While sdr1.Read
                dttrans = sdr1.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(sdr1("to_msisdn")), "", sdr1("to_msisdn"))
                mtgnetto = IIf(IsDBNull(sdr1.GetDecimal("modal")), 0, sdr1.GetDecimal("modal"))
                mtgqty = IIf(IsDBNull(sdr1.GetDecimal("qty")), 0, sdr1.GetDecimal("qty"))
                dbnilai = 0
                dbbiaya = 0
                dbnilai = mtgqty * mtgnetto

                bfound = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmsisdn.Trim Then
                        bfound = True

                        ' The sign of qty picks the columns. Positive quantities before DTPTgl1
                        ' add to the opening pair and later ones to 9 and 10. Negative quantities
                        ' before DTPTgl1 reduce the opening pair, while later ones are subtracted
                        ' from 13 and 14, adding their magnitude: qty -3 with modal 500 adds 3 to
                        ' column 13 and 1500 to column 14. A zero qty changes no column, though
                        ' the balances are still recomputed.
                        Select Case mtgqty
                            Case Is > 0
                                If dttrans < DTPTgl1.Value.Date Then
                                    drtot1(5) += mtgqty
                                    drtot1(6) += (mtgqty * mtgnetto)

                                Else
                                    drtot1(9) += mtgqty
                                    drtot1(10) += mtgqty * mtgnetto

                                End If
                            Case Is < 0
                                If dttrans < DTPTgl1.Value.Date Then
                                    drtot1(5) += mtgqty
                                    drtot1(6) += (mtgqty * mtgnetto)
                                Else
                                    drtot1(13) -= mtgqty
                                    drtot1(14) -= mtgqty * mtgnetto

                                End If
                        End Select
                        Select Case dbbiaya
                            Case Is > 0
                                If dttrans < DTPTgl1.Value.Date Then
                                    drtot1(6) -= dbbiaya
                                Else
                                    drtot1(14) += dbbiaya
                                End If
                            Case Else

                        End Select
                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next

            End While
            sdr1.Close()
            ' First purchase query gives, for each purchase line dated in the window, the unit
            ' price after the line discount disca and the header percentage disc. Example: qty 4,
            ' price 100, disca 40, disc 10 give 400 - 40 = 360, minus 10 percent (36) = 324,
            ' divided by 4 = 81.00.
            strcari1 = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,b.`product`"
            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlcmd1.Parameters.AddWithValue("@tgl1", stradd1)
            sqlcmd1.Parameters.AddWithValue("@tgl2", stradd2)
            sdr1 = sqlcmd1.ExecuteReader()


            While sdr1.Read
                strnm = IIf(IsDBNull(sdr1("trno")), "", sdr1("trno"))
                strppn = IIf(IsDBNull(sdr1("ppn_type")), "", sdr1("ppn_type"))
                strprod = IIf(IsDBNull(sdr1("product")), "", sdr1("product"))
                mtgnetto = IIf(IsDBNull(sdr1("total")), 0, sdr1("total"))

                ' ppn_type "1" and "3" scale the price by 1.1, so 81.00 becomes 89.1; "2" and any
                ' other value keep it unchanged.
                Select Case strppn
                    Case "1"
                        mtgnetto = mtgnetto * 1.1
                    Case "2"

                    Case "3"
                        mtgnetto = mtgnetto * 1.1

                End Select
                bfound = False

                ' The Select loop only detects whether the pair is cached, so the first price seen
                ' for each transaction number and product is kept and later ones are dropped.
                For Each drsearch In DtProductloc.Select("pono='" & strnm & "' and product='" & strprod & "'", "pono,product")
                    bfound = True
                Next
                If bfound = False Then
                    drsearch = DtProductloc.NewRow
                    drsearch(0) = strnm
                    drsearch(1) = strprod
                    drsearch(2) = mtgnetto
                    DtProductloc.Rows.Add(drsearch)
                End If
            End While
            sdr1.Close()


            ' Second purchase query: prices for purchases referenced through ref_no by trhsrnfa
            ' records of type '001' and jenis_srn '2' dated in the window, whatever the purchase's
            ' own date. Pairs cached by the first query are skipped, so this only adds missing
            ' prices, and it must run before the detail query that reads the cache.
            strcari1 = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@branch  AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,b.`product`"
            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlcmd1.Parameters.AddWithValue("@tgl1", stradd1)
            sqlcmd1.Parameters.AddWithValue("@tgl2", stradd2)
            sdr1 = sqlcmd1.ExecuteReader()
            While sdr1.Read
                strnm = IIf(IsDBNull(sdr1("trno")), "", sdr1("trno"))
                strppn = IIf(IsDBNull(sdr1("ppn_type")), "", sdr1("ppn_type"))
                strprod = IIf(IsDBNull(sdr1("product")), "", sdr1("product"))
                mtgnetto = IIf(IsDBNull(sdr1("total")), 0, sdr1("total"))

                Select Case strppn
                    Case "1"
                        mtgnetto = mtgnetto * 1.1
                    Case "2"

                    Case "3"
                        mtgnetto = mtgnetto * 1.1

                End Select
                bfound = False

                For Each drsearch In DtProductloc.Select("pono='" & strnm & "' and product='" & strprod & "'", "pono,product")
                    bfound = True
                Next
                If bfound = False Then
                    drsearch = DtProductloc.NewRow
                    drsearch(0) = strnm
                    drsearch(1) = strprod
                    drsearch(2) = mtgnetto
                    DtProductloc.Rows.Add(drsearch)
                End If
            End While
            sdr1.Close()

            ' Detail lines of trhsrnfa records with jenis_srn '2' for category 3 products in the
            ' window, keyed msisdn plus product like the child rows. Type "001" lines are priced
            ' from the purchase cache through ref_no; other types use the dated price list
            ' DtProductPrc.
            strcari1 = "select a.`trdate`,a.`type`,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,c.`desc`"
            sqlcmd1 = New MySqlCommand(strcari1, cn)
            sqlcmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlcmd1.Parameters.AddWithValue("@tgl1", stradd1)
            sqlcmd1.Parameters.AddWithValue("@tgl2", stradd2)
            sdr1 = sqlcmd1.ExecuteReader()
            Dim strms As String
            Dim strmynew As String
            Dim blprc As Boolean
            While sdr1.Read
                strnm = IIf(IsDBNull(sdr1("ref_no")), "", sdr1("ref_no"))
                dttrans = sdr1.GetDateTime("trdate")
                strmsisdn = IIf(IsDBNull(sdr1("msisdn")), "", sdr1("msisdn"))
                strppn = IIf(IsDBNull(sdr1("type")), "", sdr1("type"))
                strprod = IIf(IsDBNull(sdr1("product")), "", sdr1("product"))
                strms = IIf(IsDBNull(sdr1("desc")), "", sdr1("desc"))
                mtgqty = IIf(IsDBNull(sdr1.GetDecimal("qty")), 0, sdr1.GetDecimal("qty"))
                strmynew = strmsisdn & strprod
                mtgnetto = 0
                If strppn = "001" Then
                    ' The cache holds at most one row per pair, so this takes that price, or
                    ' leaves 0 when the referenced purchase and product were never cached.
                    For Each drsatuan In DtProductloc.Select("pono='" & strnm & "' and product='" & strprod & "'", "pono,product")
                        mtgnetto = drsatuan(2)
                    Next
                Else
                    Try
                        ' Walks the product's DtProductPrc entries in tgl order and keeps the
                        ' price of the latest entry whose tgl is not after the transaction day in
                        ' yyyyMMdd form, stopping at an exact match or at the first later entry.
                        ' Example: entries priced 1000 and 1200 with the transaction day between
                        ' their tgl values; the first sets 1000, the second is later and ends the
                        ' loop. An exception here is ignored, leaving the price reached so far.
                        For Each dritem In DtProductPrc.Select("product='" & strprod & "'", "product,tgl")
                            Select Case dttrans.ToString("yyyyMMdd")
                                Case Is = dritem(1)
                                    mtgnetto = dritem(2)
                                    Exit For

                                Case Is > dritem(1)
                                    mtgnetto = dritem(2)
                                Case Is < dritem(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception
                    End Try
                End If
                blprc = False
                For Each drtot1 In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drtot1(3).ToString.Trim = strmynew Then
                        blprc = True
                        ' Values are quantity times price divided by 1.1, so 5 units at 89.1 give
                        ' 445.5 / 1.1 = 405, which equals 5 times the net 81.00. The column choice
                        ' by date and by type "001" matches the trhsrnefa loop.
                        If dttrans < DTPTgl1.Value.Date Then
                            drtot1(5) += mtgqty
                            drtot1(6) += (mtgqty * mtgnetto) / 1.1
                        Else
                            If strppn = "001" Then
                                drtot1(7) += mtgqty
                                drtot1(8) += (mtgqty * mtgnetto) / 1.1

                            Else
                                drtot1(9) += mtgqty
                                drtot1(10) += ((mtgqty * mtgnetto) / 1.1)
                            End If
                        End If

                        drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                        drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                        Exit For
                    End If
                Next

                ' Unlike the trhsrnefa and trhsrnefb loops, an unmatched line creates its own row,
                ' labelled with the product description and with no section tag in column 17.
                If blprc = False Then
                    drtot1 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drtot1(0) = strcompany
                    drtot1(1) = strperiod
                    drtot1(2) = CboBra.Text
                    drtot1(18) = 0
                    drtot1(3) = strmynew
                    drtot1(4) = strms
                    If dttrans < DTPTgl1.Value.Date Then
                        drtot1(5) += mtgqty
                        drtot1(6) += (mtgqty * mtgnetto) / 1.1
                    Else
                        If strppn = "001" Then
                            drtot1(7) += mtgqty
                            drtot1(8) += (mtgqty * mtgnetto) / 1.1

                        Else
                            drtot1(9) += mtgqty
                            drtot1(10) += ((mtgqty * mtgnetto) / 1.1)
                        End If
                    End If
                    drtot1(15) = (drtot1(5) + drtot1(7) + drtot1(9)) - (drtot1(11) + drtot1(13))
                    drtot1(16) = (drtot1(6) + drtot1(8) + drtot1(10)) - (drtot1(12) + drtot1(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drtot1)
                End If


            End While
            sdr1.Close()

        Catch ex As Exception
            ' A failure in any query or row update ends the remaining steps; rows already added or
            ' updated stay in the report table, and the message shows only the exception text.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the handler as well, so the connection is closed whether or not an error
        ' occurred.
        cn.Close()

    End Sub


End Class
