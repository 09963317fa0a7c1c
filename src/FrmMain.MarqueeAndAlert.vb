' Builds two kinds of notice for the main form from the current branch's MySQL data, with strgbra
' always passed as the @branch parameter. Marqueeinfo reads product stock and three balance tables
' and joins one entry per row into the first status bar panel. PAlert collects unpaid invoice
' balances and below-cost sales into in-memory DataTables and totals the unpaid amounts per sales
' code. It links those totals to their detail rows and opens an FrmAlert child window when there
' is anything to show. The product combo handler only copies its text into StrProgramProduk.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Sub Marqueeinfo()
        Dim com As MySqlCommand
        Dim com2 As MySqlCommand
        ' In VB a string compared with Nothing is compared as an empty string, so this skips both
        ' a null and an empty user name; the Trim test below also rejects a name made only of
        ' spaces.
        If strusr <> Nothing Then
            If strusr.Trim <> "" Then
                Dim conn As New MySqlConnection
                Dim SqlQry As String
                conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                ' The WHERE filter drops detail rows where neither qty nor qop is positive before
                ' grouping, so each product's sums come only from rows that hold some stock.
                SqlQry = "SELECT b.`desc`,sum(a.`qty`) as `qty`,sum(a.`qop`) as `qop` FROM `master_stock_detail` a, `master_product` b  WHERE a.`product`=b.`product` AND a.`branch`=@branch AND (a.`qty`>0 OR a.`qop`>0) group by b.desc ORDER BY b.`desc`"
                com = New MySqlCommand(SqlQry, conn)
                com.Parameters.AddWithValue("@branch", strgbra)
                Try
                    'psn info
                    'stok product
                    conn.Open()
                    Dim nm As String
                    Dim pesan As String
                    ' Clearing the panel first makes each call rebuild the marquee from scratch
                    ' rather than append to the previous run.
                    StBarMess.Panels(0).Text = ""
                    Dim dr As MySqlDataReader
                    Dim DSTok, DSTokTmptLain As Decimal
                    dr = com.ExecuteReader
                    DSTok = 0
                    DSTokTmptLain = 0
                    While dr.Read
                        nm = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                        DSTok = IIf(IsDBNull(dr.Item("qty")), 0, dr.Item("qty"))
                        DSTokTmptLain = IIf(IsDBNull(dr.Item("qop")), 0, dr.Item("qop"))
                        pesan = ""
                        ' The three tests pick the message shape from which totals are positive.
                        ' For example, qty 12.5 with qop 0 gives "Name ( stok = 12.50 )". When
                        ' neither total is positive, pesan stays empty and the product is left
                        ' out.
                        If DSTok > 0 And DSTokTmptLain > 0 Then
                            ' FormatNumber here shows two decimals with digit grouping, so 1234.5
                            ' becomes "1,234.50" under a culture that uses those separators.
                            pesan = nm & " ( stok = " & FormatNumber(DSTok, 2, , , TriState.True) & "   stok di tmpt lain = " & FormatNumber(DSTokTmptLain, 2, , , TriState.True) & " )"
                        End If
                        If DSTok > 0 And DSTokTmptLain = 0 Then
                            pesan = nm & " ( stok = " & FormatNumber(DSTok, 2, , , TriState.True) & " )"
                        End If
                        If DSTok = 0 And DSTokTmptLain > 0 Then
                            pesan = nm & " ( stok di tmpt lain = " & FormatNumber(DSTokTmptLain, 2, , , TriState.True) & " )"
                        End If

                        ' The first entry is written as is and later ones get the "  ***  "
                        ' separator, so the text never starts with a separator.
                        If pesan <> "" Then
                            If StBarMess.Panels(0).Text = "" Then
                                StBarMess.Panels(0).Text = pesan
                            Else
                                StBarMess.Panels(0).Text = StBarMess.Panels(0).Text & "  ***  " & pesan
                            End If
                        End If

                    End While
                    ' The reader must be closed before the next command runs on the same
                    ' connection, because a MySQL connection allows only one open reader at a
                    ' time.
                    dr.Close()
                    'stok TLD
                    SqlQry = "SELECT `msisdn`,`name`,`saldo` FROM `master_sev_tld` WHERE `saldo`>0 AND `branch`=@branch ORDER BY `msisdn`"
                    ' TLD balances come only from rows with saldo above zero. Because pesan always
                    ' contains literal text, the non-empty test below always passes here.
                    Dim nmtld, notld As String
                    com2 = New MySqlCommand(SqlQry, conn)
                    com2.Parameters.AddWithValue("@branch", strgbra)
                    dr = com2.ExecuteReader
                    While dr.Read
                        notld = IIf(IsDBNull(dr.Item("msisdn")), "", dr.Item("msisdn"))
                        nmtld = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                        DSTok = IIf(IsDBNull(dr.GetDecimal("saldo")), 0, dr.GetDecimal("saldo"))
                        pesan = ""
                        pesan = nmtld & " ( " & notld & "  stock TLD = " & FormatNumber(DSTok, 2, , , TriState.True) & " ) "
                        If pesan <> "" Then
                            If StBarMess.Panels(0).Text = "" Then
                                StBarMess.Panels(0).Text = pesan
                            Else
                                StBarMess.Panels(0).Text = StBarMess.Panels(0).Text & "  ***  " & pesan
                            End If
                        End If
                    End While
                    dr.Close()
                    'stok SD
                    SqlQry = "SELECT `msisdn`,`name`,`saldo` FROM `master_sev_sd` WHERE `saldo`>0 AND `jenis`='1' AND `branch`=@branch ORDER BY `msisdn`"
                    ' Same pattern for SD balances, limited to rows whose jenis is '1'.
                    Dim nmtld1, notld1 As String
                    com2 = New MySqlCommand(SqlQry, conn)
                    com2.Parameters.AddWithValue("@branch", strgbra)
                    dr = com2.ExecuteReader
                    While dr.Read
                        notld1 = IIf(IsDBNull(dr.Item("msisdn")), "", dr.Item("msisdn"))
                        nmtld1 = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                        DSTok = IIf(IsDBNull(dr.GetDecimal("saldo")), 0, dr.GetDecimal("saldo"))
                        pesan = ""
                        pesan = nmtld1 & " ( " & notld1 & "  stock SD = " & FormatNumber(DSTok, 2, , , TriState.True) & " ) "
                        If pesan <> "" Then
                            If StBarMess.Panels(0).Text = "" Then
                                StBarMess.Panels(0).Text = pesan
                            Else
                                StBarMess.Panels(0).Text = StBarMess.Panels(0).Text & "  ***  " & pesan
                            End If
                        End If
                    End While
                    dr.Close()
                    'stok RS
                    SqlQry = "SELECT `msisdn`,`name`,`saldo` FROM `master_sev_rs` WHERE `saldo`>0 AND `jenis`='1' AND `branch`=@branch ORDER BY `msisdn`"
                    ' Same pattern for RS balances, also limited to jenis '1'. The four sections
                    ' run in a fixed order, so product stock always comes first in the marquee.
                    Dim nmtld2, notld2 As String
                    com2 = New MySqlCommand(SqlQry, conn)
                    com2.Parameters.AddWithValue("@branch", strgbra)
                    dr = com2.ExecuteReader
                    While dr.Read
                        notld2 = IIf(IsDBNull(dr.Item("msisdn")), "", dr.Item("msisdn"))
                        nmtld2 = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                        DSTok = IIf(IsDBNull(dr.GetDecimal("saldo")), 0, dr.GetDecimal("saldo"))
                        pesan = ""
                        pesan = nmtld2 & " ( " & notld2 & "  stock RS = " & FormatNumber(DSTok, 2, , , TriState.True) & " ) "
                        If pesan <> "" Then
                            If StBarMess.Panels(0).Text = "" Then
                                StBarMess.Panels(0).Text = pesan
                            Else
                                StBarMess.Panels(0).Text = StBarMess.Panels(0).Text & "  ***  " & pesan
                            End If
                        End If
                    End While
                    dr.Close()
                Catch ex As Exception
                End Try
                ' Runs whether or not the Try block failed. The Catch is empty, so an error leaves
                ' the panel with whatever entries were appended before it.
                conn.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Only records the chosen product text in StrProgramProduk; nothing else in this file reacts
    ''' to the change.
    ''' </summary>
    Private Sub TSCBoxProduct_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TSCBoxProduct.SelectedIndexChanged
        StrProgramProduk = TSCBoxProduct.Text
    End Sub
    ''' <summary>
    ''' Builds three tables. dta1 holds one row per unpaid document, TblAlert holds one running
    ''' total per sales code, and dta2 holds sales priced below cost. The window opens only if any
    ''' rows were found, and BooAlert is set at the end in every case.
    ''' </summary>
    Sub PAlert()
        Me.Cursor = Cursors.WaitCursor
        Dim TblAlert As New DataTable
        Dim dta1 As DataTable = New DataTable()
        Dim dta2 As DataTable = New DataTable()

        Dim DSAlert As DataSet = New DataSet()

        Dim column As DataColumn = New DataColumn()
        Dim column2 As DataColumn = New DataColumn()
        Dim column3 As DataColumn = New DataColumn()
        Dim column4 As DataColumn = New DataColumn()
        Dim column5 As DataColumn = New DataColumn()
        Dim column6 As DataColumn = New DataColumn()
        Dim column7 As DataColumn = New DataColumn()
        Dim column8 As DataColumn = New DataColumn()
        Dim column9 As DataColumn = New DataColumn()


        ' Rows are later filled by position, so the order of the Columns.Add calls defines the
        ' layout: 0 Inv, 1 Tgl, 2 Pelanggan, 3 Tagihan, 4 Sales, 5 kd_sales.
        column.ColumnName = "Inv"
        column.Caption = "No. Inv / No. SA"
        column2.ColumnName = "Tgl"
        column2.DataType = Type.GetType("System.DateTime")
        column3.ColumnName = "Pelanggan"
        column4.ColumnName = "Tagihan"
        column4.DataType = Type.GetType("System.Decimal")
        column4.DefaultValue = 0
        column5.ColumnName = "Sales"
        column6.ColumnName = "kd_sales"

        dta1.Columns.Add(column)
        dta1.Columns.Add(column2)
        dta1.Columns.Add(column3)
        dta1.Columns.Add(column4)
        dta1.Columns.Add(column5)
        dta1.Columns.Add(column6)

        ' In the summary table, index 1 is the running total and index 2 is the sales code used as
        ' the lookup key.
        column7.ColumnName = "Sales"
        column8.ColumnName = "Total"
        column8.DataType = Type.GetType("System.Decimal")
        column9.ColumnName = "kd_sales"

        TblAlert.Columns.Add(column7)
        TblAlert.Columns.Add(column8)
        TblAlert.Columns.Add(column9)

        ' TblAlert must be added first and dta1 second, because the relation further down refers
        ' to them as Tables(0) and Tables(1); dta2 is never added to the DataSet.
        DSAlert.Tables.Add(TblAlert)
        DSAlert.Tables.Add(dta1)

        Dim column0 As DataColumn = New DataColumn()
        Dim column10 As DataColumn = New DataColumn()
        Dim column11 As DataColumn = New DataColumn()
        Dim column12 As DataColumn = New DataColumn()
        Dim column13 As DataColumn = New DataColumn()

        ' Layout for the below-cost list: 0 Inv, 1 Tgl, 2 Sales, 3 Product, 4 Harga.
        column0.ColumnName = "Inv"
        column0.Caption = "No. Inv"
        column10.ColumnName = "Tgl"
        column10.DataType = Type.GetType("System.DateTime")
        column11.ColumnName = "Sales"
        column12.ColumnName = "Product"
        column13.ColumnName = "Harga"
        column13.Caption = "Harga Jual"
        column13.DataType = Type.GetType("System.Decimal")
        column13.DefaultValue = 0

        dta2.Columns.Add(column0)
        dta2.Columns.Add(column10)
        dta2.Columns.Add(column11)
        dta2.Columns.Add(column12)
        dta2.Columns.Add(column13)

        Dim connAlert As New MySqlConnection
        connAlert = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim comalert As MySqlCommand
        Dim dralert As MySqlDataReader
        Dim sqlAlert As String
        Dim salesname, sales As String
        Dim tagihan, terbayar, Blmterbayar As Decimal
        Dim tgl As DateTime
        Dim objfun As ObteNiaTra
        Dim formid As String
        Dim nm As String
        Dim trno As Integer
        Dim drw As DataRow
        Dim drw0 As DataRow
        Dim drw1 As DataRow
        Dim dtfind As DataRow()
        Dim boolfind As Boolean

        Try
            'insert alert piutang customer
            connAlert.Open()
            ' The three UNION parts differ only in the table joined for the party name, chosen by
            ' type_cust: '3' joins master_customer, '2' master_supplier and '1' master_branch.
            ' Only invoices with a remaining balance dated up to today, passed as a yyyyMMdd
            ' string, are returned.
            sqlAlert = "select distinct a.`cd_sales`,b.`name`,c.`name` as names,a.`trdate`,a.`trno`,a.`tagihan`,a.`penerimaan` from `trhinvfa` a, `master_customer` b,master_sales c where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.branch=c.branch and a.cd_sales=c.code and a.`type_cust`='3' and a.`tagihan`-a.`penerimaan`>0 and a.`branch`=@branch and a.`trdate`<='" & Now.Date.ToString("yyyyMMdd") & "'"
            sqlAlert = sqlAlert & " UNION select distinct a.`cd_sales`,b.`name`,c.`name` as names,a.`trdate`,a.`trno`,a.`tagihan`,a.`penerimaan` from `trhinvfa` a, `master_supplier` b,master_sales c where a.`branch`=b.`branch` and a.branch=c.branch and a.cd_sales=c.code and a.`cd_cust`=b.`code` and a.`type_cust`='2' and a.`tagihan`-a.`penerimaan`>0 and a.`branch`=@branch and a.`trdate`<='" & Now.Date.ToString("yyyyMMdd") & "'"
            sqlAlert = sqlAlert & " UNION select distinct a.`cd_sales`,b.`name`,c.`name` as names,a.`trdate`,a.`trno`,a.`tagihan`,a.`penerimaan` from `trhinvfa` a, `master_branch` b,master_sales c where a.`branch`=b.`branch` and a.branch=c.branch and a.cd_sales=c.code and a.`cd_cust`=b.`code` and a.`type_cust`='1' and a.`tagihan`-a.`penerimaan`>0 and a.`branch`=@branch and a.`trdate`<='" & Now.Date.ToString("yyyyMMdd") & "'"
            comalert = New MySqlCommand(sqlAlert, connAlert)
            comalert.Parameters.AddWithValue("@branch", strgbra)
            dralert = comalert.ExecuteReader

            objfun = New ObteNiaTra
            ' The code returned for "INV" prefixes each invoice label, so trno 105 becomes formid
            ' & ".105" in the Inv column.
            formid = objfun.F_formcode("INV")
            While dralert.Read
                tagihan = 0
                terbayar = 0
                sales = IIf(IsDBNull(dralert.Item("cd_sales")), "", dralert.Item("cd_sales"))
                salesname = IIf(IsDBNull(dralert.Item("names")), "", dralert.Item("names"))
                tgl = IIf(IsDBNull(dralert.GetDateTime("trdate")), Now, dralert.GetDateTime("trdate"))
                trno = IIf(IsDBNull(dralert.GetInt32("trno")), 0, dralert.GetInt32("trno"))
                terbayar = IIf(IsDBNull(dralert.GetDecimal("penerimaan")), 0, dralert.GetDecimal("penerimaan"))
                tagihan = IIf(IsDBNull(dralert.GetDecimal("tagihan")), 0, dralert.GetDecimal("tagihan"))
                ' The outstanding amount is the bill minus what was received; for example,
                ' 1,000,000 billed with 400,000 received stores 600,000.
                Blmterbayar = tagihan - terbayar
                nm = IIf(IsDBNull(dralert.Item("name")), "", dralert.Item("name"))
                drw = dta1.NewRow
                drw(0) = formid & "." & trno
                drw(1) = tgl
                drw(2) = nm
                drw(3) = Blmterbayar
                drw(4) = salesname
                drw(5) = sales
                dta1.Rows.Add(drw)
                boolfind = False
                ' Finds the existing total row for this sales code and adds to it; a new row is
                ' created only when none is found, so each code appears at most once in TblAlert.
                ' For example, 600,000 and 250,000 for the same code give one row totalling
                ' 850,000.
                dtfind = TblAlert.Select("kd_sales='" & sales & "'", "kd_sales")
                For Each detr1 As DataRow In dtfind
                    drw1 = detr1
                    drw1(1) = drw1(1) + Blmterbayar
                    boolfind = True
                    Exit For
                Next
                If boolfind = False Then
                    drw0 = TblAlert.NewRow
                    drw0(0) = salesname
                    drw0(1) = Blmterbayar
                    drw0(2) = sales
                    TblAlert.Rows.Add(drw0)
                End If
            End While
            dralert.Close()
            'insert alert piutang FINANC accrued
            formid = objfun.F_formcode("APA")
            sqlAlert = "select distinct a.`cd_sales`,b.`name`,a.`trno`,a.trdate,a.`tagihan`- a.`penerimaan` as `tagihan` from `trharsafa` a,master_sales b where a.branch=b.branch and a.cd_sales=b.code and a.`tagihan`- a.`penerimaan`>0 AND a.`branch`=@branch and a.`trdate`<='" & Now.Date.ToString("yyyyMMdd") & "'"
            comalert = New MySqlCommand(sqlAlert, connAlert)
            comalert.Parameters.AddWithValue("@branch", strgbra)
            dralert = comalert.ExecuteReader
            While dralert.Read
                trno = IIf(IsDBNull(dralert.GetInt32("trno")), 0, dralert.GetInt32("trno"))
                tagihan = IIf(IsDBNull(dralert.GetDecimal("tagihan")), 0, dralert.GetDecimal("tagihan"))
                tgl = IIf(IsDBNull(dralert.GetDateTime("trdate")), Now, dralert.GetDateTime("trdate"))
                sales = IIf(IsDBNull(dralert.Item("cd_sales")), "", dralert.Item("cd_sales"))
                salesname = IIf(IsDBNull(dralert.Item("name")), "", dralert.Item("name"))
                drw = dta1.NewRow
                drw(0) = formid & "." & trno
                drw(1) = tgl
                ' No customer table is joined for these rows, so the Pelanggan column repeats the
                ' sales name.
                drw(2) = salesname
                drw(3) = tagihan
                drw(4) = salesname
                drw(5) = sales
                dta1.Rows.Add(drw)
                boolfind = False
                dtfind = TblAlert.Select("kd_sales='" & sales & "'", "kd_sales")
                For Each detr1 As DataRow In dtfind
                    drw1 = detr1
                    drw1(1) = drw1(1) + tagihan
                    boolfind = True
                    Exit For
                Next
                If boolfind = False Then
                    drw0 = TblAlert.NewRow
                    drw0(0) = salesname
                    drw0(1) = tagihan
                    drw0(2) = sales
                    TblAlert.Rows.Add(drw0)
                End If
            End While
            dralert.Close()
            'alert harga hpp > harga jual
            formid = objfun.F_formcode("INV")
            sqlAlert = "select distinct a.branch,c.`name` as names,a.`trdate`,a.`trno`,b.product,b.price from `trhinvfa` a left join master_sales c on (a.branch=c.branch and a.cd_sales=c.code),`trdinvfa` b  where a.`branch`=b.`branch` and a.trno=b.trno and b.`harga_modal`>b.`price` and a.`type`<>'014' and a.`branch`=@branch and year(a.`trdate`)='" & Now.Date.ToString("yyyy") & "' and month(a.`trdate`)='" & Now.Date.ToString("MM") & "'"
            sqlAlert = sqlAlert & " union select distinct a.branch,c.`name` as names,a.`trdate`,a.`trno`,b.product,b.price from `trhinvfa` a left join master_sales c on (a.branch=c.branch and a.cd_sales=c.code),`trdinvfc` b  where a.`branch`=b.`branch` and a.trno=b.trno and b.`harga_modal`>b.`price` and a.`type`<>'014' and a.`branch`=@branch and year(a.`trdate`)='" & Now.Date.ToString("yyyy") & "' and month(a.`trdate`)='" & Now.Date.ToString("MM") & "'"
            comalert = New MySqlCommand(sqlAlert, connAlert)
            comalert.Parameters.AddWithValue("@branch", strgbra)
            dralert = comalert.ExecuteReader
            While dralert.Read
                drw0 = dta2.NewRow
                drw0(0) = formid & "." & IIf(IsDBNull(dralert.GetInt32("trno")), 0, dralert.GetInt32("trno"))
                drw0(1) = dralert.GetDateTime("trdate")
                drw0(2) = IIf(IsDBNull(dralert.Item("names")), "", dralert.Item("names"))
                drw0(3) = IIf(IsDBNull(dralert.Item("product")), "", dralert.Item("product"))
                drw0(4) = IIf(IsDBNull(dralert.GetDecimal("price")), 0, dralert.GetDecimal("price"))
                dta2.Rows.Add(drw0)
            End While
            dralert.Close()
        Catch ex As Exception
            ' After an error the method still continues, so the window may open with only the rows
            ' gathered before the failure.
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        ' The connection is closed and disposed after the Try block, so this runs on both success
        ' and error.
        connAlert.Close()
        connAlert.Dispose()
        Me.Cursor = Cursors.Default
        ' The window appears only if there is at least one sales total or one below-cost line.
        If TblAlert.Rows.Count > 0 Or dta2.Rows.Count > 0 Then
            'Set DS Relation
            Dim relation As DataRelation = New DataRelation("kodesales", DSAlert.Tables(0).Columns(2), DSAlert.Tables(1).Columns(5))
            DSAlert.Relations.Add(relation)

            Dim Newtes As New FrmAlert
            Newtes.MdiParent = Me
            Newtes.DtGrid.DataSource = dta1

            ' Tab 0 shows unpaid documents and is hidden when there are none.
            If dta1.Rows.Count = 0 Then
                Newtes.TabMC.Tabs(0).Visible = False
            End If

            Newtes.DtGrid1.DataSource = dta2
            ' Tab 1 shows below-cost sales and is hidden when that list is empty.
            If dta2.Rows.Count = 0 Then
                Newtes.TabMC.Tabs(1).Visible = False
            End If
            Newtes.Show()
        End If

        ' The flag is set even when no alert window was opened.
        BooAlert = True
    End Sub

End Class
