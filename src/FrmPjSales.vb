''' <summary>
''' Builds a sales summary report from invoice data and shows it in the report viewer on the form.
''' On load, the form applies rights for its report key, sizes itself against the main window and
''' fills the region picker with "ALL" followed by the codes from master_region. Preview first calls
''' P_keluar. That routine clears the DtJualFaktur table of the form-level dataset DSLapPenjualan1
''' and refills it from two aggregate queries, which read the trdinvfa and trdinvfc detail tables in
''' turn. Rows from both queries merge into one row per cab and product1, and branch codes are then
''' replaced with branch names. Preview then binds the dataset to RPTPjSalesF, so P_keluar must
''' finish before SetDataSource runs.
''' </summary>
Public Class FrmPjSales
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' One-column table bound to CBoRegion. Its first row is "ALL", followed by one row per region
    ''' code read at load.
    ''' </summary>
    Dim DtRegion As New DataTable
    Dim mySQL As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Kept for the life of the form and reused by every preview. P_keluar refills it and the
    ''' report reads it.
    ''' </summary>
    Dim DSLapPenjualan1 As New DSLapPenjualan
    Public intfprint As Integer
    Dim strcompany, strperiod As String
    Private Sub FrmPjSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "LapPjlSalesF")
        ' Width is capped at 818 and height is fixed at 437. A parent 1024 wide gives 818, and a
        ' parent 700 wide gives 700.
        If CType(MdiParent, FrmMain).Width >= 818 Then
            Me.Size = New System.Drawing.Size(818, 437)
        Else
            Me.Size = New System.Drawing.Size(CType(MdiParent, FrmMain).Width, 437)
        End If

        Dim Region As DataColumn
        Region = New DataColumn
        Region.ColumnName = "Region"
        DtRegion.Columns.Add(Region)
        Dim NewRowRegion = DtRegion.NewRow
        ' "ALL" is added first so it is the first choice. P_keluar treats "ALL" or empty text as
        ' no region filter.
        NewRowRegion(0) = "ALL"
        DtRegion.Rows.Add(NewRowRegion)

        Dim ConnT As New MySql.Data.MySqlClient.MySqlConnection
        '-- Connection Open --
        ConnT = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            ConnT.Open()
            mySQL = "select code from `master_region` "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, ConnT)
            Dim MyReaderT As MySql.Data.MySqlClient.MySqlDataReader
            MyReaderT = myCommand.ExecuteReader
            Dim Newrow As DataRow
            While MyReaderT.Read
                Newrow = DtRegion.NewRow()
                ' A null region code becomes an empty row, which P_keluar also reads as no region
                ' filter.
                Newrow(0) = IIf(IsDBNull(MyReaderT("code")) = True, "", MyReaderT("code"))
                DtRegion.Rows.Add(Newrow)
            End While
            MyReaderT.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs after the Catch, so the connection is closed whether or not the query failed.
        ConnT.Close()

        CBoRegion.DataSource = DtRegion
        CBoRegion.DisplayLayout.Bands(0).Columns(0).Width = 100

    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles between collapsed (30) and expanded (140). The viewer's top padding moves with
        ' it (142 or 44) so the report stays below the group box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 140
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 142
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        ' Changing the start date resets the end date to the same day, so the start must be picked
        ' before the end.
        DTpTglB.Value = DTpTglA.Value
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim ConnT As New MySql.Data.MySqlClient.MySqlConnection
        Dim str_input, str_end As String
        Dim str_filter As String = ""
        Dim str_period As String
        Me.Cursor = Cursors.WaitCursor
        ConnT = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        str_input = DTpTglA.Value.ToString("yyyy-MM-dd")
        str_end = DTpTglB.Value.ToString("yyyy-MM-dd")

        strperiod = DTpTglA.Value.ToString("dd-MM-yyyy") + "   s/d   " + DTpTglB.Value.ToString("dd-MM-yyyy")
        ' Fills DSLapPenjualan1 before the report is created and bound below.
        P_keluar(NorneMexMod.strgbra)
        Me.Cursor = Cursors.Default
        '----------------------------------------------------------------
        Dim printFak As New RPTPjSalesF
        ' Stamp is the trimmed, upper-cased user, a backslash, the year plus two-digit month and
        ' day, a backslash, then two-digit hours, minutes and seconds. Right("00" & 5, 2) gives
        ' "05".
        Dim logprint As String = "Printed by: " & NorneMexMod.strusr.ToUpper().Trim() + "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) + Strings.Right("00" & Now.TimeOfDay.Minutes, 2) + Strings.Right("00" & Now.TimeOfDay.Seconds, 2)

        printFak.SetDataSource(DSLapPenjualan1)
        printFak.SetParameterValue("strprinted", logprint)
        CRptV.Visible = True
        ' Disposes the previously shown report before replacing it, unless it is the same object,
        ' so repeated previews do not keep old report documents alive.
        If CRptV.ReportSource IsNot printFak AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = printFak
        ' Print and export buttons appear only when NorneMexMod.intPrint is 1.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
    End Sub

    Sub P_keluar(ByVal strbranch As String)
        Dim ConnT As New MySql.Data.MySqlClient.MySqlConnection
        Dim DatTA, DateTB As String
        '-- Connection Open --
        ConnT = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        DatTA = DTpTglA.Value.ToString("yyyy-MM-dd")
        DateTB = DTpTglB.Value.ToString("yyyy-MM-dd")
        Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
        Try
            ConnT.Open()
            '---- clear tabled dataset -----
            DSLapPenjualan1.Tables("DtJualFaktur").Rows.Clear()

            Dim SQLFKIR, scmd As String
            ' Net amount per line is qty*price minus disca, less the header disc percent of that.
            ' Example: qty 2, price 50, disca 10 gives 90, and disc 10 leaves 90 - 9 = 81.
            SQLFKIR = "select a.`date_edit`,c.`kd_region`,a.`branch`,a1.category,b.`product`,b1.category as prodcat,sum(((b.`qty`*b.`price`)-b.`disca`)-((b.`qty`*b.`price`)-b.`disca`)*a.`disc`/100) as total,b1.`desc` "
            SQLFKIR += " from trhinvfa a left join master_customer a1 on (a.`branch`=a1.`branch` and a.`type_cust`='3' and a.cd_cust=a1.code) ,trdinvfa b left join master_product b1 on (b.`product`= b1.`product`), master_region_detail c "
            SQLFKIR += " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`kd_branch` and  (a.`trdate` BETWEEN '" + DatTA + "' AND '" + DateTB + "') "

            ' The region clause is added only for a specific region. @region is always bound at
            ' the command, but it is used only when this clause is present.
            If CBoRegion.Text = "ALL" Or CBoRegion.Text = "" Then
            Else
                SQLFKIR &= " and c.`kd_region`=@region"
            End If

            ' Checked groups by branch as well, giving one report row per branch and product.
            ' Unchecked combines all branches.
            If ChkCab.Checked Then
                SQLFKIR &= "  group by a.`branch`,a1.category,b.`product` order by a.`branch`,a1.category,b.`product`"
            Else
                SQLFKIR &= "  group by a1.category,b.`product` order by a1.category,b.`product`"
            End If

            myCommand = New MySql.Data.MySqlClient.MySqlCommand(SQLFKIR, ConnT)
            myCommand.Parameters.AddWithValue("@region", CBoRegion.Text.Trim())
            Dim MyReaderS As MySql.Data.MySqlClient.MySqlDataReader
            MyReaderS = myCommand.ExecuteReader
            Dim newRow2 As DataRow
            Dim prodID, prodCat, sKdCabang As String
            Dim cek As Boolean
            Dim oRow() As DataRow
            Dim oRow2 As DataRow

            While MyReaderS.Read

                prodID = IIf(IsDBNull(MyReaderS("product")) = True, "", MyReaderS("product"))
                prodCat = IIf(IsDBNull(MyReaderS("category")) = True, "", MyReaderS("category"))
                ' sKdCabang is the cab key for merging. It is the branch code when grouping by
                ' branch, otherwise "ALL" or the chosen region.
                If ChkCab.Checked Then
                    sKdCabang = IIf(IsDBNull(MyReaderS("branch")) = True, "", MyReaderS("branch"))
                Else
                    sKdCabang = "ALL"
                    If CBoRegion.Text = "ALL" Or CBoRegion.Text = "" Then

                    Else
                        sKdCabang = CBoRegion.Text
                    End If
                End If

                cek = False
                ' The lookup uses only cab and product1, while the query groups by customer
                ' category too. Rows for the same product under different categories therefore
                ' fold into one. Example: product P with a category "6" total of 100 and a
                ' category "2" total of 40 ends as one row with column 6 = 100 and column 5 = 40.
                oRow = DSLapPenjualan1.Tables("DtJualFaktur").Select("cab='" + sKdCabang.Trim + "' and product1='" & prodID.Trim & "'", "cab,product1")
                For Each oRow2 In oRow
                    cek = True
                    If prodCat.Trim = "6" Then
                        oRow2(6) += IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                        ' Only the first matching row is updated. The code adds at most one row
                        ' per cab and product1 pair, so there is normally just one match.
                        Exit For
                    Else
                        oRow2(5) += IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                        Exit For
                    End If
                Next
                If cek = False Then
                    ' First time this cab and product pair is seen, so a new row is built. The
                    ' total goes to column 6 for category "6" and to column 5 otherwise.
                    newRow2 = DSLapPenjualan1.Tables("DtJualFaktur").NewRow
                    newRow2(0) = ""
                    ' Column 1 holds the printed period text, the same for every row.
                    newRow2(1) = DTpTglA.Value.ToString("dd-MM-yyyy") + " s/d " + DTpTglB.Value.ToString("dd-MM-yyyy")
                    newRow2(2) = sKdCabang
                    newRow2(3) = IIf(IsDBNull(MyReaderS("desc")) = True, "", MyReaderS("desc"))
                    ' Column 4 takes the product's own category, or 0 when it is null.
                    newRow2(4) = IIf(IsDBNull(MyReaderS("prodcat")) = True, 0, MyReaderS("prodcat"))
                    If prodCat.Trim = "6" Then
                        newRow2(6) = IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                    Else
                        newRow2(5) = IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                    End If
                    ' Column 7 must hold prodID, because later lookups match product1 against it.
                    newRow2(7) = prodID
                    DSLapPenjualan1.Tables("DtJualFaktur").Rows.Add(newRow2)
                End If
            End While
            MyReaderS.Close()
            ' Same query as the first pass, reading detail table trdinvfc instead of trdinvfa. Its
            ' totals are added into rows already built, so a product present in both tables gets
            ' one summed row.
            SQLFKIR = "select a.`date_edit`,c.`kd_region`,a.`branch`,a1.category,b.`product`,b1.category as prodcat,sum(((b.`qty`*b.`price`)-b.`disca`)-((b.`qty`*b.`price`)-b.`disca`)*a.`disc`/100) as total,b1.`desc` "
            SQLFKIR += " from trhinvfa a left join master_customer a1 on (a.`branch`=a1.`branch` and a.`type_cust`='3' and a.cd_cust=a1.code) ,trdinvfc b left join master_product b1 on (b.`product`= b1.`product`), master_region_detail c "
            SQLFKIR += " where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and a.`branch`=c.`kd_branch` and  (a.`trdate` BETWEEN '" + DatTA + "' AND '" + DateTB + "') "

            If CBoRegion.Text = "ALL" Or CBoRegion.Text = "" Then
            Else
                SQLFKIR &= " and c.`kd_region`=@region"
            End If

            If ChkCab.Checked Then
                SQLFKIR &= "  group by a.`branch`,a1.category,b.`product` order by a.`branch`,a1.category,b.`product`"
            Else
                SQLFKIR &= "  group by a1.category,b.`product` order by a1.category,b.`product`"
            End If


            myCommand = New MySql.Data.MySqlClient.MySqlCommand(SQLFKIR, ConnT)
            myCommand.Parameters.AddWithValue("@region", CBoRegion.Text.Trim())
            MyReaderS = myCommand.ExecuteReader
            While MyReaderS.Read

                prodID = IIf(IsDBNull(MyReaderS("product")) = True, "", MyReaderS("product"))
                prodCat = IIf(IsDBNull(MyReaderS("category")) = True, "", MyReaderS("category"))
                If ChkCab.Checked Then
                    sKdCabang = IIf(IsDBNull(MyReaderS("branch")) = True, "", MyReaderS("branch"))
                Else
                    sKdCabang = "ALL"
                    If CBoRegion.Text = "ALL" Or CBoRegion.Text = "" Then

                    Else
                        sKdCabang = CBoRegion.Text
                    End If
                End If
                cek = False
                Dim oRow3() As DataRow
                Dim oRow4 As DataRow
                ' Same merge rule as the first pass, so this pass extends the first pass's rows
                ' rather than duplicating them.
                oRow3 = DSLapPenjualan1.Tables("DtJualFaktur").Select("cab='" + sKdCabang.Trim + "' and product1='" & prodID.Trim & "'", "cab,product1")
                For Each oRow4 In oRow3
                    cek = True
                    If prodCat.Trim = "6" Then
                        oRow4(6) += IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                        Exit For
                    Else
                        oRow4(5) += IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                        Exit For
                    End If
                Next
                If cek = False Then
                    newRow2 = DSLapPenjualan1.Tables("DtJualFaktur").NewRow
                    newRow2(0) = ""
                    newRow2(1) = DTpTglA.Value.ToString("dd-MM-yyyy") + " s/d " + DTpTglB.Value.ToString("dd-MM-yyyy")
                    newRow2(2) = sKdCabang
                    newRow2(3) = IIf(IsDBNull(MyReaderS("desc")) = True, "", MyReaderS("desc"))
                    newRow2(4) = IIf(IsDBNull(MyReaderS("prodcat")) = True, 0, MyReaderS("prodcat"))
                    If prodCat.Trim = "6" Then
                        newRow2(6) = IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                    Else
                        newRow2(5) = IIf(IsDBNull(MyReaderS.GetDecimal("total")), 0, MyReaderS.GetDecimal("total"))
                    End If
                    newRow2(7) = prodID
                    DSLapPenjualan1.Tables("DtJualFaktur").Rows.Add(newRow2)
                End If
            End While
            MyReaderS.Close()
            ''----fill dt cabang
            scmd = "select code,name from master_branch_all"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(scmd, ConnT)
            MyReaderS = myCommand.ExecuteReader
            Dim oRow5() As DataRow
            Dim oRow6 As DataRow
            While MyReaderS.Read
                sKdCabang = IIf(IsDBNull(MyReaderS("code")) = True, "", MyReaderS("code"))
                oRow5 = DSLapPenjualan1.Tables("DtJualFaktur").Select("cab='" + sKdCabang.Trim + "'", "cab")
                For Each oRow6 In oRow5
                    ' Every row for this branch code is renamed, not only the first.
                    oRow6(2) = IIf(IsDBNull(MyReaderS("name")) = True, "", MyReaderS("name"))
                Next
            End While
            MyReaderS.Close()

        Catch ex As Exception
            ' Any failure in the three queries stops filling at that point. The rows added so far
            ' stay in the dataset and are still passed to the report.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ConnT.Close()
    End Sub

End Class
