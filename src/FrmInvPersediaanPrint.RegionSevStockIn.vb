' Builds the regional stock summary for the SEV sections of the inventory report in the
' DtPersediaanGlobal table of DSLapInventory1, using a single MySQL connection that is closed in
' the Finally block. It first reads the TLD, SD and RS master tables to lay out each section: a
' blank row, a heading, a numbered section row, one item row per DtSetItemsev row and a total row.
' Later passes only add amounts into rows found by the key in column 3, so they depend on that
' layout. The stock detail and receipt passes can also append rows. Records dated before DTPTgl1
' go into the opening columns 5/6, and the rest go into period columns. Each touched row then has
' its quantity balance recomputed in column 15 and its value balance in column 16. Purchase-order
' unit prices are gathered into a local table before the final receipt pass, which needs them.
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs strictly top to bottom, and each pass relies on rows added by the passes before it. Two
    ''' passes add into existing rows and never create one: trhsrnefa and trhsrnefb. A record there
    ''' whose key has no row is skipped. The method appends to DtPersediaanGlobal and to DtSev and
    ''' never clears them, so a second call adds onto what the first call left.
    ''' </summary>
    Sub P_RegionmasuksevNew()
        Dim cn_CONR As New Global.MySql.Data.MySqlClient.MySqlConnection
        ' The connection comes from NorneMex1.F_con and is opened once before the Try. Every
        ' reader below runs on it in turn.
        cn_CONR = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim dr_cnR As MySqlDataReader
        Dim CmdR As MySqlCommand

        Dim StrSQL As String
        Dim strnm As String


        Dim dec1 As Decimal
        Dim decQty As Decimal
        Dim dechrgmdl As Decimal
        Dim Curr As Decimal
        Dim StrTgl1 As String
        Dim StrTgl2 As String
        Dim StrTgl3 As String
        Dim dttgl As Date
        Dim dttgl1 As Date

        Dim dr As DataRow
        Dim drRow As DataRow
        Dim drpr As DataRow

        ' StrTgl3 (the date in cell 1 of the active CboPeriod row) and StrTgl2 (DTPTgl2) bound the
        ' transaction queries. DTPTgl1 is compared later, per record, to decide whether a record
        ' counts as opening balance or as period movement.
        StrTgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        StrTgl3 = CType(CboPeriod.ActiveRow.Cells(1).Value, Date).ToString("yyyy-MM-dd")
        StrTgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")


        Dim DtPPNTGLMSISDN As DataTable

        Dim dc1, dc2, dc3 As DataColumn
        Dim drPPNTGLMSISDN As DataRow
        Dim blnfound As Boolean
        Dim StrPONO As String
        Dim StrRefNo As String
        Dim StrTrtype As String
        Dim StrType As String
        Dim StrSuplCat As String
        Dim StrCabSupl As String
        Dim strmsisdn As String

        ' Local lookup of net unit prices keyed by branch & PO number plus product. It is filled
        ' by the two purchase-order passes and read by the final receipt pass for receipts of type
        ' "001". harga defaults to 0.
        DtPPNTGLMSISDN = New DataTable
        dc1 = New DataColumn
        dc2 = New DataColumn
        dc3 = New DataColumn
        dc1.ColumnName = "pono"
        dc2.ColumnName = "product"
        dc3.ColumnName = "harga"
        dc3.DataType = System.Type.GetType("System.Decimal")
        dc3.DefaultValue = 0
        DtPPNTGLMSISDN.Columns.Add(dc1)
        DtPPNTGLMSISDN.Columns.Add(dc2)
        DtPPNTGLMSISDN.Columns.Add(dc3)

        Dim StrCab As String
        Dim StrCat As String

        ' StrCabSupl holds the supplier category that DtSupplierCab gives for a branch. It is
        ' compared with a transaction's supplier category to choose between columns 21/22 and 7/8.
        StrCabSupl = ""
        ''TLD
        cn_CONR.Open()
        Try

        ' count numbers the master records of the current section and is reset before each section
        ' pass. Being Int16, it raises an overflow if one pass reads more than 32767 records.
        Dim count As Int16
        count = 0
        ' "all" is matched after lowercasing and trimming, and then drops the region filter. The
        ' @region parameter is still added below, but only the filtered query text uses it.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_tld` a,`master_region_detail` b where a.`branch`=b.`kd_branch` order by a.branch,a.`name`"
        Else
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_tld` a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND b.`kd_region`=@region order by a.branch,a.`name`"
        End If

        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        dr_cnR = CmdR.ExecuteReader

        ' Each TLD master record registers its branch & msisdn in DtSev and adds its bbq quantity
        ' and value into the single numbered "TLD" section row.
        Do While dr_cnR.Read()
            count = count + 1
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("msisdn")) = True, "", dr_cnR.Item("msisdn"))
            strnm = IIf(IsDBNull(dr_cnR.Item("name")) = True, "", dr_cnR.Item("name")) & " m1"
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("bbq")) = True, 0, dr_cnR.GetDecimal("bbq"))
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("bbq_rp")) = True, 0, dr_cnR.GetDecimal("bbq_rp"))
            dechrgmdl = IIf(IsDBNull(dr_cnR.GetDecimal("hrg_modal")) = True, 0, dr_cnR.GetDecimal("hrg_modal"))
            ' In the master passes, bbq is the quantity, bbq_rp a ready-made value and hrg_modal a
            ' unit cost.
            decQty = dec1
            blnfound = False


            ' DtSev gets one row per branch & msisdn. If the key is already there, the row keeps
            ' the first record's name and cost.
            For Each drRow In DtSev.Rows
                If drRow.Item(0).ToString.Trim = StrCab & strmsisdn.Trim Then
                    blnfound = True
                    Exit For
                End If
            Next
            If blnfound = False Then
                drpr = DtSev.NewRow
                drpr.Item(0) = (StrCab & strmsisdn)
                drpr.Item(1) = strnm
                drpr.Item(2) = dechrgmdl
                DtSev.Rows.Add(drpr)
            End If


            ' When bbq_rp is positive it is taken as the value. Otherwise the value is derived
            ' from cost: for example, bbq 10 and hrg_modal 1100 add 10 × 1100 / 1.1 = 10000 to
            ' column 6.
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = "TLD" Then
                    blnfound = True
                    dr(5) += decQty
                    If Curr > 0 Then
                        dr(6) += Curr
                    Else
                        dr(6) += (decQty * dechrgmdl / 1.1)
                    End If
                    ' Column 15 is (5 + 7 + 9 + 21) − (11 + 13 + 23), and column 16 is the same
                    ' pattern over 6, 8, 10, 22 minus 12, 14, 24. Columns 11, 12, 23 and 24 are
                    ' read here but never written by this method.
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

            If blnfound = False Then
                If count = 1 Then
                    ' Only the first master record of a section builds the heading rows. The
                    ' heading row has no key, so from the second record on the search above stops
                    ' at the numbered "1. TLD" row keyed "TLD", and the record is added there.
                    drPr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    ' The separator row carries 1 in column 18, while every other row added here
                    ' carries 0. Its key " " trims to an empty string.
                    drPr(0) = strcompany
                    drPr(1) = strperiod
                    drPr(2) = CboBra.Text
                    drPr(18) = 1
                    drPr(3) = " "
                    drPr(4) = " "


                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drPr)
                    ' The heading row has an empty key and carries the section label in both
                    ' column 4 and column 17.
                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = ""
                    drpr(4) = "## S E V   -   T L D "
                    drpr(17) = "## S E V   -   T L D "

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                End If
                ' The numbered section row takes key "TLD". Every later TLD record and TLD
                ' transaction adds into it, because lookups stop at the first row whose key
                ' matches.
                drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drpr(0) = strcompany
                drpr(1) = strperiod
                drpr(2) = CboBra.Text
                drpr(18) = 0
                drpr(3) = "TLD"
                drpr(4) = "  " & count & ". TLD( TLD )"

                ' The new row starts from the first record's amounts, using the same value rule as
                ' the accumulation above.
                drpr(5) += decQty
                If Curr > 0 Then
                    drpr(6) += Curr
                Else
                    drpr(6) += (decQty * dechrgmdl / 1.1)
                End If
                drpr(15) = (drpr(5) + drpr(7) + drpr(9) + drpr(21)) - (drpr(11) + drpr(13) + drpr(23))
                drpr(16) = (drpr(6) + drpr(8) + drpr(10) + drpr(22)) - (drpr(12) + drpr(14) + drpr(24))
                drpr(17) = "## S E V   -   T L D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)

                Dim intRow As Int32

                intRow = 0
                ' One item row per DtSetItemsev row, keyed "TLD" & its column 0 and labelled with
                ' a running number and column 1. The stock detail and receipt passes add into
                ' these rows when their keys match.
                For Each drSup As DataRow In DtSetItemsev.Rows
                    intRow = intRow + 1
                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = "TLD" & drSup(0)
                    drpr(4) = "    " & intRow & ". " & drSup(1)
                    drpr(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                Next
            End If
        Loop
        If count > 0 Then
            ' The total row reuses key "TLD" but comes after the numbered row, so every later
            ' lookup by key still stops at the numbered row. This row holds only labels.
            drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drpr(0) = strcompany
            drpr(1) = strperiod
            drpr(2) = CboBra.Text
            drpr(18) = 0
            drpr(3) = "TLD"
            drpr(4) = "TTL ## S E V   -   T L D "
            drpr(17) = "## S E V   -   T L D "

            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
        End If
        ' The reader must be closed before the next ExecuteReader, because MySql.Data allows only
        ' one open reader per connection.
        dr_cnR.Close()

        ' The SD pass is the TLD pass over master_sev_sd, limited to jenis '1'. Names are stored
        ' in DtSev without the " m1" suffix.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_sd` a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND a.`jenis`='1' order by a.branch,a.`name`"
        Else
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_sd` a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND b.`kd_region`=@region AND a.`jenis`='1' order by a.branch,a.`name`"
        End If


        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        dr_cnR = CmdR.ExecuteReader

        ' Resetting count lets the first SD record build the SD heading rows and number the
        ' section row "1.".
        count = 0
        Do While dr_cnR.Read()
            count = count + 1
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("msisdn")) = True, "", dr_cnR.Item("msisdn"))
            strnm = IIf(IsDBNull(dr_cnR.Item("name")) = True, "", dr_cnR.Item("name"))
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("bbq")) = True, 0, dr_cnR.GetDecimal("bbq"))
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("bbq_rp")) = True, 0, dr_cnR.GetDecimal("bbq_rp"))
            dechrgmdl = IIf(IsDBNull(dr_cnR.GetDecimal("hrg_modal")) = True, 0, dr_cnR.GetDecimal("hrg_modal"))
            decQty = dec1
            blnfound = False


            For Each drRow In DtSev.Rows
                If drRow.Item(0).ToString.Trim = StrCab & strmsisdn.Trim Then
                    blnfound = True
                    Exit For
                End If
            Next
            If blnfound = False Then
                drpr = DtSev.NewRow
                drpr.Item(0) = (StrCab & strmsisdn)
                drpr.Item(1) = strnm
                drpr.Item(2) = dechrgmdl
                DtSev.Rows.Add(drpr)
            End If



            ' Same accumulation as the TLD pass, keyed "SD"; from the second record on, records
            ' add into the numbered SD row.
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = "SD" Then
                    blnfound = True
                    dr(5) += decQty
                    If Curr > 0 Then
                        dr(6) += Curr
                    Else
                        dr(6) += (decQty * dechrgmdl / 1.1)
                    End If
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

            ' The separator and heading rows are added only for the first record. Later records
            ' always find the numbered "SD" row first, so this block runs once per pass unless an
            ' "SD" row already exists from an earlier call.
            If blnfound = False Then
                If count = 1 Then
                    drPr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drPr(0) = strcompany
                    drPr(1) = strperiod
                    drPr(2) = CboBra.Text
                    drPr(18) = 1
                    drPr(3) = ""
                    drPr(4) = ""

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drPr)

                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = ""
                    drpr(4) = "## S E V   -   S D "
                    drpr(17) = "## S E V   -   S D "

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                End If
                drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drpr(0) = strcompany
                drpr(1) = strperiod
                drpr(2) = CboBra.Text
                drpr(18) = 0
                drpr(3) = "SD"
                drpr(4) = "  " & count & ". SD( SD )"

                drpr(5) += decQty
                If Curr > 0 Then
                    drpr(6) += Curr
                Else
                    drpr(6) += (decQty * dechrgmdl / 1.1)
                End If

                drpr(15) = (drpr(5) + drpr(7) + drpr(9) + drpr(21)) - (drpr(11) + drpr(13) + drpr(23))
                drpr(16) = (drpr(6) + drpr(8) + drpr(10) + drpr(22)) - (drpr(12) + drpr(14) + drpr(24))
                drpr(17) = "## S E V   -   S D "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)

                Dim intRow As Int32

                intRow = 0
                For Each drSup As DataRow In DtSetItemsev.Rows
                    intRow = intRow + 1
                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = "SD" & drSup(0)
                    drpr(4) = "    " & intRow & ". " & drSup(1)
                    drpr(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                Next
            End If
        Loop

        dr_cnR.Close()
        ' The reader is already closed here, unlike in the TLD pass. The total row again comes
        ' after the numbered row, so key lookups still land on the numbered row.
        If count > 0 Then
            drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drpr(0) = strcompany
            drpr(1) = strperiod
            drpr(2) = CboBra.Text
            drpr(18) = 0
            drpr(3) = "SD"
            drpr(4) = "TTL ## S E V   -   S D "
            drpr(17) = "## S E V   -   S D "
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
        End If

        ' The RS pass repeats the same layout over master_sev_rs with jenis '1'.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_rs` a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND a.`jenis`='1' order by a.branch,a.`name`"


        Else
            StrSQL = "SELECT a.branch,a.`msisdn`,a.`name`,a.`bbq`,a.`bbq_rp`,a.`hrg_modal`,a.`saldo` FROM `master_sev_rs` a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND b.`kd_region`=@region AND a.`jenis`='1' order by a.branch,a.`name`"
        End If


        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        dr_cnR = CmdR.ExecuteReader
        count = 0
        Do While dr_cnR.Read()
            count = count + 1
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("msisdn")) = True, "", dr_cnR.Item("msisdn"))
            strnm = IIf(IsDBNull(dr_cnR.Item("name")) = True, "", dr_cnR.Item("name"))
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("bbq")) = True, 0, dr_cnR.GetDecimal("bbq"))
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("bbq_rp")) = True, 0, dr_cnR.GetDecimal("bbq_rp"))
            dechrgmdl = IIf(IsDBNull(dr_cnR.GetDecimal("hrg_modal")) = True, 0, dr_cnR.GetDecimal("hrg_modal"))
            decQty = dec1
            blnfound = False


            For Each drRow In DtSev.Rows
                If drRow.Item(0).ToString.Trim = StrCab & strmsisdn.Trim Then
                    blnfound = True
                    Exit For
                End If
            Next
            If blnfound = False Then
                drpr = DtSev.NewRow
                drpr.Item(0) = (StrCab & strmsisdn)
                drpr.Item(1) = strnm
                drpr.Item(2) = dechrgmdl
                DtSev.Rows.Add(drpr)
            End If

            ' Same accumulation keyed "RS"; from the second record on, records add into the
            ' numbered RS row.
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = "RS" Then
                    blnfound = True
                    dr(5) += decQty
                    If Curr > 0 Then
                        dr(6) += Curr
                    Else
                        dr(6) += (decQty * dechrgmdl / 1.1)
                    End If
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

            If blnfound = False Then
                If count = 1 Then
                    drPr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drPr(0) = strcompany
                    drPr(1) = strperiod
                    drPr(2) = CboBra.Text
                    drPr(18) = 1
                    drPr(3) = ""
                    drPr(4) = ""

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drPr)

                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = ""
                    drpr(4) = "## S E V   -   R S "
                    drpr(17) = "## S E V   -   R S "

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                End If
                drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drpr(0) = strcompany
                drpr(1) = strperiod
                drpr(2) = CboBra.Text
                drpr(18) = 0
                drpr(3) = "RS"
                drpr(4) = "  " & count & " .RS( RS )"

                drpr(5) += decQty
                If Curr > 0 Then
                    drpr(6) += Curr
                Else
                    drpr(6) += (decQty * dechrgmdl / 1.1)
                End If

                drpr(15) = (drpr(5) + drpr(7) + drpr(9) + drpr(21)) - (drpr(11) + drpr(13) + drpr(23))
                drpr(16) = (drpr(6) + drpr(8) + drpr(10) + drpr(22)) - (drpr(12) + drpr(14) + drpr(24))
                drpr(17) = "## S E V   -   R S "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)

                Dim intRow As Int32

                intRow = 0
                For Each drSup As DataRow In DtSetItemsev.Rows
                    intRow = intRow + 1
                    drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drpr(0) = strcompany
                    drpr(1) = strperiod
                    drpr(2) = CboBra.Text
                    drpr(18) = 0
                    drpr(3) = "RS" & drSup(0)
                    drpr(4) = "    " & intRow & ". " & drSup(1)
                    drpr(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
                Next
            End If
        Loop
        dr_cnR.Close()
        If count > 0 Then
            drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            drpr(0) = strcompany
            drpr(1) = strperiod
            drpr(2) = CboBra.Text
            drpr(18) = 0
            drpr(3) = "RS"
            drpr(4) = "TTL ## S E V   -   R S "
            drpr(17) = "## S E V   -   R S "
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)
        End If
        ' Stock detail rows add bbq as a quantity and bbq_rp as a value into per-product rows,
        ' with no cost-based fallback.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.`branch`,a.jenis_sev,a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b,`master_region_detail` c where  a.`product`= b.`product` AND a.`branch`=c.`kd_branch`  order by a.`branch`,b.`desc`"
        Else
            StrSQL = "select a.`branch`,a.jenis_sev,a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b,`master_region_detail` c where  a.`product`= b.`product` AND a.`branch`=c.`kd_branch` AND c.`kd_region`=@region order by a.`branch`,b.`desc`"
        End If
        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            StrTrtype = IIf(IsDBNull(dr_cnR.Item("jenis_sev")) = True, "", dr_cnR.Item("jenis_sev"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("msisdn")) = True, "", dr_cnR.Item("msisdn"))
            StrCat = IIf(IsDBNull(dr_cnR.Item("product")) = True, "", dr_cnR.Item("product"))
            strnm = IIf(IsDBNull(dr_cnR.Item("desc")) = True, "", dr_cnR.Item("desc"))
            ' Here bbq is read into dechrgmdl and used as the quantity added to column 5, while
            ' bbq_rp goes straight into column 6.
            dechrgmdl = IIf(IsDBNull(dr_cnR.GetDecimal("bbq")) = True, 0, dr_cnR.GetDecimal("bbq"))
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("bbq_rp")) = True, 0, dr_cnR.GetDecimal("bbq_rp"))

            dec1 = 0

            ' The key defaults to msisdn & product. A jenis_sev of 1, 2 or 3 replaces msisdn with
            ' "TLD", "SD" or "RS", so for example jenis_sev "2" with product P gives "SD" & P,
            ' matching an SD item row built from DtSetItemsev.
            StrPONO = strmsisdn & StrCat
            Select Case StrTrtype
                Case "1"
                    StrPONO = "TLD" & StrCat
                Case "2"
                    StrPONO = "SD" & StrCat
                Case "3"
                    StrPONO = "RS" & StrCat
            End Select

            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = StrPONO.Trim Then
                    blnfound = True


                    dr(5) = dr(5) + dechrgmdl
                    dr(6) = dr(6) + Curr
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))


                    Exit For
                End If
            Next
            ' A key with no row gets a new row at the end of the table, after all section total
            ' rows. It has no label in column 17.
            If blnfound = False Then
                drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drpr(0) = strcompany
                drpr(1) = strperiod
                drpr(2) = CboBra.Text
                drpr(18) = 0
                drpr(3) = StrPONO
                drpr(4) = strnm
                drpr(5) += dechrgmdl
                drpr(6) += Curr
                drpr(15) = (drpr(5) + drpr(7) + drpr(9) + drpr(21)) - (drpr(11) + drpr(13) + drpr(23))
                drpr(16) = (drpr(6) + drpr(8) + drpr(10) + drpr(22)) - (drpr(12) + drpr(14) + drpr(24))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)

            End If

        Loop
        dr_cnR.Close()
        ' trhsrnefa movements inside StrTgl3..StrTgl2 are added into the numbered TLD/SD/RS
        ' section rows, chosen by the "to" field. The left join keeps movements that have no
        ' supplier match, with category read as "".
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.branch,a.`trdate`,a.`type`,d.category,a.`to`,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),`master_region_detail` c where a.`branch`=c.`kd_branch` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`"
        Else
            StrSQL = "select a.branch,a.`trdate`,a.`type`,d.category,a.`to`,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),`master_region_detail` c where a.`branch`=c.`kd_branch` AND c.`kd_region`=@region  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`"

        End If
        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        CmdR.Parameters.AddWithValue("@tgl1", StrTgl3)
        CmdR.Parameters.AddWithValue("@tgl2", StrTgl2)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            ' trdate is read without a DBNull check. It is the date compared with DTPTgl1 below.
            dttgl = dr_cnR.GetDateTime("trdate")
            StrTrtype = IIf(IsDBNull(dr_cnR.Item("to")) = True, "", dr_cnR.Item("to"))
            strnm = IIf(IsDBNull(dr_cnR.Item("type")) = True, "", dr_cnR.Item("type"))
            StrSuplCat = IIf(IsDBNull(dr_cnR.Item("category")) = True, "", dr_cnR.Item("category"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("to_msisdn")) = True, "", dr_cnR.Item("to_msisdn"))
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("qty")) = True, 0, dr_cnR.GetDecimal("qty"))
            ' "to" values 1, 2 and 3 become the section keys. Any other value is used unchanged as
            ' the key.
            Select Case StrTrtype
                Case "1"
                    StrTrtype = "TLD"
                Case "2"
                    StrTrtype = "SD"
                Case "3"
                    StrTrtype = "RS"
            End Select
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("modal")) = True, 0, dr_cnR.GetDecimal("modal"))
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = StrTrtype.Trim Then
                    blnfound = True

                    ' Movements before DTPTgl1 fold into the opening columns at qty × modal. For
                    ' example, qty 5 and modal 2000 add 5 to column 5 and 10000 to column 6.
                    If dttgl < DTPTgl1.Value.Date Then
                        dr(5) = dr(5) + dec1
                        dr(6) = dr(6) + (dec1 * Curr)
                    Else
                        ' Within the period, type "001" is split by supplier. A supplier category
                        ' equal to the branch's DtSupplierCab value goes to 21/22, and any other
                        ' goes to 7/8. All other types go to 9/10.
                        If strnm.Trim = "001" Then
                            ' StrCabSupl is reset per record. If DtSupplierCab has no row for
                            ' this branch, the comparison uses "".
                            StrCabSupl = ""
                            ' Only the first DtSupplierCab row for the branch is used, and its
                            ' column 1 is the category compared. The branch text is placed into
                            ' the filter unescaped.
                            For Each drSup As DataRow In DtSupplierCab.Select("cabang='" & StrCab & "'", "cabang")
                                StrCabSupl = drSup(1)
                                Exit For
                            Next
                            If StrSuplCat = StrCabSupl Then

                                dr(21) = dr(21) + dec1
                                dr(22) = dr(22) + (dec1 * Curr)
                            Else

                                dr(7) = dr(7) + dec1
                                dr(8) = dr(8) + (dec1 * Curr)
                            End If
                        Else
                            dr(9) = dr(9) + dec1
                            dr(10) = dr(10) + (dec1 * Curr)
                        End If
                    End If
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

        Loop
        dr_cnR.Close()
        ' trhsrnefb movements are added into the section rows like the previous pass, but the sign
        ' of Qty decides the target columns within the period.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.branch,a.`trdate`,a.`to`,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefb a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`"

        Else
            StrSQL = "select a.branch,a.`trdate`,a.`to`,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefb a,`master_region_detail` b where a.`branch`=b.`kd_branch` AND b.`kd_region`=@region  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`"
        End If
        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        CmdR.Parameters.AddWithValue("@tgl1", StrTgl3)
        CmdR.Parameters.AddWithValue("@tgl2", StrTgl2)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            dttgl = dr_cnR.GetDateTime("trdate")
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("to_msisdn")) = True, "", dr_cnR.Item("to_msisdn"))
            Curr = 0
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("qty")) = True, 0, dr_cnR.GetDecimal("qty"))

            StrTrtype = IIf(IsDBNull(dr_cnR.Item("to")) = True, "", dr_cnR.Item("to"))
            Select Case StrTrtype
                Case "1"
                    StrTrtype = "TLD"
                Case "2"
                    StrTrtype = "SD"
                Case "3"
                    StrTrtype = "RS"
            End Select
            Dim Curr2 As Decimal
            Dim Curr3 As Decimal
            ' Curr is set to 0 just above and then overwritten here with modal. Curr3 holds qty ×
            ' modal but does not feed into any column.
            Curr = IIf(IsDBNull(dr_cnR.GetDecimal("modal")) = True, 0, dr_cnR.GetDecimal("modal"))
            Curr2 = 0
            Curr3 = 0
            Curr3 = dec1 * Curr
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If dr(3).ToString.Trim = StrTrtype.Trim Then
                    blnfound = True

                    ' A positive quantity inside the period goes to 9/10. For example, qty 3 and
                    ' modal 1000 add 3 and 3000. A zero quantity matches neither case, so only the
                    ' balances are recomputed.
                    Select Case dec1
                        Case Is > 0
                            If dttgl < DTPTgl1.Value.Date Then
                                dr(5) = dr(5) + dec1
                                dr(6) = dr(6) + (dec1 * Curr)

                            Else
                                dr(9) = dr(9) + dec1
                                dr(10) = dr(10) + (dec1 * Curr)
                            End If
                        ' A negative quantity dated before DTPTgl1 lowers the opening balance.
                        ' Inside the period, column 13 receives its absolute quantity and 14 that
                        ' quantity × modal.
                        Case Is < 0
                            If dttgl < DTPTgl1.Value.Date Then
                                dr(5) = dr(5) + dec1
                                dr(6) = dr(6) + (dec1 * Curr)
                            Else
                                dr(13) = dr(13) - dec1
                                dr(14) = dr(14) - (dec1 * Curr)

                            End If
                    End Select

                    If Curr2 > 0 Then
                        If dttgl < DTPTgl1.Value.Date Then
                            dr(6) = dr(6) - Curr2

                        Else
                            dr(14) = dr(14) + Curr2
                        End If
                    End If

                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

        Loop
        dr_cnR.Close()


        ' Collects a net unit price per PO line dated within the range. The formula is ((qty ×
        ' price − disca) minus disc% of that) / qty, rounded to 2 places. For example, qty 10,
        ' price 1000, disca 500 and disc 10 give (9500 − 950) / 10 = 855.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,`master_region_detail` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=c.`kd_branch` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`,b.`product`"
        Else
            StrSQL = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,`master_region_detail` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=c.`kd_branch` AND c.`kd_region`=@region  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`,b.`product`"
        End If
        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        CmdR.Parameters.AddWithValue("@tgl1", StrTgl3)
        CmdR.Parameters.AddWithValue("@tgl2", StrTgl2)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            ' The PO key is branch & trno, the same form the receipt pass later builds as branch &
            ' ref_no.
            StrPONO = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch")) & IIf(IsDBNull(dr_cnR.Item("trno")) = True, "", dr_cnR.Item("trno"))
            StrTrtype = IIf(IsDBNull(dr_cnR.Item("ppn_type")) = True, "", dr_cnR.Item("ppn_type"))
            StrCat = IIf(IsDBNull(dr_cnR.Item("product")) = True, "", dr_cnR.Item("product"))
            ' A NULL total from MySQL is stored as 0 here.
            dec1 = IIf(IsDBNull(dr_cnR.Item("total")) = True, 0, dr_cnR.Item("total"))
            ' ppn_type 1 or 3 multiplies the unit price by 1.1 (855 becomes 940.5), type 2 leaves
            ' it unchanged, and any other value also leaves it unchanged.
            Select Case StrTrtype
                Case "1"
                    dec1 = dec1 * 1.1
                Case "2"
                Case "3"
                    dec1 = dec1 * 1.1
            End Select
            blnfound = False
            ' Only the first price seen for a PO and product pair is kept. Later duplicates are
            ' ignored.
            For Each drRow In DtPPNTGLMSISDN.Select("pono='" & StrPONO & "' and product='" & StrCat & "'", "pono,product")
                blnfound = True
                Exit For
            Next

            If blnfound = False Then
                drPPNTGLMSISDN = DtPPNTGLMSISDN.NewRow
                drPPNTGLMSISDN.Item(0) = StrPONO
                drPPNTGLMSISDN.Item(1) = StrCat
                drPPNTGLMSISDN.Item(2) = dec1
                DtPPNTGLMSISDN.Rows.Add(drPPNTGLMSISDN)
            End If

        Loop
        dr_cnR.Close()
        ' Adds prices for POs whose type-001, jenis_srn-2 receipt falls in the range, even when
        ' the PO itself is dated outside it. Pairs already collected by the first pass keep their
        ' first price.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND a.`branch`=d.`kd_branch` AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`branch`,a.`trno`,b.`product`"
        Else
            StrSQL = "select a.branch,a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c,`master_region_detail` d where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND a.`branch`=d.`kd_branch` AND d.`kd_region`=@region  AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`branch`,a.`trno`,b.`product`"

        End If

        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        CmdR.Parameters.AddWithValue("@tgl1", StrTgl3)
        CmdR.Parameters.AddWithValue("@tgl2", StrTgl2)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            StrPONO = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch")) & IIf(IsDBNull(dr_cnR.Item("trno")) = True, "", dr_cnR.Item("trno"))
            StrTrtype = IIf(IsDBNull(dr_cnR.Item("ppn_type")) = True, "", dr_cnR.Item("ppn_type"))
            StrCat = IIf(IsDBNull(dr_cnR.Item("product")) = True, "", dr_cnR.Item("product"))
            dec1 = IIf(IsDBNull(dr_cnR.Item("total")) = True, 0, dr_cnR.Item("total"))
            Select Case StrTrtype
                Case "1"
                    dec1 = dec1 * 1.1
                Case "2"
                Case "3"
                    dec1 = dec1 * 1.1
            End Select
            blnfound = False
            For Each drRow In DtPPNTGLMSISDN.Select("pono='" & StrPONO & "' and product='" & StrCat & "'", "pono,product")
                blnfound = True
                Exit For
            Next

            If blnfound = False Then
                drPPNTGLMSISDN = DtPPNTGLMSISDN.NewRow
                drPPNTGLMSISDN.Item(0) = StrPONO
                drPPNTGLMSISDN.Item(1) = StrCat
                drPPNTGLMSISDN.Item(2) = dec1
                DtPPNTGLMSISDN.Rows.Add(drPPNTGLMSISDN)
            End If

        Loop
        dr_cnR.Close()
        ' Final pass: receipt lines of category-3 products with jenis_srn '2' are valued at a unit
        ' price and added into item rows keyed by section & product. Rows are created when
        ' missing.
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSQL = "select a.branch,a.`trdate`,a.jenis_sev,a.`type`,d.category,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=e.`kd_branch` AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`,c.`desc`"
        Else
            StrSQL = "select a.branch,a.`trdate`,a.jenis_sev,a.`type`,d.category,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c,`master_region_detail` e where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=e.`kd_branch` AND e.`kd_region`=@region  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.branch,a.`trno`,c.`desc`"

        End If

        CmdR = New MySqlCommand(StrSQL, cn_CONR)
        CmdR.Parameters.AddWithValue("@region", CBoRegion.Text)
        CmdR.Parameters.AddWithValue("@tgl1", StrTgl3)
        CmdR.Parameters.AddWithValue("@tgl2", StrTgl2)
        dr_cnR = CmdR.ExecuteReader

        Do While dr_cnR.Read()
            StrCab = IIf(IsDBNull(dr_cnR.Item("branch")) = True, "", dr_cnR.Item("branch"))


            ' StrRefNo, built as branch & ref_no, is the key used to look up the PO price
            ' collected above.
            StrRefNo = StrCab & IIf(IsDBNull(dr_cnR.Item("ref_no")) = True, "", dr_cnR.Item("ref_no"))
            dttgl = dr_cnR.GetDateTime("trdate")
            StrTrtype = IIf(IsDBNull(dr_cnR.Item("jenis_sev")) = True, "", dr_cnR.Item("jenis_sev"))
            strmsisdn = IIf(IsDBNull(dr_cnR.Item("msisdn")) = True, "", dr_cnR.Item("msisdn"))
            StrSuplCat = IIf(IsDBNull(dr_cnR.Item("category")) = True, "", dr_cnR.Item("category"))
            StrType = IIf(IsDBNull(dr_cnR.Item("type")) = True, "", dr_cnR.Item("type"))

            StrCat = IIf(IsDBNull(dr_cnR.Item("product")) = True, "", dr_cnR.Item("product"))
            strnm = IIf(IsDBNull(dr_cnR.Item("desc")) = True, "", dr_cnR.Item("desc"))
            dec1 = IIf(IsDBNull(dr_cnR.GetDecimal("qty")) = True, 0, dr_cnR.GetDecimal("qty"))
            StrPONO = strmsisdn & StrCat
            ' decQty holds the unit price for this line, not a quantity. It stays 0 when no price
            ' is found.
            decQty = 0
            StrCabSupl = ""
            Select Case StrTrtype
                Case "1"
                    StrTrtype = "TLD"
                    StrPONO = "TLD" & StrCat
                Case "2"
                    StrTrtype = "SD"
                    StrPONO = "SD" & StrCat
                Case "3"
                    StrTrtype = "RS"
                    StrPONO = "RS" & StrCat

            End Select

            ' Type "001" receipts take the PO price. Because the pono/product pairs are unique, at
            ' most one row matches.
            If StrType = "001" Then
                For Each drRow In DtPPNTGLMSISDN.Select("pono='" & StrRefNo & "' and product='" & StrCat & "'", "pono,product")

                    decQty = drRow(2)
                Next
            Else
                Try
                    ' Walks the branch & product price history in tgl order and keeps the price
                    ' with the latest tgl not after the receipt date. For example, with prices at
                    ' d1 < d2 and a receipt between them, d1's price is taken, and on reaching d2
                    ' the walk stops.
                    For Each drprModal As DataRow In DtProductPrc.Select("product='" & StrCab & StrCat.Replace("'", "''") & "'", "product,tgl")
                        Select Case dttgl.ToString("yyyyMMdd")
                            Case drprModal(1)
                                decQty = drprModal(2)
                                ' Exit Try leaves the loop at once when the dates are equal. Any
                                ' exception in the walk is swallowed, and decQty keeps what it
                                ' held.
                                Exit Try
                            Case Is > drprModal(1)
                                decQty = drprModal(2)
                            Case Is < drprModal(1)
                                Exit Try
                        End Select
                    Next
                Catch ex As Exception

                End Try

            End If
            blnfound = False
            For Each dr In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                ' The key here is compared untrimmed, against the trimmed column 3.
                If dr(3).ToString.Trim = StrPONO Then
                    blnfound = True
                    ' Value is qty × price / 1.1: 4 units at 940.5 add 3420. Before DTPTgl1 this
                    ' goes to the opening columns. Inside the period, "001" goes to 21/22 or 7/8
                    ' by supplier match, "003" to 21/22, and all other types to 9/10.
                    If dttgl < DTPTgl1.Value.Date Then
                        dr(5) = dr(5) + dec1
                        dr(6) = dr(6) + (dec1 * decQty / 1.1)
                    Else
                        If StrType = "001" Then
                            For Each drSup As DataRow In DtSupplierCab.Select("cabang='" & StrCab & "'", "cabang")
                                StrCabSupl = drSup(1)
                                Exit For
                            Next
                            If StrSuplCat = StrCabSupl Then

                                dr(21) = dr(21) + dec1
                                dr(22) = dr(22) + (dec1 * decQty / 1.1)
                            Else

                                dr(7) = dr(7) + dec1
                                dr(8) = dr(8) + (dec1 * decQty / 1.1)
                            End If
                        Else
                            If StrType = "003" Then
                                dr(21) = dr(21) + dec1
                                dr(22) = dr(22) + (dec1 * decQty / 1.1)
                            Else
                                dr(9) = dr(9) + dec1
                                dr(10) = dr(10) + (dec1 * decQty / 1.1)
                            End If
                        End If
                    End If
                    dr(15) = (dr(5) + dr(7) + dr(9) + dr(21)) - (dr(11) + dr(13) + dr(23))
                    dr(16) = (dr(6) + dr(8) + dr(10) + dr(22)) - (dr(12) + dr(14) + dr(24))
                    Exit For
                End If
            Next

            ' A new row follows the same routing as an existing one, starting from empty amounts,
            ' and is appended at the end of the table.
            If blnfound = False Then
                drpr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                drpr(0) = strcompany
                drpr(1) = strperiod
                drpr(2) = CboBra.Text
                drpr(18) = 0
                drpr(3) = StrPONO
                drpr(4) = strnm

                If dttgl < DTPTgl1.Value.Date Then
                    drpr(5) += dec1
                    drpr(6) += (dec1 * decQty / 1.1)
                Else
                    If StrType = "001" Then
                        For Each drSup As DataRow In DtSupplierCab.Select("cabang='" & StrCab & "'", "cabang")
                            StrCabSupl = drSup(1)
                            Exit For
                        Next
                        If StrSuplCat = StrCabSupl Then

                            drpr(21) += dec1
                            drpr(22) += (dec1 * decQty / 1.1)
                        Else

                            drpr(7) += dec1
                            drpr(8) += (dec1 * decQty / 1.1)
                        End If
                    Else
                        If StrType = "003" Then
                            drpr(21) += dec1
                            drpr(22) += (dec1 * decQty / 1.1)
                        Else
                            drpr(9) += dec1
                            drpr(10) += (dec1 * decQty / 1.1)
                        End If
                    End If
                End If
                drpr(15) = (drpr(5) + drpr(7) + drpr(9) + drpr(21)) - (drpr(11) + drpr(13) + drpr(23))
                drpr(16) = (drpr(6) + drpr(8) + drpr(10) + drpr(22)) - (drpr(12) + drpr(14) + drpr(24))
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drpr)

            End If
        Loop
        ' The last reader is closed inside the Try. If any pass throws, the Finally still closes
        ' the connection, but rows already added stay in the tables.
        dr_cnR.Close()
        Finally
            cn_CONR.Close()
        End Try
    End Sub


End Class
