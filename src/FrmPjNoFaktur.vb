' Builds a Crystal report of invoice detail lines for the current branch over a chosen date range,
' filtered by the product categories the user ticks. Load fills the category checklist from
' master_product_category. The preview button turns the checked items into @kat parameters and
' runs up to three UNION ALL queries over the invoice header table joined to three detail tables,
' appending every result row to the DtPenj table of the form-level dataset. A follow-up query
' fills column 10 of the rows loaded so far, and the dataset plus two text parameters are then
' handed to the viewer. Each event opens its own connection and closes it when done.
Imports LumenWorks.Framework.IO
Imports LumenWorks.Framework.IO.Csv
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.DataRow
Imports Infragistics.Win.UltraWinGrid

Public Class FrmPjNoFaktur
    ''' <summary>
    ''' Used here only to obtain a MySqlConnection through F_con from Strsvr, strusr, strpass and
    ''' StrdbMain.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    ''' <summary>
    ''' Only Load uses this field pair; BtnPreview_Click declares its own local myCommand, which
    ''' shadows the field.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Kept for the life of the form so the report can bind to it. DtPenj is cleared at the start
    ''' of each preview, so rows never carry over between runs.
    ''' </summary>
    Dim DSLapPenjualan1 As New DSLapPenjualan
    ''' <summary>
    ''' Read on each preview: 1 shows the viewer's print button and any other value hides it.
    ''' </summary>
    Public intfprint As Integer
    Dim strcompany As String
    ''' <summary>
    ''' Puts the cursor in the start-date picker every time the form becomes active.
    ''' </summary>
    Private Sub FrmPjNoFaktur_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        DTpTglA.Focus()

    End Sub

    ''' <summary>
    ''' Caps the form at 900x504 and shrinks its width to the parent's when the parent is narrower.
    ''' The form must be an MDI child of FrmMain; otherwise GWMain is Nothing and reading Width
    ''' throws.
    ''' </summary>
    Private Sub FrmPjNoFaktur_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        Dim GWMain As FrmMain = Me.MdiParent
        Dim NorneMexRight As New NorneMexUser
        NorneMexRight.F_frmrights(strgrp, "LapPjlNoSeriFaktur".ToLower)
        If GWMain.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(GWMain.Width, 504)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rights call as GotFocus, caps the size at 818x437 against the parent width,
    ''' then loads the categories.
    ''' </summary>
    Private Sub FrmPjNoFaktur_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim GWMain As FrmMain = Me.MdiParent
        Dim NorneMexRight As New NorneMexUser
        NorneMexRight.F_frmrights(strgrp, "LapPjlNoSeriFaktur".ToLower)

        If GWMain.Width >= 818 Then
            Me.Size = New Size(818, 437)
        Else
            Me.Size = New Size(GWMain.Width, 437)
        End If
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Any failure while opening or reading is shown as a message. The checklist keeps whatever
        ' items were added before the failure, and the Close below still runs.
        Try
            MyConn.Open()
            mySQL = "select `code`, `name` from `master_product_category` order by `name`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            Dim MyRead As MySqlDataReader = myCommand.ExecuteReader
            Do While MyRead.Read
                ' Each item is "name - code", with NULL columns becoming empty strings, and the
                ' True argument adds it already checked, so all categories start selected. For
                ' example, name "Alpha" and code "3" give "Alpha - 3", which the preview splits
                ' back at the last " - ".
                ChkLKat.Items.Add(IIf(IsDBNull(MyRead("name")), "", MyRead("name")) & " - " & IIf(IsDBNull(MyRead("code")), "", MyRead("code")), True)
            Loop
            MyRead.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        Finally

        End Try
        MyConn.Close()

    End Sub

    ''' <summary>
    ''' Toggles the filter panel between collapsed (height 30, label "+") and expanded (height 140,
    ''' label "-"). The viewer's top padding follows the panel so the report is not hidden under it.
    ''' Any height other than exactly 30 counts as expanded, so a click collapses it.
    ''' </summary>
    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 140
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 142

        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = 44
        End If

    End Sub

    Private Sub Btnexit_Click(sender As System.Object, e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub AddParams(ByVal cmd As MySqlCommand, ByVal lstKat As List(Of String))
        cmd.Parameters.AddWithValue("@branch", strgbra)
        For i As Integer = 0 To lstKat.Count - 1
            cmd.Parameters.AddWithValue("@kat" & i, lstKat(i))
        Next
    End Sub

    Private Sub BtnPreview_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreview.Click
        ' With nothing checked, the user is told and no query runs.
        If Me.ChkLKat.CheckedItems.Count = 0 Then
            MessageBox.Show("Kategori harus dipilih dulu")
            Return
        End If
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If

        Dim strfilter As String = "", strSQL As String
        Dim strkat As String = "", ascsr As Boolean = False
        Dim lstKat As New List(Of String)
        ' Example: checked "Alpha - 1" and "Beta - 3" give strfilter " b1.`category`=@kat0 or
        ' b1.`category`=@kat1", lstKat {"1","3"} and ascsr True. An item with no " - " yields one
        ' part, so it adds no condition and no parameter.
        For i As Integer = 0 To Me.ChkLKat.CheckedItems.Count - 1
            Dim strKt As String = ChkLKat.CheckedItems(i).ToString
            ' The item is split at its last " - ", so the code is the text after it and a hyphen
            ' inside the category name stays with the name.
            Dim intSep As Integer = strKt.LastIndexOf(" - ")
            Dim splKat() As String = If(intSep < 0, New String() {strKt}, New String() {strKt.Substring(0, intSep), strKt.Substring(intSep + 3)})
            If splKat.Length = 2 Then
                If strfilter.Trim = "" Then
                    ' The index is the list count before the Add below, so the nth code becomes
                    ' @kat(n-1), which is what AddParams numbers it.
                    strfilter = " b1.`category`=@kat" & lstKat.Count
                Else
                    strfilter = strfilter & " or b1.`category`=@kat" & lstKat.Count
                End If
                lstKat.Add(splKat(1).Trim)
                ' Any selected code that is exactly "3" after trimming turns on the extra trdinvfb
                ' block further down.
                If splKat(1).Trim = "3" Then
                    ascsr = True
                End If
            End If
        Next

        ' The filter follows an "and". Without the parentheses, its "or" terms would bind more
        ' loosely than the branch, type and date conditions, letting in rows from other branches
        ' and types.
        If strfilter.Trim <> "" Then
            strfilter = " (" & strfilter & ") "
        End If
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Clearing before querying makes each preview show only this run's rows.
        Me.DSLapPenjualan1.Tables("DtPenj").Rows.Clear()

        Try
            MyConn.Open()
            'Non CSR, saldo, pinjamanib, Kredit
            strSQL = "select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                    "left join master_branch a2 on (a2.branch=a.cd_cust) ,trdinvfa b left join master_product b1 on (b1.product=b.product) " & _
                    "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='1' and a.branch=@branch and (a.trdate between " & _
                    Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                    & strfilter

            ' Each union branch joins the display name from a different master table by type_cust:
            ' '1' master_branch, '2' master_supplier, '3' master_customer, '4' master_sales. UNION
            ' ALL keeps rows that are identical in every selected column.
            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                              "left join master_supplier a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfa b left join master_product b1 on (b1.product=b.product) " & _
                              "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='2' and a.branch=@branch and (a.trdate between " & _
                              Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                              & strfilter

            ' Type '1' matches master_branch on a2.branch = cd_cust alone. This branch and the
            ' other two match on both branch and code. The date bounds are the pickers' dates
            ' written as eight-digit yyyyMMdd numbers, inclusive at both ends through BETWEEN,
            ' with the time of day dropped.
            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                              "left join master_customer a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfa b left join master_product b1 on (b1.product=b.product) " & _
                              "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='3' and a.branch=@branch and (a.trdate between " & _
                              Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                              & strfilter

            ' master_sales is joined twice: a1 through cd_sales supplies the sales column, and a2
            ' through cd_cust supplies the customer name.
            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                              "left join master_sales a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfa b left join master_product b1 on (b1.product=b.product) " & _
                              "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='4' and a.branch=@branch and (a.trdate between " & _
                              Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                              & strfilter


            Dim myCommand As New MySqlCommand(strSQL, MyConn)
            AddParams(myCommand, lstKat)
            Dim myRead As MySqlDataReader = myCommand.ExecuteReader
            While myRead.Read
                ' DtPenj is filled by position: 0 branch text from the default FrmMain instance, 1
                ' sales, 2 cd_cust, 3 name, 4 trno, 5 trdate, 6 product, 7 desc, 8 qty, 9 price.
                ' NULL text becomes "" and NULL qty becomes 0. trdate is copied as read, and
                ' column 10 is left for the follow-up query.
                Dim drwDtl As DataRow = Me.DSLapPenjualan1.Tables("DtPenj").NewRow
                drwDtl(0) = FrmMain.TSCBoxBra.Text
                drwDtl(1) = IIf(IsDBNull(myRead("sales")), "", myRead("sales"))
                drwDtl(2) = IIf(IsDBNull(myRead("cd_cust")), "", myRead("cd_cust"))
                drwDtl(3) = IIf(IsDBNull(myRead("name")), "", myRead("name"))
                drwDtl(4) = IIf(IsDBNull(myRead("trno")), "", myRead("trno"))
                drwDtl(5) = myRead("trdate")
                drwDtl(6) = IIf(IsDBNull(myRead("product")), "", myRead("product"))
                drwDtl(7) = IIf(IsDBNull(myRead("desc")), "", myRead("desc"))
                drwDtl(8) = IIf(IsDBNull(myRead("qty")), 0, myRead("qty"))
                drwDtl(9) = IIf(IsDBNull(myRead("price")), "", myRead("price"))
                Me.DSLapPenjualan1.Tables("DtPenj").Rows.Add(drwDtl)
            End While
            ' The reader must be closed before the next command on this connection, because a
            ' MySqlConnection allows only one open reader at a time.
            myRead.Close()

            ' Skipped when the first query found nothing, since there would be no rows to update.
            If Me.DSLapPenjualan1.Tables("DtPenj").Rows.Count > 0 Then
                ' For every type_cust '3' invoice in the branch and date range where tagihan
                ' exceeds tagihan_sev, this joins the customer's master_customer_sev rows and
                ' returns one row per trno. That row carries the comma-joined msisdn2 values. No
                ' category filter applies here.
                strSQL = " select a.trno,group_concat(a3.msisdn2) as nors from trhinvfa a  left join master_customer a2 on (a2.branch=a.branch and a2.code=a.cd_cust) left join master_customer_sev a3 on (a3.branch=a.branch and a3.cd_cust=a.cd_cust) " & _
                          "where a.tagihan>a.tagihan_sev and a.`type_cust`='3' and a.branch=@branch and (a.trdate between " & _
                          Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) group by a.trno"

                myCommand = New MySqlCommand(strSQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myRead = myCommand.ExecuteReader
                While myRead.Read
                    ' A NULL trno becomes 0, and the value is converted to Integer for the row
                    ' lookup.
                    Dim xinv As Integer = IIf(IsDBNull(myRead("trno")), 0, myRead("trno"))
                    ' Updates every DtPenj row whose inv column equals this trno. For example,
                    ' trno 1050 with msisdn2 values a and b sets "a,b" in column 10 of each line
                    ' of that invoice. At this point only the first query's rows exist, so later
                    ' rows are never touched by this loop.
                    For Each drwDtl As DataRow In Me.DSLapPenjualan1.Tables("DtPenj").Select("inv='" & xinv & "'", "inv")
                        drwDtl(10) = IIf(IsDBNull(myRead("nors")), "", myRead("nors"))
                    Next
                End While
                myRead.Close()
            End If

            'CSR    
            strSQL = "select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                        "left join master_branch a2 on (a2.branch=a.cd_cust) ,trdinvfc b left join master_product b1 on (b1.product=b.product) " & _
                        "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='1' and a.branch=@branch and (a.trdate between " & _
                        Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                        & strfilter

            ' The same four-way union as the first query, but over detail table trdinvfc and with
            ' b.to_MSISDN added. It reuses the same strfilter and parameters.
            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                                  "left join master_supplier a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfc b left join master_product b1 on (b1.product=b.product) " & _
                                  "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='2' and a.branch=@branch and (a.trdate between " & _
                                  Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                                  & strfilter

            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                              "left join master_customer a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfc b left join master_product b1 on (b1.product=b.product) " & _
                              "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='3' and a.branch=@branch and (a.trdate between " & _
                              Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                              & strfilter

            strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.product,b1.`desc`,b1.`category`,b.qty,b.price,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                              "left join master_sales a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfc b left join master_product b1 on (b1.product=b.product) " & _
                              "where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='4' and a.branch=@branch and (a.trdate between " & _
                              Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) and " _
                              & strfilter

            ' A fresh command is needed because the SQL text changed. The earlier readers are
            ' already closed, so the connection is free.
            myCommand = New MySqlCommand(strSQL, MyConn)
            AddParams(myCommand, lstKat)
            myRead = myCommand.ExecuteReader
            While myRead.Read
                Dim drwDtl As DataRow = Me.DSLapPenjualan1.Tables("DtPenj").NewRow
                drwDtl(0) = FrmMain.TSCBoxBra.Text
                drwDtl(1) = IIf(IsDBNull(myRead("sales")), "", myRead("sales"))
                drwDtl(2) = IIf(IsDBNull(myRead("cd_cust")), "", myRead("cd_cust"))
                drwDtl(3) = IIf(IsDBNull(myRead("name")), "", myRead("name"))
                drwDtl(4) = IIf(IsDBNull(myRead("trno")), "", myRead("trno"))
                drwDtl(5) = myRead("trdate")
                drwDtl(6) = IIf(IsDBNull(myRead("product")), "", myRead("product"))
                drwDtl(7) = IIf(IsDBNull(myRead("desc")), "", myRead("desc"))
                drwDtl(8) = IIf(IsDBNull(myRead("qty")), 0, myRead("qty"))
                drwDtl(9) = IIf(IsDBNull(myRead("price")), "", myRead("price"))
                ' Rows from this query carry their own number directly in column 10, instead of
                ' relying on the follow-up lookup.
                drwDtl(10) = IIf(IsDBNull(myRead("to_MSISDN")), "", myRead("to_MSISDN"))
                Me.DSLapPenjualan1.Tables("DtPenj").Rows.Add(drwDtl)
            End While
            myRead.Close()

            If ascsr Then
                'CSR saldo/baru   
                strSQL = "select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.qty,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                            "left join master_branch a2 on (a2.branch=a.cd_cust) ,trdinvfb b where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='1' and a.branch=@branch and (a.trdate between " & _
                            Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) "

                ' The trdinvfb union has no product join and no category condition. It is filtered
                ' only by branch, type and date, so every such line appears whenever code "3" is
                ' checked, whatever other categories are ticked.
                strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.qty,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                                  "left join master_supplier a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfb b  where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='2' and a.branch=@branch and (a.trdate between " & _
                                  Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " ) "

                strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.qty,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                                  "left join master_customer a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfb b where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='3' and a.branch=@branch and (a.trdate between " & _
                                  Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " )  "

                strSQL = strSQL & " union all select b.user_edit,a.trno,a.trdate,a1.`name` as sales,a.cd_cust,a2.`name`,b.qty,b.to_MSISDN from trhinvfa a left join master_sales a1 on (a1.branch=a.branch and a1.code=a.cd_sales) " & _
                                  "left join master_sales a2 on (a2.branch=a.branch and a2.code=a.cd_cust) ,trdinvfb b where a.branch=b.branch and a.trno=b.trno and a.`type_cust`='4' and a.branch=@branch and (a.trdate between " & _
                                  Me.DTpTglA.Value.ToString("yyyyMMdd") & " and " & Me.DTpTglB.Value.ToString("yyyyMMdd") & " )  "


                ' Only @branch is bound, because this SQL has no @kat placeholders.
                myCommand = New MySqlCommand(strSQL, MyConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myRead = myCommand.ExecuteReader
                While myRead.Read
                    Dim drwDtl As DataRow = Me.DSLapPenjualan1.Tables("DtPenj").NewRow
                    drwDtl(0) = FrmMain.TSCBoxBra.Text
                    drwDtl(1) = IIf(IsDBNull(myRead("sales")), "", myRead("sales"))
                    drwDtl(2) = IIf(IsDBNull(myRead("cd_cust")), "", myRead("cd_cust"))
                    drwDtl(3) = IIf(IsDBNull(myRead("name")), "", myRead("name"))
                    drwDtl(4) = IIf(IsDBNull(myRead("trno")), "", myRead("trno"))
                    drwDtl(5) = myRead("trdate")
                    ' These rows have no product, so product and description are fixed at "SALDO".
                    ' The price is fixed at 1, which makes any qty times price equal to qty.
                    drwDtl(6) = "SALDO"
                    drwDtl(7) = "SALDO"
                    drwDtl(8) = IIf(IsDBNull(myRead("qty")), 0, myRead("qty"))
                    drwDtl(9) = 1
                    drwDtl(10) = IIf(IsDBNull(myRead("to_MSISDN")), "", myRead("to_MSISDN"))
                    Me.DSLapPenjualan1.Tables("DtPenj").Rows.Add(drwDtl)
                End While
                myRead.Close()
            End If


        Catch ex As Exception
            ' After a failure the method still goes on to build the report from whatever rows were
            ' added before it.
            MessageBox.Show("Error Code " & ex.Message)
        Finally

        End Try
        ' Reached on both the success and the error path, because the Catch handles every
        ' Exception.
        MyConn.Close()

        ' A new report document is built on every preview and bound to the refreshed dataset.
        Dim crpt As New RPTPjNoFkt
        ' Produces "Printed by: USER\yyyyMMdd\HHmmss", with the user name upper-cased and trimmed.
        ' Each part is zero-padded with Right("00" & n, 2); for example, hour 9 becomes "009" and
        ' then "09".
        Dim strprinted As String = "Printed by: " & _
        strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        crpt.SetDataSource(Me.DSLapPenjualan1)
        crpt.SetParameterValue("strprinted", strprinted)
        ' The period text is the two dates in dd-MMM-yyyy joined by " s/d ". The month
        ' abbreviation follows the current culture.
        crpt.SetParameterValue("strperiod", Me.DTpTglA.Value.ToString("dd-MMM-yyyy") & " s/d " & Me.DTpTglB.Value.ToString("dd-MMM-yyyy"))

        Me.CRptV.Visible = True
        ' Disposes the previous report source before replacing it, when it is disposable and is
        ' not the new one. This stops report documents from piling up over repeated previews.
        If Me.CRptV.ReportSource IsNot crpt AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = crpt

    End Sub

End Class
