' Builds the rows of the DtPersediaanGlobal table in DSLapInventory1 for one branch's stock
' report. It first lays down a fixed skeleton of spacer, heading, detail and total rows, then adds
' quantities and values read from MySQL into those rows. Each row is found by the trimmed text in
' column 3, which holds a bare msisdn, a group code, or an msisdn joined to a product or item
' code. Opening amounts go to columns 5 and 6, incoming amounts to 7 through 10 and outgoing
' amounts to 13 and 14, and every update recomputes the ending pair in 15 and 16. Purchase order
' prices are collected into a local table before the receipt query that prices items from it, so
' the query order matters.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports CrystalDecisions.Shared

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_masuksevf(ByVal strbranch As String)
        Dim StrSQL, product, productName, productgrup, macno, to_msisdn, msisdn, ppnTp, jenis_srn, [type], jenis, jenisdesc, silverbird, modal, [global] As String
        Dim hargamodal, diskon, subTotal, totsubTotalglobal, qty, total, dpp, ppn, price, netto, bbq_rp12, ttlqty, grandTotal, m_cogs, m_cogs_bbm As Decimal
        Dim trno, dist, remark, ref_no, msisdn12, trtype, faktur_pajak As String
        Dim mySqlConn As New MySqlConnection
        Dim trdate, dtnow As Date

        ' The connection comes from F_con with the shared server settings, replacing the instance
        ' created above. It is only opened inside the Try below, so a failure to connect ends in
        ' the message box and does not leave this method as an exception.
        mySqlConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim pono, pono_ref, pono_top, emp_name, emp_ref, branch_id, branch_to, lokasi, Sender, Receiver As String
        Dim dateposting, datetime, tgle, to_validate As Date
        Dim from_tgle, to_tgle, to_tgle_notax As String
        ' @tgl1 in the dated queries is the date in the second cell of the active CboPeriod row,
        ' and @tgl2 is DTPTgl2. DTPTgl1 is not a query bound. Its date is the cut-off: records
        ' dated earlier are added to the opening columns, and records on or after it count as
        ' movements.
        From_tgle = DTPTgl1.Value.ToString("yyyy-MM-dd")
        to_tgle = CDate(CboPeriod.ActiveRow.Cells(1).Value).ToString("yyyy-MM-dd")
        to_tgle_notax = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Dim i, ii As Integer
        ' Local lookup of one unit price per purchase order number and product. The two purchase
        ' order queries fill it and the receipt query reads it. The harga column is Decimal with a
        ' default of 0.
        Dim dtdatamasuk As New DataTable
        Dim dcolpono As New DataColumn
        Dim dcolproduct As New DataColumn
        Dim dcolharga As New DataColumn
        dcolpono.ColumnName = "pono"
        dcolproduct.ColumnName = "product"
        dcolharga.ColumnName = "harga"
        dcolharga.DataType = System.Type.GetType("System.Decimal")
        dcolharga.DefaultValue = 0
        dtdatamasuk.Columns.Add(dcolpono)
        dtdatamasuk.Columns.Add(dcolproduct)
        dtdatamasuk.Columns.Add(dcolharga)

        Dim drbaris, drbarissub As DataRow
        ' Spacer row, marked with 1 in column 18 and blank key and label. Every group written by
        ' this method starts with such a row, followed by a heading row with 0 in column 18.
        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
        drbaris.Item(0) = strcompany
        drbaris.Item(1) = strperiod
        drbaris.Item(2) = CboBra.Text
        drbaris.Item(18) = 1
        drbaris.Item(3) = " "
        drbaris.Item(4) = " "
        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

        ' Heading of the unit section. Column 17 carries the group heading text on the heading, on
        ' the detail rows beneath it and on the closing total row.
        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
        drbaris.Item(0) = strcompany
        drbaris.Item(1) = strperiod
        drbaris.Item(2) = CboBra.Text
        drbaris.Item(18) = 0
        drbaris.Item(3) = "SEVUNIT"
        drbaris.Item(4) = "## S E V   -   UNIT "
        drbaris.Item(17) = "## S E V   -   UNIT "
        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

        ii = 0
        ' For each item in DtSetItemsev this writes a spacer, a heading keyed by the item code in
        ' column 0, one detail row per DtMsisdn entry and a TTL row keyed by the same item code.
        ' No amounts are set here; they arrive later when query records match these keys.
        For Each dr1 As DataRow In DtSetItemsev.Rows
            drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drbarissub.Item(0) = strcompany
            drbarissub.Item(1) = strperiod
            drbarissub.Item(2) = CboBra.Text
            drbarissub.Item(18) = 1
            drbarissub.Item(3) = " "
            drbarissub.Item(4) = " "
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)

            drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drbarissub.Item(0) = strcompany
            drbarissub.Item(1) = strperiod
            drbarissub.Item(2) = CboBra.Text
            drbarissub.Item(18) = 0
            drbarissub.Item(3) = dr1.Item(0)
            drbarissub.Item(4) = dr1.Item(1)
            drbarissub.Item(17) = dr1.Item(1)
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)

            ' ii restarts for every item, so detail labels under each item are numbered from 1.
            ii = 0
            For Each dr As DataRow In DtMsisdn.Rows
                ii = ii + 1
                drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbarissub.Item(0) = strcompany
                drbarissub.Item(1) = strperiod
                drbarissub.Item(2) = CboBra.Text
                drbarissub.Item(18) = 0
                drbarissub.Item(20) = "1"
                ' The key is the msisdn followed by the item code, so msisdn A1 and item V5 give
                ' "A1V5". The stock detail and receipt loops build the same concatenation from
                ' msisdn and product, which routes their amounts onto this row. The label for the
                ' second entry reads like "    2. A1 - name".
                drbarissub.Item(3) = dr.Item(0) & dr1.Item(0)
                drbarissub.Item(4) = "    " & ii & ". " & dr.Item(0) & " - " & dr.Item(1)
                drbarissub.Item(17) = dr1.Item(1)
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
            Next

            drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drbarissub.Item(0) = strcompany
            drbarissub.Item(1) = strperiod
            drbarissub.Item(2) = CboBra.Text
            drbarissub.Item(18) = 0
            drbarissub.Item(3) = dr1.Item(0)
            drbarissub.Item(4) = "TTL " & dr1.Item(1)
            drbarissub.Item(17) = dr1.Item(1)
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
        Next
        ' Closing total row of the unit section. It uses the same SEVUNIT key and column 17 text
        ' as the heading.
        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
        drbaris.Item(0) = strcompany
        drbaris.Item(1) = strperiod
        drbaris.Item(2) = CboBra.Text
        drbaris.Item(18) = 0
        drbaris.Item(3) = "SEVUNIT"
        drbaris.Item(4) = "TTL ## S E V   -   UNIT "
        drbaris.Item(17) = "## S E V   -   UNIT "
        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

        ' All database work sits in one Try. The first failure stops every later query, but rows
        ' already added to the report stay in it.
        Try
            mySqlConn.Open()

            Dim mySqlCmd1 As MySqlCommand
            Dim sqlDR1 As MySqlDataReader
            Dim no As Int32 = 0

            ' The first of three master queries (TLD, then SD, then RS). All three are handled by
            ' the same loop, which reads a per-msisdn quantity, amount and cost for the branch.
            ' The SD and RS queries also require jenis '1'.
            strSQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"

            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlDR1 = mySqlCmd1.ExecuteReader
            Do While (sqlDR1.Read())
                ' no counts every record read, including those that only update an existing row.
                ' It decides when the group heading is written (no = 1) and whether the TTL row
                ' follows (no > 0).
                no = no + 1
                ' Null columns become an empty string or 0, so later string comparisons and
                ' arithmetic see no DBNull.
                msisdn = IIf(IsDBNull(sqlDR1.Item("msisdn")), "", sqlDR1.Item("msisdn"))
                productName = IIf(IsDBNull(sqlDR1.Item("name")), "", sqlDR1.Item("name"))
                qty = IIf(IsDBNull(sqlDR1.Item("bbq")), 0, sqlDR1.Item("bbq"))
                price = IIf(IsDBNull(sqlDR1.Item("bbq_rp")), 0, sqlDR1.Item("bbq_rp"))
                m_cogs = IIf(IsDBNull(sqlDR1.Item("hrg_modal")), 0, sqlDR1.Item("hrg_modal"))
                ' m_cogs_bbm here is just the quantity. It is the multiplier in the cost-based
                ' value below.
                m_cogs_bbm = qty
                Dim bolexist7 As Boolean = False
                ' DtSev keeps one entry per trimmed msisdn with its name and hrg_modal. The first
                ' record seen for an msisdn, in any of the three master tables or in an earlier
                ' call, keeps its values, and later duplicates are not added.
                For Each dr As DataRow In DtSev.Rows
                    If dr.Item(0).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        Exit For
                    End If
                Next
                If bolexist7 = False Then
                    Dim drr As DataRow
                    drr = DtSev.NewRow
                    drr.Item(0) = msisdn
                    drr.Item(1) = productName
                    drr.Item(2) = m_cogs
                    DtSev.Rows.Add(drr)
                End If
                bolexist7 = False
                ' The first report row in table order whose trimmed key equals the msisdn receives
                ' the amounts. If the same msisdn appears again, in this or another master table,
                ' its amounts are added onto that same row.
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        dr.Item(5) = dr.Item(5) + m_cogs_bbm
                        ' Value rule: a positive bbq_rp is taken as the value as it stands;
                        ' otherwise the value is quantity times hrg_modal divided by 1.1. With bbq
                        ' 10, hrg_modal 11000 and bbq_rp 0 the value is 10*11000/1.1 = 100000.
                        ' With bbq_rp 95000 the value is 95000 whatever the quantity.
                        If price > 0 Then
                            dr.Item(6) = dr.Item(6) + (price)
                        Else
                            dr.Item(6) = dr.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                        End If
                        ' Ending quantity is opening plus both incoming columns minus both
                        ' outgoing columns. For example, 10 + 3 + 0 − (0 + 2) = 11. The same pair
                        ' of formulas runs after every change to a row, so the ending columns
                        ' always reflect the latest amounts.
                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
                ' Only an msisdn with no existing row gets a new detail row. The spacer and
                ' heading depend on no = 1, so they are written only when the very first record of
                ' the query is new.
                If bolexist7 = False Then
                    If no = 1 Then
                        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbaris.Item(0) = strcompany
                        drbaris.Item(1) = strperiod
                        drbaris.Item(2) = CboBra.Text
                        drbaris.Item(18) = 1
                        drbaris.Item(3) = " "
                        drbaris.Item(4) = " "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

                        drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbarissub.Item(0) = strcompany
                        drbarissub.Item(1) = strperiod
                        drbarissub.Item(2) = CboBra.Text
                        drbarissub.Item(18) = 0
                        drbarissub.Item(3) = "TLD"
                        drbarissub.Item(4) = "## S E V   -   T L D "
                        drbarissub.Item(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                    End If
                    drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbarissub.Item(0) = strcompany
                    drbarissub.Item(1) = strperiod
                    drbarissub.Item(2) = CboBra.Text
                    drbarissub.Item(18) = 0
                    drbarissub.Item(3) = msisdn
                    ' Label is the running number, msisdn and name, for example "  3. A1( name )".
                    ' The number counts every record read, including those merged into earlier
                    ' rows.
                    drbarissub.Item(4) = "  " & no & ". " & msisdn & "( " & productName & " )"
                    ' A new row's amount columns start from the table's defaults. The same value
                    ' rule as for matched rows is applied, and column 17 is set to the group
                    ' heading.
                    drbarissub.Item(5) = drbarissub.Item(5) + m_cogs_bbm
                    If price > 0 Then
                        drbarissub.Item(6) = drbarissub.Item(6) + (price)
                    Else
                        drbarissub.Item(6) = drbarissub.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                    End If
                    drbarissub.Item(15) = drbarissub.Item(5) + drbarissub.Item(7) + drbarissub.Item(9) - (drbarissub.Item(11) + drbarissub.Item(13))
                    drbarissub.Item(16) = drbarissub.Item(6) + drbarissub.Item(8) + drbarissub.Item(10) - (drbarissub.Item(12) + drbarissub.Item(14))
                    drbarissub.Item(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                End If
            Loop
            ' The TTL row is written whenever at least one record was read, even if every record
            ' only updated rows that already existed.
            If no > 0 Then
                drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbarissub.Item(0) = strcompany
                drbarissub.Item(1) = strperiod
                drbarissub.Item(2) = CboBra.Text
                drbarissub.Item(18) = 0
                drbarissub.Item(3) = "TLD"
                drbarissub.Item(4) = "TTL ## S E V   -   T L D "
                drbarissub.Item(17) = "## S E V   -   T L D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
            End If
            sqlDR1.Close()

            ' SD section. It is processed exactly like the TLD section, with no reset to 0 so its
            ' numbering and heading logic start afresh.
            strSQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch AND `jenis`='1' order by `name`"

            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlDR1 = mySqlCmd1.ExecuteReader
            no = 0
            Do While (sqlDR1.Read())
                no = no + 1
                msisdn = IIf(IsDBNull(sqlDR1.Item("msisdn")), "", sqlDR1.Item("msisdn"))
                productName = IIf(IsDBNull(sqlDR1.Item("name")), "", sqlDR1.Item("name"))
                qty = IIf(IsDBNull(sqlDR1.Item("bbq")), 0, sqlDR1.Item("bbq"))
                price = IIf(IsDBNull(sqlDR1.Item("bbq_rp")), 0, sqlDR1.Item("bbq_rp"))
                m_cogs = IIf(IsDBNull(sqlDR1.Item("hrg_modal")), 0, sqlDR1.Item("hrg_modal"))
                m_cogs_bbm = qty
                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DtSev.Rows
                    If dr.Item(0).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        Exit For
                    End If
                Next
                If bolexist7 = False Then
                    Dim drr As DataRow
                    drr = DtSev.NewRow
                    drr.Item(0) = msisdn
                    drr.Item(1) = productName
                    drr.Item(2) = m_cogs
                    DtSev.Rows.Add(drr)
                End If
                bolexist7 = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        dr.Item(5) = dr.Item(5) + m_cogs_bbm
                        If price > 0 Then
                            dr.Item(6) = dr.Item(6) + (price)
                        Else
                            dr.Item(6) = dr.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                        End If
                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
                If bolexist7 = False Then

                    If no = 1 Then
                        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbaris.Item(0) = strcompany
                        drbaris.Item(1) = strperiod
                        drbaris.Item(2) = CboBra.Text
                        drbaris.Item(18) = 1
                        drbaris.Item(3) = ""
                        drbaris.Item(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

                        drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbarissub.Item(0) = strcompany
                        drbarissub.Item(1) = strperiod
                        drbarissub.Item(2) = CboBra.Text
                        drbarissub.Item(18) = 0
                        drbarissub.Item(3) = "SD"
                        drbarissub.Item(4) = "## S E V   -   S D "
                        drbarissub.Item(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                    End If
                    ' New SD detail rows follow the same keying, value rule and ending formulas as
                    ' the TLD rows.
                    drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbarissub.Item(0) = strcompany
                    drbarissub.Item(1) = strperiod
                    drbarissub.Item(2) = CboBra.Text
                    drbarissub.Item(18) = 0
                    drbarissub.Item(3) = msisdn
                    drbarissub.Item(4) = "  " & no & ". " & msisdn & "( " & productName & " )"
                    drbarissub.Item(5) = drbarissub.Item(5) + m_cogs_bbm
                    If price > 0 Then
                        drbarissub.Item(6) = drbarissub.Item(6) + (price)
                    Else
                        drbarissub.Item(6) = drbarissub.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                    End If
                    drbarissub.Item(15) = drbarissub.Item(5) + drbarissub.Item(7) + drbarissub.Item(9) - (drbarissub.Item(11) + drbarissub.Item(13))
                    drbarissub.Item(16) = drbarissub.Item(6) + drbarissub.Item(8) + drbarissub.Item(10) - (drbarissub.Item(12) + drbarissub.Item(14))
                    drbarissub.Item(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                End If
            Loop
            sqlDR1.Close()
            If no > 0 Then
                drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbarissub.Item(0) = strcompany
                drbarissub.Item(1) = strperiod
                drbarissub.Item(2) = CboBra.Text
                drbarissub.Item(18) = 0
                drbarissub.Item(3) = "SD"
                drbarissub.Item(4) = "TTL ## S E V   -   S D "
                drbarissub.Item(17) = "## S E V   -   S D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
            End If

            ' RS section. It uses the same steps as the SD section, differing only in its source
            ' table, group code and heading text.
            strSQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@branch AND `jenis`='1' order by `name`"

            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlDR1 = mySqlCmd1.ExecuteReader
            no = 0
            Do While (sqlDR1.Read())
                no = no + 1
                msisdn = IIf(IsDBNull(sqlDR1.Item("msisdn")), "", sqlDR1.Item("msisdn"))
                productName = IIf(IsDBNull(sqlDR1.Item("name")), "", sqlDR1.Item("name"))
                qty = IIf(IsDBNull(sqlDR1.Item("bbq")), 0, sqlDR1.Item("bbq"))
                price = IIf(IsDBNull(sqlDR1.Item("bbq_rp")), 0, sqlDR1.Item("bbq_rp"))
                m_cogs = IIf(IsDBNull(sqlDR1.Item("hrg_modal")), 0, sqlDR1.Item("hrg_modal"))
                m_cogs_bbm = qty
                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DtSev.Rows
                    If dr.Item(0).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        Exit For
                    End If
                Next
                If bolexist7 = False Then
                    Dim drr As DataRow
                    drr = DtSev.NewRow
                    drr.Item(0) = msisdn
                    drr.Item(1) = productName
                    drr.Item(2) = m_cogs
                    DtSev.Rows.Add(drr)
                End If
                bolexist7 = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = msisdn.Trim Then

                        bolexist7 = True
                        dr.Item(5) = dr.Item(5) + m_cogs_bbm
                        If price > 0 Then
                            dr.Item(6) = dr.Item(6) + (price)
                        Else
                            dr.Item(6) = dr.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                        End If
                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
                If bolexist7 = False Then

                    If no = 1 Then
                        drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbaris.Item(0) = strcompany
                        drbaris.Item(1) = strperiod
                        drbaris.Item(2) = CboBra.Text
                        drbaris.Item(18) = 1
                        drbaris.Item(3) = ""
                        drbaris.Item(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)

                        drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drbarissub.Item(0) = strcompany
                        drbarissub.Item(1) = strperiod
                        drbarissub.Item(2) = CboBra.Text
                        drbarissub.Item(18) = 0
                        drbarissub.Item(3) = "RS"
                        drbarissub.Item(4) = "## S E V   -   R S "
                        drbarissub.Item(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                    End If
                    drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbarissub.Item(0) = strcompany
                    drbarissub.Item(1) = strperiod
                    drbarissub.Item(2) = CboBra.Text
                    drbarissub.Item(18) = 0
                    drbarissub.Item(3) = msisdn
                    drbarissub.Item(4) = "  " & no & " ." & msisdn & "( " & productName & " )"
                    drbarissub.Item(5) = drbarissub.Item(5) + m_cogs_bbm
                    If price > 0 Then
                        drbarissub.Item(6) = drbarissub.Item(6) + (price)
                    Else
                        drbarissub.Item(6) = drbarissub.Item(6) + ((m_cogs_bbm * m_cogs) / 1.1)
                    End If


                    drbarissub.Item(15) = drbarissub.Item(5) + drbarissub.Item(7) + drbarissub.Item(9) - (drbarissub.Item(11) + drbarissub.Item(13))
                    drbarissub.Item(16) = drbarissub.Item(6) + drbarissub.Item(8) + drbarissub.Item(10) - (drbarissub.Item(12) + drbarissub.Item(14))
                    drbarissub.Item(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
                End If
            Loop
            sqlDR1.Close()

            If no > 0 Then
                drbarissub = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drbarissub.Item(0) = strcompany
                drbarissub.Item(1) = strperiod
                drbarissub.Item(2) = CboBra.Text
                drbarissub.Item(18) = 0
                drbarissub.Item(3) = "RS"
                drbarissub.Item(4) = "TTL ## S E V   -   R S "
                drbarissub.Item(17) = "## S E V   -   R S "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbarissub)
            End If
            'crna ikterima sementara
            strSQL = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b where " & _
                 " a.`product`= b.`product` AND a.`branch`=@branch order by b.`desc`"

            ' Stock detail records, joined to master_product for the description. Each is keyed by
            ' msisdn followed by product, so it can land on a detail row from the item skeleton.
            ' bbq and bbq_rp are added to the opening pair directly, with no cost conversion.
            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                msisdn = IIf(IsDBNull(sqlDR1.Item("msisdn")), "", sqlDR1.Item("msisdn"))
                product = IIf(IsDBNull(sqlDR1.Item("product")), "", sqlDR1.Item("product"))
                productName = IIf(IsDBNull(sqlDR1.Item("desc")), "", sqlDR1.Item("desc"))
                qty = IIf(IsDBNull(sqlDR1.Item("bbq")), 0, sqlDR1.Item("bbq"))
                price = IIf(IsDBNull(sqlDR1.Item("bbq_rp")), 0, sqlDR1.Item("bbq_rp"))
                m_cogs = 0
                [global] = msisdn & product

                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = [global].Trim Then

                        bolexist7 = True
                        ' The stored bbq_rp amount is the value itself here, unlike the master
                        ' loops, which can derive a value from hrg_modal.
                        dr.Item(5) = dr.Item(5) + qty
                        dr.Item(6) = dr.Item(6) + price

                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
                ' A key with no row gets a new row labelled with the product description and
                ' marked "1" in column 20. No heading, spacer or column 17 text is written for it.
                If bolexist7 = False Then
                    drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbaris.Item(0) = strcompany
                    drbaris.Item(1) = strperiod
                    drbaris.Item(2) = CboBra.Text
                    drbaris.Item(18) = 0
                    drbaris.Item(20) = "1"
                    drbaris.Item(3) = [global]
                    drbaris.Item(4) = productName
                    drbaris.Item(5) = drbaris.Item(5) + qty
                    drbaris.Item(6) = drbaris.Item(6) + price

                    drbaris.Item(15) = drbaris.Item(5) + drbaris.Item(7) + drbaris.Item(9) - (drbaris.Item(11) + drbaris.Item(13))
                    drbaris.Item(16) = drbaris.Item(6) + drbaris.Item(8) + drbaris.Item(10) - (drbaris.Item(12) + drbaris.Item(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)
                End If
            Loop
            sqlDR1.Close()

            'terima dari cabang lain 
            strSQL = "select `trdate`,`type`,`to_MSISDN`,`Qty`,modal from trhsrnefa where `branch`=@branch " & _
                " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            ' Transfer records dated between @tgl1 and @tgl2, matched by trimmed to_msisdn against
            ' the report keys. A record whose msisdn has no row changes nothing, because this loop
            ' creates no rows.
            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd1.Parameters.AddWithValue("@tgl1", to_tgle)
            mySqlCmd1.Parameters.AddWithValue("@tgl2", to_tgle_notax)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                trdate = sqlDR1.GetDateTime("trdate")
                trtype = IIf(IsDBNull(sqlDR1.Item("type")), "", sqlDR1.Item("type"))
                to_msisdn = IIf(IsDBNull(sqlDR1.Item("to_msisdn")), "", sqlDR1.Item("to_msisdn"))
                qty = IIf(IsDBNull(sqlDR1.Item("qty")), 0, sqlDR1.Item("qty"))
                m_cogs = 0
                m_cogs = IIf(IsDBNull(sqlDR1.Item("modal")), 0, sqlDR1.Item("modal"))
                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = to_msisdn.Trim Then

                        bolexist7 = True

                        ' Before the DTPTgl1 date the amounts go to opening. From that date on,
                        ' type "001" goes to columns 7 and 8 and any other type to 9 and 10. The
                        ' value is quantity times modal with no 1.1 division: qty 4 and modal 2500
                        ' give 10000.
                        If trdate < DTPTgl1.Value.Date Then
                            dr.Item(5) = dr.Item(5) + qty
                            dr.Item(6) = dr.Item(6) + (qty * m_cogs)
                        Else
                            If trtype.Trim = "001" Then
                                dr.Item(7) = dr.Item(7) + qty
                                dr.Item(8) = dr.Item(8) + (qty * m_cogs)
                            Else
                                dr.Item(9) = dr.Item(9) + qty
                                dr.Item(10) = dr.Item(10) + (qty * m_cogs)
                            End If

                        End If

                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
            Loop
            sqlDR1.Close()

            'terima dari cabang lain belum diproses
            strSQL = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@branch " & _
                " AND (`trdate` BETWEEN @tgl1 AND @tgl2) order by `trno`"
            ' Records from trhsrnefb in the same date range. The sign of the quantity decides
            ' between incoming and outgoing, and only msisdns that already have a row are updated.
            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd1.Parameters.AddWithValue("@tgl1", to_tgle)
            mySqlCmd1.Parameters.AddWithValue("@tgl2", to_tgle_notax)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                trdate = sqlDR1.GetDateTime("trdate")
                to_msisdn = IIf(IsDBNull(sqlDR1.Item("to_msisdn")), "", sqlDR1.Item("to_msisdn"))
                m_cogs = 0
                qty = IIf(IsDBNull(sqlDR1.Item("qty")), 0, sqlDR1.Item("qty"))
                m_cogs = IIf(IsDBNull(sqlDR1.Item("modal")), 0, sqlDR1.Item("modal"))
                m_cogs_bbm = 0
                totsubTotalglobal = 0
                m_cogs_bbm = m_cogs * qty
                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If dr.Item(3).ToString.Trim = to_msisdn.Trim Then

                        bolexist7 = True
                        ' Positive quantities go to opening or to columns 9 and 10. Negative
                        ' quantities go to opening as they are, lowering it, or to columns 13 and
                        ' 14 with the sign flipped: qty −3 and modal 2000 add 3 to column 13 and
                        ' 6000 to column 14. A zero quantity matches neither case, so only the
                        ' ending columns are recomputed.
                        Select Case qty
                            Case Is > 0
                                If trdate < DTPTgl1.Value.Date Then
                                    dr.Item(5) = dr.Item(5) + qty
                                    dr.Item(6) = dr.Item(6) + (qty * m_cogs)
                                Else
                                    dr.Item(9) = dr.Item(9) + qty
                                    dr.Item(10) = dr.Item(10) + (qty * m_cogs)
                                End If
                            Case Is < 0
                                If trdate < DTPTgl1.Value.Date Then
                                    dr.Item(5) = dr.Item(5) + qty
                                    dr.Item(6) = dr.Item(6) + (qty * m_cogs)
                                Else
                                    dr.Item(13) = dr.Item(13) - qty
                                    dr.Item(14) = dr.Item(14) - (qty * m_cogs)
                                End If
                        End Select

                        If totsubTotalglobal > 0 Then

                            If trdate < DTPTgl1.Value.Date Then
                                dr.Item(6) = dr.Item(6) - totsubTotalglobal
                            Else
                                dr.Item(14) = dr.Item(14) + totsubTotalglobal
                            End If
                        End If

                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
            Loop
            sqlDR1.Close()

            ' Unit net price per purchase order line dated in the range: line amount less line
            ' discount disca, less the header percentage disc of that, divided by qty and rounded
            ' to 2 places. With qty 4, price 1000, disca 400 and disc 10: 4000 − 400 = 3600, less
            ' 360 gives 3240, and 3240/4 = 810.
            strSQL = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where " & _
                 " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch " & _
                 " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,b.`product`"

            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd1.Parameters.AddWithValue("@tgl1", to_tgle)
            mySqlCmd1.Parameters.AddWithValue("@tgl2", to_tgle_notax)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                trno = IIf(IsDBNull(sqlDR1.Item("trno")), "", sqlDR1.Item("trno"))
                faktur_pajak = IIf(IsDBNull(sqlDR1.Item("ppn_type")), "", sqlDR1.Item("ppn_type"))
                product = IIf(IsDBNull(sqlDR1.Item("product")), "", sqlDR1.Item("product"))
                price = IIf(IsDBNull(sqlDR1.Item("total")), 0, sqlDR1.Item("total"))
                ' ppn_type "1" and "3" multiply the unit price by 1.1, while "2" and any other
                ' value leave it unchanged. 810 becomes 891, and the receipt loop later divides by
                ' 1.1 again, giving 810 per unit.
                Select Case faktur_pajak
                    Case "1"
                        price = price * 1.1
                    Case "2"
                    Case "3"
                        price = price * 1.1
                End Select

                Dim bolexist70 As Boolean = False
                Dim row() As DataRow
                Dim row1 As DataRow
                ' Only the first price seen for a purchase order and product pair is kept; later
                ' lines for the same pair are skipped.
                row = dtdatamasuk.[Select]("pono='" + trno + "' and product='" + product + "'", "pono,product")
                For Each row1 In row
                    bolexist70 = True
                Next
                If bolexist70 = False Then
                    Dim drr As DataRow
                    drr = dtdatamasuk.NewRow
                    drr.Item(0) = trno
                    drr.Item(1) = product
                    drr.Item(2) = price
                    dtdatamasuk.Rows.Add(drr)
                End If

            Loop
            sqlDR1.Close()

            ' Adds prices of purchase orders referenced by ref_no from type "001", jenis_srn "2"
            ' receipts dated in the range, whatever the order's own date. Receipts against older
            ' orders can then still find a price. Pairs already loaded by the first query are
            ' skipped by the same check.
            strSQL = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where " & _
                 " a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@branch " & _
                 " AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,b.`product`"

            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd1.Parameters.AddWithValue("@tgl1", to_tgle)
            mySqlCmd1.Parameters.AddWithValue("@tgl2", to_tgle_notax)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                trno = IIf(IsDBNull(sqlDR1.Item("trno")), "", sqlDR1.Item("trno"))
                faktur_pajak = IIf(IsDBNull(sqlDR1.Item("ppn_type")), "", sqlDR1.Item("ppn_type"))
                product = IIf(IsDBNull(sqlDR1.Item("product")), "", sqlDR1.Item("product"))
                price = IIf(IsDBNull(sqlDR1.Item("total")), 0, sqlDR1.Item("total"))
                Select Case faktur_pajak
                    Case "1"
                        price = price * 1.1
                    Case "2"
                    Case "3"
                        price = price * 1.1
                End Select

                Dim bolexist70 As Boolean = False
                Dim row() As DataRow
                Dim row1 As DataRow
                row = dtdatamasuk.[Select]("pono='" + trno + "' and product='" + product + "'", "pono,product")
                For Each row1 In row
                    bolexist70 = True
                Next
                If bolexist70 = False Then
                    Dim drr As DataRow
                    drr = dtdatamasuk.NewRow
                    drr.Item(0) = trno
                    drr.Item(1) = product
                    drr.Item(2) = price
                    dtdatamasuk.Rows.Add(drr)
                End If

            Loop
            sqlDR1.Close()

            'terima oranmg
            strSQL = "select a.`trdate`,a.`type`,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where " & _
                 " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@branch " & _
                 " AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`,c.`desc`"

            ' Receipts with jenis_srn "2" for category 3 products. Each is keyed by msisdn
            ' followed by product and priced either from the purchase order table or from
            ' DtProductPrc.
            mySqlCmd1 = New MySqlCommand(strSQL, mySqlConn)
            mySqlCmd1.Parameters.AddWithValue("@branch", strbranch)
            mySqlCmd1.Parameters.AddWithValue("@tgl1", to_tgle)
            mySqlCmd1.Parameters.AddWithValue("@tgl2", to_tgle_notax)
            sqlDR1 = mySqlCmd1.ExecuteReader()
            Do While (sqlDR1.Read())
                ref_no = IIf(IsDBNull(sqlDR1.Item("ref_no")), "", sqlDR1.Item("ref_no"))
                trdate = sqlDR1.GetDateTime("trdate")
                msisdn = IIf(IsDBNull(sqlDR1.Item("msisdn")), "", sqlDR1.Item("msisdn"))
                trtype = IIf(IsDBNull(sqlDR1.Item("type")), "", sqlDR1.Item("type"))
                product = IIf(IsDBNull(sqlDR1.Item("product")), "", sqlDR1.Item("product"))
                productName = IIf(IsDBNull(sqlDR1.Item("desc")), "", sqlDR1.Item("desc"))
                qty = IIf(IsDBNull(sqlDR1.Item("qty")), 0, sqlDR1.Item("qty"))
                [global] = msisdn & product
                hargamodal = 0
                ' Type "001" receipts take the unit price stored for their ref_no and product.
                ' With no stored pair, hargamodal stays 0 and the value added is 0.
                If trtype = "001" Then

                    Dim row() As DataRow
                    Dim row1 As DataRow
                    row = dtdatamasuk.[Select]("pono='" + ref_no + "' and product='" + product + "'", "pono,product")
                    For Each row1 In row

                        hargamodal = row1.Item(2)
                    Next

                Else
                    ' Other types walk the DtProductPrc rows of the product, sorted by tgl, and
                    ' compare dates as yyyyMMdd text. The price of the latest tgl not after the
                    ' receipt date is kept. An equal date stops at once, and a later date ends the
                    ' walk. With tgl entries A < B < C and a receipt date between B and C, B's
                    ' price is used. Any exception is ignored and leaves the last price found.
                    Try
                        Dim row2 As DataRow
                        Dim row() As DataRow = DtProductPrc.Select("product='" + product.Replace("'", "''") + "'", "product,tgl")
                        For Each row2 In row

                            If trdate.ToString("yyyyMMdd") = row2.Item(1) Then
                                hargamodal = row2.Item(2)
                                Exit Try
                            ElseIf trdate.ToString("yyyyMMdd") > row2.Item(1) Then
                                hargamodal = row2.Item(2)
                            ElseIf trdate.ToString("yyyyMMdd") < row2.Item(1) Then
                                Exit Try
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                End If
                Dim bolexist7 As Boolean = False
                For Each dr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' The first row whose trimmed key equals msisdn plus product receives the
                    ' receipt.
                    If dr.Item(3).ToString.Trim = [global] Then

                        bolexist7 = True
                        ' Value is quantity times hargamodal divided by 1.1: qty 5 at 891 gives
                        ' 4050. The placement follows the same rule as the transfers: opening
                        ' before the cut-off, then columns 7 and 8 for type "001" and columns 9
                        ' and 10 for other types.
                        If trdate < DTPTgl1.Value.Date Then
                            dr.Item(5) = dr.Item(5) + qty
                            dr.Item(6) = dr.Item(6) + ((qty * hargamodal) / 1.1)
                        Else
                            If trtype = "001" Then
                                dr.Item(7) = dr.Item(7) + qty
                                dr.Item(8) = dr.Item(8) + ((qty * hargamodal) / 1.1)
                            Else
                                dr.Item(9) = dr.Item(9) + qty
                                dr.Item(10) = dr.Item(10) + ((qty * hargamodal) / 1.1)
                            End If

                        End If

                        dr.Item(15) = dr.Item(5) + dr.Item(7) + dr.Item(9) - (dr.Item(11) + dr.Item(13))
                        dr.Item(16) = dr.Item(6) + dr.Item(8) + dr.Item(10) - (dr.Item(12) + dr.Item(14))
                        Exit For
                    End If
                Next
                ' With no matching row, a new row labelled with the product description is
                ' created, and its amounts are placed by the same date and type rules. No heading
                ' or column 17 text is set on it.
                If bolexist7 = False Then
                    drbaris = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drbaris.Item(0) = strcompany
                    drbaris.Item(1) = strperiod
                    drbaris.Item(2) = CboBra.Text
                    drbaris.Item(18) = 0
                    drbaris.Item(3) = [global]
                    drbaris.Item(4) = productName

                    If trdate < DTPTgl1.Value.Date Then
                        drbaris.Item(5) = drbaris.Item(5) + qty
                        drbaris.Item(6) = drbaris.Item(6) + ((qty * hargamodal) / 1.1)
                    Else
                        If trtype = "001" Then
                            drbaris.Item(7) = drbaris.Item(7) + qty
                            drbaris.Item(8) = drbaris.Item(8) + ((qty * hargamodal) / 1.1)
                        Else
                            drbaris.Item(9) = drbaris.Item(9) + qty
                            drbaris.Item(10) = drbaris.Item(10) + ((qty * hargamodal) / 1.1)
                        End If
                    End If

                    drbaris.Item(15) = drbaris.Item(5) + drbaris.Item(7) + drbaris.Item(9) - (drbaris.Item(11) + drbaris.Item(13))
                    drbaris.Item(16) = drbaris.Item(6) + drbaris.Item(8) + drbaris.Item(10) - (drbaris.Item(12) + drbaris.Item(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drbaris)
                End If

            Loop
            sqlDR1.Close()


        Catch myerror As Exception
            ' Any exception from opening, querying or converting a value is shown with its
            ' message. The remaining queries are skipped.
            MessageBox.Show("Error Code " + myerror.Message)
        End Try

        ' Runs after both the normal path and the error path, so the connection is closed however
        ' the Try ends.
        mySqlConn.Close()
    End Sub

End Class
