' Compares one type of invoice issued by the current branch on a chosen date against purchase
' orders recorded by other branches, and shows the result in a Crystal report. When the form
' loads, it reads MySQL lookups of customers, sales staff and suppliers for the current branch,
' plus a list of all branches. The check button reads invoice lines into the report table and
' swaps branch codes for branch names using that branch lookup. It then walks the other branches'
' PO lines and writes each line's price and summed quantity onto the matching invoice row. Loading
' must finish first, because the check depends on the branch lookup filled there.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Public Class FrmCheckPenjAntarCab
    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    Private ObteNiaTra1 As New ObteNiaTra
    Private boobaru As Boolean
    ''' <summary>
    ''' myCommand is shared by the load and check handlers, and each query replaces it with a new
    ''' command, so nothing carries over between calls.
    ''' </summary>
    Private mySQL As String
    Private myCommand As MySqlCommand
    ''' <summary>
    ''' These lookup tables are filled once on load and kept for the life of the form. Only Dtbra is
    ''' read by the check, which finds rows by its kode column.
    ''' </summary>
    Private DtCus As New DataTable
    Private DtSales As New DataTable
    Private DtSup As New DataTable
    Private Dtbra As New DataTable
    Private DtPelanggan As New DataTable
    Private Sub FrmCheckPenjAntarCab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myColumn As DataColumn
        Dim myColumn1 As DataColumn
        Dim myColumn2 As DataColumn
        Dim myColumn3 As DataColumn
        Dim myColumn4 As DataColumn
        Dim myColumn5 As DataColumn
        Dim myColumn6 As DataColumn
        Dim myColumn7 As DataColumn
        Dim myColumn8 As DataColumn
        Dim myColumn9 As DataColumn

        myColumn = New DataColumn
        myColumn1 = New DataColumn
        myColumn2 = New DataColumn
        myColumn3 = New DataColumn
        myColumn4 = New DataColumn
        myColumn5 = New DataColumn
        myColumn6 = New DataColumn
        myColumn7 = New DataColumn
        myColumn8 = New DataColumn
        myColumn9 = New DataColumn
        ' The DtCus columns get captions but no names, so the table holds them under generated
        ' default names. Rows are filled by position: name at index 0 and code at 1, the reverse
        ' of the other lookups.
        myColumn.Caption = "nama"
        myColumn1.Caption = "kode"
        myColumn2.ColumnName = "kode"
        myColumn3.ColumnName = "nama"
        myColumn4.ColumnName = "kode"
        myColumn5.ColumnName = "nama"
        myColumn6.ColumnName = "kode"
        myColumn7.ColumnName = "nama"
        myColumn8.ColumnName = "kode"
        myColumn9.ColumnName = "nama"
        DtCus.Columns.Add(myColumn)
        DtCus.Columns.Add(myColumn1)
        DtSales.Columns.Add(myColumn4)
        DtSales.Columns.Add(myColumn5)
        DtSup.Columns.Add(myColumn2)
        DtSup.Columns.Add(myColumn3)
        Dtbra.Columns.Add(myColumn6)
        Dtbra.Columns.Add(myColumn7)
        DtPelanggan.Columns.Add(myColumn8)
        DtPelanggan.Columns.Add(myColumn9)
        Dim pk(2) As DataColumn
        pk(0) = DtPelanggan.Columns(0)
        pk(1) = DtPelanggan.Columns(1)
        DtPelanggan.PrimaryKey = pk
        Dim pks(2) As DataColumn
        pks(0) = DtSales.Columns(0)
        pks(1) = DtSales.Columns(1)
        DtSales.PrimaryKey = pks
        Dim SCmd As New MySqlConnection
        ' The connection comes from F_con using the global server, user, password and database
        ' values. It is opened inside the Try so that a failure is shown as a message instead of
        ' escaping the load handler.
        SCmd = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            SCmd.Open()
            mySQL = "select `code`, `name` from `master_customer` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, SCmd)
            ' Every lookup except the branch list is limited to strgbra. The branch query further
            ' down takes all rows.
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader1 As MySqlDataReader = myCommand.ExecuteReader()
            Do While myReader1.Read
                Dim myRow1 As DataRow
                myRow1 = DtCus.NewRow
                ' Null fields become empty strings, so every lookup row has text in both columns.
                myRow1(0) = IIf(IsDBNull(myReader1("name")) = True, "", myReader1("name"))
                myRow1(1) = IIf(IsDBNull(myReader1("code")) = True, "", myReader1("code"))
                DtCus.Rows.Add(myRow1)

                Dim myRow2 As DataRow
                myRow2 = DtPelanggan.NewRow
                myRow2(0) = IIf(IsDBNull(myReader1("code")) = True, "", myReader1("code"))
                myRow2(1) = IIf(IsDBNull(myReader1("name")) = True, "", myReader1("name"))
                DtPelanggan.Rows.Add(myRow2)
            Loop
            ' Each reader is closed before the next ExecuteReader because a MySQL connection
            ' allows only one open reader at a time. Without the Close, the next query would
            ' throw.
            myReader1.Close()
            mySQL = "select name, code,nik,level from master_sales where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, SCmd)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader1 = myCommand.ExecuteReader
            Do While myReader1.Read
                Dim myRow As DataRow
                myRow = DtSales.NewRow
                myRow(0) = IIf(IsDBNull(myReader1("code")) = True, "", myReader1("code"))
                myRow(1) = IIf(IsDBNull(myReader1("name")) = True, "", myReader1("name"))

                DtSales.Rows.Add(myRow)
            Loop
            myReader1.Close()
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, SCmd)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader1 = myCommand.ExecuteReader
            Do While myReader1.Read
                Dim myRow As DataRow
                myRow = DtSup.NewRow
                myRow(0) = IIf(IsDBNull(myReader1("code")) = True, "", myReader1("code"))
                myRow(1) = IIf(IsDBNull(myReader1("name")) = True, "", myReader1("name"))

                DtSup.Rows.Add(myRow)
            Loop
            myReader1.Close()
            mySQL = "select name, code from master_branch_all order by name"
            myCommand = New MySqlCommand(mySQL, SCmd)
            myReader1 = myCommand.ExecuteReader
            Do While myReader1.Read
                Dim myRow As DataRow
                myRow = Dtbra.NewRow
                myRow(0) = IIf(IsDBNull(myReader1("code")) = True, "", myReader1("code"))
                myRow(1) = IIf(IsDBNull(myReader1("name")) = True, "", myReader1("name"))

                Dtbra.Rows.Add(myRow)
            Loop
            myReader1.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Try whether or not a query failed.
        SCmd.Close()

        ' Sets the check date to today by default.
        DTPTgl.Value = Now
    End Sub

    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnChk_Click(sender As System.Object, e As System.EventArgs) Handles BtnChk.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Rpt As RptFrmCheckPenjAntarCab
        Dim MyConn As New MySqlConnection
        Dim ds As DataSet
        Dim MyReader As MySqlDataReader
        Dim sub_tot As Decimal
        Dim qty As Decimal
        Dim product As String
        Dim branch As String
        Dim trno As String
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DSMaster As New DSMaintenance

        ds = New DataSet
        Dim strsql As String
        ' UNION ALL merges the two detail tables, so two lines that match in every
        ' selected column both show up.
        strsql = "select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`cd_cust` as nama_cust,a.`ref_no`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  a.type='005' and a.`branch`=@branch and a.`trdate`=@trdate " & _
        " union all select a.`trno`,a.`type_cust`,a.`cd_cust`,a.`cd_cust` as nama_cust,a.`ref_no`,b.`product`,b.`qty`,b.`price` from `trhinvfa` a,`trdinvfc` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and  a.type='005' and a.`branch`=@branch and a.`trdate`=@trdate "
        Dim MyAdapter As New MySqlDataAdapter(strsql, MyConn)
        MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
        ' The date is sent as an eight-digit year-month-day string, so only invoices whose trdate
        ' equals the picked day match. The time part of the picker is ignored.
        MyAdapter.SelectCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
        DSMaster.Tables("DtCinv").Rows.Clear()
        Try
            MyConn.Open()
            ' Fill puts the union result in ds.Tables(0), with columns in select order: 0 trno, 1
            ' type_cust, 2 cd_cust, 3 nama_cust, 4 ref_no, 5 product, 6 qty, 7 price. The loop
            ' below reads them by these indexes.
            MyAdapter.Fill(ds)
            Dim Dr, drin As DataRow
            Dim cd_Cust As String
            Dim nama_cust As String
            Dim check As Boolean
            check = False
            Dim drRow As DataRow()
            Dim msg As String
            For Each Dr In ds.Tables(0).Rows
                check = False
                msg = " Tidak ada di Harga pembanding"
                If check = False Then
                    Dim drr As DataRow()
                    Dim i As Integer
                    ' Only rows with type_cust "1" get a name lookup. nama_cust starts as a copy
                    ' of cd_cust, and the first Dtbra row whose kode equals the trimmed code
                    ' replaces it with that branch's name. Other types, and codes not found in
                    ' Dtbra, keep the raw code.
                    Select Case Dr(1)
                        Case "1"
                            drr = Dtbra.Select("kode='" & Dr(3).trim & "'", "kode")

                            For i = 0 To drr.Length - 1

                                drin = drr(i)
                                Dr(3) = drin(1)
                                Exit For
                            Next
                    End Select
                End If

                ' Each invoice line becomes one DtCinv row holding: the branch text from the main
                ' form, the picked date, trno, ref_no (at both 3 and 9), customer code, resolved
                ' name, product, price and quantity.
                drin = DSMaster.Tables("DtCinv").NewRow
                drin(0) = FrmMain.TSCBoxBra.Text
                drin(1) = DTPTgl.Value
                drin(2) = Dr(0)
                drin(3) = Dr(4)
                drin(4) = Dr(2)
                drin(5) = Dr(3)
                drin(6) = Dr(5)
                drin(7) = Dr(7)
                drin(8) = Dr(6)
                drin(9) = Dr(4)
                ' Columns 10 and 11 start at zero so the PO pass can overwrite the price and add
                ' to the quantity. An invoice line with no matching PO keeps both at zero.
                drin(10) = 0
                drin(11) = 0

                DSMaster.Tables("DtCinv").Rows.Add(drin)
            Next
            ' PO lines come from every branch except the current one, with no date filter, ordered
            ' by PO number and product.
            strsql = "select a.`branch`,a.`trno`,a.`trdate`,a.`cd_sup`,b.`product`,b.`qty`,b.`price` from `trhpofa` a," & _
            "`trdpofa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` and " & _
            "a.`branch`<>@branch ORDER BY a.`trno`,b.`product`"
            myCommand = New MySqlCommand(strsql, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                Dim myRow1 As DataRow
                Dim trdate As Date
                trno = IIf(IsDBNull(MyReader("trno")) = True, "", MyReader("trno"))
                branch = IIf(IsDBNull(MyReader("branch")) = True, "", MyReader("branch"))
                product = IIf(IsDBNull(MyReader("product")) = True, "", MyReader("product"))
                ' A null qty or price counts as zero.
                qty = IIf(IsDBNull(MyReader("qty")) = True, 0, MyReader("qty"))
                sub_tot = IIf(IsDBNull(MyReader("price")) = True, 0, MyReader("price"))
                Dim x() As DataRow
                Dim i As Integer
                ' A PO line matches on nopo (the invoice ref_no), cd_cust (the branch code) and product in DtCinv, so these columns
                ' must be filled by the invoice loop above. Product is not trimmed, unlike the
                ' other two keys.
                x = DSMaster.Tables("DtCinv").Select("nopo='" & trno.Trim & "' and cd_cust='" & branch.Trim & "' and product='" & product & "'", "nopo,to_branch,product")

                For i = 0 To x.Length - 1

                    ' Only the first matching invoice row is updated. Column 10 takes the price of
                    ' the latest matching PO line, while column 11 adds up every quantity. For
                    ' example, two PO lines with the same number, branch and product and
                    ' quantities 3 and 2 give 5, with the price of whichever line was read last.
                    myRow1 = x(i)
                    myRow1(10) = sub_tot
                    myRow1(11) += qty
                    Exit For
                Next

            Loop
            MyReader.Close()

        Catch myerror As Exception
            ' An error stops the PO pass, but rows already built are still passed to the report
            ' below.
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        ' Runs whether or not the Try failed, so the connection is released before the report is
        ' built.
        MyConn.Close()
        Rpt = New RptFrmCheckPenjAntarCab
        ' The stamp is "Printed by: " plus the upper-cased user, then the date and time. Each
        ' field is padded to two digits by taking the right two characters of "00" plus the
        ' number, so month 7 becomes "007" and then "07".
        Dim strprinted As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & _
        Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & _
        "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The report is bound to the whole DSMaster dataset, so DtCinv must be fully filled before
        ' this point.
        Rpt.SetDataSource(DSMaster)
        Rpt.SetParameterValue("strprinted", strprinted)
        CRptV.Visible = True
        ' The previous report source is disposed before it is replaced, so repeated checks do not
        ' keep earlier report documents alive.
        If CRptV.ReportSource IsNot Rpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = Rpt
        Me.Cursor = Cursors.Default
    End Sub

End Class
