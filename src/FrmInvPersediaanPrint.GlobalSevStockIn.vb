' Fills the DtPersediaanGlobal table of DSLapInventory1 with the SEV stock section of an inventory
' report for one branch, for the period that starts at the CboPeriod selection and ends at
' DTPTgl2. It first reads three outlet master tables (TLD, SD, RS). Each block gets a spacer row,
' a header row, numbered outlet rows with one sub-row per DtSetItemsev item, and a total row, and
' each outlet's hrg_modal is recorded in DtSev. Stock detail and three kinds of transactions are
' then posted into opening, in and out columns, split at DTPTgl1. Columns 15 and 16 are recomputed
' after every posting. The order of the steps matters: later loops update only rows made earlier,
' the pre-2013 cost lookup needs DtSev filled, and the final receipt loop reads the purchase-order
' prices gathered just before it.
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmInvPersediaanPrint
    Inherits Form

    ''' <summary>
    ''' Every query is filtered by strbranch. The method only appends to DtPersediaanGlobal and
    ''' DtSev and never clears them, so rows left from an earlier call are matched and accumulated
    ''' into as if they were new.
    ''' </summary>
    Public Sub P_masuksevNew(ByVal strbranch As String)
        Dim con As New MySql.Data.MySqlClient.MySqlConnection
        ' Connection settings come from NorneMexMod. The connection is only opened inside the Try
        ' below, so a failed open is reported through the same message box.
        con = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Dim strtgl1, strtgl2, strtgl3, strMySQL As String
        Dim dt As DateTime
        ' strtgl1 is never bound as a parameter; the cutoff it formats is read again as
        ' DTPTgl1.Value.Date in the comparisons below. The variable is later reused as scratch
        ' text.
        strtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Column 1 of the active CboPeriod row is the period start, the lower bound @dtfrom of
        ' every transaction query; DTPTgl2 gives the upper bound @dtto. Transactions dated between
        ' the period start and DTPTgl1 are treated as opening stock, and those from DTPTgl1 on as
        ' movements.
        dt = CboPeriod.ActiveRow.Cells(1).Value
        strtgl2 = dt.ToString("yyyy-MM-dd")
        strtgl3 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' DtPOFA is a per-call lookup of unit purchase price keyed by PO number and product. The
        ' two purchase-order queries fill it, and the final receipt loop reads it to value
        ' receipts of type 001.
        Dim DtPOFA As New DataTable
        Dim dc1 As New DataColumn
        Dim dc2 As New DataColumn
        Dim dc3 As New DataColumn
        dc1.ColumnName = "pono"
        dc2.ColumnName = "product"
        dc3.ColumnName = "harga"
        dc3.DataType = Type.GetType("System.Decimal")
        ' A default of 0 means a row added without a price still yields 0 when read as decTotal.
        dc3.DefaultValue = 0
        DtPOFA.Columns.Add(dc1)
        DtPOFA.Columns.Add(dc2)
        DtPOFA.Columns.Add(dc3)

        Dim strid, strname, strdesc, strkey As String
        Dim decprice, decall, decqty, decTotal As Decimal
        ' Counts every outlet read in the current block, whether it matched an existing row or
        ' not. It numbers the labels, detects the block's first row and tells whether a total row
        ' is needed.
        Dim inti As Int32
        Try
            con.Open()
            inti = 0
            ' TLD block: one report row per outlet, ordered by name.
            strMySQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@branch order by `name`"
            Dim cmd As New MySqlCommand(strMySQL, con)
            ' The branch is bound as a parameter, and the same pattern is used for every query in
            ' this method.
            cmd.Parameters.AddWithValue("@branch", strbranch)
            Dim DR As MySql.Data.MySqlClient.MySqlDataReader
            DR = cmd.ExecuteReader
            Do While DR.Read
                inti = inti + 1
                strid = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                strname = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                ' If() short-circuits, so GetDecimal is only called on non-NULL fields; NULL
                ' quantities and prices count as 0.
                decqty = If(IsDBNull(DR.Item("bbq")), 0, DR.GetDecimal("bbq"))
                decprice = If(IsDBNull(DR.Item("bbq_rp")), 0, DR.GetDecimal("bbq_rp"))
                decTotal = If(IsDBNull(DR.Item("hrg_modal")), 0, DR.GetDecimal("hrg_modal"))
                decall = decqty
                Dim bl As Boolean = False
                ' Only the first sighting of an msisdn goes into DtSev, keeping that row's name
                ' and hrg_modal. A later duplicate, in this block or another, does not change the
                ' stored cost used by the pre-2013 lookup below.
                For Each DRsev As DataRow In DtSev.Rows
                    If DRsev(0).ToString.Trim = strid.Trim Then
                        bl = True
                        Exit For
                    End If
                Next
                If bl = False Then
                    Dim drs As DataRow = DtSev.NewRow
                    drs(0) = strid
                    drs(1) = strname
                    drs(2) = decTotal
                    DtSev.Rows.Add(drs)
                End If
                bl = False
                ' Rows are matched on trimmed column 3. An msisdn already on the report, from an
                ' earlier block or an earlier call, has its quantity and value added to that row
                ' instead of getting a new numbered row.
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strid.Trim Then
                        bl = True
                        strDr(5) += decall
                        ' A positive bbq_rp is taken as the value as it is. Otherwise the value is
                        ' quantity times hrg_modal divided by 1.1; for example, bbq 10 and
                        ' hrg_modal 1100 give 10 × 1100 / 1.1 = 10000.
                        If decprice > 0 Then
                            strDr(6) += decprice
                        Else
                            strDr(6) += Convert.ToDouble(decall * decTotal) / 1.1
                        End If
                        ' Column 15 is the quantity balance and column 16 the value balance. Each
                        ' is opening (5/6) plus ins (7/8, 9/10, 21/22) minus outs (11/12, 13/14,
                        ' 23/24). Every posting below recomputes both so the row stays consistent.
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
                If bl = False Then
                    ' The spacer and header are written only when the block's first outlet is also
                    ' new to the table. If that first outlet matched an existing row, the block
                    ' gets no header.
                    If inti = 1 Then
                        Dim strgr2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr2(0) = strcompany
                        strgr2(1) = strperiod
                        strgr2(2) = CboBra.Text
                        ' Column 18 is set to 1 only on spacer rows; every other row written here
                        ' sets it to 0.
                        strgr2(18) = 1
                        strgr2(3) = " "
                        strgr2(4) = " "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr2)
                        Dim strgr As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr(0) = strcompany
                        strgr(1) = strperiod
                        strgr(2) = CboBra.Text
                        strgr(18) = 0
                        ' The header row uses "TLD" as its key in column 3, the same key as the
                        ' block's total row written after the loop.
                        strgr(3) = "TLD"
                        strgr(4) = "## S E V   -   T L D "
                        strgr(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr)
                    End If
                    Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    NewsrcRow(0) = strcompany
                    NewsrcRow(1) = strperiod
                    NewsrcRow(2) = CboBra.Text
                    NewsrcRow(18) = 0
                    NewsrcRow(3) = strid
                    ' The label numbers outlets with inti, for example "  3. ID( NAME )" for the
                    ' third outlet read in the block.
                    NewsrcRow(4) = "  " + CStr(inti) + ". " + strid + "( " + strname + " )"
                    NewsrcRow(5) += decall
                    If decprice > 0 Then
                        NewsrcRow(6) += decprice
                    Else
                        NewsrcRow(6) += Convert.ToDouble(decall * decTotal) / 1.1
                    End If
                    NewsrcRow(15) = NewsrcRow(5) + NewsrcRow(7) + NewsrcRow(9) + NewsrcRow(21) - (NewsrcRow(11) + NewsrcRow(13) + NewsrcRow(23))
                    NewsrcRow(16) = NewsrcRow(6) + NewsrcRow(8) + NewsrcRow(10) + NewsrcRow(22) - (NewsrcRow(12) + NewsrcRow(14) + NewsrcRow(24))
                    NewsrcRow(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
                    Dim intx As Integer = 0
                    ' One sub-row is written per DtSetItemsev item, keyed as msisdn followed by
                    ' the item code in column 0. These keys are what the stock-detail and receipt
                    ' loops below build from msisdn plus product, so their postings land under the
                    ' right outlet.
                    For Each DRSet As DataRow In DtSetItemsev.Rows
                        intx = intx + 1
                        Dim NewsrcRowSet As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        NewsrcRowSet(0) = strcompany
                        NewsrcRowSet(1) = strperiod
                        NewsrcRowSet(2) = CboBra.Text
                        NewsrcRowSet(18) = 0
                        NewsrcRowSet(3) = strid & DRSet(0)
                        NewsrcRowSet(4) = "    " + CStr(intx) + ". " & DRSet(1)
                        NewsrcRowSet(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRowSet)
                    Next
                End If
            Loop
            ' The total row carries only its key and label; this method puts no amounts into it.
            If inti > 0 Then
                Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                NewsrcRow(0) = strcompany
                NewsrcRow(1) = strperiod
                NewsrcRow(2) = CboBra.Text
                NewsrcRow(18) = 0
                NewsrcRow(3) = "TLD"
                NewsrcRow(4) = "TTL ## S E V   -   T L D "
                NewsrcRow(17) = "## S E V   -   T L D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
            End If
            ' The reader is closed before the next ExecuteReader, because a MySQL connection can
            ' only have one open reader at a time.
            DR.Close()
            ' SD block: same handling as TLD, restricted to jenis '1'. inti is reset so numbering
            ' and the first-row header restart.
            strMySQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@branch AND `jenis`='1' order by `name`"
            Dim cmd6 As New MySqlCommand(strMySQL, con)
            cmd6.Parameters.AddWithValue("@branch", strbranch)
            DR = cmd6.ExecuteReader
            inti = 0
            Do While DR.Read
                inti = inti + 1
                strid = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                strname = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                decqty = If(IsDBNull(DR.Item("bbq")), 0, DR.GetDecimal("bbq"))
                decprice = If(IsDBNull(DR.Item("bbq_rp")), 0, DR.GetDecimal("bbq_rp"))
                decTotal = If(IsDBNull(DR.Item("hrg_modal")), 0, DR.GetDecimal("hrg_modal"))
                decall = decqty
                Dim bl As Boolean = False
                For Each DRsev As DataRow In DtSev.Rows
                    If DRsev(0).ToString.Trim = strid.Trim Then
                        bl = True
                        Exit For
                    End If
                Next
                If bl = False Then
                    Dim drs As DataRow = DtSev.NewRow
                    drs(0) = strid
                    drs(1) = strname
                    drs(2) = decTotal
                    DtSev.Rows.Add(drs)
                End If
                bl = False
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strid.Trim Then
                        bl = True
                        strDr(5) += decall
                        If decprice > 0 Then
                            strDr(6) += decprice
                        Else
                            strDr(6) += Convert.ToDouble(decall * decTotal) / 1.1
                        End If
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
                If bl = False Then
                    If inti = 1 Then
                        Dim strgr2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr2(0) = strcompany
                        strgr2(1) = strperiod
                        strgr2(2) = CboBra.Text
                        strgr2(18) = 1
                        ' The SD spacer uses empty text in columns 3 and 4, while the TLD spacer
                        ' used a single space.
                        strgr2(3) = ""
                        strgr2(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr2)
                        Dim strgr As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr(0) = strcompany
                        strgr(1) = strperiod
                        strgr(2) = CboBra.Text
                        strgr(18) = 0
                        strgr(3) = "SD"
                        strgr(4) = "## S E V   -   S D "
                        strgr(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr)
                    End If
                    Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    NewsrcRow(0) = strcompany
                    NewsrcRow(1) = strperiod
                    NewsrcRow(2) = CboBra.Text
                    NewsrcRow(18) = 0
                    NewsrcRow(3) = strid
                    NewsrcRow(4) = "  " + CStr(inti) + ". " + strid + "( " + strname + " )"
                    NewsrcRow(5) += decall
                    If decprice > 0 Then
                        NewsrcRow(6) += decprice
                    Else
                        NewsrcRow(6) += Convert.ToDouble(decall * decTotal) / 1.1
                    End If
                    NewsrcRow(15) = NewsrcRow(5) + NewsrcRow(7) + NewsrcRow(9) + NewsrcRow(21) - (NewsrcRow(11) + NewsrcRow(13) + NewsrcRow(23))
                    NewsrcRow(16) = NewsrcRow(6) + NewsrcRow(8) + NewsrcRow(10) + NewsrcRow(22) - (NewsrcRow(12) + NewsrcRow(14) + NewsrcRow(24))
                    NewsrcRow(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
                    Dim intx As Integer = 0
                    For Each DRSet As DataRow In DtSetItemsev.Rows
                        intx = intx + 1
                        Dim NewsrcRowSet As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        NewsrcRowSet(0) = strcompany
                        NewsrcRowSet(1) = strperiod
                        NewsrcRowSet(2) = CboBra.Text
                        NewsrcRowSet(18) = 0
                        NewsrcRowSet(3) = strid & DRSet(0)
                        NewsrcRowSet(4) = "    " + CStr(intx) + ". " & DRSet(1)
                        NewsrcRowSet(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRowSet)
                    Next
                End If
            Loop
            DR.Close()
            If inti > 0 Then
                Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                NewsrcRow(0) = strcompany
                NewsrcRow(1) = strperiod
                NewsrcRow(2) = CboBra.Text
                NewsrcRow(18) = 0
                NewsrcRow(3) = "SD"
                NewsrcRow(4) = "TTL ## S E V   -   S D "
                NewsrcRow(17) = "## S E V   -   S D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
            End If
            ' RS block: same handling as SD, against master_sev_rs.
            strMySQL = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@branch AND `jenis`='1' order by `name`"
            Dim cmd5 As New MySqlCommand(strMySQL, con)
            cmd5.Parameters.AddWithValue("@branch", strbranch)
            DR = cmd5.ExecuteReader
            inti = 0
            Do While DR.Read
                inti = inti + 1
                strid = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                strname = IIf(IsDBNull(DR.Item("name")), "", DR.Item("name"))
                decqty = If(IsDBNull(DR.Item("bbq")), 0, DR.GetDecimal("bbq"))
                decprice = If(IsDBNull(DR.Item("bbq_rp")), 0, DR.GetDecimal("bbq_rp"))
                decTotal = If(IsDBNull(DR.Item("hrg_modal")), 0, DR.GetDecimal("hrg_modal"))
                decall = decqty
                Dim bl As Boolean = False
                For Each DRsev As DataRow In DtSev.Rows
                    If DRsev(0).ToString.Trim = strid.Trim Then
                        bl = True
                        Exit For
                    End If
                Next
                If bl = False Then
                    Dim drs As DataRow = DtSev.NewRow
                    drs(0) = strid
                    drs(1) = strname
                    drs(2) = decTotal
                    DtSev.Rows.Add(drs)
                End If
                bl = False
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strid.Trim Then
                        bl = True
                        strDr(5) += decall
                        If decprice > 0 Then
                            strDr(6) += decprice
                        Else
                            strDr(6) += Convert.ToDouble(decall * decTotal) / 1.1
                        End If
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
                If bl = False Then
                    If inti = 1 Then
                        Dim strgr2 As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr2(0) = strcompany
                        strgr2(1) = strperiod
                        strgr2(2) = CboBra.Text
                        strgr2(18) = 1
                        strgr2(3) = ""
                        strgr2(4) = ""
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr2)
                        Dim strgr As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        strgr(0) = strcompany
                        strgr(1) = strperiod
                        strgr(2) = CboBra.Text
                        strgr(18) = 0
                        strgr(3) = "RS"
                        strgr(4) = "## S E V   -   R S "
                        strgr(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(strgr)
                    End If
                    Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    NewsrcRow(0) = strcompany
                    NewsrcRow(1) = strperiod
                    NewsrcRow(2) = CboBra.Text
                    NewsrcRow(18) = 0
                    NewsrcRow(3) = strid
                    ' The RS label puts the space before the period, for example "  2 .ID( NAME
                    ' )".
                    NewsrcRow(4) = "  " + CStr(inti) + " ." + strid + "( " + strname + " )"
                    NewsrcRow(5) += decall
                    If decprice > 0 Then
                        NewsrcRow(6) += decprice
                    Else
                        NewsrcRow(6) += Convert.ToDouble(decall * decTotal) / 1.1
                    End If
                    NewsrcRow(15) = NewsrcRow(5) + NewsrcRow(7) + NewsrcRow(9) + NewsrcRow(21) - (NewsrcRow(11) + NewsrcRow(13) + NewsrcRow(23))
                    NewsrcRow(16) = NewsrcRow(6) + NewsrcRow(8) + NewsrcRow(10) + NewsrcRow(22) - (NewsrcRow(12) + NewsrcRow(14) + NewsrcRow(24))
                    NewsrcRow(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
                    Dim intx As Integer = 0
                    For Each DRSet As DataRow In DtSetItemsev.Rows
                        intx = intx + 1
                        Dim NewsrcRowSet As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        NewsrcRowSet(0) = strcompany
                        NewsrcRowSet(1) = strperiod
                        NewsrcRowSet(2) = CboBra.Text
                        NewsrcRowSet(18) = 0
                        NewsrcRowSet(3) = strid & DRSet(0)
                        NewsrcRowSet(4) = "    " + CStr(intx) + ". " & DRSet(1)
                        NewsrcRowSet(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRowSet)
                    Next
                End If
            Loop
            DR.Close()
            If inti > 0 Then
                Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                NewsrcRow(0) = strcompany
                NewsrcRow(1) = strperiod
                NewsrcRow(2) = CboBra.Text
                NewsrcRow(18) = 0
                NewsrcRow(3) = "RS"
                NewsrcRow(4) = "TTL ## S E V   -   R S "
                NewsrcRow(17) = "## S E V   -   R S "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
            End If

            ' Stock detail per outlet and product. bbq and bbq_rp are added as they are, with no
            ' 1.1 division. Rows are keyed by msisdn plus product to meet the item sub-rows
            ' written above.
            strMySQL = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b where  a.`product`= b.`product` AND a.`branch`=@branch order by b.`desc`"
            Dim cmd4 As New MySqlCommand(strMySQL, con)
            cmd4.Parameters.AddWithValue("@branch", strbranch)
            DR = cmd4.ExecuteReader
            Do While DR.Read
                strid = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                ' strMySQL is reused to hold the product code. The command was already built, so
                ' changing the variable does not affect it.
                strMySQL = IIf(IsDBNull(DR.Item("product")), "", DR.Item("product"))
                strname = IIf(IsDBNull(DR.Item("desc")), "", DR.Item("desc"))
                decqty = If(IsDBNull(DR.Item("bbq")), 0, DR.GetDecimal("bbq"))
                decprice = If(IsDBNull(DR.Item("bbq_rp")), 0, DR.GetDecimal("bbq_rp"))
                decTotal = 0
                strtgl1 = strid + strMySQL
                Dim bl As Boolean = False
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strtgl1.Trim Then
                        bl = True
                        strDr(5) += decqty
                        strDr(6) += decprice
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
                If bl = False Then
                    Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    NewsrcRow(0) = strcompany
                    NewsrcRow(1) = strperiod
                    NewsrcRow(2) = CboBra.Text
                    NewsrcRow(18) = 0
                    ' A key with no matching sub-row gets a new row appended at the end of the
                    ' table, with the product description as its label and no outlet numbering.
                    NewsrcRow(3) = strtgl1
                    NewsrcRow(4) = strname
                    NewsrcRow(5) += decqty
                    NewsrcRow(6) += decprice
                    NewsrcRow(15) = NewsrcRow(5) + NewsrcRow(7) + NewsrcRow(9) + NewsrcRow(21) - (NewsrcRow(11) + NewsrcRow(13) + NewsrcRow(23))
                    NewsrcRow(16) = NewsrcRow(6) + NewsrcRow(8) + NewsrcRow(10) + NewsrcRow(22) - (NewsrcRow(12) + NewsrcRow(14) + NewsrcRow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
                End If
            Loop
            DR.Close()
            ' cmd4 is reused, so @branch stays bound. @dtfrom and @dtto are added only here and
            ' reused by every later query; adding them again would clash with the names already in
            ' the collection.
            strMySQL = "select a.`trdate`,a.`type`,d.category,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code) where a.`branch`=@branch  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            cmd4.CommandText = strMySQL
            ' AddWithValue stores the current string, so reusing strtgl2 later for the supplier
            ' category does not change the bound value.
            cmd4.Parameters.AddWithValue("@dtfrom", strtgl2)
            cmd4.Parameters.AddWithValue("@dtto", strtgl3)
            DR = cmd4.ExecuteReader
            Do While DR.Read
                dt = DR.GetDateTime("trdate")
                strMySQL = IIf(IsDBNull(DR.Item("type")), "", DR.Item("type"))
                strtgl1 = IIf(IsDBNull(DR.Item("category")), "", DR.Item("category"))
                strid = IIf(IsDBNull(DR.Item("to_msisdn")), "", DR.Item("to_msisdn"))
                decall = If(IsDBNull(DR.Item("qty")), 0, DR.GetDecimal("qty"))
                decTotal = If(IsDBNull(DR.Item("modal")), 0, DR.GetDecimal("modal"))
                ' The year is compared as four-digit text, which orders the same as numbers. For
                ' transactions before 2013 the modal is replaced by the outlet's hrg_modal from
                ' DtSev when the msisdn is there, which is why the outlet blocks must run first.
                If dt.ToString("yyyy") < "2013" Then
                    For Each DRsev As DataRow In DtSev.Rows
                        If strid.Trim = DRsev(0).ToString.Trim Then
                            decTotal = DRsev(2)
                            Exit For
                        End If
                    Next
                End If

                Dim bl As Boolean = False
                ' Only existing rows are updated. A to_MSISDN that matches no report row is
                ' skipped, and quantities are posted to the outlet row itself, not to item
                ' sub-rows.
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strid.Trim Then
                        bl = True
                        ' Transactions dated before DTPTgl1 fold into opening stock (columns 5/6).
                        If dt < DTPTgl1.Value.Date Then
                            strDr(5) += decall
                            strDr(6) += decall * decTotal
                        Else
                            ' Type "001" from a supplier whose category equals strkdsuppliercab
                            ' goes to 21/22, and from any other supplier to 7/8. Every other type
                            ' goes to 9/10. Values are quantity times modal, with no 1.1 division.
                            If strMySQL.Trim = "001" Then
                                If strtgl1 = strkdsuppliercab Then
                                    strDr(21) += decall
                                    strDr(22) += decall * decTotal
                                Else
                                    strDr(7) += decall
                                    strDr(8) += decall * decTotal
                                End If
                            Else
                                strDr(9) += decall
                                strDr(10) += decall * decTotal
                            End If
                        End If
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next

            Loop
            DR.Close()
            ' These transactions use the same branch and date parameters. Only rows already on the
            ' report are updated.
            strMySQL = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@branch  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            cmd4.CommandText = strMySQL
            DR = cmd4.ExecuteReader
            Do While DR.Read
                dt = DR.GetDateTime("trdate")
                strid = IIf(IsDBNull(DR.Item("to_msisdn")), "", DR.Item("to_msisdn"))
                decTotal = 0
                decall = If(IsDBNull(DR.Item("qty")), 0, DR.GetDecimal("qty"))
                decTotal = If(IsDBNull(DR.Item("modal")), 0, DR.GetDecimal("modal"))
                Dim decTotalQty, decTotalRp As Decimal
                decTotalQty = 0 : decTotalRp = 0
                decTotalQty = decall * decTotal
                Dim bl As Boolean = False
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If strDr(3).ToString.Trim = strid.Trim Then
                        bl = True
                        ' The sign of the quantity picks the columns. Before DTPTgl1 both signs
                        ' add into opening. Afterwards a positive quantity goes to 9/10, and a
                        ' negative one is subtracted from 13/14, so Qty -5 at modal 2000 raises
                        ' column 13 by 5 and column 14 by 10000, lowering column 15 by 5. A zero
                        ' quantity changes nothing but the recomputed balances.
                        Select Case decall
                            Case Is > 0
                                If dt < DTPTgl1.Value.Date Then
                                    strDr(5) += decall
                                    strDr(6) += decall * decTotal
                                Else
                                    strDr(9) += decall
                                    strDr(10) += decall * decTotal
                                End If
                            Case Is < 0
                                If dt < DTPTgl1.Value.Date Then
                                    strDr(5) += decall
                                    strDr(6) += decall * decTotal
                                Else
                                    strDr(13) -= decall
                                    strDr(14) -= decall * decTotal
                                End If
                        End Select
                        Select Case decTotalRp
                            Case Is > 0
                                If dt < DTPTgl1.Value.Date Then
                                    strDr(6) -= decTotalRp
                                Else
                                    strDr(14) += decTotalRp
                                End If
                        End Select
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
            Loop
            DR.Close()
            ' The unit price per purchase-order line is the line amount after the line discount
            ' disca and the header percentage disc, divided by qty and rounded to 2 places. For
            ' example, qty 10, price 1000, disca 500 and disc 10 give (10000 − 500) − 950 = 8550,
            ' and 8550 / 10 = 855.
            strMySQL = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmd4.CommandText = strMySQL
            DR = cmd4.ExecuteReader
            Do While DR.Read
                strid = IIf(IsDBNull(DR.Item("trno")), "", DR.Item("trno"))
                strMySQL = IIf(IsDBNull(DR.Item("ppn_type")), "", DR.Item("ppn_type"))
                strname = IIf(IsDBNull(DR.Item("product")), "", DR.Item("product"))
                decall = If(IsDBNull(DR.Item("total")), 0, DR.GetDecimal("total"))
                ' ppn_type "1" and "3" are multiplied by 1.1, so 855 becomes 940.5; "2" and any
                ' other value keep the price unchanged. The final loop divides by 1.1 again when
                ' valuing receipts.
                Select Case strMySQL
                    Case "1"    ' Non PPN 
                        decall = Convert.ToDouble(decall) * (1.1)
                    Case "2"    'Include PPN 
                    Case "3"    'PPH 
                        decall = Convert.ToDouble(decall) * (1.1)
                End Select
                Dim bl As Boolean = False
                Dim foundRows() As DataRow
                ' Only the first row for a given PO number and product is kept; later rows for the
                ' same pair are ignored.
                foundRows = DtPOFA.Select("pono='" & strid & "' and product='" & strname & "'", "pono,product")
                For Each objRow As DataRow In foundRows
                    bl = True
                Next
                If bl = False Then
                    Dim newrow As DataRow = DtPOFA.NewRow
                    newrow(0) = strid
                    newrow(1) = strname
                    newrow(2) = decall
                    DtPOFA.Rows.Add(newrow)
                End If

            Loop
            DR.Close()
            ' This query adds purchase orders whose receipts of type 001 with jenis_srn '2' fall
            ' in the period, catching orders dated outside the range. Pairs already in DtPOFA are
            ' skipped.
            strMySQL = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@branch  AND (c.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmd4.CommandText = strMySQL
            DR = cmd4.ExecuteReader
            Do While DR.Read
                strid = IIf(IsDBNull(DR.Item("trno")), "", DR.Item("trno"))
                strMySQL = IIf(IsDBNull(DR.Item("ppn_type")), "", DR.Item("ppn_type"))
                strname = IIf(IsDBNull(DR.Item("product")), "", DR.Item("product"))
                decall = If(IsDBNull(DR.Item("total")), 0, DR.GetDecimal("total"))
                Select Case strMySQL
                    Case "1"    ' Non PPN 
                        decall = Convert.ToDouble(decall) * (1.1)
                    Case "2"    'Include PPN 
                    Case "3"    'PPH 
                        decall = Convert.ToDouble(decall) * (1.1)
                End Select
                Dim bl As Boolean = False
                Dim foundRows() As DataRow
                foundRows = DtPOFA.Select("pono='" & strid & "' and product='" & strname & "'", "pono,product")
                For Each objRow As DataRow In foundRows
                    bl = True
                Next
                If bl = False Then
                    Dim newrow As DataRow = DtPOFA.NewRow
                    newrow(0) = strid
                    newrow(1) = strname
                    newrow(2) = decall
                    DtPOFA.Rows.Add(newrow)
                End If

            Loop
            DR.Close()
            ' The final loop posts receipt lines with jenis_srn '2' for category 3 products, keyed
            ' by the receipt's msisdn plus product to match the item sub-rows.
            strMySQL = "select a.`trdate`,a.`type`,d.category,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmd4.CommandText = strMySQL
            DR = cmd4.ExecuteReader
            Do While DR.Read
                strid = IIf(IsDBNull(DR.Item("ref_no")), "", DR.Item("ref_no"))
                dt = DR.GetDateTime("trdate")
                strtgl1 = IIf(IsDBNull(DR.Item("msisdn")), "", DR.Item("msisdn"))
                strtgl2 = IIf(IsDBNull(DR.Item("category")), "", DR.Item("category"))
                strMySQL = IIf(IsDBNull(DR.Item("type")), "", DR.Item("type"))
                strname = IIf(IsDBNull(DR.Item("product")), "", DR.Item("product"))
                strdesc = IIf(IsDBNull(DR.Item("desc")), "", DR.Item("desc"))
                decall = If(IsDBNull(DR.Item("qty")), 0, DR.GetDecimal("qty"))
                ' The key is built before strtgl1 is reused for the date text in the price lookup
                ' below.
                strkey = strtgl1 + strname

                decTotal = 0
                ' Type "001" takes its price from DtPOFA using the receipt's ref_no as the PO
                ' number, and the last matching row wins. If no row matches, the price stays 0.
                If strMySQL = "001" Then
                    Dim foundRows() As DataRow
                    foundRows = DtPOFA.Select("pono='" & strid & "' and product='" & strname & "'", "pono,product")
                    For Each objRow As DataRow In foundRows
                        decTotal = objRow(2)
                    Next
                Else
                    ' Any error during the lookup is swallowed, leaving decTotal at whatever it
                    ' held then, 0 if no entry had been reached.
                    Try
                        ' The price history for the product is walked in tgl order, comparing the
                        ' receipt date as yyyyMMdd text with column 1. An exact date takes that
                        ' price and stops, an earlier date takes its price and keeps going, and a
                        ' later date stops. For example, history entries priced 100 then 120
                        ' around a receipt dated between them yield 100.
                        Dim foundRow() As DataRow = DtProductPrc.Select("product='" & strname & "'", "product,tgl")
                        Dim rowx As DataRow
                        For Each rowx In foundRow
                            strtgl1 = dt.ToString("yyyyMMdd")
                            If strtgl1 = rowx(1) Then
                                decTotal = rowx(2)
                                Exit For
                            ElseIf strtgl1 > rowx(1) Then
                                decTotal = rowx(2)
                            ElseIf strtgl1 < rowx(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                End If
                Dim bl As Boolean = False
                For Each strDr As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' The trimmed column 3 is compared with the untrimmed key, so trailing spaces
                    ' in msisdn or product would prevent a match.
                    If strDr(3).ToString.Trim = strkey Then
                        bl = True
                        ' Routing follows the rule used for the transactions above, except that
                        ' type "003" also goes to 21/22. Every value here is quantity times price
                        ' divided by 1.1.
                        If dt < DTPTgl1.Value.Date Then
                            strDr(5) += decall
                            strDr(6) += Convert.ToDouble(decall * decTotal) / 1.1
                        Else
                            If strMySQL = "001" Then
                                If strtgl2 = strkdsuppliercab Then
                                    strDr(21) += decall
                                    strDr(22) += Convert.ToDouble(decall * decTotal) / 1.1
                                Else
                                    strDr(7) += decall
                                    strDr(8) += Convert.ToDouble(decall * decTotal) / 1.1
                                End If
                            ElseIf strMySQL = "003" Then
                                strDr(21) += decall
                                strDr(22) += Convert.ToDouble(decall * decTotal) / 1.1
                            Else
                                strDr(9) += decall
                                strDr(10) += Convert.ToDouble(decall * decTotal) / 1.1
                            End If
                        End If
                        strDr(15) = strDr(5) + strDr(7) + strDr(9) + strDr(21) - (strDr(11) + strDr(13) + strDr(23))
                        strDr(16) = strDr(6) + strDr(8) + strDr(10) + strDr(22) - (strDr(12) + strDr(14) + strDr(24))
                        Exit For
                    End If
                Next
                ' An unmatched receipt gets a new row appended at the end of the table, labelled
                ' with the product description, with no header or numbering.
                If bl = False Then
                    Dim NewsrcRow As DataRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    NewsrcRow(0) = strcompany
                    NewsrcRow(1) = strperiod
                    NewsrcRow(2) = CboBra.Text
                    NewsrcRow(18) = 0
                    NewsrcRow(3) = strkey
                    NewsrcRow(4) = strdesc
                    If dt < DTPTgl1.Value.Date Then
                        NewsrcRow(5) += decall
                        NewsrcRow(6) += Convert.ToDouble(decall * decTotal) / 1.1
                    Else
                        If strMySQL = "001" Then
                            If strtgl2 = strkdsuppliercab Then
                                NewsrcRow(21) += decall
                                NewsrcRow(22) += Convert.ToDouble(decall * decTotal) / 1.1
                            Else
                                NewsrcRow(7) += decall
                                NewsrcRow(8) += Convert.ToDouble(decall * decTotal) / 1.1
                            End If
                        ElseIf strMySQL = "003" Then
                            NewsrcRow(21) += decall
                            NewsrcRow(22) += Convert.ToDouble(decall * decTotal) / 1.1
                        Else
                            NewsrcRow(9) += decall
                            NewsrcRow(10) += Convert.ToDouble(decall * decTotal) / 1.1
                        End If
                    End If
                    NewsrcRow(15) = NewsrcRow(5) + NewsrcRow(7) + NewsrcRow(9) + NewsrcRow(21) - (NewsrcRow(11) + NewsrcRow(13) + NewsrcRow(23))
                    NewsrcRow(16) = NewsrcRow(6) + NewsrcRow(8) + NewsrcRow(10) + NewsrcRow(22) - (NewsrcRow(12) + NewsrcRow(14) + NewsrcRow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewsrcRow)
                End If
            Loop
            DR.Close()
        Catch ex As Exception
            ' Any failure stops the remaining steps. Rows already added stay in the table, so the
            ' report can be partly filled.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The connection is closed after the Try, so it is also closed after an error that was
        ' caught.
        con.Close()
    End Sub

End Class
