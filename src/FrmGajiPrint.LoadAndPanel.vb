' Builds the salary print form's pickers on load by reading branches and departments from the main
' database, then salary periods and components from the personnel database, into local DataTables
' bound to the combo boxes. Load picks the user's branch and the current month's period by
' default, and shows the branch picker only when more than one branch is available. Activation
' returns focus to the period combo, a label toggles the filter panel between collapsed and
' expanded, and the exit button closes the form.
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Win.UltraWinGrid.UltraCombo
Imports MySql.Data.MySqlClient
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel

Partial Public Class FrmGajiPrint
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every activation, not only the first, so returning to the form always puts the
    ''' cursor back in the period picker.
    ''' </summary>
    Private Sub FrmGajiPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboPeriod.Focus()
    End Sub

    Private Sub FrmGajiPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form must be opened as an MDI child of FrmMain; the width is capped at 900 but
        ' shrinks to fit a narrower parent, while the height stays 504.
        Dim Frmu As FrmMain = Me.MdiParent
        If Frmu.Width >= 900 Then Me.Size = New Size(900, 504) Else Me.Size = New Size(Frmu.Width, 504)

        TTips.SetToolTip(CboPeriod, "Period Perhitungan Gaji, klik panah untuk pilih periode")
        TTips.SetToolTip(CBoDep, "Semua data Departemen, klik panah untuk pilih Departemen")
        TTips.SetToolTip(CboBra, "Data Cabang Nusa Mandiri, klik panah untuk pilih kantor / Cabang")

        Dim ColKodepb As New DataColumn
        Dim ColNamapb As New DataColumn
        Dim ColKodedep As New DataColumn
        Dim ColNamadep As New DataColumn
        Dim ColBulan As New DataColumn
        Dim ColTgl As New DataColumn
        Dim ColTgl2 As New DataColumn
        Dim ColKodeP As New DataColumn
        Dim Colkompkd As New DataColumn
        Dim Colkompnm As New DataColumn
        ColKodepb.Caption = "Kode"
        ColNamapb.Caption = "Nama"
        ColKodedep.Caption = "Kode"
        ColNamadep.Caption = "Nama"
        ColBulan.Caption = "Bulan"
        ColTgl.Caption = "Dari Tgl"
        ColTgl.DataType = System.Type.GetType("System.DateTime")
        ColTgl2.Caption = "S/d Tgl"
        ColTgl2.DataType = System.Type.GetType("System.DateTime")
        ColKodeP.Caption = "Kode"
        Colkompkd.Caption = "Kode"
        Colkompnm.Caption = "Nama"
        ' Column order matters because rows are filled by index: for branches and departments the
        ' name is column 0 and the code column 1, while Dtkomp below takes the code first.
        DtBra.Columns.Add(ColNamapb)
        DtBra.Columns.Add(ColKodepb)
        DtDep.Columns.Add(ColNamadep)
        DtDep.Columns.Add(ColKodedep)
        DtPeriod.Columns.Add(ColBulan)
        DtPeriod.Columns.Add(ColTgl)
        DtPeriod.Columns.Add(ColTgl2)
        DtPeriod.Columns.Add(ColKodeP)
        Dtkomp.Columns.Add(Colkompkd)
        Dtkomp.Columns.Add(Colkompnm)
        '---bawah---------------------------------------------------------------------------------------------------------------------------------------
        Dim dr As MySqlDataReader
        Dim s, p As String
        Dim Drow0, Drow1 As DataRow
        Dim Ex0 As Exception

        Dim MyQy As New ObteNiaTra
        ' The shared mycn field is pointed first at the main database, then reassigned to the
        ' personnel database further down.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try

            mycn.Open()
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' Only branches linked to the user's group are listed; the GROUP BY keeps each branch
            ' once even if it is linked more than once.
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                s = IIf(IsDBNull(dr.Item("branch")) = True, "", dr.Item("branch"))
                p = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                Drow0 = DtBra.NewRow
                Drow0(0) = p
                Drow0(1) = s
                DtBra.Rows.Add(Drow0)
            Loop
            dr.Close()

            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                s = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("code"))
                p = IIf(IsDBNull(dr.Item("name")) = True, "", dr.Item("name"))
                Drow1 = DtDep.NewRow
                Drow1(0) = p
                Drow1(1) = s
                DtDep.Rows.Add(Drow1)
            Loop
            dr.Close()

        Catch ex0
            MessageBox.Show("Error Code " & ex0.Message)
        End Try
        ' Closing outside the Try releases the connection whether or not a query failed; on
        ' failure the message box is shown and the tables keep whatever rows were read.
        mycn.Close()

        '---bawah----------------------------------------------------------------------------------------------------------------------------------------
        Dim Drow8, Drow9 As DataRow
        Dim ss As String
        Dim ex As Exception
        Dim yr1, yr2 As Integer
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()


            ' Limits periods to a three-year window: the previous, current and next calendar year
            ' for the logged-in branch.
            yr1 = Now.Year - 1
            yr2 = Now.Year + 1
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode_salary` where `branch`=@bra and (`year` between " & yr1 & " and " & yr2 & ") order by `year`,`month`"

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dr = myCommand.ExecuteReader
            Dim intbln, intthn As Integer
            Do While dr.Read
                intbln = IIf(IsDBNull(dr.GetInt16("month")) = True, 0, dr.GetInt16("month"))
                intthn = IIf(IsDBNull(dr.GetInt16("year")) = True, 0, dr.GetInt16("year"))
                Drow8 = DtPeriod.NewRow
                ' Builds the label as the year, two spaces and a nine-character padded month name;
                ' for month 3 Mid starts at 9*2+1 = 19 and takes "Maret    ". The year prefix is
                ' read back later by Left(...,4).
                Drow8(0) = intthn & "  " & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (intbln - 1) + 1, 9)
                Drow8(1) = dr.GetDateTime("date_from")
                Drow8(2) = dr.GetDateTime("date_to")
                ' The month number goes into hidden column 3 so the default-selection loop can
                ' match it without parsing the label.
                Drow8(3) = intbln
                DtPeriod.Rows.Add(Drow8)
            Loop
            dr.Close()


            mySQL = "select nama, code from master_komponen_sal  where branch=@bra order by nama "
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dr = myCommand.ExecuteReader
            Do While dr.Read
                s = IIf(IsDBNull(dr.Item("code")) = True, "", dr.Item("code"))
                p = IIf(IsDBNull(dr.Item("nama")) = True, "", dr.Item("nama"))
                Drow9 = Dtkomp.NewRow
                Drow9(0) = s
                Drow9(1) = p
                Dtkomp.Rows.Add(Drow9)
            Loop
            dr.Close()

        Catch ex
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        ' Bands(0).Columns(n) follows the DataTable column order set above, so the widths below
        ' line up with name and code.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60

        CBoDep.DataSource = DtDep
        CBoDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoDep.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboPeriod.DataSource = DtPeriod
        CboPeriod.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(2).Width = 80
        CboPeriod.DisplayLayout.Bands(0).Columns(3).Hidden = True

        ' Both period pickers share the same DtPeriod table and the same layout, with the month
        ' column hidden in each.
        CboPeriod1.DataSource = DtPeriod
        CboPeriod1.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboPeriod1.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboPeriod1.DisplayLayout.Bands(0).Columns(2).Width = 80
        CboPeriod1.DisplayLayout.Bands(0).Columns(3).Hidden = True

        ' Preselects the user's own branch by matching trimmed codes and showing its name; if none
        ' matches, the text is left empty.
        For z As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(z).Item(1).ToString().Trim Then
                CboBra.Text = DtBra.Rows(z).Item(0)
                Exit For
            End If
        Next

        If DtBra.Rows.Count <= 1 Then
            CboBra.Visible = False
            Label4.Visible = False
        End If
        For i As Integer = 0 To DtPeriod.Rows.Count - 1
            ' Matches the current month against the hidden month column and the current year
            ' against the first four characters of the label; the first match sets both period
            ' pickers.
            If Now.Month = DtPeriod.Rows(i).Item(3) And Now.Year = Microsoft.VisualBasic.Left(DtPeriod.Rows(i).Item(0), 4) Then
                CboPeriod.Text = DtPeriod.Rows(i).Item(0)
                CboPeriod1.Text = DtPeriod.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' This final check sets the branch picker's visibility: shown only when the group reaches
        ' more than one branch.
        If DtBra.Rows.Count > 1 Then
            CboBra.Visible = True
            Label4.Visible = True
        Else
            CboBra.Visible = False
            Label4.Visible = False
        End If
        CBoxJamsostekYear.Visible = False
        ErrProv.Clear()

    End Sub

    Private Sub Lblmin_Click(sender As Object, e As EventArgs) Handles Lblmin.Click
        ' A height of exactly 30 marks the collapsed state; expanding to 122 and padding the
        ' report viewer to 130 keeps it below the panel, and collapsing uses 44.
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

End Class
