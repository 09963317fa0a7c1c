' Lets the user pick a branch and preview a report of job applicants for that branch. Load fills
' DtBra with the branches linked to the user's group and reads the company name once into
' strcompany. Preview maps the chosen branch name back to its code and reads that branch's region,
' area and sales area from the main database. It then reads applicant rows from the personnel
' database into the DtSDM table of DSIsat1 and shows them in the report viewer. Preview relies on
' the DtBra rows and the strcompany value that Load sets.
Imports MySql.Data.MySqlClient
Public Class FrmSDM
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' strcompany is set only in Load and copied into every report row, while strreg is read again
    ''' on each preview.
    ''' </summary>
    Dim mySQL, strcompany, strreg, strbracat As String
    Dim myCommand As MySqlCommand
    Public DSIsat1 As New DSIsat
    ''' <summary>
    ''' Column 0 holds the branch name and column 1 the branch code; the combo, the preselection in
    ''' Load and the lookup in Preview all use these indexes.
    ''' </summary>
    Dim DtBra As New DataTable()

    Private Sub FrmSDM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboBra.Focus()
    End Sub

    ''' <summary>
    ''' Repeats the rights call and sizing from Load; the width is capped at 900, so a parent 750
    ''' wide gives a 750 by 504 form.
    ''' </summary>
    Private Sub FrmSDM_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Dim F_Main As FrmMain = Me.MdiParent
        Dim user As New NorneMexUser
        user.F_frmrights(strgrp, "lapisat21")
        If F_Main.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(F_Main.Width, 504)
        End If
    End Sub


    Private Sub FrmSDM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim F_Main As FrmMain = Me.MdiParent
        Dim user As New NorneMexUser
        user.F_frmrights(strgrp, "lapisat21")
        If F_Main.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(F_Main.Width, 504)
        End If

        Dim Column As DataColumn
        Dim Column1 As DataColumn
        Column = New DataColumn
        Column1 = New DataColumn

        Column.Caption = "Kode"
        Column1.Caption = "Nama"

        ' The name column is added before the code column, which makes index 0 the name and index
        ' 1 the code.
        DtBra.Columns.Add(Column1)
        DtBra.Columns.Add(Column)

        Dim sqlConn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim i1 As Short
        Dim n As Integer
        Dim i As Integer
        Dim xThnFacc As Integer

        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        i1 = 0
        n = Now.Year
        xThnFacc = n - 1
        Try
            sqlConn.Open()
            ' Grouping by branch gives one row per branch code, even if the group lists a branch
            ' more than once.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, sqlConn)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            dr = myCommand.ExecuteReader

            While dr.Read
                Dim kd_brc As String = IIf(IsDBNull(dr.Item("branch")) = True, "", dr.Item("branch"))
                Dim nm_brc As String = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                Dim row1 As DataRow = DtBra.NewRow
                row1(0) = nm_brc
                row1(1) = kd_brc
                DtBra.Rows.Add(row1)
                i1 = i1 + 1
            End While
            dr.Close()

            mySQL = "select `name` from `master_company`  where `code`=@code "
            myCommand = New MySqlCommand(mySQL, sqlConn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            dr = myCommand.ExecuteReader
            While dr.Read
                ' If several rows match, the last one wins; if none match, strcompany keeps its
                ' earlier value.
                strcompany = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
            End While
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        sqlConn.Close()


        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        ' Preselects the default branch strgbra by its trimmed code, but sets the name because the
        ' combo displays names.
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next

        ' The combo is shown only when the group has more than one branch; otherwise Preview uses
        ' strgbra.
        If i1 > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' Collapses the group box to 30 pixels and cuts the viewer's top padding from 130 to 44 so
        ' the report fills the space.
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

    Private Sub Btnexit_Click(sender As Object, e As EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor

        Dim sqlConn As New MySqlConnection
        Dim dr As MySqlDataReader
        Dim cmd As MySqlCommand
        Dim oReport As RptSDM

        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor
        Dim lcsbu As String
        ' strgbra is kept when the combo is hidden or no combo name matches.
        lcsbu = strgbra
        Dim strsadm As String = ""
        Dim strsales As String = ""
        If CboBra.Visible = True And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ErrProv.SetError(CboBra, "")

        If CboBra.Visible = True Then
            ' Maps the displayed name back to its code; if two branches share a name, the first
            ' one wins.
            For Each chrow As DataRow In DtBra.Rows
                If CboBra.Text.Trim = chrow(0).ToString.Trim Then
                    lcsbu = chrow(1)
                    Exit For
                End If
            Next
        End If
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            sqlConn.Open()
            ' Reset so that a branch without a region gives an empty value rather than the
            ' previous branch's region.
            strreg = ""
            mySQL = "select `kd_region` from `master_region_detail`  where `kd_branch`=@branch "
            cmd = New MySqlCommand(mySQL, sqlConn)
            cmd.Parameters.AddWithValue("@branch", lcsbu)
            dr = cmd.ExecuteReader
            While dr.Read
                strreg = IIf(IsDBNull(dr.Item("kd_region")) = True, "", dr.Item("kd_region"))
            End While
            dr.Close()

            mySQL = "select area,sales_area from master_wilayah_cluster  where trim(area)<>'' and trim(sales_area)<>'' and `branch`=@branch and `jenis_cluster`=1 group by area,sales_area "
            cmd = New MySqlCommand(mySQL, sqlConn)
            cmd.Parameters.AddWithValue("@branch", lcsbu)
            dr = cmd.ExecuteReader
            ' Only the last area and sales_area pair is kept when a branch has several clusters.
            While dr.Read
                strsadm = IIf(IsDBNull(dr.Item("area")) = True, "", dr.Item("area"))
                strsales = IIf(IsDBNull(dr.Item("sales_area")) = True, "", dr.Item("sales_area"))
            End While
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        sqlConn.Close()
        ' Switches to the personnel database; the region and area values are already held in
        ' variables.
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim row As DataRow
        ' Clears earlier rows so that repeated previews do not pile up.
        DSIsat1.Tables("DtSDM").Rows.Clear()
        Dim stSQL As String
        Try
            sqlConn.Open()
            stSQL = "select  a.`namek`,b.`name`,a.`tgl_lhr`,a.`tlp_hp`,a.`tgl_klrkrj` from apk_pribadi a,master_jabatan b where a.cd_jab=b.code and a.`pelamar`=1 and a.branch=@branch"
            cmd = New MySqlCommand(stSQL, sqlConn)
            cmd.Parameters.AddWithValue("@branch", lcsbu)
            dr = cmd.ExecuteReader

            While dr.Read()

                row = DSIsat1.Tables("DtSDM").NewRow
                ' Columns 0 to 3 are the same in every row; column 6 is left empty, and columns 9
                ' and 10 are never set.
                row(0) = strcompany
                row(1) = strreg
                row(2) = strsadm
                row(3) = strsales
                row(4) = IIf(IsDBNull(dr.Item("namek")) = True, "", dr.Item("namek"))
                row(5) = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                row(6) = ""
                row(7) = IIf(IsDBNull(dr.Item("tlp_hp")) = True, "", dr.Item("tlp_hp"))
                row(8) = dr.Item("tgl_lhr")
                ' If assigning tgl_klrkrj fails, column 11 stays unset and the loop goes on to the
                ' next applicant.
                Try
                    row(11) = dr.Item("tgl_klrkrj")
                Catch ex As Exception

                End Try
                DSIsat1.Tables("DtSDM").Rows.Add(row)
            End While
            dr.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        sqlConn.Close()

        oReport = New RptSDM
        oReport.SetDataSource(DSIsat1)

        CRptV.Visible = True
        ' Disposes the previous report object before replacing it, unless it is the same object.
        If CRptV.ReportSource IsNot oReport AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = oReport

        ' The print and export buttons appear only when intPrint is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False

        End If
        Me.Cursor = Cursors.Default

    End Sub
End Class
