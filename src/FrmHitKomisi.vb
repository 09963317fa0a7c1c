' Calculates commission per salesperson for one branch and pay period, shows it in three grids,
' saves it to the main database and exports it to the payroll table in the personnel database. On
' load the form reads setup amounts, target lines, the sales roster and the list of periods.
' Choosing a period reloads a saved result, while the calculate button rebuilds the grids from
' invoices, opening balances, daily SIS records and attendance. DtSales, Dtproduk and DtHadir are
' shared by every step: Phitung or Ptampil fill them, Psaved inserts them into mu_hit_komisi,
' mu_hit_komisi_det and mu_hit_komisi_det1, and the export reads DtSales again. Rows already
' stored for a branch and period are removed only by PDelete, and toolbar buttons are switched on
' or off along the way by the create, delete and print flags.
Imports MySql.Data.MySqlClient
Public Class FrmHitKomisi
    ''' <summary>
    ''' Every method here calls F_con on this object to build a MySqlConnection from the server,
    ''' user, password and database name globals.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim NorneMexUser1 As New NorneMexUser
    ''' <summary>
    ''' mySQL and myCommand are shared by all methods and reassigned before each query, so no method
    ''' relies on what another left in them.
    ''' </summary>
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Filled on load with the operational bands (jam1, jam2, nilai) of the branch, ordered by
    ''' jam1.
    ''' </summary>
    Dim DtBO As New DataTable
    ''' <summary>
    ''' Bound to CboPeriod: column 0 is the period key shown as text, columns 1 and 2 are the start
    ''' and end dates that BtnHit passes to Phitung.
    ''' </summary>
    Dim DtPeriodeHitung As New DataTable ' menampung list periode hitung komisi 
    ''' <summary>
    ''' Sales roster of levels 1 to 4, loaded once; Phitung uses only its nik column, to decide
    ''' which attendance records count.
    ''' </summary>
    Dim DtSalesx As New DataTable
    ''' <summary>
    ''' Target rows read on load; Phitung takes the weight from column 0 and the target from column
    ''' 1, choosing the pair by the line value in column 2.
    ''' </summary>
    Dim DtTarget As New DataTable
    ''' <summary>
    ''' Minimum SIS score a salesperson needs before commission is paid, read from RS_Min_bon; it
    ''' stays 0 when the setup row or the value is missing.
    ''' </summary>
    Dim DecMinKPI As Decimal
    ''' <summary>
    ''' Per-day amounts that attendance counting adds, read from prestasi_emas, prestasi_platinum
    ''' and RS_Min_total_trx in that order.
    ''' </summary>
    Dim DecBTransport As Decimal
    Dim DecBBensin As Decimal
    Dim DecBPulsa As Decimal

    ''' <summary>
    ''' Rights are applied again each time the form regains focus, not only when it first loads.
    ''' </summary>
    Private Sub FrmHitKomisi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        NorneMexUser1.F_frmrights(strgrp, "penjualan52")
    End Sub

    Private Sub FrmHitKomisi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NorneMexUser1.F_frmrights(strgrp, "penjualan52")

        ' Save, delete and print start disabled; save is enabled only after a calculation and
        ' delete only after a saved period has been shown.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        TBarM.Tools(3).SharedProps.Enabled = False
        ' Print is the one tool whose state depends only on the print flag.
        If intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        End If
        ' The four working tables get their columns here, before any query adds rows; the Decimal
        ' and DateTime types let Phitung do arithmetic and Psaved format dates on the stored
        ' values.
        Dim rkolps As New DataColumn
        Dim rkolpe As New DataColumn
        Dim rkolnilai As New DataColumn
        Dim rkpe As New DataColumn
        Dim rkps As New DataColumn
        Dim rkmin As New DataColumn
        Dim rksales As New DataColumn
        Dim rknik As New DataColumn
        Dim rkmintrg As New DataColumn
        Dim rkminTg As New DataColumn
        Dim rkbobot As New DataColumn
        Dim rktrggt As New DataColumn
        Dim rklinex As New DataColumn
        rkolps.ColumnName = "jam1"
        rkolpe.ColumnName = "jam2"
        rkolnilai.ColumnName = "nilai"
        rkolnilai.DataType = System.Type.GetType("System.Decimal")
        DtBO.Columns.Add(rkolps)
        DtBO.Columns.Add(rkolpe)
        DtBO.Columns.Add(rkolnilai)

        rkpe.ColumnName = "Periode"
        rkps.ColumnName = "Tgl1"
        rkps.DataType = System.Type.GetType("System.DateTime")
        rkmin.ColumnName = "Tgl2"
        rkmin.DataType = System.Type.GetType("System.DateTime")
        DtPeriodeHitung.Columns.Add(rkpe)
        DtPeriodeHitung.Columns.Add(rkps)
        DtPeriodeHitung.Columns.Add(rkmin)

        rksales.ColumnName = "sales"
        rknik.ColumnName = "nik"
        rkmintrg.ColumnName = "targetb"
        rkmintrg.DataType = System.Type.GetType("System.Decimal")
        rkminTg.ColumnName = "targeti"
        rkminTg.DataType = System.Type.GetType("System.Decimal")
        DtSalesx.Columns.Add(rksales)
        DtSalesx.Columns.Add(rknik)
        DtSalesx.Columns.Add(rkmintrg)
        DtSalesx.Columns.Add(rkminTg)

        'tabel target ,bobot dan line
        rkbobot.ColumnName = "bobot"
        rkbobot.DataType = System.Type.GetType("System.Decimal")
        rktrggt.ColumnName = "target"
        rktrggt.DataType = System.Type.GetType("System.Decimal")
        rklinex.ColumnName = "line"
        rklinex.DataType = System.Type.GetType("System.Decimal")
        DtTarget.Columns.Add(rkbobot)
        DtTarget.Columns.Add(rktrggt)
        DtTarget.Columns.Add(rklinex)

        ' The period list comes from the personnel database and is limited to the current and the
        ' previous calendar year.
        Dim myCoonPer As New MySqlConnection
        myCoonPer = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim thnskr As Integer
        Dim thnkmrn As Integer
        thnskr = Now.Year
        thnkmrn = thnskr - 1
        Try
            myCoonPer.Open()
            ' The years are written into the SQL as integers while the branch is a parameter;
            ' ordering by year and month lists periods oldest first in the combo.
            mySQL = "select `year`,`month`,`date_from`,`date_to` from master_periode_salary WHERE `branch`=@branch and (year=" & thnskr & " or year=" & thnkmrn & ") order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, myCoonPer)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myReader1 As MySqlDataReader
            myReader1 = myCommand.ExecuteReader
            Dim thn, bln As String
            While myReader1.Read
                ' A NULL year or month becomes an empty string, so the key is then built from the
                ' part that is present.
                thn = IIf(IsDBNull(myReader1.Item("year")) = True, "", myReader1.Item("year"))
                bln = IIf(IsDBNull(myReader1.Item("month")) = True, "", myReader1.Item("month"))
                Dim Rds As DataRow
                Rds = DtPeriodeHitung.NewRow
                ' The period key is the year followed by a two-digit month: month 3 gives "003",
                ' whose right two characters are "03". PDelete, Ptampil, Phitung and the export
                ' all use this text, and the export splits it back with Left 4 and Right 2.
                Rds(0) = thn & Strings.Right("00" & bln, 2)
                Rds(1) = myReader1.Item("date_from")
                Rds(2) = myReader1.Item("date_to")
                DtPeriodeHitung.Rows.Add(Rds)
            End While
            myReader1.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closed after the Catch, so the connection is released whether or not the query failed.
        myCoonPer.Close()

        Dim myCoonMain As MySqlConnection
        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myCoonMain.Open()

            mySQL = "select `jam1`,`jam2`,`nilai` from mu_operational WHERE `branch`=@branch order by `jam1`"

            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myread As MySqlDataReader
            myread = myCommand.ExecuteReader
            While myread.Read
                Dim mBO As DataRow
                mBO = DtBO.NewRow
                mBO(0) = IIf(IsDBNull(myread.Item("jam1")) = True, "", myread.Item("jam1"))
                mBO(1) = IIf(IsDBNull(myread.Item("jam2")) = True, "", myread.Item("jam2"))
                ' A NULL amount becomes 0 so the Decimal column never holds DBNull.
                mBO(2) = IIf(IsDBNull(myread.Item("nilai")) = True, 0, myread.Item("nilai"))
                DtBO.Rows.Add(mBO)
            End While
            myread.Close()

            ' If several setup rows match the branch, the last one read wins, because each pass
            ' overwrites the four fields.
            mySQL = "select `prestasi_perunggu`,`prestasi_perak`,`RS_Min_bon`,`prestasi_emas`,`prestasi_platinum`,`RS_Min_total_trx` from mu_setup WHERE `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            myread = myCommand.ExecuteReader
            While myread.Read
                DecMinKPI = IIf(IsDBNull(myread.Item("RS_Min_bon")) = True, 0, myread.Item("RS_Min_bon"))
                DecBTransport = IIf(IsDBNull(myread.Item("prestasi_emas")) = True, 0, myread.Item("prestasi_emas"))
                DecBBensin = IIf(IsDBNull(myread.Item("prestasi_platinum")) = True, 0, myread.Item("prestasi_platinum"))
                DecBPulsa = IIf(IsDBNull(myread.Item("RS_Min_total_trx")) = True, 0, myread.Item("RS_Min_total_trx"))
            End While
            myread.Close()

            ' Only levels 1 to 4 are kept, the same range the calculation queries filter on.
            mySQL = "select `code`,`nik`,target_bantuan,target_insentif from master_sales WHERE `branch`=@branch and (level between 1 and 4)"
            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myread = myCommand.ExecuteReader
            While myread.Read
                Dim rsalesx As DataRow
                rsalesx = DtSalesx.NewRow
                rsalesx(0) = IIf(IsDBNull(myread.Item("code")) = True, "", myread.Item("code"))
                rsalesx(1) = IIf(IsDBNull(myread.Item("nik")) = True, "", myread.Item("nik"))
                rsalesx(2) = IIf(IsDBNull(myread.Item("target_bantuan")) = True, 0, myread.Item("target_bantuan"))
                rsalesx(3) = IIf(IsDBNull(myread.Item("target_insentif")) = True, 0, myread.Item("target_insentif"))
                DtSalesx.Rows.Add(rsalesx)
            End While
            myread.Close()

            'Target
            mySQL = "SELECT DISTINCT `line`,`name`,`bobot`,`perunggu` FROM `mu_target` WHERE `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myread = myCommand.ExecuteReader
            While myread.Read
                Dim rowk As DataRow

                rowk = DtTarget.NewRow
                ' Columns are filled by position: bobot to column 0, perunggu to the target column
                ' 1, line to column 2. A NULL line becomes 0, which matches no case in Phitung.
                rowk(0) = IIf(IsDBNull(myread.Item("bobot")) = True, 0, myread.Item("bobot"))
                rowk(1) = IIf(IsDBNull(myread.Item("perunggu")) = True, 0, myread.Item("perunggu"))
                rowk(2) = IIf(IsDBNull(myread.Item("line")) = True, 0, myread.Item("line"))
                DtTarget.Rows.Add(rowk)
            End While
            myread.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close and Dispose run after the Catch, so the combo is still bound and the button shown
        ' even if some lists are only partly filled.
        myCoonMain.Close()
        myCoonMain.Dispose()
        CboPeriod.DataSource = DtPeriodeHitung
        BtnHit.Visible = True
    End Sub

    ''' <summary>
    ''' Dispatches on the tool's position in the toolbar: 0 clears, 1 saves, 2 deletes, 3 opens the
    ''' print form as a child of the main MDI window, 4 closes.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 'Baru / Tambah
                PClear()
            Case 1 'Simpan / disimpan/ dibuat

                Psaved()
            Case 2 'Hapus/Cancel / di batalkan/ dihapus
                PDelete()
            Case 3
                Dim IpPeri As New FrmHitKomisiPrint

                IpPeri.MdiParent = CType(Me.MdiParent, FrmMain)
                IpPeri.Show()

            Case 4 'keluar/ tutup
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets the grids and hides export; save is disabled so nothing is written until the next
    ''' calculation.
    ''' </summary>
    Sub PClear()

        CboPeriod.Text = ""
        DtHadir.Rows.Clear()
        Dtproduk.Rows.Clear()
        DtSales.Rows.Clear()
        BtnExport.Visible = False
        TBarM.Tools(1).SharedProps.Enabled = False

    End Sub
    ''' <summary>
    ''' Removes the stored result for the branch and the period text now in the combo, then clears
    ''' the form.
    ''' </summary>
    Sub PDelete()
        Dim myCoonMain As New MySqlConnection
        Dim mystr As String
        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myCoonMain.Open()
            ' The three result tables are cleared for this branch and period in one
            ' multi-statement command. On an error the message is shown and the grid is kept.
            mystr = "Delete FROM `mu_hit_komisi` where branch=@branch and periode=@periode;"
            mystr = mystr & " Delete FROM `mu_hit_komisi_det` where branch=@branch and periode=@periode;"
            mystr = mystr & " Delete FROM `mu_hit_komisi_det1` where branch=@branch and periode=@periode; Commit;"
            myCommand = New MySqlCommand(mystr, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text)
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            myCoonMain.Close()
            Exit Sub
        End Try
        myCoonMain.Close()
        ' PClear runs only after a successful delete, because the Catch leaves the method early.
        PClear()
    End Sub
    ''' <summary>
    ''' Loads a previously saved result for the selected period into the three grids, replacing
    ''' whatever they held.
    ''' </summary>
    Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim myCoonMain As New MySqlConnection
        Dim mystatusF As Boolean
        Dim mystr As String
        Dim myCmd As MySqlCommand
        ' Set to True by the first header row read; it decides below whether export and delete
        ' become available.
        mystatusF = False

        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dtproduk.Rows.Clear()
        DtHadir.Rows.Clear()
        DtSales.Rows.Clear()
        BtnExport.Visible = False
        Try
            myCoonMain.Open()
            ' The left join keeps saved rows whose sales code no longer matches master_sales;
            ' their name then shows as empty.
            mystr = "SELECT a.`nik`,b.name,a.`hari`,a.`sis`,a.total_sev,a.`komisi`,a.bantuan_persen,a.insentif_persen,a.`total`,a.transport,a.bensin,a.pulsa,a.target_bantuan,a.target_insentif FROM `mu_hit_komisi` a left join master_sales b on (a.branch=b.branch and a.cd_sls=b.code) where a.branch=@branch and periode=@periode"

            myCmd = New MySqlCommand(mystr, myCoonMain)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myCmd.Parameters.AddWithValue("@periode", CboPeriod.Text)

            Dim myreader As MySqlDataReader
            myreader = myCmd.ExecuteReader

            While myreader.Read
                mystatusF = True
                Dim rDT As DataRow
                ' DtSales columns are used by position across the form: 0 name, 1 days, 2 billed
                ' value, 3 SIS score, 4 commission, 5 total, 6 nik, 7 sales code, 8 and 9
                ' percentages, 10 to 12 allowances, 13 and 14 targets.
                rDT = DtSales.NewRow
                rDT(0) = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))
                rDT(1) = IIf(IsDBNull(myreader.Item("hari")) = True, 0, myreader.Item("hari"))
                rDT(2) = IIf(IsDBNull(myreader.Item("total_sev")) = True, 0, myreader.Item("total_sev"))
                rDT(3) = IIf(IsDBNull(myreader.Item("sis")) = True, 0, myreader.Item("sis"))
                rDT(4) = IIf(IsDBNull(myreader.Item("komisi")) = True, 0, myreader.Item("komisi"))
                rDT(5) = IIf(IsDBNull(myreader.Item("total")) = True, 0, myreader.Item("total"))
                rDT(6) = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))
                rDT(8) = IIf(IsDBNull(myreader.Item("bantuan_persen")) = True, 0, myreader.Item("bantuan_persen"))
                rDT(9) = IIf(IsDBNull(myreader.Item("insentif_persen")) = True, 0, myreader.Item("insentif_persen"))
                rDT(10) = IIf(IsDBNull(myreader.Item("transport")) = True, 0, myreader.Item("transport"))
                rDT(11) = IIf(IsDBNull(myreader.Item("bensin")) = True, 0, myreader.Item("bensin"))
                rDT(12) = IIf(IsDBNull(myreader.Item("pulsa")) = True, 0, myreader.Item("pulsa"))
                rDT(13) = IIf(IsDBNull(myreader.Item("target_bantuan")) = True, 0, myreader.Item("target_bantuan"))
                rDT(14) = IIf(IsDBNull(myreader.Item("target_insentif")) = True, 0, myreader.Item("target_insentif"))
                DtSales.Rows.Add(rDT)
            End While
            myreader.Close()

            ' Product lines keep both sales code and nik, the same key Phitung uses when it builds
            ' them.
            mystr = "SELECT a.cd_sls,a.nik,a.`product`,a.`jlh`,a.`total` FROM `mu_hit_komisi_det` a where a.branch=@branch and periode=@periode"
            myCmd = New MySqlCommand(mystr, myCoonMain)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myCmd.Parameters.AddWithValue("@periode", CboPeriod.Text)

            myreader = myCmd.ExecuteReader

            While myreader.Read
                Dim rDT As DataRow
                rDT = Dtproduk.NewRow
                rDT(0) = IIf(IsDBNull(myreader.Item("product")) = True, "", myreader.Item("product"))
                rDT(1) = IIf(IsDBNull(myreader.Item("jlh")) = True, 0, myreader.Item("jlh"))
                rDT(2) = IIf(IsDBNull(myreader.Item("total")) = True, 0, myreader.Item("total"))
                rDT(3) = IIf(IsDBNull(myreader.Item("cd_sls")) = True, "", myreader.Item("cd_sls"))
                rDT(4) = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))
                Dtproduk.Rows.Add(rDT)
            End While
            myreader.Close()

            mystr = "SELECT `tgl`,`jam`,`nik`,bo FROM `mu_hit_komisi_det1` where branch=@branch and periode=@periode"
            myCmd = New MySqlCommand(mystr, myCoonMain)
            myCmd.Parameters.AddWithValue("@branch", strgbra)
            myCmd.Parameters.AddWithValue("@periode", CboPeriod.Text)

            myreader = myCmd.ExecuteReader

            ' Attendance rows carry date, check-in time, the bo value and nik, in that column
            ' order.
            While myreader.Read
                Dim rDT As DataRow
                rDT = DtHadir.NewRow
                rDT(0) = myreader.Item("tgl")
                rDT(1) = IIf(IsDBNull(myreader.Item("jam")) = True, "", myreader.Item("jam"))
                rDT(2) = IIf(IsDBNull(myreader.Item("bo")) = True, 0, myreader.Item("bo"))
                rDT(3) = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))
                DtHadir.Rows.Add(rDT)
            End While
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myCoonMain.Close()
        ' Export and delete are offered only when a saved header was found and the matching flag
        ' is 1; with no saved rows delete is switched off.
        If mystatusF = True Then


            If intCreate = 1 Then
                BtnExport.Visible = True
            End If
            If intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        Else

            TBarM.Tools(2).SharedProps.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Nothing happens until a period row is active; cells 1 and 2 of that row are its start and
    ''' end dates.
    ''' </summary>
    Private Sub BtnHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHit.Click
        If CboPeriod.ActiveRow Is Nothing Then
            Exit Sub
        End If
        Phitung(CboPeriod.ActiveRow.Cells(1).Value, CboPeriod.ActiveRow.Cells(2).Value)
    End Sub
    ''' <summary>
    ''' Rebuilds the result in four passes (invoiced sales, opening balances, SIS activity,
    ''' attendance), then a last pass over DtSales turns the sums into paid commission and totals.
    ''' </summary>
    Sub Phitung(ByVal dtf1 As Date, ByVal dtf2 As Date)
        Me.Cursor = Cursors.WaitCursor
        Dim myCoonMain As New MySqlConnection

        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dtproduk.Rows.Clear()
        DtHadir.Rows.Clear()
        DtSales.Rows.Clear()

        Dim myreader As MySqlDataReader
        Dim mynik, myprestasi As String
        Try
            myCoonMain.Open()


            ' Sums quantity and billed value, qty times price less disca, per sales code and
            ' product from invoices with type_sales 4 and the listed document types. The left join
            ' leaves komisi NULL for products without a rate, which becomes 0 below. The date
            ' window runs from the first day of dtf2's month to dtf2, written as yyyyMMdd numbers.
            mySQL = " select a.date_edit,a.`trno`,a.cd_sales,d.name as sales,d.nik,d.`prestasi`,b.`product`,sum(b.`qty`) AS `qty`, b1.`komisi`,sum((b.`qty`*b.`price`)-b.`disca`) as tagihan_sev,d.target_bantuan,d.target_insentif from `trhinvfa` a,`trdinvfc` b left join `mu_product_komisi` b1 on (b.branch=b1.branch and b.`product`=b1.`product`),master_sales d "
            mySQL = mySQL & " where a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.type_sales='4' and a.`branch`=d.`branch` and a.cd_sales=d.`code` and a.`branch`=@branch and (a.trdate between " & dtf2.ToString("yyyyMM") & "01 and " & dtf2.ToString("yyyyMMdd") & ") "
            mySQL = mySQL & " and (d.`level` BETWEEN 1 AND 4) and a.`type` in ('002','003','006','009','010','011')  group by a.cd_sales,b.product order by a.cd_sales,b.product"

            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' A long timeout is given because this grouped join over invoice lines can run for a
            ' long time.
            myCommand.CommandTimeout = 1000
            myreader = myCommand.ExecuteReader
            Dim mycd_sls As String
            Dim mynama As String
            Dim myproduk As String
            Dim komisi As Decimal
            Dim myjlh_prod As Integer
            Dim chk As Boolean
            While myreader.Read

                mycd_sls = IIf(IsDBNull(myreader.Item("cd_sales")) = True, "", myreader.Item("cd_sales"))
                mynama = IIf(IsDBNull(myreader.Item("sales")) = True, "", myreader.Item("sales"))
                myprestasi = IIf(IsDBNull(myreader.Item("prestasi")) = True, "", myreader.Item("prestasi"))
                myproduk = IIf(IsDBNull(myreader.Item("product")) = True, "", myreader.Item("product"))
                ' qty arrives as a SUM; assigning it to an Integer rounds any fraction.
                myjlh_prod = IIf(IsDBNull(myreader.Item("qty")) = True, 0, myreader.Item("qty"))
                komisi = IIf(IsDBNull(myreader.Item("komisi")) = True, 0, myreader.Item("komisi"))
                mynik = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))


                ' Rows whose salesperson has no nik are left out of every table.
                If mynik <> "" Then
                    chk = False
                    Dim drowCD As DataRow
                    Dim mReCD() As DataRow
                    ' Salesperson rows are matched by name here; doubling each apostrophe keeps a
                    ' name that contains one from breaking the filter expression.
                    mReCD = DtSales.Select("sales='" & mynama.Replace("'", "''") & "'", "sales")
                    For ret = 0 To mReCD.Length - 1
                        drowCD = mReCD(ret)
                        chk = True
                        ' Billed value adds into column 2 and quantity times rate into column 4:
                        ' 12 units at a rate of 1,500 add 18,000. Exit For means only the first
                        ' matching row is updated.
                        drowCD(2) += IIf(IsDBNull(myreader.Item("tagihan_sev")) = True, 0, myreader.Item("tagihan_sev"))
                        drowCD(4) += myjlh_prod * komisi
                        Exit For
                    Next
                    'jika tidak ada data pada DtSales
                    If chk = False Then

                        Dim drowCD1 As DataRow
                        drowCD1 = DtSales.NewRow
                        drowCD1(0) = mynama
                        drowCD1(2) = IIf(IsDBNull(myreader.Item("tagihan_sev")) = True, 0, myreader.Item("tagihan_sev")) 'tagihan_sev
                        drowCD1(4) = myjlh_prod * komisi
                        drowCD1(6) = mynik
                        drowCD1(7) = mycd_sls
                        ' Targets are copied only when the row is created; later matches only add
                        ' to the sums.
                        drowCD1(13) = IIf(IsDBNull(myreader.Item("target_bantuan")) = True, 0, myreader.Item("target_bantuan")) 'target b
                        drowCD1(14) = IIf(IsDBNull(myreader.Item("target_insentif")) = True, 0, myreader.Item("target_insentif")) 'target_i
                        DtSales.Rows.Add(drowCD1)
                    End If

                    'produk
                    chk = False
                    Dim drowproduk As DataRow
                    Dim mReproduk() As DataRow
                    ' Product lines are keyed by sales code and product, so the same product sold
                    ' by two people stays in two rows.
                    mReproduk = Dtproduk.Select("cd_sls='" & mycd_sls.Replace("'", "''") & "' and produk='" & myproduk.Replace("'", "''") & "'", "cd_sls,produk")
                    For ret = 0 To mReproduk.Length - 1
                        drowproduk = mReproduk(ret)
                        chk = True
                        drowproduk(1) += myjlh_prod
                        drowproduk(2) += myjlh_prod * komisi
                        Exit For
                    Next
                    'jika tidak ada data pada Dtproduk
                    If chk = False Then
                        Dim drowPro As DataRow


                        drowPro = Dtproduk.NewRow
                        drowPro(0) = myproduk
                        drowPro(1) = myjlh_prod
                        drowPro(2) = myjlh_prod * komisi
                        drowPro(3) = mycd_sls
                        drowPro(4) = mynik
                        Dtproduk.Rows.Add(drowPro)

                    End If

                End If
            End While ' end selling out
            myreader.Close()

            ' Opening balances stored under the period key are merged exactly like invoice rows,
            ' so their quantities and values add onto the same name and product rows.
            mySQL = "select a.`cd_sls`,a1.nik,a1.`name`,a.`product`,a.`jlh`,a.total_sev,A2.`komisi`,a1.`prestasi`,a1.target_bantuan,a1.target_insentif  from mu_saldo_awal a left join `mu_product_komisi` a2 on (a.branch=a2.branch and a.`product`=a2.`product`),master_sales a1 where a.branch=a1.branch and a.`cd_sls`=a1.code and (a1.`level` BETWEEN 1 AND 4) and a.branch=@branch and a.`period`=@periode order by a.cd_sls "
            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text.Trim)

            myreader = myCommand.ExecuteReader
            While myreader.Read
                mynik = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))
                mycd_sls = IIf(IsDBNull(myreader.Item("cd_sls")) = True, "", myreader.Item("cd_sls"))
                myprestasi = IIf(IsDBNull(myreader.Item("prestasi")) = True, "", myreader.Item("prestasi"))
                mynama = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))
                myproduk = IIf(IsDBNull(myreader.Item("product")) = True, "", myreader.Item("product"))
                myjlh_prod = IIf(IsDBNull(myreader.Item("jlh")) = True, 0, myreader.Item("jlh"))
                komisi = IIf(IsDBNull(myreader.Item("komisi")) = True, 0, myreader.Item("komisi"))

                If mynik <> "" Then
                    chk = False
                    Dim drowCD As DataRow
                    Dim mReCD() As DataRow
                    mReCD = DtSales.Select("sales='" & mynama.Replace("'", "''") & "'", "sales")
                    For ret = 0 To mReCD.Length - 1
                        drowCD = mReCD(ret)
                        chk = True
                        drowCD(2) += IIf(IsDBNull(myreader.Item("total_sev")) = True, 0, myreader.Item("total_sev"))
                        drowCD(4) += myjlh_prod * komisi
                        Exit For
                    Next
                    'jika tidak ada data pada DtSales
                    If chk = False Then

                        Dim drowCD1 As DataRow
                        drowCD1 = DtSales.NewRow
                        drowCD1(0) = mynama
                        drowCD1(2) = IIf(IsDBNull(myreader.Item("total_sev")) = True, 0, myreader.Item("total_sev")) 'tagihan_sev
                        drowCD1(4) = myjlh_prod * komisi
                        drowCD1(6) = mynik
                        drowCD1(7) = mycd_sls
                        drowCD1(13) = IIf(IsDBNull(myreader.Item("target_bantuan")) = True, 0, myreader.Item("target_bantuan")) 'target b
                        drowCD1(14) = IIf(IsDBNull(myreader.Item("target_insentif")) = True, 0, myreader.Item("target_insentif")) 'target_i
                        DtSales.Rows.Add(drowCD1)
                    End If

                    'produk
                    chk = False
                    Dim drowproduk As DataRow
                    Dim mReproduk() As DataRow
                    mReproduk = Dtproduk.Select("cd_sls='" & mycd_sls.Replace("'", "''") & "' and produk='" & myproduk.Replace("'", "''") & "'", "cd_sls,produk")
                    For ret = 0 To mReproduk.Length - 1
                        drowproduk = mReproduk(ret)
                        chk = True
                        drowproduk(1) += myjlh_prod
                        drowproduk(2) += myjlh_prod * komisi
                        Exit For
                    Next
                    'jika tidak ada data pada Dtproduk
                    If chk = False Then
                        Dim drowPro As DataRow


                        drowPro = Dtproduk.NewRow
                        drowPro(0) = myproduk
                        drowPro(1) = myjlh_prod
                        drowPro(2) = myjlh_prod * komisi
                        drowPro(3) = mycd_sls
                        drowPro(4) = mynik
                        Dtproduk.Rows.Add(drowPro)

                    End If

                End If
            End While
            myreader.Close()


            'sis dan visit
            mySQL = "select a.`cd_sls`,sum(a.`visit`) as visit,sum(a.`sell`) as sell,sum(a.`survey`) as ono,COUNT(a.cd_sls) as hari,a1.nik,a1.`name`,a1.`prestasi`,a1.target_bantuan,a1.target_insentif  from mu_sis a, master_sales a1 where a.branch=a1.branch and a.`cd_sls`=a1.code and (a1.level between 1 and 4) and a.branch=@branch and (a.trdate between " & dtf1.ToString("yyyyMMdd") & " and " & dtf2.ToString("yyyyMMdd") & ") group by a.cd_sls order by a.cd_sls "

            ' SIS records between dtf1 and dtf2 are summed per sales code into visits, sells and
            ' surveys, and the number of records is used as the number of days.
            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            myreader = myCommand.ExecuteReader
            ' The visit, sell and survey figures are held in Integer variables, so assigning a
            ' quotient rounds it: 130 sells over 24 days is 5.42, stored as 5.
            Dim myvis, myselling, mytargono, myhasil As Decimal
            Dim myinsentif, myinsentifS, myinsentifO As Decimal
            Dim myselono, myvisono, mySumhari, myena, myonon As Integer
            Dim mytrgminggu As Integer
            Dim mytrgsell As Integer
            Dim myhari As Integer
            Dim mytrgminggu1, mytrgsell1 As Integer
            Dim Rstrg() As DataRow
            Rstrg = DtTarget.Select("", "line")
            For ixx = 0 To Rstrg.Length - 1
                Dim Rstargx As DataRow
                Rstargx = Rstrg(ixx)
                Select Case Rstargx(2)
                    Case 1
                        ' These Integer targets round Decimal values with banker's rounding, so a
                        ' weight of 12.5 becomes 12.
                        mytrgminggu = Rstargx(0)
                        mytrgsell = Rstargx(1)
                    Case 2
                        myhari = Rstargx(0)
                        myena = Rstargx(1)
                    Case 3
                        mytrgminggu1 = Rstargx(0)
                        mytrgsell1 = Rstargx(1)

                End Select
            Next

            While myreader.Read
                mynik = IIf(IsDBNull(myreader.Item("nik")) = True, "", myreader.Item("nik"))
                mycd_sls = IIf(IsDBNull(myreader.Item("cd_sls")) = True, "", myreader.Item("cd_sls"))
                myprestasi = IIf(IsDBNull(myreader.Item("prestasi")) = True, "", myreader.Item("prestasi"))
                mynama = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))

                myvisono = IIf(IsDBNull(myreader.Item("visit")) = True, 0, myreader.Item("visit"))
                myselono = IIf(IsDBNull(myreader.Item("sell")) = True, 0, myreader.Item("sell"))
                mySumhari = IIf(IsDBNull(myreader.Item("hari")) = True, 0, myreader.Item("hari"))

                myonon = IIf(IsDBNull(myreader.Item("ono")) = True, 0, myreader.Item("ono"))

                If myonon > 0 And myena > 0 Then
                    If myonon > myena Then
                        mytargono = 100
                    Else
                        mytargono = (myonon / myena) * 100
                    End If
                    myinsentifO = Math.Round((mytargono / 100) * myhari, 2)
                Else
                    myinsentifO = 0
                End If

                ' Visit part uses visits per day: 96 visits over 24 days is 4 a day; against a
                ' daily target of 5 that is 80 percent, and a weight of 30 gives 24. A target of 0
                ' is exceeded by any positive rate, so the 100 branch is taken and no division by
                ' zero happens.
                If myvisono > 0 And mySumhari > 0 Then
                    myvisono = (myvisono / mySumhari)
                    If myvisono > mytrgsell1 Then
                        myvis = 100
                    Else
                        myvis = (myvisono / mytrgsell1) * 100
                    End If

                    myinsentifS = Math.Round((myvis / 100) * mytrgminggu1, 2)

                Else
                    myinsentifS = 0
                End If

                If myselono > 0 And mySumhari > 0 Then
                    myselono = (myselono / mySumhari)
                    If myselono > mytrgsell Then
                        myselling = 100
                    Else
                        myselling = (myselono / mytrgsell) * 100
                    End If
                    myinsentif = Math.Round((myselling / 100) * mytrgminggu, 2)
                Else
                    myinsentif = 0
                End If

                Try
                    ' The three parts add up to the SIS score that the last pass uses both as a
                    ' gate and as the scaling percentage.
                    myhasil = Math.Round(myinsentifO + myinsentifS + myinsentif, 2)
                Catch ex As Exception
                    myhasil = 0
                End Try

                chk = False
                Dim drowCD() As DataRow
                ' This pass matches by sales code in column 7, not by name; a salesperson with SIS
                ' activity but no sales still gets a row, without commission.
                drowCD = DtSales.Select("cd_sls='" & mycd_sls.Replace("'", "''") & "'", "cd_sls")
                For ixx = 0 To drowCD.Length - 1
                    Dim drowx As DataRow
                    drowx = drowCD(ixx)
                    chk = True
                    ' Column 3 is overwritten rather than added, since each sales code appears
                    ' once in the grouped result.
                    drowx(3) = myhasil
                    Exit For
                Next
                If chk = False Then
                    Dim drowxx As DataRow
                    drowxx = DtSales.NewRow
                    drowxx(0) = mynama
                    drowxx(3) = myhasil
                    drowxx(6) = mynik
                    drowxx(7) = mycd_sls
                    drowxx(13) = IIf(IsDBNull(myreader.Item("target_bantuan")) = True, 0, myreader.Item("target_bantuan")) 'target b
                    drowxx(14) = IIf(IsDBNull(myreader.Item("target_insentif")) = True, 0, myreader.Item("target_insentif")) 'target_i
                    DtSales.Rows.Add(drowxx)
                End If
            End While
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' The main connection is closed and the variable reused for the personnel database.
        myCoonMain.Close()

        'Absen 
        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            myCoonMain.Open()


            ' Attendance is read for the whole branch over dtf1 to dtf2 and filtered per nik in
            ' the loop.
            mySQL = "select nik,trdate,jam_msk,status FROM absensi where branch=@branch  and (trdate between " & dtf1.ToString("yyyyMMdd") & " and " & dtf2.ToString("yyyyMMdd") & ") order by nik "

            myCommand = New MySqlCommand(mySQL, myCoonMain)
            myCommand.Parameters.AddWithValue("@branch", strgbra)

            Dim myreader1 As MySqlDataReader
            myreader1 = myCommand.ExecuteReader
            Dim jam As String
            While myreader1.Read
                mynik = IIf(IsDBNull(myreader1.Item("nik")) = True, "", myreader1.Item("nik"))
                jam = IIf(IsDBNull(myreader1.Item("jam_msk")) = True, "", myreader1.Item("jam_msk"))
                myprestasi = IIf(IsDBNull(myreader1.Item("status")) = True, "", myreader1.Item("status"))

                ' Only records with a check-in time count as attended days.
                If jam.Trim <> "" Then

                    Dim drowsales() As DataRow
                    ' The nik must belong to the level 1 to 4 roster loaded at start; the Exit For
                    ' below means a nik listed twice still counts each day once.
                    drowsales = DtSalesx.Select("nik='" & mynik.Trim.Replace("'", "''") & "'", "nik")

                    For ixs = 0 To drowsales.Length - 1
                        Dim drowcek As DataRow
                        drowcek = drowsales(ixs)
                        Dim drow As DataRow

                        drow = DtHadir.NewRow
                        ' trdate is kept as read; Psaved later converts it to a Date and formats
                        ' it as yyyyMMdd.
                        drow(0) = myreader1.Item("trdate")
                        drow(1) = jam
                        drow(3) = mynik
                        DtHadir.Rows.Add(drow)
                        Dim drowCD() As DataRow
                        drowCD = DtSales.Select("nik='" & mynik.Replace("'", "''") & "'", "nik")
                        For ixx = 0 To drowCD.Length - 1
                            Dim drowx As DataRow
                            drowx = drowCD(ixx)
                            ' Each counted day adds 1 to column 1 and, when the attendance status
                            ' is blank, the three per-day amounts to columns 10 to 12.
                            drowx(1) += 1
                            If myprestasi.Trim = "" Then
                                drowx(10) += DecBTransport
                                drowx(11) += DecBBensin
                                drowx(12) += DecBPulsa
                            End If
                        Next
                        Exit For
                    Next
                End If
            End While
            myreader1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myCoonMain.Close()

        Dim drowdtl() As DataRow
        Dim drowdtlx As DataRow
        ' Each row is worked out on its own, so the nik order only fixes the order of processing.
        drowdtl = DtSales.Select("", "nik")
        For ixs = 0 To drowdtl.Length - 1
            drowdtlx = drowdtl(ixs)

            ' Column 9 becomes billed value as a percentage of the incentive target: 15,000,000
            ' against 12,000,000 gives 125.
            If drowdtlx(2) > 0 AndAlso drowdtlx(14) > 0 Then
                'sev di bagi dg target
                drowdtlx(9) = Math.Round(drowdtlx(2) / drowdtlx(14) * 100, 2)
            End If

            Dim chk As Boolean
            chk = False
            If chk = False Then
                drowdtlx(10) = 0
                drowdtlx(11) = 0
                drowdtlx(12) = 0
            End If
            chk = False
            ' Commission is paid only if billing reaches 100 percent of target, the SIS score
            ' meets the minimum, and both score and commission are positive. It is then scaled by
            ' the score, so 200,000 with a score of 80 becomes 160,000; in every other case it is
            ' set to 0.
            If (drowdtlx(9) >= 100 And drowdtlx(3) >= DecMinKPI) AndAlso (drowdtlx(3) > 0 And drowdtlx(4) > 0) Then
                chk = True
                drowdtlx(4) = drowdtlx(4) * (drowdtlx(3) / 100)
            End If
            If chk = False Then
                drowdtlx(4) = 0
            End If
            ' With columns 10 to 12 set to 0 just above, the total equals the scaled commission.
            drowdtlx(5) = (drowdtlx(4) + drowdtlx(10) + drowdtlx(11) + drowdtlx(12))

        Next
        ' Saving is offered only after a calculation and only with the create flag.
        If intCreate = 1 Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Choosing a period shows its saved result, replacing any unsaved calculation in the grids.
    ''' </summary>
    Private Sub CboPeriod_ValueChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboPeriod.ValueChanged
        Ptampil()
    End Sub
    ''' <summary>
    ''' Writes the three grids as three multi-row INSERT statements on one connection, each with its
    ''' own parameter set; it only adds rows and leaves earlier rows for the period in place.
    ''' </summary>
    Sub Psaved()
        Dim myCoonMain As New MySqlConnection
        Dim drowx As Object
        Dim drowx1 As Object
        Dim drowx2 As Object
        myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim mystr As String
        Dim myval As String
        Dim myprm As String
        Dim myrow As Integer
        Dim str As Date
        Try
            myCoonMain.Open()
            mystr = ""
            myrow = 0
            myCommand = New MySqlCommand("", myCoonMain)
            For Each drowx In DtSales.Rows
                ' The underscore in prefixes such as @s1_ keeps names distinct: row 1 column 11 is
                ' @s1_11 while row 11 column 1 is @s11_1.
                myprm = "@s" & myrow & "_"
                ' Placeholder order matches the column list of the insert below: sales code, nik,
                ' then columns 1 to 5 and 8 to 14.
                myval = "(@branch,@periode," & myprm & "7," & myprm & "6," & myprm & "1," & myprm & "2," & myprm & "3," & myprm & "4," & myprm & "5," & myprm & "8," & myprm & "9," & myprm & "10," & myprm & "11," & myprm & "12," & myprm & "13," & myprm & "14)"
                If mystr.Trim = "" Then
                    mystr = "values " & myval
                Else
                    mystr = mystr & "," & myval
                End If
                myCommand.Parameters.AddWithValue(myprm & "7", drowx(7).ToString)
                myCommand.Parameters.AddWithValue(myprm & "6", drowx(6).ToString)
                For Each myidx As Integer In New Integer() {1, 2, 3, 4, 5, 8, 9, 10, 11, 12, 13, 14}
                    myCommand.Parameters.AddWithValue(myprm & myidx, drowx(myidx))
                Next
                myrow += 1
            Next
            ' The statement runs only if the grid had rows, so an empty grid issues no insert;
            ' branch and period are added once and shared by every tuple.
            If mystr <> "" Then
                mystr = "insert into mu_hit_komisi (`branch`,`periode`,`cd_sls`,`nik`,`hari`,`total_sev`,`sis`,`komisi`,`total`,`bantuan_persen`,`insentif_persen`,`transport`,`bensin`,`pulsa`,target_bantuan,target_insentif) " & mystr & ";"
                myCommand.CommandText = mystr
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text.Trim)
                myCommand.ExecuteNonQuery()
            End If

            mystr = ""
            myrow = 0
            myCommand = New MySqlCommand("", myCoonMain)
            For Each drowx1 In Dtproduk.Rows
                myprm = "@p" & myrow & "_"
                ' Product tuples are sales code, product, quantity, commission value and nik,
                ' matching the det column list.
                myval = "(@branch,@periode," & myprm & "3," & myprm & "0," & myprm & "1," & myprm & "2," & myprm & "4)"
                If mystr.Trim = "" Then
                    mystr = "values " & myval
                Else
                    mystr = mystr & "," & myval
                End If
                myCommand.Parameters.AddWithValue(myprm & "3", drowx1(3).ToString)
                myCommand.Parameters.AddWithValue(myprm & "0", drowx1(0).ToString)
                myCommand.Parameters.AddWithValue(myprm & "1", drowx1(1))
                myCommand.Parameters.AddWithValue(myprm & "2", drowx1(2))
                myCommand.Parameters.AddWithValue(myprm & "4", drowx1(4).ToString)
                myrow += 1
            Next
            If mystr <> "" Then
                mystr = "insert into mu_hit_komisi_det (`branch`,`periode`,`cd_sls`,`product`,`jlh`,`total`,`nik`) " & mystr & ";"
                myCommand.CommandText = mystr
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text.Trim)
                myCommand.ExecuteNonQuery()
            End If
            'end product

            'hadir
            mystr = ""
            myrow = 0
            myCommand = New MySqlCommand("", myCoonMain)
            For Each drowx2 In DtHadir.Rows
                ' Column 0 is converted to a Date so it can be stored as yyyyMMdd text.
                str = drowx2(0)
                myprm = "@h" & myrow & "_"
                myval = "(@branch,@periode," & myprm & "tgl," & myprm & "1," & myprm & "3," & myprm & "2)"
                If mystr.Trim = "" Then
                    mystr = "values " & myval
                Else
                    mystr = mystr & "," & myval
                End If
                myCommand.Parameters.AddWithValue(myprm & "tgl", str.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue(myprm & "1", drowx2(1).ToString)
                myCommand.Parameters.AddWithValue(myprm & "3", drowx2(3).ToString)
                myCommand.Parameters.AddWithValue(myprm & "2", drowx2(2))
                myrow += 1
            Next
            If mystr <> "" Then
                mystr = "insert into mu_hit_komisi_det1 (`branch`,`periode`,`tgl`,`jam`,`nik`,`bo`) " & mystr & ";"
                myCommand.CommandText = mystr
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@periode", CboPeriod.Text.Trim)
                myCommand.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            myCoonMain.Close()
            Exit Sub
        End Try
        ' After a successful save, save is disabled again so the same grid is not inserted twice
        ' without a new calculation, and export is offered.
        myCoonMain.Close()
        TBarM.Tools(1).SharedProps.Enabled = False
        MessageBox.Show("Data Telah di SIMPAN")
        BtnExport.Visible = True

    End Sub

    ''' <summary>
    ''' After confirmation, writes each qualifying commission as component code 23 into krwn_sal_byr
    ''' for the year and month taken from the period text.
    ''' </summary>
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        If MessageBox.Show("Pastikan Gaji Sudah di Hitung terlebih dahulu sebelum melakukan Export Komisi Mitra Usaha, Lanjut Export??", "Lanjut Export", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Export is hidden right away, so it cannot be started again from the same screen.
            BtnExport.Visible = False
            Dim mystr2 As String
            Dim drowx As Object
            Dim mystrawal2 As String
            Dim myprm As String
            Dim myrow As Integer
            Dim myCmdIns As New MySqlCommand
            mystrawal2 = ""
            mystr2 = ""
            myrow = 0
            For Each drowx In DtSales.Rows()
                ' Only rows with a nik and a positive commission are exported; hari_bayar gets the
                ' attended days from column 1.
                If drowx(6).ToString.Trim <> "" Then
                    If drowx(4) > 0 Then
                        myprm = "@k" & myrow & "_"
                        If mystrawal2.Trim = "" Then
                            mystrawal2 = "values (@branch,@year,@month," & myprm & "6,'23','+'," & myprm & "4," & myprm & "1)"
                        Else
                            mystrawal2 = mystrawal2 & ",(@branch,@year,@month," & myprm & "6,'23','+'," & myprm & "4," & myprm & "1)"
                        End If
                        myCmdIns.Parameters.AddWithValue(myprm & "6", drowx(6).ToString.Trim)
                        myCmdIns.Parameters.AddWithValue(myprm & "4", drowx(4))
                        myCmdIns.Parameters.AddWithValue(myprm & "1", drowx(1))
                        myrow += 1
                        ' The same DELETE is appended once per exported row; after the first it
                        ' has nothing left to remove. It clears every code 23 row of the branch,
                        ' year and month, not only these niks.
                        mystr2 = mystr2 & " DELETE FROM `krwn_sal_byr` WHERE `cd_kom`='23' and branch=@branch and `year`=@year and `month`=@month; commit;"
                    End If
                End If
            Next
            ' When no row qualifies, no connection is opened and no message is shown.
            If mystrawal2 <> "" Then
                Dim myCoonMain As New MySqlConnection
                myCoonMain = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Dim mystring As String
                Try
                    myCoonMain.Open()
                    If mystr2 <> "" Then
                        myCommand = New MySqlCommand(mystr2, myCoonMain)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        ' Year and month are split from the period key: its first four characters
                        ' and its last two.
                        myCommand.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.Text.Trim, 4))
                        myCommand.Parameters.AddWithValue("@month", Strings.Right(CboPeriod.Text.Trim, 2))
                        myCommand.ExecuteNonQuery()
                    End If
                    ' The insert runs after the delete on the same connection; its row parameters
                    ' were collected in the loop, and the shared ones are added here.
                    mystring = "INSERT INTO `krwn_sal_byr`(`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`,`hari_bayar`) " & mystrawal2 & ";"
                    myCmdIns.CommandText = mystring
                    myCmdIns.Connection = myCoonMain
                    myCmdIns.Parameters.AddWithValue("@branch", strgbra)
                    myCmdIns.Parameters.AddWithValue("@year", Strings.Left(CboPeriod.Text.Trim, 4))
                    myCmdIns.Parameters.AddWithValue("@month", Strings.Right(CboPeriod.Text.Trim, 2))
                    myCommand = myCmdIns
                    myCommand.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                End Try
                myCoonMain.Close()
                MessageBox.Show("Data Komisi Mitra Usaha telah selesai di Export")
            End If
        End If
    End Sub
End Class
