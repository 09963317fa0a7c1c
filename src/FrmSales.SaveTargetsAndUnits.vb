' Saves the form's sales-level targets and per-salesperson unit quantities to MySQL, and reloads
' detail views when the selected salesperson or tab changes. PSavedNilai writes each grid row
' flagged in column 19 to master_sales_level, then writes nine branch maxima to master_setup on
' the same connection. PSavedUnit builds one multi-statement batch from the new or changed rows of
' DtUnit, with all statements sharing one command and its numbered parameters. Both depend on
' form-level state: the permission flags, connection settings, strusr, strgrp and strgbra. The
' event handlers pass the salesperson code in GrdSales column 1 to a loader chosen by the active
' tab key.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

#Region "Sub"
    Private Sub PSavedNilai()
        Cursor = Cursors.WaitCursor
        Dim intP As Boolean = False
        Dim Maxbbt_DE, Maxbbt_DM, Maxbbt_VF, Maxbbt_SP, Maxbbt_Hadir, Maxbbt_NE, Maxbbt_NM, Maxbbt_NV, Maxbbt_NS As Decimal
        Dim SqlCon As New MySqlConnection
        Dim sqlcmd As New MySqlCommand
        ' Each maximum starts at 0 and takes its box value only when that value is above zero, so
        ' an empty, zero or negative box saves 0. For example, TboxMDE at -3 stores 0 in
        ' Max_bobot_DE, and at 2.5 it stores 2.5.
        Maxbbt_DE = 0.0
        Maxbbt_NE = 0.0
        Maxbbt_DM = 0.0
        Maxbbt_NM = 0.0
        Maxbbt_VF = 0.0
        Maxbbt_NV = 0.0
        Maxbbt_SP = 0.0
        Maxbbt_NS = 0.0
        Maxbbt_Hadir = 0.0
        ' The save is refused only when all three flags are zero. Any one nonzero flag lets it
        ' continue.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Cursor = Cursors.Default
            Exit Sub
        End If
        If TboxMDE.Value > 0 Then
            Maxbbt_DE = TboxMDE.Value
        End If
        If TboxMNE.Value > 0 Then
            Maxbbt_NE = TboxMNE.Value
        End If
        If TboxMDM.Value > 0 Then
            Maxbbt_DM = TboxMDM.Value
        End If
        If TboxMNM.Value > 0 Then
            Maxbbt_NM = TboxMNM.Value
        End If
        If TboxMVF.Value > 0 Then
            Maxbbt_VF = TboxMVF.Value
        End If
        If TboxMNV.Value > 0 Then
            Maxbbt_NV = TboxMNV.Value
        End If
        If TboxMSP.Value > 0 Then
            Maxbbt_SP = TboxMSP.Value
        End If
        If TboxMNS.Value > 0 Then
            Maxbbt_NS = TboxMNS.Value
        End If
        If TboxMK.Value > 0 Then
            Maxbbt_Hadir = TboxMK.Value
        End If
        ' The connection is opened inside the Try, so a connection failure shows the error message
        ' instead of throwing.
        SqlCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strupd As String = ""
        Try
            SqlCon.Open()
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In GrdNilai.Rows
                ' Only rows whose column 19 text trims to "1" are written. Other rows are left
                ' unchanged in the database.
                If row.Cells(19).Text.Trim = "1" Then
                    strupd = "`user_update`=@usr,`grpu`=@grp"
                    strupd = strupd & ",`target_sev`=@c1" & _
                               ",`target_sev_bobot`=@c2" & _
                               ",`target_sev_nota`=@c3" & _
                               ",`target_sev_nota_bobot`=@c4" & _
                               ",`target_multi`=@c5" & _
                               ",`target_multi_bobot`=@c6" & _
                               ",`target_multi_nota`=@c7" & _
                               ",`target_multi_nota_bobot`=@c8" & _
                               ",`target_vch`=@c9" & _
                               ",`target_vch_bobot`=@c10" & _
                               ",`target_vch_nota`=@c11" & _
                               ",`target_vch_nota_bobot`=@c12" & _
                               ",`target_sp`=@c13" & _
                               ",`target_sp_bobot`=@c14" & _
                               ",`target_sp_nota`=@c15" & _
                               ",`target_sp_nota_bobot`=@c16" & _
                               ",`target_hadir`=@c17" & _
                               ",`target_hadir_bobot`=@c18"

                    ' The WHERE clause matches both the row's code and the current branch, so only
                    ' this branch's record for that level is changed.
                    strupd = "UPDATE `master_sales_level` SET " & strupd & " WHERE `code`=@code and branch=@bra"
                    If strupd.Trim = "" Then
                    Else
                        sqlcmd = New MySqlCommand(strupd, SqlCon)
                        sqlcmd.Parameters.AddWithValue("@usr", strusr)
                        sqlcmd.Parameters.AddWithValue("@grp", strgrp)
                        ' Grid cells 1 through 18 bind in order to @c1..@c18, so the GrdNilai
                        ' column order must match the SET list. Reordering grid columns would
                        ' write values into the wrong fields. The key comes from cell 20.
                        For intC As Integer = 1 To 18
                            sqlcmd.Parameters.AddWithValue("@c" & intC, row.Cells(intC).Value)
                        Next
                        sqlcmd.Parameters.AddWithValue("@code", row.Cells(20).Value)
                        sqlcmd.Parameters.AddWithValue("@bra", strgbra)
                        sqlcmd.ExecuteNonQuery()
                    End If

                End If
            Next
            ' This runs after the loop whether or not any row was flagged. An exception in a row
            ' update skips it, and row updates already executed remain applied.
            strupd = "UPDATE `master_setup` SET `Max_bobot_DE`=@de ,`Max_bobot_NE`=@ne ,`Max_Bobot_DM`=@dm" & _
            " ,`Max_Bobot_NM`=@nm ,`Max_bobot_VF`=@vf ,`Max_bobot_NV`=@nv ,`Max_bobot_SP`=@sp ,`Max_bobot_NS`=@ns" & _
            " ,`Max_bobot_Hadir`=@hadir WHERE `branch`=@bra"

            sqlcmd = New MySqlCommand(strupd, SqlCon)
            sqlcmd.Parameters.AddWithValue("@de", Maxbbt_DE)
            sqlcmd.Parameters.AddWithValue("@ne", Maxbbt_NE)
            sqlcmd.Parameters.AddWithValue("@dm", Maxbbt_DM)
            sqlcmd.Parameters.AddWithValue("@nm", Maxbbt_NM)
            sqlcmd.Parameters.AddWithValue("@vf", Maxbbt_VF)
            sqlcmd.Parameters.AddWithValue("@nv", Maxbbt_NV)
            sqlcmd.Parameters.AddWithValue("@sp", Maxbbt_SP)
            sqlcmd.Parameters.AddWithValue("@ns", Maxbbt_NS)
            sqlcmd.Parameters.AddWithValue("@hadir", Maxbbt_Hadir)
            sqlcmd.Parameters.AddWithValue("@bra", strgbra)
            sqlcmd.ExecuteNonQuery()
            MessageBox.Show("Data telah disimpan")
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        ' Reached after both success and a caught error, so the connection is closed either way.
        SqlCon.Close()
        Cursor = Cursors.Default
    End Sub
    Private Sub PSavedUnit(ByVal strslss As String)
        Cursor = Cursors.WaitCursor
        Dim intP As Boolean = False
        ' Commits pending grid edits to the bound data so that the DtUnit.Select below sees them.
        GrdUnit.UpdateData()
        ' Unit saves need intspecial to be nonzero, separate from the create/edit/delete flags.
        If intspecial = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Tambah Deposit Unit, Hubungin dep Finance")
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The RichTextBox is used only to accumulate SQL text. It is never shown.
        Dim Rtxt As New RichTextBox
        Dim SqlCon As New MySqlConnection
        Dim sqlcmd As New MySqlCommand
        SqlCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim strupd As String = ""
        Try
            SqlCon.Open()
            ' These four parameters are added once and reused by every statement in the batch.
            sqlcmd.Parameters.AddWithValue("@usr", strusr)
            sqlcmd.Parameters.AddWithValue("@grp", strgrp)
            sqlcmd.Parameters.AddWithValue("@bra", strgbra)
            sqlcmd.Parameters.AddWithValue("@slss", strslss)
            Dim intR As Integer = 0
            Dim row As DataRow
            ' The filter uses the columns named new and upd, while the branches below test row(3)
            ' and row(4). row(1) supplies the product and row(2) the quantity.
            For Each row In DtUnit.Select("new>0 or upd>0", "new,upd")
                strupd = ""
                ' intR numbers each row's parameters so statements in one batch don't collide. The
                ' third selected row binds @prd3 and @qty3.
                intR = intR + 1
                ' Parameters are added for every selected row, even when that row yields no
                ' statement, such as a new row with quantity 0.
                sqlcmd.Parameters.AddWithValue("@prd" & intR, row(1))
                sqlcmd.Parameters.AddWithValue("@qty" & intR, row(2))
                ' A new row is inserted only when its quantity is above zero. A new row with
                ' quantity 0 is skipped.
                If row(3) > 0 Then
                    If row(2) > 0 Then
                        strupd = "INSERT INTO `api_sales_saldo_unit`(`user_edit`,`grpe`,`branch`,`code`,`product`,`qty`) VALUES(@usr,@grp,@bra," & _
                        "@slss,@prd" & intR & ",@qty" & intR & ");"
                        Rtxt.AppendText(strupd)
                    End If
                ElseIf row(4) > 0 Then
                    ' For an existing changed row, a quantity of 5 updates qty to 5. A quantity of
                    ' 0 or less deletes that product's record for the branch and salesperson.
                    If row(2) > 0 Then
                        strupd = "Update `api_sales_saldo_unit` Set `user_update`=@usr,`grpu`=@grp,`qty`=@qty" & intR & " where `branch`=@bra and `code`=@slss and `product`=@prd" & intR & ";"
                    Else
                        strupd = "Delete from `api_sales_saldo_unit` where `branch`=@bra and `code`=@slss and `product`=@prd" & intR & ";"
                    End If
                    Rtxt.AppendText(strupd)
                End If
            Next
            ' When no statement was built, nothing is sent to the server, but the saved message
            ' still appears.
            If Rtxt.Text.Trim = "" Then
            Else
                ' The whole batch runs as one command text. Statements execute in order without a
                ' transaction, so those before a failing statement stay applied.
                sqlcmd.CommandText = Rtxt.Text
                sqlcmd.Connection = SqlCon
                sqlcmd.ExecuteNonQuery()
            End If
            strpes = ""
            MessageBox.Show(TBoxLNama.Text & " telah disimpan")
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
            SqlCon.Close()
            Cursor = Cursors.Default
            Exit Sub
        End Try
        SqlCon.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub
