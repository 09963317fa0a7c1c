' Shows a sales commission report in a Crystal Reports viewer. On load it fills a branch picker
' from the main database and two matching period pickers from the personnel database. Picking a
' branch reloads both period lists for that branch. Preview clears the DtKomisi table of the
' form's dataset and refills it through PKomisi, using the chosen branch and period range from
' mu_hit_komisi joined to master_sales. It then binds that dataset to a new report. The DataTables
' and dataset are form fields shared by these handlers, so PKomisi depends on Load having filled
' the pickers first.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Public Class FrmHitKomisiPrint
    ''' <summary>
    ''' F_con on this instance supplies the MySqlConnection used by every query on the form.
    ''' </summary>
    Dim NorneMex As New NorneMex
    Dim NorneMexTra As New ObteNiaTra
    Dim mycn As New MySqlConnection
    ''' <summary>
    ''' mySQL holds the SQL text and is reassigned before each command in Load and
    ''' CboBra_RowSelected.
    ''' </summary>
    Dim mySQL, strcompany As String
    Dim myCommand As MySqlCommand
    Public strpes As String
    Public strcons As String
    ''' <summary>
    ''' Set by the caller before preview: 1 shows the viewer's print button, and any other value
    ''' hides it.
    ''' </summary>
    Public intfprint As Integer
    ''' <summary>
    ''' Branch list: column 0 holds the branch name and column 1 the branch code, because the name
    ''' column is added first in Load.
    ''' </summary>
    Dim DtBra As New DataTable
    ''' <summary>
    ''' DtPrd1 and DtPrd2 receive identical period rows and back the start and end period pickers
    ''' separately.
    ''' </summary>
    Dim DtPrd1 As New DataTable
    Dim DtPrd2 As New DataTable
    ''' <summary>
    ''' Typed dataset whose DtKomisi table feeds the report; as a form field its rows persist
    ''' between previews until BtnPreview clears them.
    ''' </summary>
    Dim DSPenjualan1 As New DSPenjualan

    Private Sub FrmHitKomisiPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmHitKomisiPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form must be opened as an MDI child of FrmMain; otherwise FrmM is Nothing and
        ' reading its Width throws. Width is capped at 900, so a 1200-wide parent gives 900 and an
        ' 800-wide parent gives 800.
        Dim FrmM As FrmMain = Me.MdiParent()
        If FrmM.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(FrmM.Width, 504)
        End If

        Me.TTips.SetToolTip(Me.CboPeriod, "Period Perhitungan Komisi, klik panah untuk pilih periode")
        Me.TTips.SetToolTip(Me.CboPeriod1, "Period Perhitungan Komisi, klik panah untuk pilih periode")
        Me.TTips.SetToolTip(Me.CboBra, "Data Cabang , klik panah untuk pilih kantor / Cabang")

        Dim DT, DTa, DT1, DT2 As New DataColumn
        DT.Caption = "Kode"
        DTa.Caption = "Nama"
        DT1.Caption = "Kode"
        DT2.Caption = "Nama"

        Dim DTp As New DataColumn
        Dim DTpp As New DataColumn
        DTp.Caption = "Periode"
        DTpp.Caption = "Periode"

        DtBra.Columns.Add(DTa)
        DtBra.Columns.Add(DT)
        DtPrd1.Columns.Add(DTp)
        DtPrd2.Columns.Add(DTpp)

        Dim mstcode As New ObteNiaTra
        mycn = NorneMex.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            Dim mydtr As MySqlDataReader
            Dim Strcode, Strdiskripsi As String

            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strocom)
            mydtr = myCommand.ExecuteReader
            ' If several company rows came back, the last one read would win.
            While mydtr.Read
                strcompany = IIf(IsDBNull(mydtr.Item("name")) = True, "", mydtr.Item("name"))
            End While
            mydtr.Close()

            ' Only branches in the user's group are listed. GROUP BY collapses repeated group rows
            ' into one per branch code, ordered by code.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            mydtr = myCommand.ExecuteReader
            While mydtr.Read
                Strcode = IIf(IsDBNull(mydtr.Item("branch")) = True, "", mydtr.Item("branch"))
                Strdiskripsi = IIf(IsDBNull(mydtr.Item("name")) = True, "", mydtr.Item("name"))
                Dim dr As DataRow
                dr = DtBra.NewRow()
                dr.Item(0) = Strdiskripsi
                dr.Item(1) = Strcode
                DtBra.Rows.Add(dr)
            End While
            mydtr.Close()
            mydtr.Close()

        Catch ex As Exception
            ' Errors are only reported; the connection is closed after the Try, so the rest of
            ' Load runs with whatever rows were read.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        ' Period rows come from the personnel database, initially for the user's default branch
        ' strgbra.
        mycn = NorneMex.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Try
            mycn.Open()
            Dim mydtr As MySqlDataReader
            Dim Strbulan As String
            Dim stahun As String
            Dim nIntYear, nIntYear2 As Integer

            ' The window covers the current calendar year and the one before it.
            nIntYear = Now.Year
            nIntYear2 = nIntYear - 1
            mySQL = "select `year`,`month` from `master_periode_salary` where branch=@branch and (year=@year1 or year=@year2) order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@year1", nIntYear)
            myCommand.Parameters.AddWithValue("@year2", nIntYear2)
            mydtr = myCommand.ExecuteReader
            While mydtr.Read
                stahun = IIf(IsDBNull(mydtr.Item("year")) = True, "", mydtr.Item("year"))
                Strbulan = IIf(IsDBNull(mydtr.Item("month")) = True, "", mydtr.Item("month"))
                Dim dr1 As DataRow
                dr1 = DtPrd1.NewRow()
                ' The month is zero-padded to two digits. Month 7 gives Right("007",2) = "07", and
                ' month 12 gives Right("0012",2) = "12". The result is year text followed by two
                ' month digits, so sorting the strings follows year-then-month order.
                dr1.Item(0) = stahun & Microsoft.VisualBasic.Right("00" & Strbulan, 2)
                DtPrd1.Rows.Add(dr1)

                Dim dr2 As DataRow
                dr2 = DtPrd2.NewRow()
                dr2.Item(0) = stahun & Microsoft.VisualBasic.Right("00" & Strbulan, 2)
                DtPrd2.Rows.Add(dr2)
            End While
            mydtr.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        ' Binding happens after both connections are closed, so the pickers show the fully loaded
        ' tables.
        Me.CboBra.DataSource = Me.DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboPeriod.DataSource = DtPrd1
        CboPeriod1.DataSource = DtPrd2

        ' Preselects the user's default branch by matching its code and shows its name, which is
        ' how PKomisi finds the branch when no row is active.
        For i As Integer = 0 To Me.DtBra.Rows.Count - 1
            If NorneMexMod.strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next

        ' With zero or one branch the picker is hidden. The Text set above still lets PKomisi
        ' resolve the single branch.
        If Me.DtBra.Rows.Count > 1 Then
            Me.CboBra.Visible = True
            Me.Label4.Visible = True
        Else
            Me.CboBra.Visible = False
            Me.Label4.Visible = False
        End If
        Me.ErrProv.Clear()
    End Sub

  
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Height 30 means collapsed. The handler toggles between 122 and 30 and moves the viewer's
        ' top padding to 130 or 44 so the report stays below the group box.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 122
            Me.Lblmin.Text = "-"
            Me.CRptV.DockPadding.Top = 130
        Else
            Me.Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            Me.CRptV.DockPadding.Top = (30 + 14)
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The branch code is found by matching the displayed name, and the first match wins. If
    ''' nothing matches, StrBra stays "" and the query filters on an empty branch.
    ''' </summary>
    Private Sub CboBra_RowSelected(sender As Object, e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim StrBra As String = ""

        For Each dtr As DataRow In Me.DtBra.Rows
            If CboBra.Text.Trim = dtr.Item(0).ToString.Trim Then
                StrBra = dtr.Item(1)
                Exit For
            End If
        Next

        Dim mycn As New MySqlConnection
        mycn = NorneMex.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)
        Dim nIntYear, nIntYear2 As Integer

        nIntYear = Now.Year
        nIntYear2 = nIntYear - 1
        ' Both period tables are emptied before the query so the new branch's periods replace the
        ' old list instead of being appended.
        Me.DtPrd1.Rows.Clear()
        Me.DtPrd2.Rows.Clear()

        Try
            mycn.Open()
            Dim mydtr As MySqlDataReader
            Dim iIntyear, nIntbulan As Integer
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where branch=@branch and (year=@year1 or year=@year2) order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", StrBra)
            myCommand.Parameters.AddWithValue("@year1", nIntYear)
            myCommand.Parameters.AddWithValue("@year2", nIntYear2)
            mydtr = myCommand.ExecuteReader
            While mydtr.Read
                ' Year and month are read as integers here, but the period text has the same
                ' year-plus-two-digit-month form as in Load.
                iIntyear = IIf(IsDBNull(mydtr.Item("year")) = True, "", mydtr.Item("year"))
                nIntbulan = IIf(IsDBNull(mydtr.Item("month")) = True, "", mydtr.Item("month"))
                Dim dr1 As DataRow
                dr1 = Me.DtPrd1.NewRow()
                dr1.Item(0) = iIntyear & Microsoft.VisualBasic.Right("00" & nIntbulan, 2)
                DtPrd1.Rows.Add(dr1)

                Dim dr2 As DataRow
                dr2 = Me.DtPrd2.NewRow()
                dr2.Item(0) = iIntyear & Microsoft.VisualBasic.Right("00" & nIntbulan, 2)
                DtPrd2.Rows.Add(dr2)
            End While
            mydtr.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        ' This handler's local connection is disposed, unlike the form-level connection used in
        ' Load.
        mycn.Dispose()
    End Sub

    Private Sub CboBra_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        If e.KeyCode = Keys.Enter Then
            CboPeriod.Focus()
        End If
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor

        ' Clearing first keeps repeated previews from stacking earlier rows. If PKomisi exits
        ' early, the report is built over an empty table.
        DSPenjualan1.Tables("DtKomisi").Rows.Clear()
        PKomisi()
        Dim CRpt1 As New RptFrmHitKomisi
        CRpt1.SetDataSource(DSPenjualan1)
        Me.CRptV.Visible = True
        ' The previous report document is disposed only when it is a different IDisposable object,
        ' so each preview releases the one it replaces.
        If Me.CRptV.ReportSource IsNot CRpt1 AndAlso TypeOf Me.CRptV.ReportSource Is IDisposable Then DirectCast(Me.CRptV.ReportSource, IDisposable).Dispose()
        Me.CRptV.ReportSource = CRpt1
        If intfprint = 1 Then
            Me.CRptV.ShowPrintButton = True
        Else
            Me.CRptV.ShowPrintButton = False
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills DtKomisi with commission rows for one branch and an inclusive period range. It shows a
    ''' message and adds nothing when no branch can be resolved.
    ''' </summary>
    Public Sub PKomisi()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        Dim Sqlstring As String = ""
        Dim Strbranch As String = ""


        Try
            ' If no branch row is active, the branch is found by the name shown in the picker.
            If CboBra.ActiveRow IsNot Nothing Then
                ' Cell 1 of the active row is the branch code column of DtBra.
                Strbranch = CboBra.ActiveRow.Cells.Item(1).Text
            Else
                For Each dtr As DataRow In Me.DtBra.Rows
                    If CboBra.Text.Trim = dtr.Item(0).ToString.Trim Then
                        Strbranch = dtr.Item(1).ToString
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
        If Strbranch = "" Then
            MessageBox.Show("Data Cabang belum dipilih, klik panah untuk pilih kantor / Cabang")
            Exit Sub
        End If
        mycn = NorneMex.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            Sqlstring = "SELECT a.periode,a.`nik`,b.name,a.`hari`,a.`sis`,a.total_sev,a.`komisi`,a.bantuan_persen,a.insentif_persen,a.`total`,a.transport,a.bensin,a.pulsa FROM `mu_hit_komisi` a " & _
                "left join master_sales b on (a.branch=b.branch and a.cd_sls=b.code) " & _
                "where a.branch=@branch and (a.periode between @periodfrom and @periodto)"

            Dim Mycommand As New MySqlCommand(Sqlstring, mycn)
            Mycommand.Parameters.AddWithValue("@branch", Strbranch)
            Mycommand.Parameters.AddWithValue("@periodfrom", CboPeriod.Text)
            ' An empty end period reuses the start period, so choosing only "start" reports that
            ' single period. BETWEEN includes both ends.
            Mycommand.Parameters.AddWithValue("@periodto", If(CboPeriod1.Text = "", CboPeriod.Text, CboPeriod1.Text))
            Dim MyDataReader As MySqlDataReader
            MyDataReader = Mycommand.ExecuteReader
            While MyDataReader.Read
                ' Target columns do not follow the SELECT order: nik goes to 7, name to 1,
                ' total_sev to 3 and sis to 4. Null text becomes "" and null numbers become 0.
                Dim dr As DataRow = DSPenjualan1.Tables("DtKomisi").NewRow()
                dr.Item(0) = IIf(IsDBNull(MyDataReader.Item("periode")) = True, "", MyDataReader.Item("periode"))
                dr.Item(7) = IIf(IsDBNull(MyDataReader.Item("nik")) = True, "", MyDataReader.Item("nik"))
                dr.Item(1) = IIf(IsDBNull(MyDataReader.Item("name")) = True, "", MyDataReader.Item("name"))
                dr.Item(2) = IIf(IsDBNull(MyDataReader.Item("hari")) = True, 0, MyDataReader.Item("hari"))
                dr.Item(3) = IIf(IsDBNull(MyDataReader.Item("total_sev")) = True, 0, MyDataReader.Item("total_sev"))
                dr.Item(4) = IIf(IsDBNull(MyDataReader.Item("sis")) = True, 0, MyDataReader.Item("sis"))
                dr.Item(5) = IIf(IsDBNull(MyDataReader.Item("komisi")) = True, 0, MyDataReader.Item("komisi"))
                dr.Item(6) = IIf(IsDBNull(MyDataReader.Item("total")) = True, 0, MyDataReader.Item("total"))
                dr.Item(8) = IIf(IsDBNull(MyDataReader.Item("bantuan_persen")) = True, 0, MyDataReader.Item("bantuan_persen"))
                dr.Item(9) = IIf(IsDBNull(MyDataReader.Item("insentif_persen")) = True, 0, MyDataReader.Item("insentif_persen"))
                dr.Item(10) = IIf(IsDBNull(MyDataReader.Item("transport")) = True, 0, MyDataReader.Item("transport"))
                dr.Item(11) = IIf(IsDBNull(MyDataReader.Item("bensin")) = True, 0, MyDataReader.Item("bensin"))
                dr.Item(12) = IIf(IsDBNull(MyDataReader.Item("pulsa")) = True, 0, MyDataReader.Item("pulsa"))
                DSPenjualan1.Tables("DtKomisi").Rows.Add(dr)
            End While
            MyDataReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Closing after the Catch releases the connection whether the read succeeded or failed.
        mycn.Close()
    End Sub
    
End Class
