' Sets up a sales recap form: sizing, loading lookup lists from the database into combo boxes, and
' a few controls for the filter panel and date range. On Load one MySQL connection fills in-memory
' tables in a fixed order. Branch, supplier, salesperson, team and location lists are filtered by
' NorneMexMod.strgbra, and the branch picker by NorneMexMod.strgrp. The salesperson table is
' loaded before the team query because that query rewrites its third column in place. The report
' tables are left for other code to fill.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmPjSalesRekap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeats Load's call to F_frmrights and its resizing each time the form gets focus.
    ''' Me.MdiParent must be a FrmMain, or reading its width fails.
    ''' </summary>
    Private Sub FrmPjSalesRekap_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim MyUserP As NorneMexUser
        Dim mdiF As FrmMain = Me.MdiParent
        MyUserP = New NorneMexUser

        MyUserP.F_frmrights(NorneMexMod.strgrp, "lappjlrekapsales")
        ' The width is capped at 818 and the height is fixed at 437. For example, a parent 700
        ' wide gives a 700 x 437 form.
        If mdiF.Width >= 818 Then
            Me.Size = New System.Drawing.Size(818, 437)
        Else
            Me.Size = New System.Drawing.Size(mdiF.Width, 437)
        End If
    End Sub

    Private Sub FrmPjSalesRekap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyUserP As NorneMexUser
        Dim mdiF As FrmMain = Me.MdiParent
        MyUserP = New NorneMexUser

        MyUserP.F_frmrights(NorneMexMod.strgrp, "lappjlrekapsales")

        If mdiF.Width >= 818 Then
            Me.Size = New System.Drawing.Size(818, 437)
        Else
            Me.Size = New System.Drawing.Size(mdiF.Width, 437)
        End If

        Dim StrKodeBar, StrNamaBar, StrleaderCode As String
        Dim i As Integer
        Dim n As Int16

        ' Only pk(0) and pk(1) are assigned, from the no_inv and tgl columns of DtRekapTerimaUang.
        Dim pk(2) As DataColumn
        pk(0) = DSLapPenjualan1.Tables("DtRekapTerimaUang").Columns("no_inv")
        pk(1) = DSLapPenjualan1.Tables("DtRekapTerimaUang").Columns("tgl")
        DSLapPenjualan1.Tables("DtRekapTerimaUang").PrimaryKey = pk

        ' The columns get captions but no names, and every table below is filled by index, so the
        ' order of the Add calls sets each index's meaning.
        Dim Column1, Column2, Column3, Column4, Column5, Column6, Column7, Column8, Column9, Column10, Column11 As DataColumn

        Column1 = New DataColumn
        Column2 = New DataColumn
        Column3 = New DataColumn
        Column4 = New DataColumn
        Column5 = New DataColumn
        Column6 = New DataColumn
        Column7 = New DataColumn
        Column8 = New DataColumn
        Column9 = New DataColumn
        Column10 = New DataColumn
        Column11 = New DataColumn

        Column1.Caption = "Kode"
        Column2.Caption = "Nama"
        Column3.Caption = "Team Leader"
        Column4.Caption = "Kode"
        Column5.Caption = "Nama"
        Column6.Caption = "Kode"
        Column7.Caption = "Nama"
        Column8.Caption = "Kode"
        Column9.Caption = "Nama"
        Column10.Caption = "Kode"
        Column11.Caption = "Nama"

        DtSales.Columns.Add(Column1)
        DtSales.Columns.Add(Column2)
        DtSales.Columns.Add(Column3)
        DtBra.Columns.Add(Column4)
        DtBra.Columns.Add(Column5)
        ' Column7 is added before Column6, so DtBra1 holds the name at index 0 and the code at
        ' index 1, as the first query's loop writes them.
        DtBra1.Columns.Add(Column7)
        DtBra1.Columns.Add(Column6)
        Dtloc.Columns.Add(Column8)
        Dtloc.Columns.Add(Column9)
        DtSup.Columns.Add(Column10)
        DtSup.Columns.Add(Column11)

        Dim MySqlConn As MySqlConnection
        MySqlConn = New MySqlConnection
        ' All queries below share this one connection. Each reader is closed before the next
        ' command runs, because the connection serves one open reader at a time.
        MySqlConn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            MySqlConn.Open()

            mySQL = "select `code`, `name` from `master_branch` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drc As MySqlDataReader
            drc = myCommand.ExecuteReader
            While (drc.Read())
                ' When a field is DBNull, an empty string is stored instead, so the tables never
                ' hold nulls from these queries.
                StrNamaBar = IIf(IsDBNull(drc.Item("name")), "", drc.Item("name"))
                StrKodeBar = IIf(IsDBNull(drc.Item("code")), "", drc.Item("code"))

                Dim MyRow1 As DataRow = DtBra1.NewRow
                MyRow1(0) = StrNamaBar
                MyRow1(1) = StrKodeBar
                DtBra1.Rows.Add(MyRow1)
            End While
            drc.Close()

            ' The query groups by branch so that each branch the user group can reach appears
            ' once. n counts these rows and later decides whether the branch picker is shown.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@group group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@group", NorneMexMod.strgrp)
            Dim drc2 As MySqlDataReader
            drc2 = myCommand.ExecuteReader
            While (drc2.Read())
                StrKodeBar = IIf(IsDBNull(drc2.Item("branch")), "", drc2.Item("branch"))
                StrNamaBar = IIf(IsDBNull(drc2.Item("name")), "", drc2.Item("name"))
                Dim MyRow As DataRow = DtBra.NewRow
                MyRow(0) = StrNamaBar
                MyRow(1) = StrKodeBar
                DtBra.Rows.Add(MyRow)
                n = n + 1
            End While
            drc2.Close()

            mySQL = "select `code`, `name` from `master_supplier` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drc4 As MySqlDataReader
            drc4 = myCommand.ExecuteReader
            While (drc4.Read())
                StrNamaBar = IIf(IsDBNull(drc4.Item("name")), "", drc4.Item("name"))
                StrKodeBar = IIf(IsDBNull(drc4.Item("code")), "", drc4.Item("code"))
                Dim MyRow4 As DataRow = DtSup.NewRow
                MyRow4(0) = StrKodeBar
                MyRow4(1) = StrNamaBar
                DtSup.Rows.Add(MyRow4)
            End While
            drc4.Close()

            mySQL = "select `code`, `name`,`team` from `master_sales` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drc1 As MySqlDataReader
            drc1 = myCommand.ExecuteReader
            While (drc1.Read())
                StrNamaBar = IIf(IsDBNull(drc1.Item("name")), "", drc1.Item("name"))
                StrKodeBar = IIf(IsDBNull(drc1.Item("code")), "", drc1.Item("code"))
                StrleaderCode = IIf(IsDBNull(drc1.Item("team")), "", drc1.Item("team"))

                Dim MyRow1 As DataRow = DtSales.NewRow
                MyRow1(0) = StrNamaBar
                MyRow1(1) = StrKodeBar
                MyRow1(2) = StrleaderCode
                DtSales.Rows.Add(MyRow1)
            End While
            drc1.Close()

            ' Rewrites DtSales column 2 from a team code to the team leader's display value. It
            ' must run after the salesperson rows exist.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            drc1 = myCommand.ExecuteReader
            While (drc1.Read())
                StrKodeBar = IIf(IsDBNull(drc1.Item("code")), "", drc1.Item("code"))
                StrleaderCode = IIf(IsDBNull(drc1.Item("leader")), "", drc1.Item("leader"))
                ' Teams with an empty leader are skipped, so their members keep the raw team code
                ' in column 2.
                If StrleaderCode <> "" Then
                    ' Finds the salesperson whose code (column 1) matches the leader and takes
                    ' that person's name (column 0). GoTo leaves at the first match. With no
                    ' match, the leader code itself is used.
                    For Each RowByRowView As DataRow In DtSales.Rows
                        If RowByRowView.Item(1).ToString.Trim = StrleaderCode.Trim Then
                            StrleaderCode = RowByRowView.Item(0)
                            GoTo atas
                        End If
                    Next
