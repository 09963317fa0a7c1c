' Lists the branches the user's group may access in a drop-down and reads the company name when
' the form loads. On preview, it turns the chosen branch name back into its code and looks up that
' branch's region. It then queries customers and their area, sales area, cluster and subcluster,
' fills the DtSev table of DSIsat1, and binds that dataset to the report in the viewer. Preview
' depends on DtBra and strcompany, so the form must load before preview runs.
Imports MySql.Data.MySqlClient
Public Class FrmDataSev
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    Dim mySQL, strcompany, strreg, strbracat As String
    Dim myCommand As MySqlCommand
    Public DSIsat1 As New DSIsat
    Dim DtBra As New DataTable

    Private Sub FrmDataSev_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Applies the same sizing as Load, so the form is resized again whenever it regains focus.
    ''' </summary>
    Private Sub FrmDataSev_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim mymdi As FrmMain
        Dim NorneMexUser1 As New NorneMexUser
        mymdi = Me.MdiParent
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "lapisat3")
        ' Width is capped at 900. A 1200-wide parent gives 900x504, and an 800-wide parent gives
        ' 800x504.
        If mymdi.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(mymdi.Width, 504)
        End If
    End Sub

    Private Sub FrmDataSev_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mymdi As FrmMain
        Dim NorneMexUser1 As New NorneMexUser
        mymdi = Me.MdiParent
        NorneMexUser1.F_frmrights(NorneMexMod.strgrp, "lapisat3")
        If mymdi.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(mymdi.Width, 504)
        End If
        Dim DC1 As New DataColumn
        Dim DC2 As New DataColumn

        DC1.Caption = "Kode"
        DC2.Caption = "Nama"
        ' DC2 is added first, so column 0 holds the branch name and column 1 the branch code,
        ' whatever their captions say. Rows are filled, sized and matched by these indexes.
        DtBra.Columns.Add(DC2)
        DtBra.Columns.Add(DC1)

        Dim Ders As MySqlDataReader
        Dim MyConn1 As New MySqlConnection

        MyConn1 = NorneMex1.F_con(NorneMexMod.strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.strdbmain)
        ' Counts the branches loaded; after the query this decides whether the branch picker is
        ' shown at all.
        Dim jum As Int16 = 0
        Dim ThnAwal As Int32
        Dim ThnSkr As Int32
        ThnSkr = Now.Year
        ThnAwal = ThnSkr - 1
        Try
            MyConn1.Open()
            'Panggil Branch
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"

            ' Grouping by branch keeps one row per branch code even when the group is linked to it
            ' more than once.
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
            Ders = myCommand.ExecuteReader

            Dim v_bra, v_brancab As String

            While Ders.Read
                v_bra = IIf(IsDBNull(Ders.Item("branch")) = True, "", Ders.Item("branch"))
                v_brancab = IIf(IsDBNull(Ders.Item("name")) = True, "", Ders.Item("name"))

                Dim baris As DataRow = DtBra.NewRow
                baris(0) = v_brancab
                baris(1) = v_bra
                DtBra.Rows.Add(baris)
                jum = jum + 1

            End While
            Ders.Close()

            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, MyConn1)
            myCommand.Parameters.AddWithValue("@code", NorneMexMod.strocom)
            Ders = myCommand.ExecuteReader
            ' If several rows match, the last one wins; if none match, strcompany keeps its
            ' earlier value.
            While Ders.Read
                strcompany = IIf(IsDBNull(Ders.Item("name")) = True, "", Ders.Item("name"))

            End While
            Ders.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Runs even after a caught error, so the combo is bound to whatever rows were read before
        ' the failure.
        MyConn1.Close()
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        ' Preselects the user's default branch by comparing trimmed codes; the combo shows the
        ' matching name. If no code matches, no branch is preselected.
        For a As Integer = 0 To DtBra.Rows.Count - 1
            If NorneMexMod.strgbra.Trim = DtBra.Rows(a).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(a).Item(0)
                Exit For
            End If
        Next

        ' With one branch or none, the picker is hidden and preview falls back to the default
        ' branch code.
        If jum > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the criteria panel between collapsed (30) and expanded (122). The viewer's top
        ' padding follows it (44 or 130), so the report is not covered by the panel.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else

            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Ders As MySqlDataReader
        Dim MyConn1 As New MySqlConnection
        MyConn1 = NorneMex1.F_con(NorneMexMod.strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.strdbmain)
        Me.Cursor = Cursors.WaitCursor

        ' The default branch code is used unchanged whenever the picker is hidden.
        Dim strbcab As String = NorneMexMod.strgbra
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf CboBra.Visible = True Then
            ' Maps the displayed name back to its code. If no name matches, strbcab keeps the
            ' default branch code.
            For Each r As DataRow In DtBra.Rows
                If CboBra.Text.Trim = r.Item(0).ToString.Trim Then
                    strbcab = r.Item(1)
                    Exit For
                End If
            Next
        End If

        Dim cridata As RptRSSev
        MyConn1 = NorneMex1.F_con(NorneMexMod.strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.strdbmain)
        ' Clearing first keeps repeated previews from piling rows on top of earlier results.
        DSIsat1.Tables("DtSev").Rows.Clear()
        Dim selectCommand As MySqlCommand
        Try
            MyConn1.Open()

            ' Reset so a branch with no region row prints an empty region instead of the one from
            ' a previous preview; if several rows match, the last one wins.
            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            selectCommand = New MySqlCommand(mySQL, MyConn1)
            selectCommand.Parameters.AddWithValue("@branch", strbcab)
            Ders = selectCommand.ExecuteReader
            While Ders.Read
                strreg = IIf(IsDBNull(Ders.Item("kd_region")) = True, "", Ders.Item("kd_region"))
            End While
            Ders.Close()
            Dim selectQuery As String

            ' Joins customers to their second-number records, wilayah and cluster rows within the
            ' same branch. It keeps only status 1, jenis '2', numbers starting with '0', cluster
            ' type 1 and categories 2 or 6. Results come back as one row per customer, ordered by
            ' area, sales area, cluster and code.
            selectQuery = "select d.`area`,d.`sales_area`,d.`cluster`,a.`name`,a.`addr`,a.`city`,a.`zip`,a.`phone`,a.`fax`,a.`owner_name`, a.`isat_server`,b.msisdn2,a.`wilayah`,c.subcluster,a.`Operator_Id`from master_customer a,master_customer_sev b,master_wilayah c,master_wilayah_cluster d where a.`branch`=b.`branch` and a.code=b.cd_cust and a.`status`=1 and b.jenis='2' and LEFT(b.msisdn2,1)='0' and a.`branch`=c.`branch` and a.wilayah=c.code and a.`branch`=d.`branch` and c.`subcluster`=d.`subcluster` and d.`jenis_cluster`=1 and a.`branch`=@branch and a.`category` in ('2','6') group by d.`area`,d.`sales_area`,d.`cluster`,a.`code` order by d.`area`,d.`sales_area`,d.`cluster`,a.`code`"
            selectCommand = New MySqlCommand(selectQuery, MyConn1)
            selectCommand.Parameters.AddWithValue("@branch", strbcab)
            Ders = selectCommand.ExecuteReader

            While Ders.Read
                Dim newRow As DataRow = DSIsat1.Tables("DtSev").NewRow

                ' Columns 0–1 and 5 repeat the company and region on every row. Columns 6–8 copy
                ' the area, sales area and cluster, and column 14 repeats the customer name.
                newRow.Item(0) = strcompany
                newRow.Item(1) = strreg
                newRow.Item(2) = IIf(IsDBNull(Ders.Item("area")) = True, "", Ders.Item("area"))
                newRow.Item(3) = IIf(IsDBNull(Ders.Item("sales_area")) = True, "", Ders.Item("sales_area"))
                newRow.Item(4) = IIf(IsDBNull(Ders.Item("cluster")) = True, "", Ders.Item("cluster"))
                newRow.Item(5) = strreg
                newRow.Item(6) = newRow.Item(2)
                newRow.Item(7) = newRow.Item(3)
                newRow.Item(8) = newRow.Item(4)
                newRow.Item(9) = IIf(IsDBNull(Ders.Item("subcluster")) = True, "", Ders.Item("subcluster"))
                newRow.Item(10) = IIf(IsDBNull(Ders.Item("msisdn2")) = True, "", Ders.Item("msisdn2"))
                newRow.Item(11) = IIf(IsDBNull(Ders.Item("name")) = True, "", Ders.Item("name"))
                newRow.Item(12) = IIf(IsDBNull(Ders.Item("owner_name")) = True, "", Ders.Item("owner_name"))
                newRow.Item(13) = IIf(IsDBNull(Ders.Item("Operator_Id")) = True, "", Ders.Item("Operator_Id"))
                newRow.Item(14) = newRow.Item(11)
                ' Builds a single line from address and city, then " zip " and the zip, then " Tlp
                ' " and the phone. Null parts become empty, so the labels still appear.
                newRow.Item(15) = IIf(IsDBNull(Ders.Item("addr")) = True, "", Ders.Item("addr")) & " " & IIf(IsDBNull(Ders.Item("city")) = True, "", Ders.Item("city")) & " zip " & IIf(IsDBNull(Ders.Item("zip")) = True, "", Ders.Item("zip")) & " Tlp " & IIf(IsDBNull(Ders.Item("phone")) = True, "", Ders.Item("phone"))
                newRow.Item(16) = IIf(IsDBNull(Ders.Item("isat_server")) = True, "", Ders.Item("isat_server"))
                ' Only "1" becomes "Yes"; any other value, including an empty one from a null,
                ' becomes "No".
                If newRow.Item(16) = "1" Then
                    newRow.Item(16) = "Yes"
                Else
                    newRow.Item(16) = "No"
                End If
                DSIsat1.Tables("DtSev").Rows.Add(newRow)

            End While
            Ders.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn1.Close()
        cridata = New RptRSSev
        cridata.SetDataSource(DSIsat1)
        CRptV.Visible = True
        ' Disposes the previous report object before replacing it, so each preview does not leave
        ' the old report document alive.
        If CRptV.ReportSource IsNot cridata AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = cridata
        ' intPrint = 1 enables printing and exporting; any other value hides both buttons.
        If NorneMexMod.intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If


        Me.Cursor = Cursors.Default
    End Sub
End Class
