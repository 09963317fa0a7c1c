' Manages a branch salesperson's cluster, sub-cluster, area, sales area and CO fields in
' master_sales, and the jp_hari day value of that salesperson's customers in master_customer. On
' load, the form fills in-memory tables with the branch's active salespeople, the supplier
' categories and six day names, and binds them to the combos and to a grid column. Toolbar clicks
' go to clear, save, delete, preview or close. Save and delete both go through PSaved, which
' checks the inputs, finds the salesperson code for the selected name and sends one
' multi-statement command. It clears the form only after that command succeeds.
Imports MySql.Data.MySqlClient


Partial Public Class FrmSalesJP
    Inherits System.Windows.Forms.Form

    Private Sub FrmSalesJP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CboSales.Focus()

    End Sub

    Private Sub FrmSalesJP_GotFocus(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.GotFocus
        ' This repeats the Load logic each time the form gets focus. The Preview tool's state is
        ' taken from the NorneMexMod flags as they stand right after the rights call.
        Call EMCorpuser1.F_frmrights(strgrp, "sales3")
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        ' Preview (tool 3) is enabled when either intPreview or intPrint is 1. Delete (tool 2) is
        ' switched off in both cases.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmSalesJP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call EMCorpuser1.F_frmrights(strgrp, "sales3")
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            Me.TBarM.Tools(3).SharedProps.Enabled = True
        Else
            Me.TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' With "As New" on a multi-variable Dim, each of C1 to C5 gets its own DataColumn
        ' instance, so each table receives distinct columns.
        Dim C1, C2, C3, C4, C5 As New DataColumn

        C1.ColumnName = "Hari"
        DtHari.Columns.Add(C1)
        C2.ColumnName = "Sales"
        C3.ColumnName = "Kode"
        DtSls.Columns.Add(C2)
        DtSls.Columns.Add(C3)
        C4.ColumnName = "kode"
        C5.ColumnName = "nama"
        DtCat.Columns.Add(C4)
        DtCat.Columns.Add(C5)

        Dim ConBrs As New MySqlConnection
        ConBrs = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim cmd As MySqlCommand
        Dim I As Integer
        Dim SqlStr As String
        Dim readers As MySqlDataReader
        Try
            ConBrs.Open()
            ' Only salespeople with status 1 in the current branch are loaded, so a name picked in
            ' CboSales can later be mapped back to its code within that same branch.
            SqlStr = "SELECT `code`,`name` FROM `master_sales` where status=1 and branch=@branch ORDER BY `code`"
            cmd = New MySqlCommand(SqlStr, ConBrs)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            readers = cmd.ExecuteReader()
            While readers.Read
                I = I + 1
                Dim row As DataRow = DtSls.NewRow
                ' The code goes to column 1 (Kode) and the name to column 0 (Sales), so the combo
                ' shows the name first. IIf turns a NULL into an empty string.
                row(1) = IIf(IsDBNull(readers("code")), "", readers("code"))
                row(0) = IIf(IsDBNull(readers("name")), "", readers("name"))
                DtSls.Rows.Add(row)
            End While
            readers.Close()
            SqlStr = "SELECT `code`,`name` FROM `master_category_supplier` "
            cmd = New MySqlCommand(SqlStr, ConBrs)
            readers = cmd.ExecuteReader()
            While readers.Read
                Dim row As DataRow = DtCat.NewRow
                row(0) = IIf(IsDBNull(readers("code")), "", readers("code"))
                row(1) = IIf(IsDBNull(readers("name")), "", readers("name"))
                DtCat.Rows.Add(row)
            End While
            readers.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' This close runs whether or not a query failed. Any rows read before an error stay in the
        ' tables.
        ConBrs.Close()

        For I = 0 To 5
            Dim row As DataRow = DtHari.NewRow
            ' Each day name takes a fixed 6-character slot, and trailing spaces are kept. For
            ' example, I=2 reads characters 13 to 18 and gives "RABU  ".
            row(0) = Mid("SENIN SELASARABU  KAMIS JUMAT SABTU ", I * 6 + 1, 6)
            DtHari.Rows.Add(row)
        Next
        CboSales.DataSource = DtSls
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 50
        CboHari.DataSource = DtHari
        CboHari.DisplayLayout.Bands(0).Columns(0).Width = 150
        ' Grid column 13 becomes a drop-down limited to the day names in CboHari. PSaved later
        ' writes column 13 of each DtJP row as jp_hari.
        GrdAll.DisplayLayout.Bands(0).Columns(13).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        GrdAll.DisplayLayout.Bands(0).Columns(13).ValueList = CboHari
    End Sub

    Sub Pclear()
        ' Save and Delete are disabled here. No code in this form turns them back on.
        Me.TBarM.Tools(1).SharedProps.Enabled = False
        Me.TBarM.Tools(2).SharedProps.Enabled = False
        Me.ErrProv.Clear()
        Me.CboSales.Text = ""
        Me.TBoxCluster.Text = ""
        Me.TBoxSCluster.Text = ""
        Me.TBoxArea.Text = ""
        Me.TBoxSArea.Text = ""
        Me.TBoxTL.Text = ""
        Me.TBoxCO.Text = ""
        ' The Old* values are reset together with their text boxes, so both start out empty for
        ' the next salesperson.
        OldStrCluster = ""
        OldStrSCluster = ""
        OldStrCO = ""
        OldStrSArea = ""
        OldStrArea = ""
        DtJP.Rows.Clear()
        ' Selecting tab 6 and focusing CboSales leaves the form ready for the next entry.
        Me.TabC.Tabs(6).Selected = True
        Me.CboSales.Focus()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0            'Clear
                Call Pclear()
            Case 1            'Save
                Call PSaved("")
            Case 2            'Delete
                Call PSaved("D")
            Case 3            'Preview
                Dim frmpiu As New FrmSalesJPPrint
                Dim FrmM As FrmMain = CType(Me.MdiParent, FrmMain)
                frmpiu.MdiParent = FrmM
                frmpiu.Show()
            Case 4            'Exit
                Me.Close()
        End Select
    End Sub

    Private Sub PSaved(ByVal strstat As String)
        'Save row to database
        'strstat=Kosong / Up Save row, strstat = D delete row
        Me.Cursor = Cursors.WaitCursor
        Dim ErrCek As Boolean = False
        Dim cmd As MySqlCommand
        Dim StrSql As String
        Dim con As MySqlConnection
        Dim RowJP As DataRow
        Dim StrKode As String = ""
        ' The write is refused only when create, edit and delete are all 0. Any single nonzero
        ' right lets both save and delete through.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Every empty field is flagged before the method returns, so all the errors show at once.
        ' Delete requires these fields too.
        If Me.CboSales.Text.Trim = "" Then
            Me.ErrProv.SetError(CboSales, "Sales tidak boleh kosong")
            ErrCek = True
        End If
        If Me.TBoxCluster.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxCluster, "Cluster tidak boleh kosong")
            ErrCek = True
        End If
        If Me.TBoxSCluster.Text.Trim = "" Then
            Me.ErrProv.SetError(TBoxSCluster, "Sub Cluster tidak boleh kosong")
            ErrCek = True
        End If
        ' Single quotes in the name are doubled for the DataTable filter. For example, O'Neil
        ' becomes Sales='O''Neil'. The Kode of the first matching row is used as the salesperson
        ' code.
        For Each RowJP In Me.DtSls.Select("Sales='" & Me.CboSales.Text.Replace("'", "''") & "'", "Sales")
            StrKode = RowJP(1)
            Exit For
        Next

        If ErrCek = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        con = New MySqlConnection
        cmd = New MySqlCommand

        con = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        StrSql = ""
        Try
            con.Open()
            If strstat = "D" Then
                ' Delete blanks the salesperson's cluster and area fields, and clears jp_hari for
                ' that salesperson's customers in the branch. Both statements run in one
                ' ExecuteNonQuery.
                StrSql = "UPDATE master_sales SET `user_update`=@usr,`grpu`=@grp,cluster='',subcluster='',co='',area='',sales_area='' where branch=@branch and `code`=@kode;" & vbCrLf
                StrSql = StrSql & "UPDATE master_customer SET `user_update`=@usr,`grpu`=@grp,jp_hari='' where jp_hari<>'' and branch=@branch and `sales`=@kode;"
                cmd = New MySqlCommand(StrSql, con)
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.Parameters.AddWithValue("@kode", StrKode)
                cmd.ExecuteNonQuery()

            Else
                ' The RichTextBox only builds up the SQL text, one statement per line.
                Dim TbSql As New RichTextBox
                Dim N As Integer = 0
                cmd = New MySqlCommand("", con)
                TbSql.AppendText("UPDATE master_sales SET `user_update`=@usr,`grpu`=@grp,cluster=@cluster,subcluster=@scluster,co=@co,area=@area,sales_area=@sarea where branch=@branch and `code`=@kode;" & vbCrLf)
                ' Only DtJP rows with upd=1 are written. Numbered parameter names keep each row's
                ' values apart. For example, two flagged rows use @hari0/@cust0 and @hari1/@cust1.
                For Each RowJP In Me.DtJP.Select("upd=1", "upd")
                    TbSql.AppendText("UPDATE master_customer SET `user_update`=@usr,`grpu`=@grp,jp_hari=@hari" & N & " where branch=@branch and `code`=@cust" & N & ";" & vbCrLf)
                    ' Column 13 holds the day value and column 14 the customer code. Both are
                    ' trimmed before binding.
                    cmd.Parameters.AddWithValue("@hari" & N, RowJP(13).ToString.Trim)
                    cmd.Parameters.AddWithValue("@cust" & N, RowJP(14).ToString.Trim)
                    N = N + 1
                Next
                ' The shared parameters are added after the loop, and the master_sales statement
                ' comes first in the text. All statements go to the server in a single call.
                cmd.CommandText = TbSql.Text
                cmd.Parameters.AddWithValue("@usr", strusr)
                cmd.Parameters.AddWithValue("@grp", strgrp)
                cmd.Parameters.AddWithValue("@cluster", TBoxCluster.Text)
                cmd.Parameters.AddWithValue("@scluster", TBoxSCluster.Text)
                cmd.Parameters.AddWithValue("@co", TBoxCO.Text)
                cmd.Parameters.AddWithValue("@area", TBoxArea.Text)
                cmd.Parameters.AddWithValue("@sarea", TBoxSArea.Text)
                cmd.Parameters.AddWithValue("@branch", strgbra)
                cmd.Parameters.AddWithValue("@kode", StrKode)
                cmd.ExecuteNonQuery()

            End If

            If strstat = "D" Then
                ' The confirmation shows the cluster text, which is still on screen because Pclear
                ' runs only afterwards.
                MessageBox.Show(Me.TBoxCluster.Text & " telah dihapus ")
            Else
                MessageBox.Show(Me.TBoxCluster.Text & " telah disimpan")
            End If


        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            ' On failure the method returns here. The form is not cleared, and the user's input
            ' stays for another attempt.
            con.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Reached only after a successful write; a failed one keeps the input.
        con.Close()
        Me.Cursor = Cursors.Default
        Call Pclear()


    End Sub

End Class