' Every salesperson whose column 2 equals this team's code gets the leader value. For example,
' team T1 with leader S05, whose name is A, turns T1 into A for all T1 members.
atas:               For Each RowByRowView As DataRow In DtSales.Rows
                        If RowByRowView.Item(2).ToString.Trim = StrKodeBar.Trim Then
                            RowByRowView.Item(2) = StrleaderCode
                        End If
                    Next
                End If
            End While
            drc1.Close()

            mySQL = "select `code`, `name` from `master_location` where branch=@branch order by `code`"
            myCommand = New MySqlCommand(Me.mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim drc3 As MySqlDataReader
            drc3 = myCommand.ExecuteReader
            While (drc3.Read())
                StrNamaBar = IIf(IsDBNull(drc3.Item("name")), "", drc3.Item("name"))
                StrKodeBar = IIf(IsDBNull(drc3.Item("code")), "", drc3.Item("code"))
                Dim MyRow3 As DataRow = Dtloc.NewRow
                MyRow3(0) = StrKodeBar
                MyRow3(1) = StrNamaBar
                Dtloc.Rows.Add(MyRow3)
            End While
            drc3.Close()

            mySQL = "select `name` from `master_company`  where `code`=@company "
            myCommand = New MySqlCommand(mySQL, MySqlConn)
            myCommand.Parameters.AddWithValue("@company", NorneMexMod.strocom)
            Dim DrcNmCom As MySqlDataReader
            DrcNmCom = myCommand.ExecuteReader
            ' With several matching rows, strcompany ends up with the last one. With none, it
            ' keeps its earlier value.
            While DrcNmCom.Read
                strcompany = IIf(IsDBNull(DrcNmCom.Item("name")), "", DrcNmCom.Item("name"))
            End While
            DrcNmCom.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MySqlConn.Close()

        With Me.CboSales
            .DataSource = DtSales
            .DisplayLayout.Bands(0).Columns(0).Width = 155
            .DisplayLayout.Bands(0).Columns(1).Width = 70
        End With

        With Me.CboBra
            .DataSource = DtBra
            .DisplayLayout.Bands(0).Columns(0).Width = 250
            .DisplayLayout.Bands(0).Columns(1).Width = 40
            ' Preselects the branch whose code (index 1) equals NorneMexMod.strgbra by showing its
            ' name (index 0). If nothing matches, the text is left unchanged.
            For i = 0 To DtBra.Rows.Count - 1
                If NorneMexMod.strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                    Me.CboBra.Text = DtBra.Rows(i).Item(0)
                    Exit For
                End If
            Next
        End With

        With Me.CboBra1
            .DataSource = DtBra1
            .DisplayLayout.Bands(0).Columns(0).Width = 250
            .DisplayLayout.Bands(0).Columns(1).Width = 40
        End With

        ' The branch picker and its label show only when the group reaches more than one branch.
        ' For example, n = 1 hides them.
        If n > 1 Then
            Me.CboBra.Visible = True
            Me.Label1.Visible = True
        Else
            Me.CboBra.Visible = False
            Me.Label1.Visible = False
        End If
    End Sub

    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Only a height of exactly 30 counts as collapsed, and any other height collapses the
        ' panel. The report viewer's top padding follows the panel's height: 140 pairs with 142,
        ' and 30 pairs with 44.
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

    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        ' Moving the start date also sets the end date to it, so the range starts as a single day
        ' until the end date is changed.
        Me.DTPTgl2.Value = Me.DTPTgl1.Value
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
End Class
