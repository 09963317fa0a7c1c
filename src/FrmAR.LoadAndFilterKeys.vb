' Sets up a receivables report form inside an FrmMain MDI parent and loads the lookup lists its
' filters use. On load it caps its width at the parent's, gives DtAr a key on no_inv, and builds
' columns for several in-memory tables. It then fills them from MySQL in one pass over a single
' connection: branches for the group in strgrp, and branches, sales staff (with team names),
' suppliers and locations for the branch in strgbra. The same pass also sets the shared values
' strkdcatcab and strcompany. The filled tables are bound to the branch and sales combos, and the
' branch picker shows only when the group has more than one branch. The remaining handlers
' collapse or expand the filter panel, copy the start date into the end date, and move focus
' through the filter fields as keys are released.
Partial Class FrmAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeats the sizing from Load on every focus, so the form re-fits if the parent was resized.
    ''' Width is capped at 900: a 1280-wide parent gives 900 and an 800-wide parent gives 800, while
    ''' height stays 504. The cast of MdiParent requires the form to be open as an MDI child of
    ''' FrmMain.
    ''' </summary>
    Private Sub FrmAR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Dim MF As FrmMain = Me.MdiParent
        Dim MyUser As New NorneMexUser
        MyUser.F_frmrights(strgrp, "lappiutangar")
        If MF.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MF.Width, 504)
        End If
    End Sub

    Private Sub FrmAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MF As FrmMain = Me.MdiParent
        Dim MyUser As New NorneMexUser
        MyUser.F_frmrights(strgrp, "lappiutangar")
        If MF.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(MF.Width, 504)
        End If

        ' DtAr is keyed on invoice number, so two rows with the same no_inv cannot both be held in
        ' that table.
        Dim pk(1) As DataColumn
        pk(0) = DSKas1.Tables("DtAr").Columns("no_inv")

        DSKas1.Tables("DtAr").PrimaryKey = pk

        ' Only the sales columns get explicit names, so the others receive automatic names when
        ' added. The order of the Add calls below fixes column positions, and the fill loops write
        ' by index. Branch tables hold name at 0 and code at 1, while location and supplier tables
        ' hold code at 0 and name at 1. Reordering the adds would put values in the wrong columns.
        Dim MColKodeBra As New DataColumn
        Dim MColNamaBra As New DataColumn
        Dim MColKodeSales As New DataColumn
        Dim MColNamaSales As New DataColumn
        Dim MColTeam As New DataColumn
        Dim MColKodeBra1 As New DataColumn
        Dim MColNamaBra1 As New DataColumn
        Dim MColKodeLoc As New DataColumn
        Dim MColNamaLoc As New DataColumn
        Dim MColKodeSup As New DataColumn
        Dim MColNamaSup As New DataColumn
        MColKodeBra.Caption = "Kode"
        MColNamaBra.Caption = "Nama"
        MColKodeSales.Caption = "Kode"
        MColKodeSales.ColumnName = "Kode"
        MColNamaSales.Caption = "Nama"
        MColNamaSales.ColumnName = "Nama"
        MColTeam.Caption = "Team"
        MColTeam.ColumnName = "Team"
        MColKodeBra1.Caption = "Kode"
        MColNamaBra1.Caption = "Nama"
        MColKodeLoc.Caption = "Kode"
        MColNamaLoc.Caption = "Nama"
        MColKodeSup.Caption = "Kode"
        MColNamaSup.Caption = "Nama"
        DtBra.Columns.Add(MColNamaBra)
        DtBra.Columns.Add(MColKodeBra)
        DtSales.Columns.Add(MColNamaSales)
        DtSales.Columns.Add(MColKodeSales)
        DtSales.Columns.Add(MColTeam)
        DtBra1.Columns.Add(MColNamaBra1)
        DtBra1.Columns.Add(MColKodeBra1)
        Dtloc.Columns.Add(MColKodeLoc)
        Dtloc.Columns.Add(MColNamaLoc)
        DtSup.Columns.Add(MColKodeSup)
        DtSup.Columns.Add(MColNamaSup)

        Dim MColSales As New DataColumn
        Dim MColNoInv As New DataColumn
        Dim MColHo As New DataColumn
        Dim MColCabang As New DataColumn
        MColSales.Caption = "sales"
        MColSales.ColumnName = "sales"
        MColNoInv.Caption = "no_inv"
        MColNoInv.ColumnName = "no_inv"
        MColHo.Caption = "ho"
        MColHo.ColumnName = "ho"
        ' Both amount columns are Decimal with a default of 0, so a new dtar row that is never
        ' given a value there holds 0 rather than DBNull.
        MColHo.DataType = System.Type.GetType("System.Decimal")
        MColHo.DefaultValue = 0
        MColCabang.Caption = "cabang"
        MColCabang.ColumnName = "cabang"
        MColCabang.DataType = System.Type.GetType("System.Decimal")
        MColCabang.DefaultValue = 0
        dtar.Columns.Add(MColSales)
        dtar.Columns.Add(MColNoInv)
        dtar.Columns.Add(MColHo)
        dtar.Columns.Add(MColCabang)

        Dim dread As MySql.Data.MySqlClient.MySqlDataReader
        Dim drowbra As DataRow
        Dim jmlbra As Int16 = 0
        Dim vcode As String
        Dim vname As String
        Dim dcon As New MySql.Data.MySqlClient.MySqlConnection
        ' Every query below runs in turn on this one connection. Each reader is closed before the
        ' next command executes, because a MySQL connection allows only one open reader at a time.
        dcon = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            dcon.Open()
            ' Grouping by branch yields one row per branch linked to the user's group. jmlbra
            ' counts these rows and later decides whether the branch picker is shown.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            dread = myCommand.ExecuteReader
            Do While dread.Read
                ' IIf evaluates both of its arguments, so the raw value is read even when it is
                ' DBNull. A DBNull name or code becomes an empty string.
                vname = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                vcode = IIf(IsDBNull(dread.Item("branch")) = True, "", dread.Item("branch"))
                drowbra = DtBra.NewRow
                drowbra.Item(1) = vcode
                drowbra.Item(0) = vname
                DtBra.Rows.Add(drowbra)
                jmlbra = jmlbra + 1
            Loop
            dread.Close()

            mySQL = "select `code`, `name` from `master_branch` where branch=@bra order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Dim drowbra2 As DataRow
            Do While dread.Read
                vname = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                vcode = IIf(IsDBNull(dread.Item("code")) = True, "", dread.Item("code"))
                drowbra2 = DtBra1.NewRow
                drowbra2.Item(0) = vname
                drowbra2.Item(1) = vcode
                DtBra1.Rows.Add(drowbra2)
            Loop
            dread.Close()

            ' Starts at "0" so the value is defined when master_setup has no row for the branch. A
            ' NULL field also gives "0", and if several rows match, the last one read wins.
            strkdcatcab = "0"
            mySQL = "select `kode_category_supplier_cabang` from `master_setup`  where `branch`=@bra "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Do While dread.Read
                strkdcatcab = IIf(IsDBNull(dread.Item("kode_category_supplier_cabang")) = True, "0", dread.Item("kode_category_supplier_cabang"))
            Loop
            dread.Close()

            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@com", strocom)
            dread = myCommand.ExecuteReader
            Do While dread.Read
                ' strcompany keeps whatever value it held before if no company row matches
                ' strocom.
                strcompany = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
            Loop
            dread.Close()


            mySQL = "select `code`, `name`,`team` from `master_sales` where branch=@bra order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Dim drowsales As DataRow
            Dim vcode1 As String
            Do While dread.Read
                vname = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                vcode = IIf(IsDBNull(dread.Item("code")) = True, "", dread.Item("code"))
                vcode1 = IIf(IsDBNull(dread.Item("team")) = True, "", dread.Item("team"))
                drowsales = DtSales.NewRow
                drowsales.Item(0) = vname
                drowsales.Item(1) = vcode
                drowsales.Item(2) = vcode1
                DtSales.Rows.Add(drowsales)
            Loop
            dread.Close()

            ' Replaces the team code stored in DtSales column 2 with that team's name, comparing
            ' both values trimmed. For example, a salesperson with team "T1 " and a team row T1
            ' named "Alpha" ends up showing "Alpha". Teams whose name is empty leave the code in
            ' place. Every sales row is scanned once for each team row.
            mySQL = "select `code`, `name`,`leader` from `master_sales_team` where branch=@bra order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Dim namaleder As String
            Do While dread.Read
                vcode = IIf(IsDBNull(dread.Item("code")) = True, "", dread.Item("code"))
                namaleder = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                If namaleder <> "" Then
                    For Each drs As DataRow In DtSales.Rows
                        If drs.Item(2).ToString.Trim = vcode.Trim Then
                            drs.Item(2) = namaleder
                        End If
                    Next
                End If
            Loop
            dread.Close()

            mySQL = "select `code`, `name` from `master_supplier` where branch=@bra order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Dim drowSup As DataRow
            Do While dread.Read
                vname = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                vcode = IIf(IsDBNull(dread.Item("code")) = True, "", dread.Item("code"))
                drowSup = DtSup.NewRow
                drowSup.Item(0) = vcode
                drowSup.Item(1) = vname
                DtSup.Rows.Add(drowSup)
            Loop
            dread.Close()

            mySQL = "select `code`, `name` from `master_location` where branch=@bra order by `code`"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, dcon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            dread = myCommand.ExecuteReader
            Dim drowloc As DataRow
            Do While dread.Read
                vname = IIf(IsDBNull(dread.Item("name")) = True, "", dread.Item("name"))
                vcode = IIf(IsDBNull(dread.Item("code")) = True, "", dread.Item("code"))
                drowloc = Dtloc.NewRow
                drowloc.Item(0) = vcode
                drowloc.Item(1) = vname
                Dtloc.Rows.Add(drowloc)
            Loop
            dread.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closed after the Try block, so the connection is released on both the success and the
        ' error path.
        dcon.Close()

        CboBra.DataSource = DtBra
        ' Widths are set by column index, so they depend on the name-then-code order chosen when
        ' the columns were added.
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40

        ' Preselects the user's own branch by writing its display name into the combo. If strgbra
        ' is not among the group's branches, the text is left unchanged.
        For i As Integer = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(i).Item(1) Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next

        CBoSales.DataSource = DtSales
        CBoSales.DisplayLayout.Bands(0).Columns(0).Width = 250
        CBoSales.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboBra1.DataSource = DtBra1
        CboBra1.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra1.DisplayLayout.Bands(0).Columns(1).Width = 50

        ' With zero or one branch in the group there is nothing to choose, so the picker and its
        ' label are hidden.
        If jmlbra > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

        ' Both ends of the date range start at the current date and time.
        DTPTgl1.Value = Now
        DTPTgl2.Value = Now
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Toggles the filter panel between collapsed (30) and expanded (140). The report viewer's
        ' top padding moves with it, 142 when open and 44 when closed, so the viewer never sits
        ' under the panel.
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


    Private Sub DTPTgl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        ' Every change to the start date overwrites the end date, so the range collapses to a
        ' single day until the end date is set again afterwards.
        DTPTgl2.Value = DTPTgl1.Value
    End Sub

    ''' <summary>
    ''' Releasing any key in a filter field moves focus to the next one: branch, then start date,
    ''' then end date, then sales. Modifier and arrow keys trigger the move as well.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        DTPTgl1.Focus()
    End Sub
    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Focus()
    End Sub
    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        CBoSales.Focus()
    End Sub
End Class
