' Rebuilds the closing quantity and value of every stock item for one branch over a date range,
' then writes those figures back to the stock tables. Chk_Saldo_Awalxx first loads lookup tables:
' purchase-order unit costs, dated capital costs and a cache of voucher-owner costs. It then
' clears DtPersediaanGlobal in DSLapInventory1 and fills it from opening balances, followed by one
' pass per kind of movement, keyed either by product code or by a "msisdn;product" pair. Each pass
' adds to fixed column pairs of a row and recomputes that row's closing pair. The rows are then
' turned into batched UPDATE statements, followed by clean-up, a rebuild of master_stock_branch
' and the voucher balance updates. All of this shares one connection and one table, so the passes
' must keep their order.
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Imports System.Text.RegularExpressions

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    Sub Chk_Saldo_Awalxx(strcab As String, strdtfrom As String, strdtto As String)

        Dim DbConx1 As New MySqlConnection
        Dim Objcls As NorneMex = New NorneMex
        Dim dcolproduct As New DataColumn
        Dim dcoltgl As New DataColumn
        Dim dcolharga As New DataColumn
        ' Holds the dated capital cost of each product. tgl gets no DataType, so it stays a string
        ' holding yyyyMMdd text. Because that text is fixed-width, sorting and comparing it as
        ' text gives date order, which the cost lookups later depend on.
        Dim DtSetSdtItemHrgB As New DataTable

        dcolproduct.Caption = "Product"
        dcolproduct.ColumnName = "product"
        dcoltgl.Caption = "tgl"
        dcoltgl.ColumnName = "tgl"
        dcolharga.Caption = "harga"
        dcolharga.DataType = System.Type.GetType("System.Decimal")
        DtSetSdtItemHrgB.Columns.Add(dcolproduct)
        DtSetSdtItemHrgB.Columns.Add(dcoltgl)
        DtSetSdtItemHrgB.Columns.Add(dcolharga)

        ' Holds one unit cost per purchase-order number and product pair. harga defaults to 0, so
        ' a row added without a price still reads as a number when it is used as a cost.
        Dim DtSetSdtItemHrgPO As New DataTable
        Dim dcolpono As New DataColumn
        Dim dcolpoproduct As New DataColumn
        Dim dcolpoharga As New DataColumn
        dcolpono.ColumnName = "pono"
        dcolpoproduct.ColumnName = "product"
        dcolpoharga.ColumnName = "harga"
        dcolpoharga.DataType = System.Type.GetType("System.Decimal")
        dcolpoharga.DefaultValue = 0
        DtSetSdtItemHrgPO.Columns.Add(dcolpono)
        DtSetSdtItemHrgPO.Columns.Add(dcolpoproduct)
        DtSetSdtItemHrgPO.Columns.Add(dcolpoharga)

        Dim Strsql As String
        Dim dcolitem As DataColumn
        Dim dcolnamaproduct As DataColumn
        Dim dcolhargaitem As DataColumn
        Dim dcolphone As DataColumn
        Dim dcolnamaphone As DataColumn
        Dim dcolhargaphone As DataColumn
        Dim nfound As Boolean

        Dim tqty As Decimal
        Dim tharga As Decimal
        Dim nprice As Decimal
        Dim tmod As Decimal
        Dim thrg As Decimal
        Dim tdrbl As Decimal
        Dim thrg1 As Decimal
        Dim tddisc As Decimal
        Dim tdhbm As Decimal
        Dim tbbq As Decimal
        Dim tbbqrp As Decimal
        Dim tnilai As Decimal
        Dim tselisih As Decimal

        Dim tgl As Date

        ' DtSetSDTItemhrgA and DtSEVTLD get columns with captions but no ColumnName, so their
        ' cells are only reached by index.
        Dim DtSetSDTItemhrgA As DataTable
        ' DtSEVTLD becomes a cache of msisdn, name and hrg_modal gathered from the three voucher
        ' master tables. The first table in which a msisdn appears wins. Later passes read index 2
        ' of this cache as the cost for transactions dated before a fixed year.
        Dim DtSEVTLD As DataTable

        Dim sts As Short

        Dim ObjCmd As MySqlCommand
        Dim oReader As MySqlDataReader

        Dim bulan As String
        Dim tpono As String
        Dim tproduct As String
        Dim tproduct1 As String
        Dim tnproduct As String
        Dim tcat As String
        Dim tlokasi As String
        Dim tcolly As String
        Dim tphone As String
        Dim tnphone As String
        Dim tnama As String
        Dim tkode As String
        Dim trcvtype As String
        Dim tkategory As String
        Dim tnprice As String
        Dim tdate As String

        Dim drRowz As DataRow
        Dim drItem As DataRow
        Dim drNew As DataRow
        Dim icount As Integer

        Try
            ' One connection serves every query and update below. A MySQL connection allows only
            ' one open data reader at a time, so each reader is closed before the next command
            ' runs.
            DbConx1 = Objcls.F_con(Strsvr, strusr, strpass, StrdbMain)
            DbConx1.Open()

            dcolitem = New DataColumn
            dcolnamaproduct = New DataColumn
            dcolhargaitem = New DataColumn
            dcolphone = New DataColumn
            dcolnamaphone = New DataColumn
            dcolhargaphone = New DataColumn

            DtSetSDTItemhrgA = New DataTable
            DtSEVTLD = New DataTable

            dcolitem.Caption = "product"
            dcolnamaproduct.Caption = "desc"
            dcolhargaitem.Caption = "harga"
            DtSetSDTItemhrgA.Columns.Add(dcolitem)
            DtSetSDTItemhrgA.Columns.Add(dcolnamaproduct)
            DtSetSDTItemhrgA.Columns.Add(dcolhargaitem)

            dcolphone.Caption = "Msisdn"
            dcolnamaphone.Caption = "name"
            dcolhargaphone.Caption = "harga"
            DtSEVTLD.Columns.Add(dcolphone)
            DtSEVTLD.Columns.Add(dcolnamaphone)
            DtSEVTLD.Columns.Add(dcolhargaphone)

            tkategory = ""

            ' Gives the net unit cost per PO line as ROUND(((qty*price - disca) - disc% *
            ' (qty*price - disca)) / qty, 2). For example, qty 4, price 50, line discount 20 and
            ' header discount 10 give 200-20 = 180, less 18, which is 162; 162 / 4 = 40.5.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`," & _
                    "ROUND((((b.`qty`*b.`price`)-b.`disca`)" & _
                    "-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` " & _
                    "from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                    "AND a.`branch`=@cab" & _
                    " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read

                tpono = IIf(IsDBNull(oReader.Item("trno")) = True, "", oReader.Item("trno"))

                trcvtype = IIf(IsDBNull(oReader.Item("ppn_type")) = True, "", oReader.Item("ppn_type"))

                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                ' Here the reader's raw Item is used, so a NULL total becomes 0. MySQL returns
                ' NULL when the qty divisor is zero.
                tharga = IIf(IsDBNull(oReader.Item("total")) = True, 0, oReader.Item("total"))

                ' ppn_type "1" and "3" scale the cost by 1.1, so 40.5 becomes 44.55. Type "2"
                ' keeps the stored figure. Any other code also leaves it unchanged, because there
                ' is no Case Else.
                Select Case trcvtype
                    Case "1"
                        tharga = tharga * 1.1
                    Case "2"
                        'harga sudah ppn

                    Case "3"
                        tharga = tharga * 1.1

                End Select

                ' Keeps one cost per (PO, product). The first price stored for a pair wins, and
                ' later rows for the same pair are skipped, including rows from the later PO
                ' passes. The Select only serves as an existence test.
                nfound = False
                For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                    nfound = True

                Next
                If nfound = False Then

                    drRowz = DtSetSdtItemHrgPO.NewRow
                    drRowz(0) = tpono
                    drRowz(1) = tproduct
                    drRowz(2) = tharga
                    DtSetSdtItemHrgPO.Rows.Add(drRowz)


                End If

            Loop
            oReader.Close()

            '###########################################################

            Strsql = "SELECT `desc`,`product` FROM `master_product` " & _
                "order by `desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                drRowz = DtSetSDTItemhrgA.NewRow

                drRowz(0) = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                drRowz(1) = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                drRowz(2) = 0
                DtSetSDTItemhrgA.Rows.Add(drRowz)

            Loop
            oReader.Close()

            '##########################################################################################################
            'kode setup category
            Strsql = "SELECT `kode_category_supplier_cabang` FROM  " & _
               "`master_setup` where `branch`=@gbra "
            ' Reads the setup category for the branch in strgbra. With several rows the last one
            ' read wins; with none tkategory stays "". Later it is compared with each supplier's
            ' category to split type "001" movements into separate columns.
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@gbra", strgbra)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tkategory = IIf(IsDBNull(oReader.Item("kode_category_supplier_cabang")) = True, "", oReader.Item("kode_category_supplier_cabang"))

            Loop
            oReader.Close()

            ' Loads every dated cost for the branch, ordered by product and date. The date is
            ' stored as yyyyMMdd text so the lookups below can compare it directly with a
            ' transaction date formatted the same way.
            Strsql = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where " & _
               "`branch`=@cab order by `product`,`date`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("date")
                tnprice = ""

                ' If the formatting throws, the tgl cell stays "". Empty text sorts before any
                ' date text, so that row would act as the earliest cost of its product.
                Try
                    tnprice = tgl.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try

                drRowz = DtSetSdtItemHrgB.NewRow

                drRowz(0) = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                drRowz(1) = (tnprice)
                drRowz(2) = IIf(IsDBNull(oReader.Item("hrg_modal")) = True, 0, oReader.GetDecimal("hrg_modal"))
                DtSetSdtItemHrgB.Rows.Add(drRowz)

            Loop
            oReader.Close()

            '##########################################################################################################

            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`," & _
                    "ROUND((((b.`qty`*b.`price`)-b.`disca`)" & _
                    "-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` " & _
                "from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                "and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' " & _
                "AND c.`branch`=@cab " & _
                " AND (c.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read

                tpono = IIf(IsDBNull(oReader.Item("trno")) = True, "", oReader.Item("trno"))

                trcvtype = IIf(IsDBNull(oReader.Item("ppn_type")) = True, "", oReader.Item("ppn_type"))

                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tharga = IIf(IsDBNull(oReader.Item("total")) = True, 0, oReader.GetDecimal("total"))

                Select Case trcvtype
                    Case "1"
                        tharga = tharga * 1.1
                    Case "2"
                        'harga sudah ppn

                    Case "3"
                        tharga = tharga * 1.1

                End Select

                nfound = False
                For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                    nfound = True

                Next
                If nfound = False Then

                    drRowz = DtSetSdtItemHrgPO.NewRow
                    drRowz(0) = tpono
                    drRowz(1) = tproduct
                    drRowz(2) = tharga
                    DtSetSdtItemHrgPO.Rows.Add(drRowz)

                End If
            Loop
            oReader.Close()

            '###############################################################################################################

            'Saldo awal
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()

            ' Opening balances for products whose category is not 3. bbq goes to column 5 as
            ' quantity and bbq_rp to column 6 as value, taken as stored, without the 1.1 division
            ' the movement passes apply.
            Strsql = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc`,a.`location`,a.`colli` " & _
                "from master_stock_detail a,master_product b where  a.`product`= b.`product` AND b.`category`<>3 " & _
                 "AND a.`branch`=@cab order by b.`desc`"

            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("bbq")) = True, 0, oReader.GetDecimal("bbq"))
                tdrbl = IIf(IsDBNull(oReader.Item("bbq_rp")) = True, 0, oReader.GetDecimal("bbq_rp"))
                tlokasi = IIf(IsDBNull(oReader.Item("location")) = True, "", oReader.Item("location"))
                tcolly = IIf(IsDBNull(oReader.Item("colli")) = True, "", oReader.Item("colli"))
                thrg = 0
                nfound = False

                ' The match uses the trimmed product, while a new row stores it untrimmed. Several
                ' stock-detail lines of one product, at different location or colli, fold into the
                ' first row, which keeps the first line's location and colli. The write-back later
                ' targets only that location and colli.
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct.Trim & "'", "product")
                    nfound = True
                    drRowz(5) += tqty
                    drRowz(6) += tdrbl
                    ' Gives the closing quantity as opening + receipts (7) + other incoming (9) -
                    ' sales (11) - other outgoing (13). Column 16 does the same with the value
                    ' columns 6, 8, 10, 12 and 14. Example: 10 + 5 + 2 - (4 + 1) = 12.
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    ' A fresh row is added to with +=, and its unset columns are read in the
                    ' closing formulas. This needs the table's numeric columns to start at a
                    ' number rather than DBNull. Column 4 stays unset here, so the write-back
                    ' treats this row as a stock-detail line.
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(1) = tlokasi
                    drRowz(2) = tcolly
                    drRowz(3) = tproduct
                    drRowz(5) += tqty
                    drRowz(6) += tdrbl
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                End If

            Loop
            oReader.Close()


            ' Stock adjustments (trhsafa) in the range fold into the opening columns rather than
            ' into a movement column. The description comes from a correlated sub-select on
            ' master_product.
            Strsql = "select a.`trdate`,b.`product`,b.`qty`,b.`colli`,b.`location`,b.`price`," & _
                     "(select c.`desc` from master_product c where c.`product`=b.`product` limit 1) as `desc` " & _
                     "from trhsafa a,trdsafa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                     "AND a.`branch`=@cab" & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))
                tlokasi = IIf(IsDBNull(oReader.Item("location")) = True, "", oReader.Item("location"))
                tcolly = IIf(IsDBNull(oReader.Item("colli")) = True, "", oReader.Item("colli"))

                thrg = IIf(IsDBNull(oReader.Item("price")) = True, 0, oReader.GetDecimal("price"))

                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct.Trim & "'", "product")
                    nfound = True

                    drRowz(5) += tqty
                    ' The value is qty * price / 1.1. For example, 3 units at 22 give 66 / 1.1 =
                    ' 60. The Double result is added to the row's cell.
                    drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(1) = tlokasi
                    drRowz(2) = tcolly
                    drRowz(3) = tproduct
                    ' Column 4 gets the description here, and rows created at 711 do too. The
                    ' write-back at 1716 skips rows with a non-blank column 4, so products first
                    ' seen in these passes are not written back.
                    drRowz(4) = tnproduct
                    drRowz(5) += tqty
                    drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1

                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                End If

            Loop
            oReader.Close()

            'masuk produk
            Strsql = "select a.`trdate`,a.`type`,d.category,a.location,b.colli,a.`ref_no`," & _
                     "b.`product`,b.`qty`,c.`desc`,b.price " & _
                      "from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code)," & _
                      "trdsrnfa b,master_product c where  a.`branch`=b.`branch` " & _
                      "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 " & _
                      "AND a.`jenis_srn`='1' AND a.`branch`=@cab " & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader
            ' Goods receipts with jenis_srn '1' for products not in category 3. The supplier comes
            ' in by left join on cd_from, so a receipt with no supplier match carries a NULL
            ' category, which is read as "".
            Do While oReader.Read
                tpono = IIf(IsDBNull(oReader.Item("ref_no")) = True, "", oReader.Item("ref_no"))

                tgl = oReader.GetDateTime("trdate")
                tlokasi = IIf(IsDBNull(oReader.Item("location")) = True, "", oReader.Item("location"))
                tcolly = IIf(IsDBNull(oReader.Item("colli")) = True, "", oReader.Item("colli"))
                tcat = IIf(IsDBNull(oReader.Item("category")) = True, "", oReader.Item("category"))
                trcvtype = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                thrg = 0

                ' Receipt type "001" takes its cost from the PO cost table, matched by ref_no and
                ' product. If several rows match, the last one wins. With no match the cost stays
                ' 0.
                If trcvtype = "001" Then
                    For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                        thrg = drRowz(2)

                    Next
                Else

                    ' The yyyyMMdd text compares character by character, which gives the same
                    ' order as the dates. Before the fixed cutoff the cost comes from the dated
                    ' cost list; from the cutoff on it comes from the receipt line's own price.
                    If tgl.ToString("yyyyMMdd") < "20140401" Then
                        Try
                            ' Rows come sorted by date text. A row on the same date is taken and
                            ' ends the walk, an earlier row is taken and the walk goes on, and a
                            ' later row ends it. For costs dated A < B < C and a transaction
                            ' between B and C, B's cost is the result. With no earlier row it
                            ' stays 0. If anything throws, the empty Catch keeps whatever was
                            ' found so far.
                            For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                                tdate = tgl.ToString("yyyyMMdd")

                                If tdate = drRowz(1) Then
                                    thrg = drRowz(2)
                                    Exit For
                                ElseIf tdate > drRowz(1) Then
                                    thrg = drRowz(2)
                                ElseIf tdate < drRowz(1) Then
                                    Exit For
                                End If
                            Next
                        Catch ex As Exception
                        End Try
                    Else
                        thrg = IIf(IsDBNull(oReader.Item("price")) = True, 0, oReader.GetDecimal("price"))
                    End If


                End If


                ' Routes each receipt into a column pair. Type "001" goes to 21/22 when the
                ' supplier category equals the setup category, otherwise to 7/8. Type "006" goes
                ' to 21/22. The other listed types and every unlisted type (Case Else) go to 9/10.
                ' Columns 21/22 are not part of the closing formula here.
                Select Case trcvtype
                    Case "001", "002", "004", "006", "007", "012"
                        nfound = False

                        For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product,tgl")
                            nfound = True

                            If trcvtype = "001" Then
                                If tcat = tkategory Then
                                    drRowz(21) += tqty
                                    drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                                Else
                                    drRowz(7) += tqty
                                    drRowz(8) += Convert.ToDouble(tqty * thrg) / 1.1
                                End If
                            ElseIf trcvtype = "006" Then
                                drRowz(21) += tqty
                                drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                            Else
                                drRowz(9) += tqty
                                drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1

                            End If
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            Exit For
                        Next
                        If nfound = False Then
                            drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            drRowz(18) = 0
                            drRowz(1) = tlokasi
                            drRowz(2) = tcolly
                            drRowz(3) = tproduct
                            If trcvtype = "001" Then
                                If tcat = tkategory Then
                                    drRowz(21) += tqty
                                    drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                                Else
                                    drRowz(7) += tqty
                                    drRowz(8) += Convert.ToDouble(tqty * thrg) / 1.1
                                End If
                            ElseIf trcvtype = "006" Then
                                drRowz(21) += tqty
                                drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                            Else
                                drRowz(9) += tqty
                                drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1
                            End If

                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                        End If
                    ' Unlisted receipt types still count as incoming quantity and value in columns
                    ' 9/10.
                    Case Else
                        nfound = False
                        For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product,tgl")
                            nfound = True
                            drRowz(9) += tqty
                            drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            Exit For
                        Next
                        If nfound = False Then
                            drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            drRowz(18) = 0
                            drRowz(1) = tlokasi
                            drRowz(2) = tcolly
                            drRowz(3) = tproduct
                            drRowz(9) += tqty
                            drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                        End If

                End Select

            Loop
            oReader.Close()

            ' Goods issues with jenis_sin '1' for products not in category 3. Unlike receipts, the
            ' supplier is joined on cd_to. The same cutoff decides between the dated cost list and
            ' the line price.
            Strsql = "select a.`trdate`,a.`type`,d.category,b.`product`,b.location,b.colli,b.`qty`,c.`desc`,b.price " & _
                      "from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code)," & _
                      "trdsinfa b,master_product c where  a.`branch`=b.`branch` " & _
                      "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 " & _
                      "AND a.`jenis_sin`='1' AND a.`branch`=@cab " & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader
            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                trcvtype = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tcat = IIf(IsDBNull(oReader.Item("category")) = True, "", oReader.Item("category"))
                tlokasi = IIf(IsDBNull(oReader.Item("location")) = True, "", oReader.Item("location"))
                tcolly = IIf(IsDBNull(oReader.Item("colli")) = True, "", oReader.Item("colli"))
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                thrg = 0

                If tgl.ToString("yyyyMMdd") < "20140401" Then
                    Try
                        For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                            tdate = tgl.ToString("yyyyMMdd")

                            If tdate = drRowz(1) Then
                                thrg = drRowz(2)
                                Exit For
                            ElseIf tdate > drRowz(1) Then
                                thrg = drRowz(2)
                            ElseIf tdate < drRowz(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    thrg = IIf(IsDBNull(oReader.Item("price")) = True, 0, oReader.GetDecimal("price"))
                End If

                Select Case trcvtype
                    Case "001", "003", "005", "006", "007"
                        nfound = False

                        For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                            nfound = True
                            ' And binds tighter than Or in VB, so this reads as (type "001" and
                            ' supplier category equal to setup category) or type "006". Those rows
                            ' go to 23/24, which the closing formula here leaves out. Every other
                            ' issue reduces stock through 13/14.
                            If trcvtype = "001" And tcat = tkategory Or trcvtype = "006" Then
                                drRowz(23) += tqty
                                drRowz(24) += Convert.ToDouble(tqty * thrg) / 1.1
                            Else
                                drRowz(13) += tqty
                                drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1
                            End If
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            Exit For
                        Next
                        If nfound = False Then
                            drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            drRowz(18) = 0
                            drRowz(1) = tlokasi
                            drRowz(2) = tcolly
                            drRowz(3) = tproduct
                            If trcvtype = "001" And tcat = tkategory Or trcvtype = "006" Then
                                drRowz(23) += tqty
                                drRowz(24) += Convert.ToDouble(tqty * thrg) / 1.1
                            Else
                                drRowz(13) += tqty
                                drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1
                            End If
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                        End If
                    Case Else
                        nfound = False
                        For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                            nfound = True
                            drRowz(13) += tqty
                            drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            Exit For
                        Next
                        If nfound = False Then
                            drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            drRowz(18) = 0
                            drRowz(1) = tlokasi
                            drRowz(2) = tcolly
                            drRowz(3) = tproduct
                            drRowz(13) += tqty
                            drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1
                            drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                            drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                        End If

                End Select

            Loop
            oReader.Close()

            ' Sales invoice lines (trdinvfa), with no category filter. The header type goes into
            ' tcat and decides the column pair. disc, disca and price are read, but the cost below
            ' is built only from harga_modal or the dated cost list.
            Strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc`,b.`location`,b.`colli` " & _
                     "from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` " & _
                     "AND a.`trno`=b.`trno` AND b.`product`= c.`product` " & _
                     "AND a.`branch`=@cab " & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tcat = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tlokasi = IIf(IsDBNull(oReader.Item("location")) = True, "", oReader.Item("location"))
                tcolly = IIf(IsDBNull(oReader.Item("colli")) = True, "", oReader.Item("colli"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))

                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tddisc = IIf(IsDBNull(oReader.Item("disc")) = True, 0, oReader.GetDecimal("disc"))
                tdhbm = IIf(IsDBNull(oReader.Item("disca")) = True, 0, oReader.GetDecimal("disca"))

                thrg = IIf(IsDBNull(oReader.Item("price")) = True, 0, oReader.GetDecimal("price"))

                tmod = IIf(IsDBNull(oReader.Item("harga_modal")) = True, 0, oReader.GetDecimal("harga_modal"))

                thrg1 = 0

                ' A positive harga_modal on the line is the cost. Zero or negative falls back to
                ' the dated cost list, looked up on the invoice date.
                If tmod <= 0 Then
                    Try
                        For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                            tdate = tgl.ToString("yyyyMMdd")

                            If tdate = drRowz(1) Then
                                thrg1 = drRowz(2)
                                Exit For
                            ElseIf tdate > drRowz(1) Then
                                thrg1 = drRowz(2)
                            ElseIf tdate < drRowz(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    thrg1 = tmod

                End If

                ' Example: 2 units at a cost of 55 give 110 / 1.1 = 100 as the value taken out of
                ' stock.
                nprice = Convert.ToDouble(tqty * thrg1) / 1.1
                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                    nfound = True
                    ' Type "005" goes to 23/24, outside the closing formula. Every other type
                    ' counts as sales in 11/12.
                    If tcat = "005" Then
                        drRowz(23) += tqty
                        drRowz(24) += nprice
                    Else

                        drRowz(11) += tqty
                        drRowz(12) += nprice
                    End If
                    ' This is a string range, so any type from "007" through "011" in text order,
                    ' plus "013", also takes qty and value out of 13/14, which offsets the sale
                    ' just added. This adjustment runs only when the product row already exists;
                    ' the new-row branch below has no such step.
                    Select Case tcat
                        Case "007" To "011", "013"
                            drRowz(13) -= tqty
                            drRowz(14) -= nprice
                    End Select
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))

                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(1) = tlokasi
                    drRowz(2) = tcolly
                    drRowz(3) = tproduct
                    drRowz(4) = tnproduct
                    If tcat = "005" Then
                        drRowz(23) += tqty
                        drRowz(24) += nprice
                    Else

                        drRowz(11) += tqty
                        drRowz(12) += nprice
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                End If

            Loop
            oReader.Close()

            sts = 0
            ' Opening balances of the "tld" voucher owners, keyed by msisdn. sts only counts the
            ' rows read.
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@cab order by `name`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                sts += 1
                tphone = IIf(IsDBNull(oReader.Item("msisdn")) = True, "", oReader.Item("msisdn"))
                tbbq = IIf(IsDBNull(oReader.Item("bbq")) = True, 0, oReader.GetDecimal("bbq"))
                tnama = IIf(IsDBNull(oReader.Item("name")) = True, "", oReader.Item("name"))
                tbbqrp = IIf(IsDBNull(oReader.Item("bbq_rp")) = True, 0, oReader.GetDecimal("bbq_rp"))
                thrg = IIf(IsDBNull(oReader.Item("hrg_modal")) = True, 0, oReader.GetDecimal("hrg_modal"))
                tqty = tbbq

                nfound = False
                ' Adds the msisdn to the DtSEVTLD cost cache unless an earlier row already put it
                ' there. The name and hrg_modal of the first occurrence are kept.
                For Each drRowz In DtSEVTLD.Rows
                    If drRowz(0).ToString.Trim = tphone.Trim Then
                        nfound = True
                        Exit For
                    End If
                Next
                If nfound = False Then
                    drRowz = DtSEVTLD.NewRow
                    drRowz(0) = tphone
                    drRowz(1) = tnama
                    drRowz(2) = thrg
                    DtSEVTLD.Rows.Add(drRowz)
                End If

                nfound = False
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tphone & "'", "product")
                    nfound = True
                    drRowz(5) += tqty
                    ' A positive bbq_rp is taken as the opening value as it stands. Otherwise the
                    ' value is bbq * hrg_modal / 1.1.
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(0) = ""
                    drRowz(1) = ""
                    drRowz(2) = ""
                    drRowz(18) = 0
                    drRowz(3) = tphone
                    drRowz(4) = "tld"
                    drRowz(5) += tqty
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    ' Marks the group heading row. Column 4 is set to "tld", which the write-back
                    ' at 1845 uses to pick the rows for master_sev_tld.
                    drRowz(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                    icount = 0
                    ' Adds one child row per entry in DtSetItemsev under a newly created owner
                    ' row. Children are only added the first time an msisdn is seen.
                    For Each drItem In DtSetItemsev.Rows
                        icount += 1
                        drNew = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drNew(0) = ""
                        drNew(1) = ""
                        drNew(2) = ""
                        drNew(18) = 0
                        ' The tld child key is the msisdn followed directly by the item code, with
                        ' no ";". The sd and rs children and the master_stock_detail1 rows use
                        ' "msisdn;product". These children also get a numbered description in
                        ' column 4, so the write-back at 1716 does not touch them.
                        drNew(3) = tphone & drItem(0)
                        drNew(4) = "    " & CStr(icount) & ". " & drItem(1)
                        drNew(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drNew)
                    Next
                End If
            Loop
            oReader.Close()

            ' The "sd" owner pass works like the tld pass but reads master_sev_sd rows with jenis
            ' '1'. Column 4 is set to "sd" for the write-back at 1871.
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@cab AND `jenis`='1' order by `name`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader
            sts = 0

            Do While oReader.Read
                sts += 1
                tphone = IIf(IsDBNull(oReader.Item("msisdn")) = True, "", oReader.Item("msisdn"))
                tnama = IIf(IsDBNull(oReader.Item("name")) = True, "", oReader.Item("name"))
                tbbq = IIf(IsDBNull(oReader.Item("bbq")) = True, 0, oReader.GetDecimal("bbq"))
                tbbqrp = IIf(IsDBNull(oReader.Item("bbq_rp")) = True, 0, oReader.GetDecimal("bbq_rp"))
                thrg = IIf(IsDBNull(oReader.Item("hrg_modal")) = True, 0, oReader.GetDecimal("hrg_modal"))
                tqty = tbbq

                nfound = False
                For Each drRowz In DtSEVTLD.Rows
                    If drRowz(0).ToString.Trim = tphone.Trim Then
                        nfound = True
                        Exit For
                    End If
                Next
                If nfound = False Then
                    drRowz = DtSEVTLD.NewRow
                    drRowz(0) = tphone
                    drRowz(1) = tnama
                    drRowz(2) = thrg
                    DtSEVTLD.Rows.Add(drRowz)
                End If

                nfound = False
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tphone & "'", "product")
                    nfound = True
                    drRowz(5) += tqty
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tphone
                    drRowz(4) = "sd"
                    drRowz(5) += tqty
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    drRowz(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                    icount = 0
                    For Each drItem In DtSetItemsev.Rows
                        icount += 1
                        drNew = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drNew(18) = 0
                        ' sd children are keyed "msisdn;item" and leave column 4 blank. The
                        ' balances at 958 can therefore merge into them, and the write-back sends
                        ' them to master_stock_detail1.
                        drNew(3) = tphone & ";" & drItem(0)
                        drNew(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drNew)
                    Next
                End If
            Loop
            oReader.Close()

            ' The "rs" owner pass works the same way on master_sev_rs rows with jenis '1'. Column
            ' 4 is set to "rs" for the write-back at 1897.
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@cab AND `jenis`='1' order by `name`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader
            sts = 0

            Do While oReader.Read
                sts += 1
                tphone = IIf(IsDBNull(oReader.Item("msisdn")) = True, "", oReader.Item("msisdn"))
                tnama = IIf(IsDBNull(oReader.Item("name")) = True, "", oReader.Item("name"))
                tbbq = IIf(IsDBNull(oReader.Item("bbq")) = True, 0, oReader.GetDecimal("bbq"))
                tbbqrp = IIf(IsDBNull(oReader.Item("bbq_rp")) = True, 0, oReader.GetDecimal("bbq_rp"))
                thrg = IIf(IsDBNull(oReader.Item("hrg_modal")) = True, 0, oReader.GetDecimal("hrg_modal"))
                tqty = tbbq

                nfound = False
                For Each drRowz In DtSEVTLD.Rows
                    If drRowz(0).ToString.Trim = tphone.Trim Then
                        nfound = True
                        Exit For
                    End If
                Next
                If nfound = False Then
                    drRowz = DtSEVTLD.NewRow
                    drRowz(0) = tphone
                    drRowz(1) = tnama
                    drRowz(2) = thrg
                    DtSEVTLD.Rows.Add(drRowz)
                End If

                nfound = False
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tphone & "'", "product")
                    nfound = True
                    drRowz(5) += tqty
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tphone
                    drRowz(4) = "rs"
                    drRowz(5) += tqty
                    If tbbqrp > 0 Then
                        drRowz(6) += tbbqrp
                    Else
                        drRowz(6) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    drRowz(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                    icount = 0
                    For Each drItem In DtSetItemsev.Rows
                        icount += 1
                        drNew = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        drNew(18) = 0
                        drNew(3) = tphone & ";" & drItem(0)
                        drNew(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drNew)
                    Next
                End If
            Loop
            oReader.Close()

            ' Opening balances per owner and product from master_stock_detail1, keyed
            ' "msisdn;product". They merge into a child row created above, or they create their
            ' own row.
            Strsql = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` " & _
                "from master_stock_detail1 a,master_product b where  a.`product`= b.`product` " & _
                "AND a.`branch`=@cab order by b.`desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tphone = IIf(IsDBNull(oReader.Item("msisdn")) = True, "", oReader.Item("msisdn"))
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("bbq")) = True, 0, oReader.GetDecimal("bbq"))
                tdrbl = IIf(IsDBNull(oReader.Item("bbq_rp")) = True, 0, oReader.GetDecimal("bbq_rp"))
                thrg = 0
                tkode = tphone & ";" & tproduct
                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tkode & "'", "product")
                    nfound = True
                    drRowz(5) += tqty
                    drRowz(6) += tdrbl
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tkode
                    drRowz(5) += tqty
                    drRowz(6) += tdrbl
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                End If

            Loop
            oReader.Close()

            'kolom trdate,type,category,to_msisdn,Qty from trhsrnefa;
            Strsql = "select a.`trdate`,a.`type`,d.category,a.`to_MSISDN`,a.`Qty`," & _
                        "a.modal from trhsrnefa a left join master_supplier d on " & _
                        "(a.`branch`=d.`branch` and a.cd_from=d.code) " & _
                        "where a.`branch`=@cab" & _
                        "  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                trcvtype = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tcat = IIf(IsDBNull(oReader.Item("category")) = True, "", oReader.Item("category"))
                tproduct = IIf(IsDBNull(oReader.Item("to_msisdn")) = True, "", oReader.Item("to_msisdn"))

                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tmod = 0
                tmod = IIf(IsDBNull(oReader.Item("modal")) = True, 0, oReader.GetDecimal("modal"))

                ' Transactions dated before a fixed year replace the stored modal with the cached
                ' hrg_modal of the matching msisdn. If no cache entry matches, the stored modal is
                ' kept.
                If tgl.ToString("yyyy") < "2013" Then
                    For Each drRowz In DtSEVTLD.Rows

                        If tproduct.Trim = drRowz(0).ToString.Trim Then
                            tmod = drRowz(2)
                            Exit For
                        End If
                    Next
                End If

                nfound = False

                ' This pass only updates rows that already exist, so a to_MSISDN never loaded as
                ' an owner is left out. Type "001" splits between 21/22 and 7/8 by supplier
                ' category; other types go to 9/10.
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                    nfound = True
                    If trcvtype.Trim = "001" Then
                        If tcat = tkategory Then
                            drRowz(21) += tqty
                            drRowz(22) += Convert.ToDouble(tqty * tmod) / 1.1
                        Else
                            drRowz(7) += tqty
                            drRowz(8) += Convert.ToDouble(tqty * tmod) / 1.1
                        End If
                    Else
                        drRowz(9) += tqty
                        drRowz(10) += Convert.ToDouble(tqty * tmod) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next

            Loop
            oReader.Close()

            ' Voucher movements from trhsrnefb. The sign of Qty decides between incoming and
            ' outgoing. Rows for unknown msisdns are skipped.
            Strsql = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@cab" & _
                     "  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tproduct = IIf(IsDBNull(oReader.Item("to_msisdn")) = True, "", oReader.Item("to_msisdn"))
                tmod = 0
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))
                tmod = IIf(IsDBNull(oReader.Item("modal")) = True, 0, oReader.GetDecimal("modal"))

                If tgl.ToString("yyyy") < "2013" Then
                    For Each drRowz In DtSEVTLD.Rows

                        If tproduct.Trim = drRowz(0).ToString.Trim Then
                            tmod = drRowz(2)
                            Exit For
                        End If
                    Next
                End If

                tnilai = 0
                tselisih = 0
                ' tnilai is the cost value and tselisih the gap between quantity and that value.
                ' For example, Qty 110 with modal 0.9 gives 99 / 1.1 = 90, so tselisih is 20.
                ' Column 10 then gains 110 and column 14 gains 20, for a net value change of 90.
                tnilai = Convert.ToDouble(tqty * tmod) / 1.1
                tselisih = tqty - tnilai

                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                    nfound = True
                    ' A negative Qty is subtracted from 13 and 14, which adds its size to the
                    ' outgoing pair. For example, Qty -110 with modal 0.9 gives tnilai -90 and
                    ' tselisih -20, so there is no extra adjustment at 1089. A zero Qty changes
                    ' nothing.
                    Select Case tqty
                        Case Is > 0
                            drRowz(9) += tqty
                            drRowz(10) += tqty
                        Case Is < 0
                            drRowz(13) -= tqty
                            drRowz(14) -= tqty
                    End Select
                    If tselisih > 0 Then
                        drRowz(14) += tselisih
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next

            Loop
            oReader.Close()

            ' Reloads PO costs for the range before the category-3 return pass. Pairs already
            ' present keep their first price, so this only adds pairs that are not loaded yet.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`," & _
                    "ROUND((((b.`qty`*b.`price`)-b.`disca`)" & _
                    "-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` " & _
                    "from trhpofa a,trdpofa b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                    "AND a.`branch`=@cab" & _
                    "  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read

                tpono = IIf(IsDBNull(oReader.Item("trno")) = True, "", oReader.Item("trno"))

                trcvtype = IIf(IsDBNull(oReader.Item("ppn_type")) = True, "", oReader.Item("ppn_type"))

                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tharga = IIf(IsDBNull(oReader.Item("total")) = True, 0, oReader.GetDecimal("total"))

                Select Case trcvtype
                    Case "1"
                        tharga = tharga * 1.1
                    Case "2"
                        'harga sudah ppn

                    Case "3"
                        tharga = tharga * 1.1

                End Select

                nfound = False
                For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                    nfound = True

                Next
                If nfound = False Then

                    drRowz = DtSetSdtItemHrgPO.NewRow
                    drRowz(0) = tpono
                    drRowz(1) = tproduct
                    drRowz(2) = tharga
                    DtSetSdtItemHrgPO.Rows.Add(drRowz)

                End If

            Loop
            oReader.Close()

            ' Adds costs for POs tied to trhsrnfa type '001' receipts with jenis_srn '2'. Unlike
            ' the pass at 237, the range here is applied to the PO date.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`," & _
                    "ROUND((((b.`qty`*b.`price`)-b.`disca`)" & _
                    "-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` " & _
                "from trhpofa a,trdpofa b,trhsrnfa c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                "and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' " & _
                "AND c.`branch`=@cab " & _
                " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read

                tpono = IIf(IsDBNull(oReader.Item("trno")) = True, "", oReader.Item("trno"))

                trcvtype = IIf(IsDBNull(oReader.Item("ppn_type")) = True, "", oReader.Item("ppn_type"))

                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tharga = IIf(IsDBNull(oReader.Item("total")) = True, 0, oReader.GetDecimal("total"))

                Select Case trcvtype
                    Case "1"
                        tharga = tharga * 1.1
                    Case "2"
                        'harga sudah ppn

                    Case "3"
                        tharga = tharga * 1.1

                End Select

                nfound = False
                For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                    nfound = True

                Next
                If nfound = False Then

                    drRowz = DtSetSdtItemHrgPO.NewRow
                    drRowz(0) = tpono
                    drRowz(1) = tproduct
                    drRowz(2) = tharga
                    DtSetSdtItemHrgPO.Rows.Add(drRowz)

                End If
            Loop
            oReader.Close()

            'retur barang
            Strsql = "select a.`trdate`,a.`type`,d.category,a.`msisdn`,a.`ref_no`," & _
                     "b.`product`,b.`qty`,c.`desc` " & _
                      "from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code)," & _
                      "trdsrnfa b,master_product c where  a.`branch`=b.`branch` " & _
                      "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 " & _
                      "AND a.`jenis_srn`='2' AND a.`branch`=@cab " & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader
            ' trhsrnfa rows with jenis_srn '2' for category-3 products, keyed "msisdn;product".
            ' Type "001" takes its cost from the PO table. Any other type uses the dated cost list
            ' with no cutoff date.
            Do While oReader.Read
                tpono = IIf(IsDBNull(oReader.Item("ref_no")) = True, "", oReader.Item("ref_no"))

                tgl = oReader.GetDateTime("trdate")
                tphone = IIf(IsDBNull(oReader.Item("msisdn")) = True, "", oReader.Item("msisdn"))

                tcat = IIf(IsDBNull(oReader.Item("category")) = True, "", oReader.Item("category"))
                trcvtype = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tkode = tphone & ";" & tproduct

                thrg = 0

                If trcvtype = "001" Then
                    For Each drRowz In DtSetSdtItemHrgPO.Select("pono='" & tpono & "' and product='" & tproduct & "'", "pono,product")
                        thrg = drRowz(2)

                    Next
                Else
                    Try
                        For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                            tdate = tgl.ToString("yyyyMMdd")

                            If tdate = drRowz(1) Then
                                thrg = drRowz(2)
                                Exit For
                            ElseIf tdate > drRowz(1) Then
                                thrg = drRowz(2)
                            ElseIf tdate < drRowz(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try

                End If

                nfound = False

                ' Type "001" splits between 21/22 and 7/8 by supplier category, "003" goes to
                ' 21/22, and the rest goes to 9/10. An unknown key creates a new row with only
                ' column 3 set, so its column 4 stays blank for the write-back.
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tkode & "'", "product")
                    nfound = True

                    If trcvtype = "001" Then
                        If tcat = tkategory Then
                            drRowz(21) += tqty
                            drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                        Else
                            drRowz(7) += tqty
                            drRowz(8) += Convert.ToDouble(tqty * thrg) / 1.1
                        End If
                    ElseIf trcvtype = "003" Then
                        drRowz(21) += tqty
                        drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                    Else
                        drRowz(9) += tqty
                        drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1

                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tkode
                    If trcvtype = "001" Then
                        If tcat = tkategory Then
                            drRowz(21) += tqty
                            drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                        Else
                            drRowz(7) += tqty
                            drRowz(8) += Convert.ToDouble(tqty * thrg) / 1.1
                        End If
                    ElseIf trcvtype = "003" Then
                        drRowz(21) += tqty
                        drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                    Else
                        drRowz(9) += tqty
                        drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If

                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)

                End If

            Loop
            oReader.Close()

            'kolom trdate,jenis,from_msisdn,to_msisdn,Qty,branch1 from trhsinefa
            Strsql = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`," & _
                     "modal " & _
                     "from trhsinefa where `branch`=@cab" & _
                     "  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ' Voucher transfers from trhsinefa. The sender row is keyed by from_MSISDN. branch1 is
            ' read into bulan and compared with the current branch to decide whether the receiving
            ' msisdn is credited too.
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tphone = IIf(IsDBNull(oReader.Item("from_msisdn")) = True, "", oReader.Item("from_msisdn"))
                tnphone = IIf(IsDBNull(oReader.Item("to_msisdn")) = True, "", oReader.Item("to_msisdn"))
                bulan = IIf(IsDBNull(oReader.Item("branch1")) = True, "", oReader.Item("branch1"))
                tcat = IIf(IsDBNull(oReader.Item("jenis")) = True, "", oReader.Item("jenis"))

                tqty = IIf(IsDBNull(oReader.Item("Qty")) = True, 0, oReader.GetDecimal("Qty"))

                tmod = 0
                tmod = IIf(IsDBNull(oReader.Item("modal")) = True, 0, oReader.GetDecimal("modal"))

                If tgl.ToString("yyyy") < "2013" Then
                    For Each drRowz In DtSEVTLD.Rows

                        If tphone.Trim = drRowz(0).ToString.Trim Then
                            tmod = drRowz(2)
                            Exit For
                        End If
                    Next
                End If

                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tphone & "'", "product")
                    nfound = True
                    ' jenis "1" to "3" go to 23/24 and any other jenis to 13/14. The value here is
                    ' Qty * modal, with no 1.1 division. For example, 10 at 2 gives 20.
                    If tcat = "1" Or tcat = "2" Or tcat = "3" Then
                        drRowz(23) += tqty
                        drRowz(24) += tqty * tmod
                    Else
                        drRowz(13) += tqty
                        drRowz(14) += tqty * tmod
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next

                ' The receiving msisdn is credited in 21/22 only when branch1 matches this branch
                ' and jenis is "1" to "3". Neither side creates a missing row.
                If bulan.Trim = strcab.Trim And (tcat = "1" Or tcat = "2" Or tcat = "3") Then

                    For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tnphone & "'", "product")
                        nfound = True
                        If tcat = "1" Or tcat = "2" Or tcat = "3" Then
                            drRowz(21) += tqty
                            drRowz(22) += tqty * tmod
                        Else
                            drRowz(9) += tqty
                            drRowz(10) += tqty * tmod

                        End If
                        drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                        drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                        Exit For
                    Next
                End If
            Loop
            oReader.Close()

            ' Voucher sales lines (trdinvfb) by from_MSISDN, valued as Qty * harga_modal / 1.1.
            ' Before the fixed year the cost comes from the cache instead. Bayar and disc are read
            ' but do not enter the figures.
            Strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal " & _
                     "from trhinvfa a,trdinvfb b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & _
                     "AND a.`branch`=@cab" & _
                     "  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")

                tddisc = IIf(IsDBNull(oReader.Item("disc")) = True, 0, oReader.GetDecimal("disc"))

                tphone = IIf(IsDBNull(oReader.Item("from_MSISDN")) = True, "", oReader.Item("from_MSISDN"))

                tcat = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))

                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tdrbl = IIf(IsDBNull(oReader.Item("bayar")) = True, 0, oReader.GetDecimal("bayar"))
                tharga = 0
                tmod = 0
                tmod = IIf(IsDBNull(oReader.Item("harga_modal")) = True, 0, oReader.GetDecimal("harga_modal"))

                If tgl.ToString("yyyy") < "2013" Then


                    For Each drRowz In DtSEVTLD.Rows

                        If tphone.Trim = drRowz(0).ToString.Trim Then
                            tmod = drRowz(2)
                            Exit For
                        End If
                    Next
                End If

                nprice = Convert.ToDouble(tqty * tmod) / 1.1

                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tphone & "'", "product")
                    nfound = True

                    ' Type "005" goes to 23/24; every other type counts as sales in 11/12. Only
                    ' owner rows that already exist are changed.
                    If tcat = "005" Then
                        drRowz(23) += tqty
                        drRowz(24) += nprice
                    Else
                        drRowz(11) += tqty
                        drRowz(12) += nprice
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    Exit For
                Next

            Loop
            oReader.Close()

            'kolom trdate,fr_msisdn,to_msisdn from trhsinfa
            Strsql = "select a.`trdate`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` " & _
                        "from trhsinfa a,trdsinfa b,master_product c where  a.`branch`=b.`branch` " & _
                        "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 " & _
                        "AND a.`jenis_sin`='2' AND a.`branch`=@cab " & _
                        " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ' Goods issues with jenis_sin '2' for category-3 products, keyed "fr_msisdn;product".
            ' The cost always comes from the dated cost list, with no cutoff date.
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")

                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                trcvtype = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tlokasi = IIf(IsDBNull(oReader.Item("type_to")) = True, "", oReader.Item("type_to"))
                tcolly = IIf(IsDBNull(oReader.Item("cd_to")) = True, "", oReader.Item("cd_to"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tphone = IIf(IsDBNull(oReader.Item("fr_msisdn")) = True, "", oReader.Item("fr_msisdn"))
                tnphone = IIf(IsDBNull(oReader.Item("to_msisdn")) = True, "", oReader.Item("to_msisdn"))

                tkode = tphone & ";" & tproduct

                thrg = 0
                Try
                    For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                        tdate = tgl.ToString("yyyyMMdd")

                        If tdate = drRowz(1) Then
                            thrg = drRowz(2)
                            Exit For
                        ElseIf tdate > drRowz(1) Then
                            thrg = drRowz(2)
                        ElseIf tdate < drRowz(1) Then
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tkode & "'", "product")
                    nfound = True
                    If trcvtype = "001" Or trcvtype = "002" Or trcvtype = "003" Then
                        drRowz(23) += tqty
                        drRowz(24) += Convert.ToDouble(tqty * thrg) / 1.1
                    Else
                        drRowz(13) += tqty
                        drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1

                    End If

                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))

                    Exit For
                Next

                ' When type_to is "1", cd_to is this branch and the type is "001" to "003", the
                ' "to_msisdn;product" row is credited as well. "001" goes to 21/22; "002" and
                ' "003" go to 9/10.
                If tlokasi = "1" And tcolly = strcab And (trcvtype = "001" Or trcvtype = "002" Or trcvtype = "003") Then
                    For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tnphone & ";" & tproduct & "'", "product")
                        nfound = True
                        If trcvtype = "001" Then
                            drRowz(21) += tqty
                            drRowz(22) += Convert.ToDouble(tqty * thrg) / 1.1
                        Else
                            drRowz(9) += tqty
                            drRowz(10) += Convert.ToDouble(tqty * thrg) / 1.1

                        End If

                        drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                        drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                        Exit For
                    Next
                End If

                ' nfound is also set by the receiving side at 1500. So when the receiving row
                ' exists but the sender row does not, no sender row is created.
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tkode
                    If trcvtype = "001" Or trcvtype = "002" Or trcvtype = "003" Then
                        drRowz(23) += tqty
                        drRowz(24) += Convert.ToDouble(tqty * thrg) / 1.1
                    Else
                        drRowz(13) += tqty
                        drRowz(14) += Convert.ToDouble(tqty * thrg) / 1.1
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                End If
            Loop
            oReader.Close()


            'kolom trdate,from_msisdn,to_msisdn from trhinvfc
            Strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` " & _
                     "from trhinvfa a,trdinvfc b,master_product c where  a.`branch`=b.`branch` " & _
                     "AND a.`trno`=b.`trno` AND b.`product`= c.`product` " & _
                     "AND a.`branch`=@cab " & _
                     " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            ' Sales invoice lines (trdinvfc) keyed "from_MSISDN;product". They are costed like the
            ' lines at 631: harga_modal when positive, otherwise the dated cost list. A missing
            ' key creates a new row with a blank description.
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tproduct = IIf(IsDBNull(oReader.Item("product")) = True, "", oReader.Item("product"))
                tnproduct = IIf(IsDBNull(oReader.Item("desc")) = True, "", oReader.Item("desc"))
                tcat = IIf(IsDBNull(oReader.Item("type")) = True, "", oReader.Item("type"))
                tphone = IIf(IsDBNull(oReader.Item("from_MSISDN")) = True, "", oReader.Item("from_MSISDN"))


                tqty = IIf(IsDBNull(oReader.Item("qty")) = True, 0, oReader.GetDecimal("qty"))

                tddisc = IIf(IsDBNull(oReader.Item("disc")) = True, 0, oReader.GetDecimal("disc"))
                tdhbm = IIf(IsDBNull(oReader.Item("disca")) = True, 0, oReader.GetDecimal("disca"))

                thrg = IIf(IsDBNull(oReader.Item("price")) = True, 0, oReader.GetDecimal("price"))

                tmod = IIf(IsDBNull(oReader.Item("harga_modal")) = True, 0, oReader.GetDecimal("harga_modal"))

                tkode = tphone & ";" & tproduct

                thrg1 = 0

                If tmod <= 0 Then
                    Try
                        For Each drRowz In DtSetSdtItemHrgB.Select("product='" & tproduct & "'", "product,tgl")
                            tdate = tgl.ToString("yyyyMMdd")

                            If tdate = drRowz(1) Then
                                thrg1 = drRowz(2)
                                Exit For
                            ElseIf tdate > drRowz(1) Then
                                thrg1 = drRowz(2)
                            ElseIf tdate < drRowz(1) Then
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    thrg1 = tmod

                End If

                nprice = Convert.ToDouble(tqty * thrg1) / 1.1
                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tkode & "'", "product")
                    nfound = True
                    If tcat = "005" Then
                        drRowz(23) += tqty
                        drRowz(24) += nprice
                    Else

                        drRowz(11) += tqty
                        drRowz(12) += nprice
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))

                    Exit For
                Next
                If nfound = False Then
                    drRowz = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    drRowz(18) = 0
                    drRowz(3) = tkode
                    If tcat = "005" Then
                        drRowz(23) += tqty
                        drRowz(24) += nprice
                    Else

                        drRowz(11) += tqty
                        drRowz(12) += nprice
                    End If
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drRowz)
                End If

            Loop
            oReader.Close()


            'kolom trdate,jenis,produk,rp from trhsinefb.. rp terjual
            Strsql = "select `trdate`,`jenis`,`produk`,`rp` " & _
                     "from trhsinefb where `branch`=@cab" & _
                     "  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ' Voucher sales amounts from trhsinefb keyed by produk. Only the value side moves: rp
            ' / 1.1 goes into column 14, so 110 becomes 100.
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tproduct = IIf(IsDBNull(oReader.Item("produk")) = True, "", oReader.Item("produk"))
                tcat = IIf(IsDBNull(oReader.Item("jenis")) = True, "", oReader.Item("jenis"))
                tqty = IIf(IsDBNull(oReader.Item("rp")) = True, 0, oReader.GetDecimal("rp"))

                thrg = 0
                nfound = False

                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tproduct & "'", "product")
                    nfound = True
                    ' Adding zero leaves the outgoing quantity unchanged. In this pass only the
                    ' value is taken out.
                    drRowz(13) += 0
                    drRowz(14) += tqty / 1.1
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) - (drRowz(11) + drRowz(13))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) - (drRowz(12) + drRowz(14))

                    Exit For
                Next

            Loop
            oReader.Close()

            'kolom trdate,jenis,produk,rp from trhsinefb..
            Strsql = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` " & _
                     "from trhsinefb where `branch`=@cab" & _
                     "  AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ObjCmd = New MySqlCommand(Strsql, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.Parameters.AddWithValue("@dtfrom", strdtfrom)
            ObjCmd.Parameters.AddWithValue("@dtto", strdtto)
            oReader = ObjCmd.ExecuteReader

            Do While oReader.Read
                tgl = oReader.GetDateTime("trdate")
                tcat = IIf(IsDBNull(oReader.Item("jenis")) = True, "", oReader.Item("jenis"))
                tproduct = IIf(IsDBNull(oReader.Item("produk")) = True, "", oReader.Item("produk"))
                tproduct1 = IIf(IsDBNull(oReader.Item("produk1")) = True, "", oReader.Item("produk1"))
                tqty = IIf(IsDBNull(oReader.Item("rp")) = True, 0, oReader.GetDecimal("rp"))

                thrg = 0

                ' Jenis "1" keys the row by produk alone. Any other jenis appends produk1
                ' directly, with no ";", when produk1 is not blank.
                If tcat = "1" Then
                    tnphone = tproduct
                Else
                    tnphone = tproduct
                    If tproduct1.Trim <> "" Then
                        tnphone = tproduct & tproduct1

                    End If
                End If

                nfound = False

                ' Adds rp without the 1.1 division. A key that also matched the pass at 1647
                ' receives both amounts.
                For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & tnphone & "'", "product")
                    nfound = True
                    drRowz(13) += 0
                    drRowz(14) += tqty
                    ' Unlike every other recompute, this one also counts 21 in and 23 out, and 22
                    ' and 24 for the value. Rows matched here therefore close with those columns
                    ' included.
                    drRowz(15) = drRowz(5) + drRowz(7) + drRowz(9) + drRowz(21) - (drRowz(11) + drRowz(13) + drRowz(23))
                    drRowz(16) = drRowz(6) + drRowz(8) + drRowz(10) + drRowz(22) - (drRowz(12) + drRowz(14) + drRowz(24))

                    Exit For
                Next

            Loop
            oReader.Close()
            'update qty branch
            RTBoxSql.Text = ""
            ' One command collects the statements for the whole table. Each statement gets its own
            ' numbered parameters (@prd0, @msd0, @loc0 and so on), and icount only moves on when a
            ' statement is added, so the names stay unique.
            ObjCmd = New MySqlCommand()
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            icount = 0

            For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Rows

                tlokasi = drRowz(1)
                tcolly = drRowz(2)
                tproduct = drRowz(3)
                tqty = drRowz(15)
                tdrbl = drRowz(16)
                ' Only rows with a blank column 4 are written back. Voucher owner rows, tld
                ' children and rows created with a description are left for other passes or not
                ' written at all.
                If drRowz(4).ToString.Trim = "" Then

                    ' A key containing ";" is split into msisdn and product and updates
                    ' master_stock_detail1. A key without it updates master_stock_detail through
                    ' the row's location, product and colli.
                    If tproduct.Contains(";") Then
                        Dim arrlist As String() = tproduct.Split(New [Char]() {";"c})

                        ' With a key like "0811;P01", arrlist(0) is the msisdn and arrlist(1) the
                        ' product. Any further parts after a second ";" are ignored.
                        If arrlist.Count >= 2 Then

                            ' bbq and qty both take the closing quantity, and bbq_rp the closing
                            ' value. The numbers are inlined as invariant-culture text, and only
                            ' the keys are parameters.
                            RTBoxSql.AppendText(" update master_stock_detail1 set `bbq`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", `bbq_rp`=" & tdrbl.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                ",`qty`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`=@cab and `product`=@prd" & CStr(icount) & " and" & _
                                                " `msisdn`=@msd" & CStr(icount) & "; " & vbCrLf)
                            ObjCmd.Parameters.AddWithValue("@prd" & CStr(icount), arrlist(1))
                            ObjCmd.Parameters.AddWithValue("@msd" & CStr(icount), arrlist(0))
                            icount += 1
                        End If
                    Else
                        RTBoxSql.AppendText(" update master_stock_detail set `bbq`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", `bbq_rp`=" & tdrbl.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                                            ",`qty`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`=@cab and `location`=@loc" & CStr(icount) & " and" & _
                                                                            " `product`=@prd" & CStr(icount) & " and `colli`=@col" & CStr(icount) & "; " & vbCrLf)
                        ObjCmd.Parameters.AddWithValue("@loc" & CStr(icount), tlokasi)
                        ObjCmd.Parameters.AddWithValue("@prd" & CStr(icount), tproduct)
                        ObjCmd.Parameters.AddWithValue("@col" & CStr(icount), tcolly)
                        icount += 1

                    End If

                End If

            Next

            If RTBoxSql.Text.Trim <> "" Then
                Try
                    ' A failure in this batch is passed on to the "Error Code" message at the end,
                    ' so the clean-up and rebuild below do not run on stale quantities.
                    ObjCmd.CommandText = RTBoxSql.Text & vbCrLf & " commit; "
                    ObjCmd.Connection = DbConx1
                    ObjCmd.CommandTimeout = 1000
                    ObjCmd.ExecuteNonQuery()
                Catch ex As Exception
                    Throw
                End Try

                RTBoxSql.Text = ""
                ' Resets negative quantities to zero in both detail tables for this branch. This
                ' runs after the closing figures are written, so a negative closing quantity ends
                ' up as 0.
                RTBoxSql.AppendText(" update `master_stock_detail` set `qty`=0 where `branch`=@cab and `qty`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail` set `qop`=0 where `branch`=@cab and `qop`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail` set `bbq`=0 where `branch`=@cab and `bbq`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail` set `qty_mutasi`=0 where `branch`=@cab and `qty_mutasi`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail` set `bbq_mutasi`=0 where `branch`=@cab and `bbq_mutasi`<0; commit;")

                RTBoxSql.AppendText(" update `master_stock_detail1` set `qty`=0 where `branch`=@cab and `qty`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail1` set `qop`=0 where `branch`=@cab and `qop`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail1` set `bbq`=0 where `branch`=@cab and `bbq`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail1` set `qty_mutasi`=0 where `branch`=@cab and `qty_mutasi`<0; ")
                RTBoxSql.AppendText(" update `master_stock_detail1` set `bbq_mutasi`=0 where `branch`=@cab and `bbq_mutasi`<0; commit;")

                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()

                '##############################################
                'update data master stock branch
                RTBoxSql.Text = ""
                ' These statements apply to qualifying rows of this branch only.
                RTBoxSql.AppendText("UPDATE `master_stock_branch` SET `user_update`=@usr," & _
                                  "`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; ")

                RTBoxSql.AppendText(" UPDATE `master_stock_detail` SET `user_update`=@usr," & _
                                  "`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; ")
                RTBoxSql.AppendText(" UPDATE `master_stock_detail1` SET `user_update`=@usr," & _
                                "`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; commit;")

                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.Parameters.AddWithValue("@usr", strusr)
                ObjCmd.Parameters.AddWithValue("@grp", strgrp)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
                RTBoxSql.Text = ""
                ' Resyncs qty with bbq - qop wherever bbq differs from qop + qty. For example, bbq
                ' 10, qop 3 and qty 5 give 10 against 8, so qty becomes 7.
                RTBoxSql.AppendText(" update `master_stock_detail` set `qty`=`bbq`-`qop` where `branch`=@cab and `bbq`<>`qop`+`qty`; ")
                RTBoxSql.AppendText(" update `master_stock_detail1` set `qty`=`bbq`-`qop` where `branch`=@cab and `bbq`<>`qop`+`qty`; commit;")

                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
                RTBoxSql.Text = ""
                ' master_stock_branch is emptied for this branch so the two INSERT…SELECT
                ' statements below can rebuild it. Detail rows whose bbq, qty, qop and qfop are
                ' all zero are deleted first, so they do not reach the totals.
                RTBoxSql.AppendText("DELETE FROM `master_stock_branch` where `branch`=@cab; ")
                RTBoxSql.AppendText(" DELETE FROM `master_stock_detail` WHERE `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; ")
                RTBoxSql.AppendText(" DELETE FROM `master_stock_detail1` WHERE `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; commit;")

                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()


                RTBoxSql.Text = ""
                ' Rebuilds the branch totals by summing master_stock_detail per branch and
                ' product. The next statement appends the sums from master_stock_detail1 in the
                ' same way.
                RTBoxSql.AppendText(" INSERT INTO master_stock_branch (`branch`,`product`,`bbq_mutasi`,`bbq`,`bbq_rp`,`qty`,`qty_mutasi`,`qop`,`qfop`) ")
                RTBoxSql.AppendText(" SELECT `branch`,`product`,sum(`bbq_mutasi`) as `bbq_mutasi`,sum(`bbq`) as `bbq`,sum(`bbq_rp`) as `bbq_rp`,sum(`qty`) as `qty`,sum(`qty_mutasi`) as `qty_mutasi`,sum(`qop`) as `qop`,sum(`qfop`) as `qfop` from `master_stock_detail` " & _
                                        "where `branch`=@cab group by `branch`,`product` order by `branch`,`product` ")
                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()

                RTBoxSql.Text = ""
                RTBoxSql.AppendText(" INSERT INTO master_stock_branch (`branch`,`product`,`bbq_mutasi`,`bbq`,`bbq_rp`,`qty`,`qty_mutasi`,`qop`,`qfop`) ")
                RTBoxSql.AppendText(" SELECT `branch`,`product`,sum(`bbq_mutasi`) as `bbq_mutasi`,sum(`bbq`) as `bbq`,sum(`bbq_rp`) as `bbq_rp`,sum(`qty`) as `qty`,sum(`qty_mutasi`) as `qty_mutasi`,sum(`qop`) as `qop`,sum(`qfop`) as `qfop` from `master_stock_detail1` " & _
                                        "where `branch`=@cab group by `branch`,`product` order by `branch`,`product` ")
                ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
                ObjCmd.Parameters.AddWithValue("@cab", strcab)
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
            End If

            RTBoxSql.Text = ""
            ' Owner rows marked "tld" write their closing quantity to bbq and saldo and their
            ' closing value to bbq_rp in master_sev_tld. Each uses its own @msd parameter, and the
            ' sd and rs passes below follow the same pattern.
            ObjCmd = New MySqlCommand()
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            icount = 0

            For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Rows

                tphone = drRowz(3)
                tqty = drRowz(15)
                tdrbl = drRowz(16)

                If drRowz(4) = "tld" Then
                    RTBoxSql.Text = RTBoxSql.Text & " update master_sev_tld set `bbq`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", `bbq_rp`=" & tdrbl.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                   ", `saldo`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`=@cab and `msisdn`=@msd" & CStr(icount) & "; " & vbCrLf
                    ObjCmd.Parameters.AddWithValue("@msd" & CStr(icount), tphone)
                    icount += 1
                End If

            Next

            ' Runs only when at least one statement was collected, so a branch with no owners of
            ' that kind sends no command.
            If RTBoxSql.Text <> "" Then
                ObjCmd.CommandText = RTBoxSql.Text & " commit;"
                ObjCmd.Connection = DbConx1
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
            End If
            RTBoxSql.Text = ""
            ObjCmd = New MySqlCommand()
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            icount = 0

            For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Rows

                tphone = drRowz(3)
                tqty = drRowz(15)
                tdrbl = drRowz(16)

                If drRowz(4) = "sd" Then

                    RTBoxSql.Text = RTBoxSql.Text & " update master_sev_sd set `bbq`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", `bbq_rp`=" & tdrbl.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                   ",`saldo`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`=@cab and `msisdn`=@msd" & CStr(icount) & "; " & vbCrLf
                    ObjCmd.Parameters.AddWithValue("@msd" & CStr(icount), tphone)
                    icount += 1
                End If

            Next

            If RTBoxSql.Text <> "" Then
                ObjCmd.CommandText = RTBoxSql.Text & " commit;"
                ObjCmd.Connection = DbConx1
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
            End If
            RTBoxSql.Text = ""
            ObjCmd = New MySqlCommand()
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            icount = 0
            For Each drRowz In DSLapInventory1.Tables("DtPersediaanGlobal").Rows

                tphone = drRowz(3)
                tqty = drRowz(15)
                tdrbl = drRowz(16)

                If drRowz(4) = "rs" Then
                    RTBoxSql.Text = RTBoxSql.Text & " update master_sev_rs set `bbq`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", `bbq_rp`=" & tdrbl.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                                   ",`saldo`=" & tqty.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where `branch`=@cab and `msisdn`=@msd" & CStr(icount) & "; " & vbCrLf
                    ObjCmd.Parameters.AddWithValue("@msd" & CStr(icount), tphone)
                    icount += 1
                End If

            Next

            If RTBoxSql.Text <> "" Then
                ObjCmd.CommandText = RTBoxSql.Text & " commit;"
                ObjCmd.Connection = DbConx1
                ObjCmd.CommandTimeout = 1000
                ObjCmd.ExecuteNonQuery()
            End If
            ' Resets negative saldo in the three voucher tables for this branch, after the new
            ' balances are written.
            RTBoxSql.Text = " update `master_sev_tld` set `saldo`=0 where `branch`=@cab and `saldo`<0; "
            RTBoxSql.Text = RTBoxSql.Text & " update `master_sev_sd` set `saldo`=0 where `branch`=@cab and `saldo`<0; "
            RTBoxSql.Text = RTBoxSql.Text & " update `master_sev_rs` set `saldo`=0 where `branch`=@cab and `saldo`<0; commit;"
            ObjCmd = New MySqlCommand(RTBoxSql.Text, DbConx1)
            ObjCmd.Parameters.AddWithValue("@cab", strcab)
            ObjCmd.CommandTimeout = 1000
            ObjCmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Every failure in the main block, including the one rethrown from the first
            ' write-back batch, ends here. Statements already executed are not undone here.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Try whether or not an error occurred, so the connection opened at 98 is
        ' always closed.
        DbConx1.Close()


    End Sub

End Class