#End Region
#Region "Event"

    ''' <summary>
    ''' Rows with an empty code are ignored. Tabs 0, 2, 3 and 5 reload for the newly activated
    ''' salesperson, and other tabs do nothing on row change.
    ''' </summary>
    Private Sub GrdSales_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdSales.AfterRowActivate
        If GrdSales.ActiveRow.Cells(1).Text = "" Then Exit Sub
        Select Case TabCtrl.ActiveTab.Key
            Case 0
                ptampil2(GrdSales.ActiveRow.Cells(1).Text)
            Case 2
                PtampilHis(GrdSales.ActiveRow.Cells(1).Text)
            Case 3
                PtampilHishP(GrdSales.ActiveRow.Cells(1).Text)
            Case 5
                ptampilUnit(GrdSales.ActiveRow.Cells(1).Text)
        End Select
    End Sub

    ''' <summary>
    ''' Toolbar tools 1 and 2 are disabled on every tab switch. Salesperson-based loaders run only
    ''' when GrdSales has rows, tab 4 loads regardless, and any other key calls Ptampilx.
    ''' </summary>
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Select Case e.Tab.Key
            Case 0
                If GrdSales.Rows.Count > 0 Then
                    ptampil2(GrdSales.ActiveRow.Cells(1).Text)
                End If
            Case 2
                If GrdSales.Rows.Count > 0 Then
                    PtampilHis(GrdSales.ActiveRow.Cells(1).Text)
                End If
            Case 3
                If GrdSales.Rows.Count > 0 Then
                    PtampilHishP(GrdSales.ActiveRow.Cells(1).Text)
                End If
            Case 4
                PtampilNilai()
            Case 5
                If GrdSales.Rows.Count > 0 Then
                    ptampilUnit(GrdSales.ActiveRow.Cells(1).Text)
                End If
            Case Else
                Ptampilx()
        End Select
    End Sub

#End Region
End Class
