' Recomputes the stock and SEV balances of one branch over a date range and writes them back to
' the master tables. Price helper tables are built first: unit prices per purchase order and
' product in dt, dated cost history in dt1, and cost per msisdn in dt_faktur_rs. The movement
' passes that read them must therefore run after they are filled. The form's DtPersediaanGlobal
' table is then cleared and holds one row per key: a plain product code, an msisdn, or
' msisdn;product. Opening figures go in columns 5 and 6, each movement pass adds quantity and
' value to an in or out column pair, and columns 15 and 16 are recomputed as closing quantity and
' value. The final stage turns those closing figures into batched, parameterised UPDATE
' statements, clamps negatives, rebuilds master_stock_branch and updates the three master_sev
' tables; any exception ends the run with a message box.
Imports MySql.Data.MySqlClient

Partial Public Class FrmClosing
    Inherits System.Windows.Forms.Form

    Public Sub Chk_Saldo_Awal(ByVal strcab As String, ByVal strdtfrom As String, ByVal strdtto As String)
        Dim mysqlconn As New MySql.Data.MySqlClient.MySqlConnection
        Dim conn As New NorneMex
        Dim Strsql As String
        ' Used only as a text buffer to assemble multi-statement SQL batches; it is never placed
        ' on a form. Its Text is reset before each batch is built.
        Dim RtbInsSQL As New RichTextBox
        Dim dc3 As New DataColumn
        Dim dc4 As New DataColumn
        Dim dc5 As New DataColumn
        Dim dc6 As New DataColumn
        Dim dc7 As New DataColumn
        ' Dated cost history from master_product_modal_detail: product, tgl as a yyyyMMdd string,
        ' and harga. The harga column is given no ColumnName, so the DataTable names it
        ' automatically; every read therefore uses index 2, and the sort strings name only product
        ' and tgl.
        Dim dt1 As New DataTable
        Dim dt3 As New DataTable
        Dim dr6 As DataRow
        Dim i As Integer
        ' Unit price per purchase-order line, keyed by pono and product. Only the first price seen
        ' for a pair is kept, so the order of the four filling queries decides which price wins.
        Dim dt As New DataTable

        dc3.Caption = "Product"
        dc3.ColumnName = "product"
        dc4.Caption = "tgl"
        dc4.ColumnName = "tgl"
        dc5.Caption = "harga"
        dc5.DataType = Type.GetType("System.Decimal")

        dt1.Columns.Add(dc3)
        dt1.Columns.Add(dc4)
        dt1.Columns.Add(dc5)

        Dim dc_py As New DataColumn
        Dim dcx_py As New DataColumn
        Dim dcy_py As New DataColumn

        dc_py.ColumnName = "pono"
        dcx_py.ColumnName = "product"
        dcy_py.ColumnName = "harga"
        dcy_py.DataType = Type.GetType("System.Decimal")
        dcy_py.DefaultValue = 0

        dt.Columns.Add(dc_py)
        dt.Columns.Add(dcx_py)
        dt.Columns.Add(dcy_py)
        dc6.Caption = "product"
        dc7.Caption = "desc"

        ' Holds the group-1 product lines of branch strgbra in tree order. Only captions are set,
        ' so its columns get default names and are read by index: 0 for the product, 1 for the
        ' description.
        dt3.Columns.Add(dc6)
        dt3.Columns.Add(dc7)

        ' Adds the branch and range parameters to a command. Every query and batch below passes
        ' through it, including ones that never reference @dtfrom or @dtto; the unused parameters
        ' are simply carried along.
        Dim setpar As Action(Of MySqlCommand) = Sub(cmdp As MySqlCommand)
                                                    cmdp.Parameters.AddWithValue("@cab", strcab)
                                                    cmdp.Parameters.AddWithValue("@dtfrom", strdtfrom)
                                                    cmdp.Parameters.AddWithValue("@dtto", strdtto)
                                                End Sub

        Try
            Dim drows As DataRow()
            Dim jnsproduk, item_id, strloc, strcol, bdate As String
            ' Opens the connection built by F_con from Strsvr, strusr, Strpass and StrdbMain. All
            ' readers below share this one connection, and MySqlConnection allows only one open
            ' reader at a time, so each reader must be closed before the next command executes.
            mysqlconn = conn.F_con(Strsvr, strusr, Strpass, StrdbMain)
            mysqlconn.Open()
            Dim dtrow As DataRow
            Dim B_add As Boolean
            Dim qty_stock, hrg_modal, qty_mutasi, qty, hrg_bxy, hrg_beli, diskon, diskon_nilai, disresi, disresiv, laku, laku_modal As Decimal
            Dim qty_bbq, hrg_rp, harga_modal As Decimal
            Dim dttgl As Date
            Dim flg As Boolean
            Dim rdx As DataRow
            Dim odr As DataRow
            Dim dr_faktur_rs As DataRow

            Dim dc_namaproduct_rs As New DataColumn
            Dim dc_msisdn_rs As New DataColumn
            Dim dc_modal_rs As New DataColumn

            Dim dc_product_rs As New DataColumn
            Dim dc_desc_rs As New DataColumn
            Dim dc_modal As New DataColumn
            Dim dt_faktur_rs As New DataTable
            Dim dtex As New DataTable
            Dim kategori As String = ""

            dc_namaproduct_rs.Caption = "product"
            dc_product_rs.Caption = "desc"
            dc_modal.Caption = "harga"
            dtex.Columns.Add(dc_namaproduct_rs)
            dtex.Columns.Add(dc_product_rs)
            dtex.Columns.Add(dc_modal)

            dc_msisdn_rs.Caption = "Msisdn"
            dc_modal_rs.Caption = "name"
            dc_desc_rs.Caption = "harga"

            ' Keeps, per msisdn, the name and hrg_modal first seen in master_sev_tld, then
            ' master_sev_sd, then master_sev_rs. The SEV movement passes use its third column as
            ' the unit cost for movements dated before the year cutoff.
            dt_faktur_rs.Columns.Add(dc_msisdn_rs)
            dt_faktur_rs.Columns.Add(dc_modal_rs)
            dt_faktur_rs.Columns.Add(dc_desc_rs)

            ' Supplier category code of branch strgbra. Type-001 receipts whose supplier has this
            ' category are booked to columns 21/22, and matching type-001 issues to 23/24, instead
            ' of the ordinary receipt and issue columns.
            Dim kat_supplier As String
            kat_supplier = ""

            Dim ppnc As String
            Dim tmpharga As Decimal
            Dim varian As String
            Dim dr As DataRow
            Dim sdate As DateTime
            Dim strd As String
            Dim strtgl As String
            Dim auritem, auritem2, auritx, to_msisdn, name_sev, strbranch1, strtype, strtype_to, strcd_to As String
            Dim intCnt As Short
            Dim npar As Integer
            Dim lstpar As List(Of MySqlParameter)

            ' Loads the product lines that each new tld, sd and rs msisdn row is expanded into
            ' further down. Null product or description values become empty strings.
            Strsql = "SELECT a.`product`,b.`desc` FROM " & _
                " `master_product_tree` a,`master_product` b where a.`product`=b.`product` and a.`branch`=@gbra and a.`group`=1 order by a.`line`"
            Dim cmda As MySqlCommand = New MySqlCommand(Strsql, mysqlconn)
            cmda.Parameters.AddWithValue("@gbra", strgbra)
            Dim rda As MySqlDataReader = cmda.ExecuteReader()
            While rda.Read
                dtrow = dt3.NewRow
                dtrow.Item(0) = IIf(IsDBNull(rda!product), "", rda!product)
                dtrow.Item(1) = IIf(IsDBNull(rda!desc), "", rda!desc)
                dt3.Rows.Add(dtrow)
            End While
            rda.Close()

            ' If master_setup has several rows for the branch, the last one read wins; with none,
            ' kat_supplier keeps its initial value.
            Strsql = "SELECT `kode_category_supplier_cabang` FROM " & _
                " `master_setup` where `branch`=@gbra "

            cmda = New MySqlCommand(Strsql, mysqlconn)
            cmda.Parameters.AddWithValue("@gbra", strgbra)
            rda = cmda.ExecuteReader()
            While rda.Read
                kat_supplier = IIf(IsDBNull(rda!kode_category_supplier_cabang), "", rda!kode_category_supplier_cabang)
            End While
            rda.Close()

            ' Net unit price per purchase-order line dated inside the range. It is the line value
            ' minus the line discount disca, minus the header percentage disc of that result,
            ' divided by qty and rounded to 2 places. Example: qty 10, price 100, disca 50, disc
            ' 10 gives 1000 - 50 = 950, then 950 - 95 = 855, then 855 / 10 = 85.50. A zero qty
            ' makes MySQL return NULL for the division, which the loop below turns into 0.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b " & _
                      "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                item_id = IIf(IsDBNull(rda!trno), "", rda!trno)
                varian = IIf(IsDBNull(rda!ppn_type), "", rda!ppn_type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                tmpharga = IIf(IsDBNull(rda!total), 0, rda!total)

                ' ppn_type 1 and 3 raise the net price by 10% to a tax-inclusive figure; type 2
                ' and any other value keep it unchanged. The receipt passes later divide qty *
                ' price by 1.1, so a net 85.50 stored as 94.05 comes back to 85.50 per unit.
                Select Case varian
                    Case Is = "1" 'Standar
                        tmpharga = tmpharga * 1.1
                    Case Is = "2" 'Include
                    Case Is = "3" 'Export
                        tmpharga = tmpharga * 1.1
                End Select

                B_add = False
                ' Only the first price for a (pono, product) pair is stored. Later duplicates are
                ' ignored, whether they come from repeated lines or from the later filling
                ' queries.
                drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                For Each dr_py As DataRow In drows
                    B_add = True
                Next
                If B_add = False Then
                    odr = dt.NewRow
                    odr(0) = item_id
                    odr(1) = auritem
                    odr(2) = tmpharga
                    dt.Rows.Add(odr)
                End If
            End While
            rda.Close()

            Strsql = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            rda = cmda.ExecuteReader
            While rda.Read = True
                dr6 = dtex.NewRow()
                dr6(0) = IIf(IsDBNull(rda!product), "", rda!product)
                dr6(1) = IIf(IsDBNull(rda!desc), "", rda!desc)
                dr6(2) = 0
                dtex.Rows.Add(dr6)
            End While
            rda.Close()

            ' Cost history for this branch, ordered by product and date so that the lookups
            ' further down can walk each product's entries oldest first. The range parameters are
            ' set but not referenced, so every dated cost is loaded regardless of the range.
            Strsql = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@cab order by `product`,`date`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader
            While rda.Read = True
                sdate = rda.GetDateTime("date")
                strtgl = ""
                Try
                    strtgl = sdate.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try

                dr = dt1.NewRow()
                dr(0) = IIf(IsDBNull(rda!product), "", rda!product)
                dr(1) = strtgl
                dr(2) = IIf(IsDBNull(rda.GetDecimal("hrg_modal")), 0, rda.GetDecimal("hrg_modal"))
                dt1.Rows.Add(dr)
            End While
            rda.Close()

            ' Adds prices for purchase orders whose receipt (trhsrnfa type 001, jenis_srn 1) falls
            ' in the range, even when the order itself is dated earlier. This lets those receipts
            ' still find their price in dt.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c" & _
                       " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='1' AND c.`branch`=@cab  AND (c.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                item_id = IIf(IsDBNull(rda!trno), "", rda!trno)
                varian = IIf(IsDBNull(rda!ppn_type), "", rda!ppn_type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                tmpharga = IIf(IsDBNull(rda.GetDecimal("total")), 0, rda.GetDecimal("total"))

                Select Case varian
                    Case Is = "1" 'Standar
                        tmpharga = tmpharga * 1.1
                    Case Is = "2" 'Include
                    Case Is = "3" 'Export
                        tmpharga = tmpharga * 1.1
                End Select

                B_add = False
                drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                For Each dr_py As DataRow In drows
                    B_add = True
                Next
                If B_add = False Then
                    odr = dt.NewRow
                    odr(0) = item_id
                    odr(1) = auritem
                    odr(2) = tmpharga
                    dt.Rows.Add(odr)
                End If

            End While
            rda.Close()
            ' The report table is emptied only now, after the price tables are built. Every pass
            ' below adds into existing rows, so leftover rows from an earlier run would otherwise
            ' be added onto.
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()


            ' Opening balances of stock whose category is not 3, from master_stock_detail. bbq is
            ' the quantity and bbq_rp the value; both are added as stored, without the 1.1
            ' division that the movement passes use.
            Strsql = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc`,a.`location`,a.`colli` from master_stock_detail a,master_product b" & _
                         " where  a.`product`= b.`product` AND b.`category`<>3 AND a.`branch`=@cab order by b.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("bbq")), 0, rda.GetDecimal("bbq"))
                hrg_modal = IIf(IsDBNull(rda.GetDecimal("bbq_rp")), 0, rda.GetDecimal("bbq_rp"))
                strloc = IIf(IsDBNull(rda!location), "", rda!location)
                strcol = IIf(IsDBNull(rda!colli), "", rda!colli)

                '-- MODAL AWAL--------------------------
                hrg_beli = 0

                Dim cDSLapInventory1 As Boolean = False
                Dim rdDSLapInventory1 As DataRow()
                Dim dt1cdSLapInventory1 As DataRow
                ' Rows are keyed by product code alone. Several master_stock_detail rows of one
                ' product at different locations or colli are therefore summed into the first row
                ' created, which keeps the first location and colli.
                rdDSLapInventory1 = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritem.Trim & "'", "product")
                For Each dt1cdSLapInventory1 In rdDSLapInventory1
                    cDSLapInventory1 = True
                    dt1cdSLapInventory1(5) += qty
                    dt1cdSLapInventory1(6) += hrg_modal
                    ' Closing quantity is opening 5, plus ins 7, 9 and 21, minus outs 11, 13 and
                    ' 23; column 16 does the same with value columns 6, 8, 10, 22 and 12, 14, 24.
                    ' Example: opening 10, receipt 5 in column 7 and sale 3 in column 11 give 10 +
                    ' 5 - 3 = 12. Each pass below repeats this right after changing a row, so the
                    ' closing figures stay current.
                    dt1cdSLapInventory1(15) = dt1cdSLapInventory1(5) + dt1cdSLapInventory1(7) + dt1cdSLapInventory1(9) + dt1cdSLapInventory1(21) - (dt1cdSLapInventory1(11) + dt1cdSLapInventory1(13) + dt1cdSLapInventory1(23))
                    dt1cdSLapInventory1(16) = dt1cdSLapInventory1(6) + dt1cdSLapInventory1(8) + dt1cdSLapInventory1(10) + dt1cdSLapInventory1(22) - (dt1cdSLapInventory1(12) + dt1cdSLapInventory1(14) + dt1cdSLapInventory1(24))
                    Exit For
                Next
                ' A new row starts with column 18 at 0 and the location and colli of the stock
                ' row. Column 4 is left unset here, unlike in the trhsafa pass, and the final
                ' write-back only handles rows whose column 4 is blank.
                If cDSLapInventory1 = False Then
                    rdx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rdx(18) = 0
                    rdx(1) = strloc
                    rdx(2) = strcol
                    rdx(3) = auritem
                    rdx(5) += qty
                    rdx(6) += hrg_modal
                    rdx(15) = rdx(5) + rdx(7) + rdx(9) + rdx(21) - (rdx(11) + rdx(13) + rdx(23))
                    rdx(16) = rdx(6) + rdx(8) + rdx(10) + rdx(22) - (rdx(12) + rdx(14) + rdx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rdx)
                End If

            End While
            rda.Close()

            ' Adds trhsafa lines in the range to the opening columns 5 and 6. The value is qty *
            ' price / 1.1; for example, 4 units at 11,000 add 40,000. Rows first created here
            ' carry the description in column 4.
            Strsql = "select a.`trdate`,b.`product`,b.`qty`,b.`colli`,b.`location`,b.`price`,(select c.`desc` from master_product c where c.`product`=b.`product` limit 1) as `desc` from trhsafa a,trdsafa b" & _
                         " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))
                strloc = IIf(IsDBNull(rda!location), "", rda!location)
                strcol = IIf(IsDBNull(rda!colli), "", rda!colli)

                hrg_beli = IIf(IsDBNull(rda.GetDecimal("price")), 0, rda.GetDecimal("price"))

                Dim cDSLapInventory1 As Boolean = False
                Dim rdDSLapInventory1 As DataRow()
                Dim dt1cdSLapInventory1 As DataRow
                rdDSLapInventory1 = DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritem.Trim & "'", "product")
                For Each dt1cdSLapInventory1 In rdDSLapInventory1
                    cDSLapInventory1 = True
                    dt1cdSLapInventory1(5) += qty
                    dt1cdSLapInventory1(6) += (qty * hrg_beli) / 1.1
                    dt1cdSLapInventory1(15) = dt1cdSLapInventory1(5) + dt1cdSLapInventory1(7) + dt1cdSLapInventory1(9) + dt1cdSLapInventory1(21) - (dt1cdSLapInventory1(11) + dt1cdSLapInventory1(13) + dt1cdSLapInventory1(23))
                    dt1cdSLapInventory1(16) = dt1cdSLapInventory1(6) + dt1cdSLapInventory1(8) + dt1cdSLapInventory1(10) + dt1cdSLapInventory1(22) - (dt1cdSLapInventory1(12) + dt1cdSLapInventory1(14) + dt1cdSLapInventory1(24))
                    Exit For
                Next
                If cDSLapInventory1 = False Then
                    rdx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rdx(18) = 0
                    rdx(1) = strloc
                    rdx(2) = strcol
                    rdx(3) = auritem
                    rdx(4) = jnsproduk
                    rdx(5) += qty
                    rdx(6) += (qty * hrg_beli) / 1.1
                    rdx(15) = rdx(5) + rdx(7) + rdx(9) + rdx(21) - (rdx(11) + rdx(13) + rdx(23))
                    rdx(16) = rdx(6) + rdx(8) + rdx(10) + rdx(22) - (rdx(12) + rdx(14) + rdx(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rdx)
                End If

            End While
            rda.Close()

            ' Stock receipts (jenis_srn 1) of products outside category 3 within the range. The
            ' left join supplies the supplier's category, which is empty when cd_from has no
            ' supplier row. ref_no links type-001 receipts back to the purchase-order prices in
            ' dt.
            Strsql = "select a.`trdate`,a.`type`,d.category,a.location,b.colli,a.`ref_no`,b.`product`,b.`qty`,c.`desc`,b.price from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c" & _
                              " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_srn`='1' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                item_id = IIf(IsDBNull(rda!ref_no), "", rda!ref_no)
                dttgl = rda.GetDateTime("trdate")
                strloc = IIf(IsDBNull(rda!location), "", rda!location)
                kategori = IIf(IsDBNull(rda!category), "", rda!category)
                strcol = IIf(IsDBNull(rda!colli), "", rda!colli)
                varian = IIf(IsDBNull(rda!type), "", rda!type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))

                hrg_beli = 0

                ' Unit cost selection: type 001 takes the purchase-order price for (ref_no,
                ' product); receipts dated before the cutoff walk the dated cost history; later
                ' ones take the line's own price. A type-001 receipt with no order price stays at
                ' 0.
                If varian = "001" Then
                    drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                    For Each dr_py As DataRow In drows
                        hrg_beli = dr_py(2)
                    Next
                ElseIf dttgl.ToString("yyyyMMdd") < "20140401" Then
                    Try
                        ' Walks this product's history oldest first. A later-dated entry is taken
                        ' and the walk continues; an equal date is taken and ends it; the first
                        ' entry after the transaction date ends it. The result is the cost at the
                        ' latest date on or before the transaction, or 0 if there is none.
                        ' Example: entries d1 = 1,000 and d3 = 1,200, transaction on d2 between
                        ' them, gives 1,000. The empty Catch keeps whatever was found before an
                        ' error.
                        drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                        For Each dr In drows
                            Select Case dttgl.ToString("yyyyMMdd")
                                Case Is = dr(1)
                                    hrg_beli = dr(2)
                                    Exit For
                                Case Is > dr(1)
                                    hrg_beli = dr(2)
                                Case Is < dr(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hrg_beli = IIf(IsDBNull(rda.GetDecimal("price")), 0, rda.GetDecimal("price"))
                End If

                ' The listed types are split by kind. Type 001 from a supplier whose category
                ' equals kat_supplier, and every 006, go to columns 21/22; other 001 go to 7/8;
                ' the rest go to 9/10. Values are qty * cost / 1.1; for example, 5 units at 1,100
                ' add 5,000.
                Select Case varian
                    Case "001", "002", "004", "006", "007", "012"
                        B_add = False

                        For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritem & "'", "product,tgl")
                            B_add = True
                            If varian = "001" Then
                                If kategori = kat_supplier Then
                                    dtx(21) += qty
                                    dtx(22) += (qty * hrg_beli) / 1.1
                                Else
                                    dtx(7) += qty
                                    dtx(8) += (qty * hrg_beli) / 1.1
                                End If
                            ElseIf varian = "006" Then
                                dtx(21) += qty
                                dtx(22) += (qty * hrg_beli) / 1.1
                            Else
                                dtx(9) += qty
                                dtx(10) += (qty * hrg_beli) / 1.1
                            End If
                            dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                            dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                            Exit For
                        Next
                        ' When no row exists yet, the same split is applied to a fresh row
                        ' carrying the receipt's location and colli.
                        If B_add = False Then
                            dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            dtrow(18) = 0
                            dtrow(1) = strloc
                            dtrow(2) = strcol
                            dtrow(3) = auritem
                            If varian = "001" Then
                                If kategori = kat_supplier Then
                                    dtrow(21) += qty
                                    dtrow(22) += (qty * hrg_beli) / 1.1
                                Else
                                    dtrow(7) += qty
                                    dtrow(8) += (qty * hrg_beli) / 1.1
                                End If
                            ElseIf varian = "006" Then
                                dtrow(21) += qty
                                dtrow(22) += (qty * hrg_beli) / 1.1
                            Else
                                dtrow(9) += qty
                                dtrow(10) += (qty * hrg_beli) / 1.1
                            End If
                            dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                            dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                        End If
                    ' Receipt types outside the list all go to 9/10. The row is found by comparing
                    ' trimmed product codes in a loop.
                    Case Else
                        B_add = False

                        For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If dtx.Item(3).ToString.Trim = auritem.Trim Then
                                B_add = True

                                dtx(9) += qty
                                dtx(10) += (qty * hrg_beli) / 1.1

                                dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                                dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                                Exit For
                            End If
                        Next
                        If B_add = False Then
                            dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            dtrow(18) = 0
                            dtrow(1) = strloc
                            dtrow(2) = strcol
                            dtrow(3) = auritem
                            dtrow(9) += qty
                            dtrow(10) += (qty * hrg_beli) / 1.1
                            dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                            dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)

                        End If
                End Select
            End While
            rda.Close()

            ' Stock issues (jenis_sin 1) of products outside category 3 within the range; the
            ' supplier category comes from cd_to. Cost follows the receipt rule minus the
            ' purchase-order case: dated history before the cutoff, the line price after it.
            Strsql = "select a.`trdate`,a.`type`,d.category,b.`product`,b.location,b.colli,b.`qty`,c.`desc`,b.price from trhsinfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_to=d.code),trdsinfa b,master_product c" & _
                              " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                dttgl = rda.GetDateTime("trdate")
                varian = IIf(IsDBNull(rda!type), "", rda!type)
                kategori = IIf(IsDBNull(rda!category), "", rda!category)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                strloc = IIf(IsDBNull(rda!location), "", rda!location)
                strcol = IIf(IsDBNull(rda!colli), "", rda!colli)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))

                hrg_beli = 0

                If dttgl.ToString("yyyyMMdd") < "20140401" Then
                    Try
                        drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                        For Each dr In drows
                            Select Case dttgl.ToString("yyyyMMdd")
                                Case Is = dr(1)
                                    hrg_beli = dr(2)
                                    Exit For
                                Case Is > dr(1)
                                    hrg_beli = dr(2)
                                Case Is < dr(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else

                    hrg_beli = IIf(IsDBNull(rda.GetDecimal("price")), 0, rda.GetDecimal("price"))

                End If

                Select Case varian
                    Case "001", "003", "005", "006", "007"
                        B_add = False

                        For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritem & "'", "product")
                            B_add = True
                            ' VB's And binds tighter than Or, so this reads (type 001 and category
                            ' equals kat_supplier) or type 006. Those go to columns 23/24; the
                            ' other listed types go to 13/14.
                            If varian = "001" And kategori = kat_supplier Or varian = "006" Then
                                dtx(23) += qty
                                dtx(24) += (qty * hrg_beli) / 1.1
                            Else
                                dtx(13) += qty
                                dtx(14) += (qty * hrg_beli) / 1.1
                            End If
                            dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                            dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                            Exit For
                        Next
                        If B_add = False Then
                            dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            dtrow(18) = 0
                            dtrow(1) = strloc
                            dtrow(2) = strcol
                            dtrow(3) = auritem
                            If varian = "001" And kategori = kat_supplier Or varian = "006" Then
                                dtrow(23) += qty
                                dtrow(24) += (qty * hrg_beli) / 1.1
                            Else
                                dtrow(13) += qty
                                dtrow(14) += (qty * hrg_beli) / 1.1
                            End If
                            dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                            dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                        End If
                    ' Types outside the list also go to 13/14, with the row found by trimmed
                    ' product code.
                    Case Else
                        B_add = False

                        For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            If dtx.Item(3).ToString.Trim = auritem.Trim Then
                                B_add = True
                                dtx(13) += qty
                                dtx(14) += (qty * hrg_beli) / 1.1

                                dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                                dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                                Exit For
                            End If
                        Next
                        If B_add = False Then
                            dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                            dtrow(18) = 0
                            dtrow(1) = strloc
                            dtrow(2) = strcol
                            dtrow(3) = auritem
                            dtrow(13) += qty
                            dtrow(14) += (qty * hrg_beli) / 1.1
                            dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                            dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)

                        End If
                End Select
            End While
            rda.Close()


            ' Sales invoice lines of the branch in the range, for every product category, booked
            ' at cost rather than at sale price.
            Strsql = "select a.`trdate`,a.`disc` as `disc`,a.type,b.`product`,b.location,b.colli,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc`,b.`location`,b.`colli` from trhinvfa a,trdinvfa b,master_product c" & _
                         " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                dttgl = rda.GetDateTime("trdate")
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                strloc = IIf(IsDBNull(rda!location), "", rda!location)
                varian = IIf(IsDBNull(rda!type), "", rda!type)
                strcol = IIf(IsDBNull(rda!colli), "", rda!colli)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))
                diskon = IIf(IsDBNull(rda.GetDecimal("disc")), 0, rda.GetDecimal("disc"))
                diskon_nilai = IIf(IsDBNull(rda.GetDecimal("disca")), 0, rda.GetDecimal("disca"))
                hrg_bxy = IIf(IsDBNull(rda.GetDecimal("price")), 0, rda.GetDecimal("price"))
                harga_modal = IIf(IsDBNull(rda.GetDecimal("harga_modal")), 0, rda.GetDecimal("harga_modal"))

                hrg_beli = 0
                ' A stored harga_modal above 0 is used as the unit cost; otherwise the dated
                ' history is walked as for receipts, with no date cutoff.
                If harga_modal <= 0 Then
                    '-------- MODAL BARU -----------
                    Try
                        drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                        For Each dr In drows
                            Select Case dttgl.ToString("yyyyMMdd")
                                Case Is = dr(1)
                                    hrg_beli = dr(2)
                                    Exit For
                                Case Is > dr(1)
                                    hrg_beli = dr(2)
                                Case Is < dr(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hrg_beli = harga_modal
                End If

                ' Cost of the sold quantity without the 10% tax: 3 units at 1,100 give 3,000.
                laku_modal = (qty * hrg_beli) / 1.1

                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritem & "'", "product")
                    B_add = True
                    ' Type 005 is booked as an outflow in 23/24; every other type is booked as a
                    ' sale in 11/12.
                    Select Case varian
                        Case Is = "005"
                            dtx(23) += qty
                            dtx(24) += laku_modal
                        Case Else
                            dtx(11) += qty
                            dtx(12) += laku_modal
                    End Select

                    ' For types from 007 to 011 by string comparison, and 013, the same amount is
                    ' also taken back out of columns 13/14. Example: type 009, 3 units costing
                    ' 3,000 gives column 11 +3 and column 13 -3, so the closing quantity and value
                    ' stay unchanged. This reversal is applied only when the row already exists;
                    ' the new-row branch below does not apply it.
                    Select Case varian
                        Case "007" To "011", "013"
                            dtx(13) -= qty
                            dtx(14) -= laku_modal
                    End Select
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))

                    Exit For
                Next
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(1) = strloc
                    dtrow(2) = strcol
                    dtrow(3) = auritem
                    Select Case varian
                        Case Is = "005"
                            dtrow(23) += qty
                            dtrow(24) += laku_modal
                        Case Else
                            dtrow(11) += qty
                            dtrow(12) += laku_modal
                    End Select
                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                End If
            End While
            rda.Close()


            ' Opening balances of tld msisdns. Each msisdn is recorded once in dt_faktur_rs and
            ' then added to a row keyed by the msisdn itself.
            intCnt = 0
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_tld` where `branch`=@cab order by `name`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                intCnt = intCnt + 1
                auritx = IIf(IsDBNull(rda!msisdn), "", rda!msisdn)
                qty_bbq = IIf(IsDBNull(rda.GetDecimal("bbq")), 0, rda.GetDecimal("bbq"))
                name_sev = IIf(IsDBNull(rda!name), "", rda!name)
                hrg_rp = IIf(IsDBNull(rda.GetDecimal("bbq_rp")), 0, rda.GetDecimal("bbq_rp"))
                hrg_beli = IIf(IsDBNull(rda.GetDecimal("hrg_modal")), 0, rda.GetDecimal("hrg_modal"))

                qty = qty_bbq

                B_add = False

                ' First occurrence wins. Because tld is read before sd and rs, an msisdn present
                ' in several of these tables keeps its tld cost for the pre-cutoff fallback.
                For Each rdx_rs As DataRow In dt_faktur_rs.Rows
                    If rdx_rs(0).ToString.Trim = auritx.Trim Then
                        B_add = True
                        Exit For
                    End If
                Next
                If B_add = False Then
                    dr_faktur_rs = dt_faktur_rs.NewRow
                    dr_faktur_rs(0) = auritx
                    dr_faktur_rs(1) = name_sev

                    dr_faktur_rs(2) = hrg_beli
                    dt_faktur_rs.Rows.Add(dr_faktur_rs)
                End If

                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    B_add = True
                    dtx(5) += qty

                    ' A positive bbq_rp is taken as the opening value; otherwise the value is bbq
                    ' * hrg_modal / 1.1, so 200 at 1,100 gives 200,000.
                    If hrg_rp > 0 Then
                        dtx(6) += hrg_rp
                    Else
                        dtx(6) += (qty * hrg_beli) / 1.1
                    End If
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23)) ' saldo akhir
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24)) ' saldo akhir Total Modal
                    Exit For
                Next
                ' A new tld row is tagged tld in column 4. That tag selects it for the
                ' master_sev_tld update at the end and keeps it out of the stock write-back;
                ' column 17 carries the group label.
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(0) = ""
                    dtrow(1) = ""
                    dtrow(2) = ""
                    dtrow(18) = 0
                    dtrow(3) = auritx
                    dtrow(4) = "tld"
                    dtrow(5) += qty
                    If hrg_rp > 0 Then
                        dtrow(6) += hrg_rp
                    Else
                        dtrow(6) += (qty * hrg_beli) / 1.1
                    End If

                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    dtrow(17) = "## S E V   -   T L D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                    ' Adds one line per dt3 product under the msisdn, numbered from 1 with a
                    ' four-space indent before the number and description. These lines get no
                    ' figures here.
                    i = 0
                    For Each dr3 As DataRow In dt3.Rows
                        i = i + 1
                        odr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        odr(0) = ""
                        odr(1) = ""
                        odr(2) = ""
                        odr(18) = 0
                        ' The key is the msisdn followed directly by the product code, with no
                        ' separator. The second trhsinefb pass builds keys the same way, while sd
                        ' and rs lines and the per-msisdn stock passes use msisdn;product. Because
                        ' column 4 is filled, these lines are never written back.
                        odr.Item(3) = auritx & dr3.Item(0)
                        odr.Item(4) = "    " & i & ". " & dr3.Item(1)
                        odr(17) = "## S E V   -   T L D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(odr)

                    Next
                End If

            End While
            rda.Close()


            ' Opening balances of sd msisdns with jenis 1, handled like tld: recorded in
            ' dt_faktur_rs if new, then added to the msisdn row.
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_sd` where `branch`=@cab AND `jenis`='1' order by `name`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            intCnt = 0
            While rda.Read
                intCnt = intCnt + 1
                auritx = IIf(IsDBNull(rda!msisdn), "", rda!msisdn)
                name_sev = IIf(IsDBNull(rda!name), "", rda!name)
                qty_bbq = IIf(IsDBNull(rda.GetDecimal("bbq")), 0, rda.GetDecimal("bbq"))
                hrg_rp = IIf(IsDBNull(rda.GetDecimal("bbq_rp")), 0, rda.GetDecimal("bbq_rp"))
                hrg_beli = IIf(IsDBNull(rda.GetDecimal("hrg_modal")), 0, rda.GetDecimal("hrg_modal"))

                qty = qty_bbq

                B_add = False

                For Each rdx_rs As DataRow In dt_faktur_rs.Rows
                    If rdx_rs(0).ToString.Trim = auritx.Trim Then
                        B_add = True
                        Exit For
                    End If
                Next

                If B_add = False Then
                    dr_faktur_rs = dt_faktur_rs.NewRow
                    dr_faktur_rs(0) = auritx
                    dr_faktur_rs(1) = name_sev

                    dr_faktur_rs(2) = hrg_beli
                    dt_faktur_rs.Rows.Add(dr_faktur_rs)
                End If


                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    B_add = True
                    dtx(5) += qty
                    If hrg_rp > 0 Then
                        dtx(6) += hrg_rp
                    Else
                        dtx(6) += (qty * hrg_beli) / 1.1
                    End If
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
                ' A new sd row gets sd in column 4 and its own group label; location and colli are
                ' not set.
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(3) = auritx
                    dtrow(4) = "sd"
                    dtrow(5) += qty
                    If hrg_rp > 0 Then
                        dtrow(6) += hrg_rp
                    Else
                        dtrow(6) += (qty * hrg_beli) / 1.1
                    End If

                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    dtrow(17) = "## S E V   -   S D "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                    i = 0
                    ' The product lines under an sd msisdn use the msisdn;product key and leave
                    ' column 4 unset. Opening stock from master_stock_detail1 and the per-msisdn
                    ' movement passes add into them, and the write-back sends them to
                    ' master_stock_detail1.
                    For Each dr3 As DataRow In dt3.Rows
                        i = i + 1
                        odr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        odr(18) = 0
                        odr.Item(3) = auritx & ";" & dr3.Item(0)
                        odr(17) = "## S E V   -   S D "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(odr)

                    Next
                End If

            End While
            rda.Close()

            ' Opening balances of rs msisdns with jenis 1, handled like sd but tagged rs.
            Strsql = "SELECT `msisdn`,`name`,`bbq`,`bbq_rp`,`hrg_modal`,`saldo` FROM `master_sev_rs` where `branch`=@cab AND `jenis`='1' order by `name`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            intCnt = 0
            While rda.Read
                intCnt = intCnt + 1
                auritx = IIf(IsDBNull(rda!msisdn), "", rda!msisdn)
                name_sev = IIf(IsDBNull(rda!name), "", rda!name)
                qty_bbq = IIf(IsDBNull(rda.GetDecimal("bbq")), 0, rda.GetDecimal("bbq"))
                hrg_rp = IIf(IsDBNull(rda.GetDecimal("bbq_rp")), 0, rda.GetDecimal("bbq_rp"))
                hrg_beli = IIf(IsDBNull(rda.GetDecimal("hrg_modal")), 0, rda.GetDecimal("hrg_modal"))

                qty = qty_bbq

                B_add = False

                For Each rdx_rs As DataRow In dt_faktur_rs.Rows
                    If rdx_rs(0).ToString.Trim = auritx.Trim Then
                        B_add = True
                        Exit For
                    End If
                Next
                If B_add = False Then
                    dr_faktur_rs = dt_faktur_rs.NewRow
                    dr_faktur_rs(0) = auritx
                    dr_faktur_rs(1) = name_sev

                    dr_faktur_rs(2) = hrg_beli
                    dt_faktur_rs.Rows.Add(dr_faktur_rs)
                End If


                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    B_add = True
                    dtx(5) += qty
                    If hrg_rp > 0 Then
                        dtx(6) += hrg_rp
                    Else
                        dtx(6) += (qty * hrg_beli) / 1.1
                    End If

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(3) = auritx
                    dtrow(4) = "rs"
                    dtrow(5) += qty
                    If hrg_rp > 0 Then
                        dtrow(6) += hrg_rp
                    Else
                        dtrow(6) += (qty * hrg_beli) / 1.1
                    End If

                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    dtrow(17) = "## S E V   -   R S "
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                    i = 0
                    For Each dr3 As DataRow In dt3.Rows
                        i = i + 1
                        odr = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                        odr(18) = 0
                        odr.Item(3) = auritx & ";" & dr3.Item(0)
                        odr(17) = "## S E V   -   R S "
                        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(odr)

                    Next
                End If

            End While
            rda.Close()

            ' Opening per-msisdn stock from master_stock_detail1, for every category. Quantity and
            ' value are added as stored under the key msisdn;product, which matches the sd and rs
            ' product lines; a pair without such a line gets a new row of its own.
            Strsql = "select a.`msisdn`,a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail1 a,master_product b" & _
                        " where  a.`product`= b.`product` AND a.`branch`=@cab order by b.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                auritx = IIf(IsDBNull(rda!msisdn), "", rda!msisdn)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("bbq")), 0, rda.GetDecimal("bbq"))
                hrg_modal = IIf(IsDBNull(rda.GetDecimal("bbq_rp")), 0, rda.GetDecimal("bbq_rp"))

                hrg_beli = 0

                strd = auritx & ";" & auritem

                flg = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strd & "'", "product")
                    flg = True
                    dtx(5) += qty
                    dtx(6) += hrg_modal

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))

                    Exit For
                Next
                If flg = False Then
                    rdx = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    rdx(18) = 0
                    rdx(3) = strd

                    rdx(5) += qty
                    rdx(6) += hrg_modal

                    rdx(15) = rdx(5) + rdx(7) + rdx(9) + rdx(21) - (rdx(11) + rdx(13) + rdx(23))
                    rdx(16) = rdx(6) + rdx(8) + rdx(10) + rdx(22) - (rdx(12) + rdx(14) + rdx(24))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(rdx)
                End If

            End While
            rda.Close()


            ' SEV receipts into an msisdn within the range, valued at the stored modal; the
            ' supplier category again comes from cd_from. Only msisdns already in the table are
            ' updated, and rows for other msisdns are skipped.
            Strsql = "select a.`trdate`,a.`type`,d.category,a.`to_MSISDN`,a.`Qty`,a.modal from trhsrnefa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code) where a.`branch`=@cab " & _
                       " AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                varian = IIf(IsDBNull(rda!type), "", rda!type)
                kategori = IIf(IsDBNull(rda!category), "", rda!category)
                auritx = IIf(IsDBNull(rda!to_msisdn), "", rda!to_msisdn)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))
                hrg_beli = 0

                hrg_beli = IIf(IsDBNull(rda.GetDecimal("modal")), 0, rda.GetDecimal("modal"))

                ' Year strings compare in order, so movements before the year cutoff replace modal
                ' with the msisdn's cost from dt_faktur_rs when it has one; otherwise modal is
                ' kept.
                If dttgl.ToString("yyyy") < "2013" Then
                    For Each dr_modal_rs As DataRow In dt_faktur_rs.Rows
                        If auritx.Trim = dr_modal_rs(0).ToString.Trim Then
                            hrg_beli = dr_modal_rs(2)
                            Exit For
                        End If
                    Next
                End If

                flg = False
                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    flg = True
                    ' Type 001 from a supplier in category kat_supplier goes to 21/22, other 001
                    ' to 7/8, and every other type to 9/10. Values are qty * cost / 1.1.
                    Select Case varian.Trim
                        Case Is = "001"
                            If kategori = kat_supplier Then
                                dtx(21) += qty
                                dtx(22) += (qty * hrg_beli) / 1.1
                            Else
                                dtx(7) += qty
                                dtx(8) += (qty * hrg_beli) / 1.1
                            End If

                        Case Else
                            dtx(9) += qty
                            dtx(10) += (qty * hrg_beli) / 1.1
                    End Select

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
            End While
            rda.Close()

            ' SEV entries from trhsrnefb. The quantity itself serves as the value in columns 9/10
            ' or 13/14, and a cost difference is added to column 14.
            Strsql = "select `trdate`,`to_MSISDN`,`Qty`,modal from trhsrnefb where `branch`=@cab " & _
                       " AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                auritx = IIf(IsDBNull(rda!to_msisdn), "", rda!to_msisdn)
                hrg_beli = 0

                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))

                hrg_beli = IIf(IsDBNull(rda.GetDecimal("modal")), 0, rda.GetDecimal("modal"))

                ' Same pre-cutoff fallback to the dt_faktur_rs cost as in the previous pass.
                If dttgl.ToString("yyyy") < "2013" Then
                    For Each dr_modal_rs As DataRow In dt_faktur_rs.Rows
                        If auritx.Trim = dr_modal_rs(0).ToString.Trim Then
                            hrg_beli = dr_modal_rs(2)
                            Exit For
                        End If
                    Next
                End If

                ' disresi is the tax-free cost of the quantity, and disresiv is the rest of the
                ' quantity. Example: qty 110,000 at modal 0.95 gives disresi 110,000 * 0.95 / 1.1
                ' = 95,000 and disresiv 15,000.
                disresi = 0
                disresiv = 0
                disresi = (qty * hrg_beli) / 1.1
                disresiv = qty - disresi

                flg = False
                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    flg = True
                    ' A positive quantity adds to columns 9 and 10. A negative one is subtracted
                    ' from 13 and 14, which adds its magnitude as an outflow; zero changes
                    ' neither. A positive disresiv is booked as extra outflow value, so in the
                    ' example the closing value rises by 110,000 - 15,000 = 95,000, the cost part
                    ' only.
                    Select Case qty
                        Case Is > 0
                            dtx(9) += qty
                            dtx(10) += qty
                        Case Is < 0
                            dtx(13) -= qty
                            dtx(14) -= qty
                    End Select

                    If disresiv > 0 Then
                        dtx(14) += disresiv
                    End If
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
            End While
            rda.Close()

            ' Runs the in-range purchase-order price query again. Pairs already stored by the
            ' first pass are skipped, so only pairs not yet in dt are added.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b " & _
                       "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                item_id = IIf(IsDBNull(rda!trno), "", rda!trno)
                varian = IIf(IsDBNull(rda!ppn_type), "", rda!ppn_type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                tmpharga = IIf(IsDBNull(rda.GetDecimal("total")), 0, rda.GetDecimal("total"))

                Select Case varian
                    Case Is = "1" 'Standar
                        tmpharga = tmpharga * 1.1
                    Case Is = "2" 'Include
                    Case Is = "3" 'Export
                        tmpharga = tmpharga * 1.1
                End Select

                B_add = False
                drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                For Each dr_py As DataRow In drows
                    B_add = True
                Next
                If B_add = False Then
                    odr = dt.NewRow
                    odr(0) = item_id
                    odr(1) = auritem
                    odr(2) = tmpharga
                    dt.Rows.Add(odr)
                End If
            End While
            rda.Close()

            ' Prices for purchase orders that have a type-001 receipt with jenis_srn 2. Unlike the
            ' jenis_srn 1 pass above, the range is applied to the order date rather than the
            ' receipt date. These prices feed the category-3 receipt pass that follows.
            Strsql = "select a.`trno`,a.`ppn_type`,b.`product`,ROUND((((b.`qty`*b.`price`)-b.`disca`)-((a.`disc`/100)*((b.`qty`*b.`price`)-b.`disca`)))/b.`qty`,2) as `total` from trhpofa a,trdpofa b,trhsrnfa c " & _
                      "where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`branch` AND a.`trno`=c.`ref_no` and c.`type`='001' AND c.`jenis_srn`='2' AND c.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,b.`product`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                item_id = IIf(IsDBNull(rda!trno), "", rda!trno)
                varian = IIf(IsDBNull(rda!ppn_type), "", rda!ppn_type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                tmpharga = IIf(IsDBNull(rda.GetDecimal("total")), 0, rda.GetDecimal("total"))

                Select Case varian
                    Case Is = "1" 'Standar
                        tmpharga = tmpharga * 1.1
                    Case Is = "2" 'Include
                    Case Is = "3" 'Export
                        tmpharga = tmpharga * 1.1
                End Select

                B_add = False
                drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                For Each dr_py As DataRow In drows
                    B_add = True
                Next
                If B_add = False Then
                    odr = dt.NewRow
                    odr(0) = item_id
                    odr(1) = auritem
                    odr(2) = tmpharga
                    dt.Rows.Add(odr)
                End If
            End While
            rda.Close()

            ' Receipts (jenis_srn 2) of category-3 products into an msisdn, keyed msisdn;product,
            ' so they land on the sd and rs product lines or on per-msisdn stock rows.
            Strsql = "select a.`trdate`,a.`type`,d.category,a.`msisdn`,a.`ref_no`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a left join master_supplier d on (a.`branch`=d.`branch` and a.cd_from=d.code),trdsrnfa b,master_product c" & _
                  " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_srn`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                item_id = IIf(IsDBNull(rda!ref_no), "", rda!ref_no)
                dttgl = rda.GetDateTime("trdate")
                auritx = IIf(IsDBNull(rda!msisdn), "", rda!msisdn)
                kategori = IIf(IsDBNull(rda!category), "", rda!category)
                varian = IIf(IsDBNull(rda!type), "", rda!type)
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))

                strd = auritx & ";" & auritem

                hrg_beli = 0

                ' Type 001 takes the order price from dt; every other type walks the dated history
                ' with no date cutoff. No line price is read in this pass.
                If varian = "001" Then
                    drows = dt.Select("pono='" & item_id & "' and product='" & auritem & "'", "pono,product")
                    For Each dr_py As DataRow In drows
                        hrg_beli = dr_py(2)
                    Next
                Else
                    Try
                        drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                        For Each dr In drows
                            Select Case dttgl.ToString("yyyyMMdd")
                                Case Is = dr(1)
                                    hrg_beli = dr(2)
                                    Exit For
                                Case Is > dr(1)
                                    hrg_beli = dr(2)
                                Case Is < dr(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                End If


                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strd & "'", "product")
                    B_add = True
                    ' Type 001 follows the supplier-category split between 21/22 and 7/8; type 003
                    ' always goes to 21/22; other types go to 9/10.
                    Select Case varian
                        Case "001"
                            If kategori = kat_supplier Then
                                dtx(21) += qty
                                dtx(22) += (qty * hrg_beli) / 1.1
                            Else
                                dtx(7) += qty
                                dtx(8) += (qty * hrg_beli) / 1.1
                            End If
                        Case "003"
                            dtx(21) += qty
                            dtx(22) += (qty * hrg_beli) / 1.1
                        Case Else
                            dtx(9) += qty
                            dtx(10) += (qty * hrg_beli) / 1.1
                    End Select
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(3) = strd
                    Select Case varian
                        Case "001"
                            If kategori = kat_supplier Then
                                dtrow(21) += qty
                                dtrow(22) += (qty * hrg_beli) / 1.1
                            Else
                                dtrow(7) += qty
                                dtrow(8) += (qty * hrg_beli) / 1.1
                            End If
                        Case "003"
                            dtrow(21) += qty
                            dtrow(22) += (qty * hrg_beli) / 1.1
                        Case Else
                            dtrow(9) += qty
                            dtrow(10) += (qty * hrg_beli) / 1.1
                            ' For each new row of an unlisted type, a message box shows the key,
                            ' quantity and cost, and the run waits until it is dismissed.
                            MessageBox.Show(strd & " = " & qty & " * " & hrg_beli)

                    End Select
                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                End If
            End While
            rda.Close()

            ' SEV transfers out of an msisdn, valued at modal with the pre-cutoff fallback. These
            ' values are qty * cost without the 1.1 division used by the stock passes, so 100 at
            ' 950 books 95,000.
            Strsql = "select `trdate`,`jenis`,`from_MSISDN`,`to_MSISDN`,`Qty`,`branch1`,modal from trhsinefa where `branch`=@cab " & _
                    " AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read


                dttgl = rda.GetDateTime("trdate")
                auritx = IIf(IsDBNull(rda!from_msisdn), "", rda!from_msisdn)
                to_msisdn = IIf(IsDBNull(rda!to_msisdn), "", rda!to_msisdn)
                strbranch1 = IIf(IsDBNull(rda!branch1), "", rda!branch1)
                ppnc = IIf(IsDBNull(rda!jenis), "", rda!jenis)

                qty = IIf(IsDBNull(rda.GetDecimal("Qty")), 0, rda.GetDecimal("Qty"))


                hrg_beli = 0
                hrg_beli = IIf(IsDBNull(rda.GetDecimal("modal")), 0, rda.GetDecimal("modal"))


                If dttgl.ToString("yyyy") < "2013" Then
                    For Each dr_modal_rs As DataRow In dt_faktur_rs.Rows
                        If auritx.Trim = dr_modal_rs(0).ToString.Trim Then
                            hrg_beli = dr_modal_rs(2)
                            Exit For
                        End If
                    Next
                End If

                flg = False
                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    flg = True
                    ' jenis 1, 2 and 3 are booked to the outflow pair 23/24; anything else goes to
                    ' 13/14. Only an existing source row is updated.
                    If ppnc = "1" Or ppnc = "2" Or ppnc = "3" Then
                        dtx(23) += qty
                        dtx(24) += (qty * hrg_beli)
                    Else
                        dtx(13) += qty
                        dtx(14) += (qty * hrg_beli)
                    End If
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
                ' When the receiving branch branch1 is this branch and jenis is 1 to 3, the same
                ' quantity and value are also booked into 21/22 of the receiving msisdn, so both
                ' sides of the transfer appear. A missing receiving row is not created.
                If strbranch1.Trim = strcab.Trim And (ppnc = "1" Or ppnc = "2" Or ppnc = "3") Then
                    For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & to_msisdn & "'", "product")
                        flg = True
                        If ppnc = "1" Or ppnc = "2" Or ppnc = "3" Then
                            dtx(21) += qty
                            dtx(22) += (qty * hrg_beli)
                        Else
                            dtx(9) += qty
                            dtx(10) += (qty * hrg_beli)
                        End If
                        dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                        dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                        Exit For
                    Next
                End If
            End While
            rda.Close()
            ' SEV sales lines from trdinvfb, valued at harga_modal per unit with the pre-cutoff
            ' fallback and no 1.1 division.
            Strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`Qty`,b.`Bayar`,b.harga_modal from trhinvfa a ,trdinvfb b" & _
                       " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read
                dttgl = rda.GetDateTime("trdate")
                diskon = IIf(IsDBNull(rda.GetDecimal("disc")), 0, rda.GetDecimal("disc"))
                varian = IIf(IsDBNull(rda!type), "", rda!type)

                auritx = IIf(IsDBNull(rda!from_MSISDN), "", rda!from_MSISDN)

                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))
                laku = IIf(IsDBNull(rda.GetDecimal("bayar")), 0, rda.GetDecimal("bayar"))
                hrg_bxy = 0
                hrg_beli = 0

                hrg_beli = IIf(IsDBNull(rda.GetDecimal("harga_modal")), 0, rda.GetDecimal("harga_modal"))

                If dttgl.ToString("yyyy") < "2013" Then
                    For Each dr_modal_rs As DataRow In dt_faktur_rs.Rows
                        If auritx.Trim = dr_modal_rs(0).ToString.Trim Then
                            hrg_beli = dr_modal_rs(2)
                            Exit For
                        End If
                    Next
                End If
                ' 10 units at 950 give 9,500. Type 005 counts as an outflow in 23/24, and other
                ' types as sales in 11/12; msisdns without a row are skipped.
                laku_modal = qty * hrg_beli
                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    B_add = True
                    Select Case varian
                        Case "005"
                            dtx(23) += qty
                            dtx(24) += laku_modal
                        Case Else
                            dtx(11) += qty
                            dtx(12) += laku_modal
                    End Select

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
            End While
            rda.Close()


            ' Issues (jenis_sin 2) of category-3 products from an msisdn, keyed fr_msisdn;product.
            Strsql = "select a.`trdate`,a.`type`,a.`fr_msisdn`,a.`to_msisdn`,a.`type`,a.`type_to`,a.`cd_to`,b.`product`,b.`qty`,c.`desc` from trhsinfa a ,trdsinfa b,master_product c" & _
                      " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`=3 AND a.`jenis_sin`='2' AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                strtype = IIf(IsDBNull(rda!type), "", rda!type)
                strtype_to = IIf(IsDBNull(rda!type_to), "", rda!type_to)
                strcd_to = IIf(IsDBNull(rda!cd_to), "", rda!cd_to)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))

                auritx = IIf(IsDBNull(rda!fr_msisdn), "", rda!fr_msisdn)
                to_msisdn = IIf(IsDBNull(rda!to_msisdn), "", rda!to_msisdn)
                strd = auritx & ";" & auritem

                hrg_beli = 0

                ' The cost always comes from the dated history, with no date cutoff and no line
                ' price.
                Try
                    drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                    For Each dr In drows
                        Select Case dttgl.ToString("yyyyMMdd")
                            Case Is = dr(1)
                                hrg_beli = dr(2)
                                Exit For
                            Case Is > dr(1)
                                hrg_beli = dr(2)
                            Case Is < dr(1)
                                Exit For
                        End Select
                    Next
                Catch ex As Exception

                End Try

                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strd & "'", "product")
                    B_add = True
                    ' Types 001 to 003 go to 23/24; other types go to 13/14.
                    If strtype = "001" Or strtype = "002" Or strtype = "003" Then
                        dtx(23) += qty
                        dtx(24) += (qty * hrg_beli) / 1.1
                    Else
                        dtx(13) += qty
                        dtx(14) += (qty * hrg_beli) / 1.1
                    End If
                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next

                ' When type_to is 1, cd_to is this branch and the type is 001 to 003, the
                ' receiving to_msisdn;product line is credited as well. Type 001 goes to 21/22;
                ' types 002 and 003 go to 9/10. A missing receiving line is not created.
                If strtype_to = "1" And strcd_to = strcab And (strtype = "001" Or strtype = "002" Or strtype = "003") Then
                    For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & to_msisdn & ";" & auritem & "'", "product")
                        If strtype = "001" Then
                            dtx(21) += qty
                            dtx(22) += (qty * hrg_beli) / 1.1
                        Else
                            dtx(9) += qty
                            dtx(10) += (qty * hrg_beli) / 1.1
                        End If
                        dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                        dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                        Exit For
                    Next
                End If
                ' Only the source side gets a new row when none exists.
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(3) = strd
                    If strtype = "001" Or strtype = "002" Or strtype = "003" Then
                        dtrow(23) += qty
                        dtrow(24) += (qty * hrg_beli) / 1.1
                    Else
                        dtrow(13) += qty
                        dtrow(14) += (qty * hrg_beli) / 1.1
                    End If
                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)
                End If
            End While
            rda.Close()

            ' Sales lines from trdinvfc, keyed from_MSISDN;product.
            Strsql = "select a.`trdate`,a.`type`,a.`disc` as `disc`,b.`from_MSISDN`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfc b,master_product c" & _
                       " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@cab  AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`,c.`desc`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read


                dttgl = rda.GetDateTime("trdate")
                auritem = IIf(IsDBNull(rda!product), "", rda!product)
                jnsproduk = IIf(IsDBNull(rda!desc), "", rda!desc)
                strtype = IIf(IsDBNull(rda!type), "", rda!type)
                auritx = IIf(IsDBNull(rda!from_MSISDN), "", rda!from_MSISDN)
                qty = IIf(IsDBNull(rda.GetDecimal("qty")), 0, rda.GetDecimal("qty"))
                diskon = IIf(IsDBNull(rda.GetDecimal("disc")), 0, rda.GetDecimal("disc"))
                diskon_nilai = IIf(IsDBNull(rda.GetDecimal("disca")), 0, rda.GetDecimal("disca"))
                hrg_bxy = IIf(IsDBNull(rda.GetDecimal("price")), 0, rda.GetDecimal("price"))
                harga_modal = IIf(IsDBNull(rda.GetDecimal("harga_modal")), 0, rda.GetDecimal("harga_modal"))

                strd = auritx & ";" & auritem
                hrg_beli = 0
                ' Cost is harga_modal when positive, otherwise the dated history with no cutoff.
                If harga_modal <= 0 Then
                    '-------- MODAL BARU -----------
                    Try
                        drows = dt1.Select("product='" & auritem & "'", "product,tgl")
                        For Each dr In drows
                            Select Case dttgl.ToString("yyyyMMdd")
                                Case Is = dr(1)
                                    hrg_beli = dr(2)
                                    Exit For
                                Case Is > dr(1)
                                    hrg_beli = dr(2)
                                Case Is < dr(1)
                                    Exit For
                            End Select
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hrg_beli = harga_modal
                End If

                ' The booked value is qty * cost / 1.1, into 11/12, or into 23/24 for type 005; a
                ' missing row is created.
                laku_modal = (qty * hrg_beli) / 1.1
                B_add = False

                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strd & "'", "product")
                    B_add = True
                    Select Case strtype
                        Case Is = "005"
                            dtx(23) += qty
                            dtx(24) += laku_modal
                        Case Else
                            dtx(11) += qty
                            dtx(12) += laku_modal
                    End Select

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
                If B_add = False Then
                    dtrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    dtrow(18) = 0
                    dtrow(3) = strd
                    Select Case strtype
                        Case Is = "005"
                            dtrow(23) += qty
                            dtrow(24) += laku_modal
                        Case Else
                            dtrow(11) += qty
                            dtrow(12) += laku_modal
                    End Select

                    dtrow(15) = dtrow(5) + dtrow(7) + dtrow(9) + dtrow(21) - (dtrow(11) + dtrow(13) + dtrow(23))
                    dtrow(16) = dtrow(6) + dtrow(8) + dtrow(10) + dtrow(22) - (dtrow(12) + dtrow(14) + dtrow(24))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(dtrow)

                End If

            End While
            rda.Close()


            '------------- S E V ---------------
            Strsql = "select `trdate`,`jenis`,`produk`,`rp` from trhsinefb where `branch`=@cab " & _
                               " AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ' Charges each trhsinefb amount rp, divided by 1.1, to the outflow value of the row
            ' keyed by produk. Rows whose key is not in the table are skipped. Example: rp 1,100
            ' lowers the closing value by 1,000.
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                auritx = IIf(IsDBNull(rda!produk), "", rda!produk)
                ppnc = IIf(IsDBNull(rda!jenis), "", rda!jenis)

                ' The rp amount is held in qty but is used only as a value.
                qty = IIf(IsDBNull(rda.GetDecimal("rp")), 0, rda.GetDecimal("rp"))

                hrg_beli = 0
                flg = False
                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & auritx & "'", "product")
                    flg = True

                    ' Column 13 gets nothing, so only the closing value moves, not the closing
                    ' quantity.
                    dtx(13) += 0
                    dtx(14) += qty / 1.1

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
            End While
            rda.Close()


            ' Reads the same trhsinefb rows again and charges rp in full, without the 1.1
            ' division, to the key built below. For jenis 1 the key equals the one used by the
            ' previous pass, so such a row receives both charges: rp 1,100 lowers its closing
            ' value by 1,000 + 1,100 = 2,100.
            Strsql = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` from trhsinefb where `branch`=@cab " & _
                               " AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            cmda = New MySqlCommand(Strsql, mysqlconn)
            setpar(cmda)
            rda = cmda.ExecuteReader()
            While rda.Read

                dttgl = rda.GetDateTime("trdate")
                varian = IIf(IsDBNull(rda!jenis), "", rda!jenis)
                auritem = IIf(IsDBNull(rda!produk), "", rda!produk)
                auritem2 = IIf(IsDBNull(rda!produk1), "", rda!produk1)

                qty = IIf(IsDBNull(rda.GetDecimal("rp")), 0, rda.GetDecimal("rp"))

                hrg_beli = 0
                ' Other jenis values use produk followed directly by produk1 when produk1 is not
                ' blank, the same separator-less form as the tld product lines.
                If varian = "1" Then
                    strd = auritem
                Else
                    strd = auritem
                    If auritem2.Trim <> "" Then
                        strd = auritem & auritem2
                    End If
                End If
                flg = False
                For Each dtx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Select("product='" & strd & "'", "product")
                    flg = True

                    dtx(13) += 0
                    dtx(14) += qty

                    dtx(15) = dtx(5) + dtx(7) + dtx(9) + dtx(21) - (dtx(11) + dtx(13) + dtx(23))
                    dtx(16) = dtx(6) + dtx(8) + dtx(10) + dtx(22) - (dtx(12) + dtx(14) + dtx(24))
                    Exit For
                Next
            End While
            rda.Close()

            ' Builds one batch of UPDATE statements from the report rows. Only rows whose column 4
            ' is blank are written; rows tagged tld, sd or rs, the numbered tld lines and rows
            ' first created by the trhsafa pass are left out.
            RtbInsSQL.Text = ""
            lstpar = New List(Of MySqlParameter)
            For Each drx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                strloc = drx.Item(1)
                strcol = drx.Item(2)

                bdate = drx.Item(3)
                ' The closing quantity and value become the new bbq and bbq_rp, and qty is set to
                ' the same closing quantity.
                qty_stock = CDec(drx.Item(15))


                qty_mutasi = drx.Item(16)


                If drx.Item(4).ToString.Trim = "" Then
                    ' A key containing ; is msisdn;product and updates master_stock_detail1. A
                    ' plain key is a product code and updates master_stock_detail at the row's
                    ' location and colli.
                    If bdate.Contains(";") Then
                        Dim intX As String()
                        intX = bdate.Split(";")

                        ' Splitting on ; gives the msisdn in part 0 and the product in part 1; any
                        ' further parts are ignored.
                        If intX.Count >= 2 Then
                            ' Parameter names take the current list size as a suffix, so they stay
                            ' unique within the batch. The first per-msisdn statement uses @bbq0,
                            ' @rp0, @prod0 and @msisdn0, adding four parameters, so the next
                            ' statement uses suffix 4. A product-code statement adds five.
                            npar = lstpar.Count
                            RtbInsSQL.AppendText(" update master_stock_detail1 set `bbq`=@bbq" & npar & ", `bbq_rp`=@rp" & npar & ",`qty`=@bbq" & npar & " where `branch`=@cab and `product`=@prod" & npar & " and `msisdn`=@msisdn" & npar & "; " & vbCrLf)
                            lstpar.Add(New MySqlParameter("@bbq" & npar, qty_stock))
                            lstpar.Add(New MySqlParameter("@rp" & npar, qty_mutasi))
                            lstpar.Add(New MySqlParameter("@prod" & npar, intX(1)))
                            lstpar.Add(New MySqlParameter("@msisdn" & npar, intX(0)))
                        End If
                    Else
                        npar = lstpar.Count
                        RtbInsSQL.AppendText(" update master_stock_detail set `bbq`=@bbq" & npar & ", `bbq_rp`=@rp" & npar & ",`qty`=@bbq" & npar & " where `branch`=@cab and `location`=@loc" & npar & " and `product`=@prod" & npar & " and `colli`=@colli" & npar & "; " & vbCrLf)
                        lstpar.Add(New MySqlParameter("@bbq" & npar, qty_stock))
                        lstpar.Add(New MySqlParameter("@rp" & npar, qty_mutasi))
                        lstpar.Add(New MySqlParameter("@loc" & npar, strloc))
                        lstpar.Add(New MySqlParameter("@prod" & npar, bdate))
                        lstpar.Add(New MySqlParameter("@colli" & npar, strcol))
                    End If
                End If

            Next
            ' Everything from here to the end of this block, including the clean-ups and the
            ' rebuild of master_stock_branch, runs only when at least one UPDATE was generated.
            If RtbInsSQL.Text.Trim <> "" Then
                Try
                    ' All generated updates go to the server as one multi-statement command ending
                    ' in commit. setpar supplies @cab, the list supplies the rest, and the timeout
                    ' is set to 1000 seconds.
                    cmda = New MySqlCommand(RtbInsSQL.Text & vbCrLf & " commit; ", mysqlconn)
                    setpar(cmda)
                    cmda.Parameters.AddRange(lstpar.ToArray())
                    cmda.CommandTimeout = 1000
                    cmda.ExecuteNonQuery()
                Catch ex As Exception
                    ' Rethrows into the outer handler, which shows the message and skips every
                    ' later step; batches already executed stay in the database.
                    Throw
                End Try
                RtbInsSQL.Text = ""
                ' Clamps negative qty, qop, bbq, qty_mutasi and bbq_mutasi to 0 for this branch,
                ' in both detail tables.
                RtbInsSQL.AppendText(" update `master_stock_detail` set `qty`=0 where `branch`=@cab and `qty`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail` set `qop`=0 where `branch`=@cab and `qop`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail` set `bbq`=0 where `branch`=@cab and `bbq`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail` set `qty_mutasi`=0 where `branch`=@cab and `qty_mutasi`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail` set `bbq_mutasi`=0 where `branch`=@cab and `bbq_mutasi`<0; commit;")

                RtbInsSQL.AppendText(" update `master_stock_detail1` set `qty`=0 where `branch`=@cab and `qty`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail1` set `qop`=0 where `branch`=@cab and `qop`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail1` set `bbq`=0 where `branch`=@cab and `bbq`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail1` set `qty_mutasi`=0 where `branch`=@cab and `qty_mutasi`<0; ")
                RtbInsSQL.AppendText(" update `master_stock_detail1` set `bbq_mutasi`=0 where `branch`=@cab and `bbq_mutasi`<0; commit;")

                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
                RtbInsSQL.Text = ""

                ' These three updates touch the rows of this branch only. bbq_mutasi takes
                ' qty_mutasi only where qty_mutasi is above 0.
                RtbInsSQL.AppendText("UPDATE `master_stock_branch` SET `user_update`=@usr,`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; ")
                RtbInsSQL.AppendText(" UPDATE `master_stock_detail` SET `user_update`=@usr,`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; ")
                RtbInsSQL.AppendText(" UPDATE `master_stock_detail1` SET `user_update`=@usr,`grpu`=@grp,`bbq_mutasi`=`qty_mutasi` WHERE `branch`=@cab AND `qty_mutasi`>0; commit;")

                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.Parameters.AddWithValue("@usr", strusr)
                cmda.Parameters.AddWithValue("@grp", strgrp)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()

                RtbInsSQL.Text = ""
                ' Makes qty equal bbq - qop wherever the three disagree. Example: bbq 10, qop 3,
                ' qty 5; 10 differs from 3 + 5, so qty becomes 7. This runs after the clamp, so a
                ' qop larger than bbq leaves qty negative.
                RtbInsSQL.AppendText(" update `master_stock_detail` set `qty`=`bbq`-`qop` where `branch`=@cab and `bbq`<>`qop`+`qty`; ")
                RtbInsSQL.AppendText(" update `master_stock_detail1` set `qty`=`bbq`-`qop` where `branch`=@cab and `bbq`<>`qop`+`qty`; commit;")
                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
                RtbInsSQL.Text = ""


                ' master_stock_branch is emptied for the branch so the two inserts below can
                ' rebuild it.
                RtbInsSQL.AppendText("DELETE FROM `master_stock_branch` where `branch`=@cab; ")
                ' The two zero-row deletes have no branch condition, so they remove fully zero
                ' rows of every branch.
                RtbInsSQL.AppendText(" DELETE FROM `master_stock_detail` WHERE `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; ")
                RtbInsSQL.AppendText(" DELETE FROM `master_stock_detail1` WHERE `bbq`=0 AND `qty`=0 AND `qop`=0 AND `qfop`=0; commit;")


                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
                RtbInsSQL.Text = ""

                ' Rebuilds master_stock_branch with one row per product, summed over the branch's
                ' master_stock_detail rows.
                RtbInsSQL.AppendText(" INSERT INTO master_stock_branch (`branch`,`product`,`bbq_mutasi`,`bbq`,`bbq_rp`,`qty`,`qty_mutasi`,`qop`,`qfop`) ")
                RtbInsSQL.AppendText(" SELECT `branch`,`product`,sum(`bbq_mutasi`) as `bbq_mutasi`,sum(`bbq`) as `bbq`,sum(`bbq_rp`) as `bbq_rp`,sum(`qty`) as `qty`,sum(`qty_mutasi`) as `qty_mutasi`,sum(`qop`) as `qop`,sum(`qfop`) as `qfop` from `master_stock_detail` where `branch`=@cab group by `branch`,`product` order by `branch`,`product` ")

                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()

                RtbInsSQL.Text = ""
                ' Inserts the master_stock_detail1 sums in a second statement; nothing merges them
                ' with rows just inserted for the same product.
                RtbInsSQL.AppendText(" INSERT INTO master_stock_branch (`branch`,`product`,`bbq_mutasi`,`bbq`,`bbq_rp`,`qty`,`qty_mutasi`,`qop`,`qfop`) ")
                RtbInsSQL.AppendText(" SELECT `branch`,`product`,sum(`bbq_mutasi`) as `bbq_mutasi`,sum(`bbq`) as `bbq`,sum(`bbq_rp`) as `bbq_rp`,sum(`qty`) as `qty`,sum(`qty_mutasi`) as `qty_mutasi`,sum(`qop`) as `qop`,sum(`qfop`) as `qfop` from `master_stock_detail1` where `branch`=@cab group by `branch`,`product` order by `branch`,`product` ")
                cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
                setpar(cmda)
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
            End If

            ' Writes the closing figures of rows tagged tld to master_sev_tld, matched by msisdn:
            ' bbq and saldo get the closing quantity, bbq_rp the closing value. Unlike the stock
            ' batch, the three SEV batches run even when no stock update was generated.
            RtbInsSQL.Text = ""
            lstpar = New List(Of MySqlParameter)
            For Each drx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                bdate = drx.Item(3)
                qty_stock = CDec(drx.Item(15))

                qty_mutasi = drx.Item(16)

                ' Only the msisdn rows themselves carry the tld tag; their numbered product lines
                ' hold a description instead and are not matched.
                If drx.Item(4) = "tld" Then
                    npar = lstpar.Count
                    RtbInsSQL.Text = RtbInsSQL.Text & " update master_sev_tld set `bbq`=@bbq" & npar & ", `bbq_rp`=@rp" & npar & ", `saldo`=@bbq" & npar & " where `branch`=@cab and `msisdn`=@msisdn" & npar & "; " & vbCrLf
                    lstpar.Add(New MySqlParameter("@bbq" & npar, qty_stock))
                    lstpar.Add(New MySqlParameter("@rp" & npar, qty_mutasi))
                    lstpar.Add(New MySqlParameter("@msisdn" & npar, bdate))
                End If

            Next
            If RtbInsSQL.Text <> "" Then
                cmda = New MySqlCommand(RtbInsSQL.Text & " commit;", mysqlconn)
                setpar(cmda)
                cmda.Parameters.AddRange(lstpar.ToArray())
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
            End If

            ' Same update for rows tagged sd, against master_sev_sd.
            RtbInsSQL.Text = ""
            lstpar = New List(Of MySqlParameter)
            For Each drx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                bdate = drx.Item(3)
                qty_stock = CDec(drx.Item(15))


                qty_mutasi = drx.Item(16)


                If drx.Item(4) = "sd" Then
                    npar = lstpar.Count
                    RtbInsSQL.Text = RtbInsSQL.Text & " update master_sev_sd set `bbq`=@bbq" & npar & ", `bbq_rp`=@rp" & npar & ",`saldo`=@bbq" & npar & " where `branch`=@cab and `msisdn`=@msisdn" & npar & "; " & vbCrLf
                    lstpar.Add(New MySqlParameter("@bbq" & npar, qty_stock))
                    lstpar.Add(New MySqlParameter("@rp" & npar, qty_mutasi))
                    lstpar.Add(New MySqlParameter("@msisdn" & npar, bdate))
                End If

            Next
            If RtbInsSQL.Text <> "" Then
                cmda = New MySqlCommand(RtbInsSQL.Text & " commit;", mysqlconn)
                setpar(cmda)
                cmda.Parameters.AddRange(lstpar.ToArray())
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
            End If


            ' Same update for rows tagged rs, against master_sev_rs.
            RtbInsSQL.Text = ""
            lstpar = New List(Of MySqlParameter)
            For Each drx As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                bdate = drx.Item(3)
                qty_stock = CDec(drx.Item(15))


                qty_mutasi = drx.Item(16)

                If drx.Item(4) = "rs" Then
                    npar = lstpar.Count
                    RtbInsSQL.Text = RtbInsSQL.Text & " update master_sev_rs set `bbq`=@bbq" & npar & ", `bbq_rp`=@rp" & npar & ",`saldo`=@bbq" & npar & " where `branch`=@cab and `msisdn`=@msisdn" & npar & "; " & vbCrLf
                    lstpar.Add(New MySqlParameter("@bbq" & npar, qty_stock))
                    lstpar.Add(New MySqlParameter("@rp" & npar, qty_mutasi))
                    lstpar.Add(New MySqlParameter("@msisdn" & npar, bdate))
                End If

            Next
            If RtbInsSQL.Text <> "" Then
                cmda = New MySqlCommand(RtbInsSQL.Text & " commit;", mysqlconn)
                setpar(cmda)
                cmda.Parameters.AddRange(lstpar.ToArray())
                cmda.CommandTimeout = 1000
                cmda.ExecuteNonQuery()
            End If


            ' Clamps negative saldo to 0 in all three SEV tables of the branch, after the new
            ' balances are written.
            RtbInsSQL.Text = " update `master_sev_tld` set `saldo`=0 where `branch`=@cab and `saldo`<0; "
            RtbInsSQL.Text = RtbInsSQL.Text & " update `master_sev_sd` set `saldo`=0 where `branch`=@cab and `saldo`<0; "
            RtbInsSQL.Text = RtbInsSQL.Text & " update `master_sev_rs` set `saldo`=0 where `branch`=@cab and `saldo`<0; commit;"
            cmda = New MySqlCommand(RtbInsSQL.Text, mysqlconn)
            setpar(cmda)
            cmda.CommandTimeout = 1000
            cmda.ExecuteNonQuery()


        Catch ex As Exception
            ' Any failure above lands here. The message is shown and the method returns normally,
            ' so callers get no exception and cannot tell how far the writes got.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closes the connection both after success and after a handled error.
        mysqlconn.Close()

    End Sub
End Class
