' Builds a per-employee entry grid of amounts for one salary period and one of a fixed set of
' salary components, and saves those amounts to krwn_sal_byr_pjk. Load fills the component lookup
' DtKomGaji and the period combo. Once both a period and a component are chosen, PTampil lists the
' branch's employees into DtGaji and PTampil1 then adds the stored amounts for that branch,
' component, year and month. Grid edits raise a per-row update flag. PSaved turns the grid into
' one batched INSERT for new rows and UPDATE statements for changed stored rows, or deletes the
' whole period and component. The methods share the mycn field, the DtGaji column order (number,
' nik, name, amount, new-row flag, update flag) and the period text, whose first four characters
' are the year and last two the month.
Imports MySql.Data.MySqlClient
Public Class FrmGajiPajak
    ''' <summary>
    ''' Used here only through F_con, which returns the connections that Load, PTampil, PTampil1 and
    ''' the row-delete handler open.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim boobaru As Boolean
    ''' <summary>
    ''' Shared connection that is reassigned by Load, PTampil and PTampil1; PSaved opens whichever
    ''' connection was assigned last, which in each of those methods comes from StrdbPersonalia.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strpes As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Component lookup bound to CBoGjKd with columns in the order Nama, Kode, Faktor, so other
    ''' methods read the code from Cells(1) and the factor from Cells(2).
    ''' </summary>
    Dim DtKomGaji As New DataTable
    ''' <summary>
    ''' Never assigned here; when it equals "006", grid row deletes are refused and edits do not
    ''' raise the update flag.
    ''' </summary>
    Dim OldStrdst As String

#Region "Form Event"
    Private Sub FrmGajiPajak_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Reapplies the rights check and toolbar state that Load sets, so returning to this child
        ' window refreshes them; tool 2 (delete) starts disabled and tool 3 (print) is enabled
        ' when the preview or print flag is 1.
        EMCorpuser1.F_frmrights(strgrp, "payrollpajak1")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub

    Private Sub FrmGajiPajak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Every activation puts the caret back in the period combo.
        CBoGjPeriod.Select()
    End Sub

    Private Sub FrmGajiPajak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "payrollpajak1")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' These are DataColumns with the default String type, so the code, name and factor are all
        ' held as text.
        Dim kod As New DataColumn
        Dim nama As New DataColumn
        Dim faktor As New DataColumn
        kod.Caption = "Kode"
        kod.ColumnName = "Kode"
        nama.Caption = "Nama"
        nama.ColumnName = "Nama"
        faktor.Caption = "Faktor"
        faktor.ColumnName = "Faktor"

        ' The order of adding sets the column indexes: name is 0, code is 1 and factor is 2.
        DtKomGaji.Columns.Add(nama)
        DtKomGaji.Columns.Add(kod)
        DtKomGaji.Columns.Add(faktor)
        Dim ObteNiaTra As New ObteNiaTra
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            ' Keeps only component codes 12 to 17, 25 and 28 to 36 for the current branch, ordered
            ' by code; a null field becomes an empty string.
            mySQL = "select `code`,`Nama`,`faktor` from master_komponen_sal WHERE `branch`=@branch AND ((`code` BETWEEN 12 AND 17 ) or `code`=25 or (`code` BETWEEN 28 AND 36 )) order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myread As MySqlDataReader
            myread = myCommand.ExecuteReader
            While myread.Read
                Dim r As DataRow
                r = DtKomGaji.NewRow
                r(0) = IIf(IsDBNull(myread.Item("nama")), "", myread.Item("nama"))
                r(1) = IIf(IsDBNull(myread.Item("code")), "", myread.Item("code"))
                r(2) = IIf(IsDBNull(myread.Item("faktor")), "", myread.Item("faktor"))
                DtKomGaji.Rows.Add(r)
            End While
            myread.Close()

            mySQL = "select `year`,`month` from master_periode_salary WHERE `branch`=@branch order by `year`,`month`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myread = myCommand.ExecuteReader
            While myread.Read
                ' Each period item is the year followed by a two-digit month, made by padding with
                ' "00" and keeping the last two characters, so month 3 becomes "03" and month 11
                ' stays "11".
                CBoGjPeriod.Items.Add(IIf(IsDBNull(myread.Item("year")), "", myread.Item("year")) & Strings.Right("00" + IIf(IsDBNull(myread.Item("month")), "", myread.Item("month")).ToString.Trim, 2))
            End While
            myread.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Placed after the Try so the connection is closed even when a query failed.
        mycn.Close()

        ' Preselects the item that matches the current year and month; if no such period exists,
        ' the combo stays empty.
        For n As Integer = 0 To CBoGjPeriod.Items.Count - 1
            If CBoGjPeriod.Items(n).ToString.Trim = CStr(Now.Year) + Strings.Right("00" & CStr(Now.Month), 2) Then
                CBoGjPeriod.Text = CBoGjPeriod.Items(n)
                Exit For
            End If
        Next

        ' Binding happens after the rows are loaded; the name column is wide and the code and
        ' factor columns are narrow.
        CBoGjKd.DataSource = DtKomGaji
        CBoGjKd.DisplayLayout.Bands(0).Columns(0).Width = 250
        CBoGjKd.DisplayLayout.Bands(0).Columns(1).Width = 40
        CBoGjKd.DisplayLayout.Bands(0).Columns(2).Width = 40

    End Sub
#End Region

#Region "Toolbar Event"


    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Toolbar indexes map to clear, save, delete the whole period/component, print and close.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' The print form receives the print right through intfprint and opens under the
                ' same MDI parent.
                Dim FrmGajiPajakPrint As New FrmGajiPajakPrint
                Dim FrmMain As FrmMain = Me.MdiParent
                FrmGajiPajakPrint.intfprint = intPrint
                FrmGajiPajakPrint.MdiParent = FrmMain
                FrmGajiPajakPrint.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
#End Region
#Region "Sub"

    Sub PClear()
        ' Save and delete stay disabled until an edit or a stored-row lookup enables them again.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        CBoGjKd.Text = ""
        CBoGjPeriod.Text = ""
        DtGaji.Rows.Clear()
        CBoGjPeriod.Focus()
    End Sub

    Sub PTampil()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False


        If CBoGjKd.Text = "" Then
            MessageBox.Show("Komponen Gaji tidak boleh kosong")
        End If

        If CBoGjPeriod.Text = "" Then
            MessageBox.Show("Periode Gaji tidak boleh kosong")
        End If

        Dim i As Integer
        Dim mread As MySqlDataReader
        Dim kdkom As String
        kdkom = ""
        Dim newrow As DataRow
        ' The component code is found by matching the displayed name against DtKomGaji, with
        ' quotes doubled for the filter; the first match wins, and if nothing matches, kdkom stays
        ' empty.
        For Each newrow In DtKomGaji.Select("Nama='" & CBoGjKd.Text.Trim.Replace("'", "''") & "'", "Nama")
            kdkom = newrow.Item(1).ToString.Trim
            Exit For
        Next

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' Codes 25 and 30 to 36 list employees whose sts_kywn is '4'; every other code, including
        ' 28, 29 and an empty kdkom, lists the rest. The range is compared as strings, which
        ' follows numeric order for the two-digit codes loaded into DtKomGaji.
        Select Case kdkom
            Case "25", "30" To "36"
                mySQL = "select nik, namek from `apk_pribadi`  where `branch`=@branch and sts_kywn='4' order by namek"
            Case Else
                mySQL = "select nik, namek from `apk_pribadi`  where `branch`=@branch and sts_kywn<>'4' order by namek"
        End Select


        Try
            ' The previous list is cleared before reading, so a failed query leaves an empty grid.
            DtGaji.Rows.Clear()
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            mread = myCommand.ExecuteReader
            While mread.Read
                ' i starts at 0 and is incremented before use, so the number column runs 1, 2, 3
                ' and so on.
                i = i + 1
                Dim newrow1 As DataRow
                newrow1 = DtGaji.NewRow
                newrow1.Item(0) = i
                ' The nik is right-aligned to a width of 10: "123" becomes seven spaces plus
                ' "123", and a longer value keeps only its last 10 characters. PTampil1 pads the
                ' same way so that its filter matches.
                newrow1.Item(1) = Strings.Right(Space(10) & IIf(IsDBNull(mread.Item("nik")), "", mread.Item("nik")), 10)
                newrow1.Item(2) = IIf(IsDBNull(mread.Item("namek")), "", mread.Item("namek"))
                ' Every listed employee starts with amount 0, new-row flag 1 and update flag 0;
                ' PTampil1 clears the new-row flag for employees that already have stored rows.
                newrow1.Item(3) = 0
                newrow1.Item(4) = 1
                newrow1.Item(5) = 0
                DtGaji.Rows.Add(newrow1)
            End While
            mread.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default

    End Sub

    Sub PTampil1()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select `nik`,`total` from `krwn_sal_byr_pjk`  where `branch`=@branch and `cd_kom`=@kom and `year`=@year and `month`=@month"
        ' The code comes from the Kode cell of the component combo's active row.
        Dim kdkom As String = CBoGjKd.ActiveRow.Cells(1).Text.Trim
        Dim mread As MySqlDataReader
        Dim cari As Boolean = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@kom", kdkom)
            ' The period text is split: the first four characters give the year and the last two
            ' give the month.
            myCommand.Parameters.AddWithValue("@year", Strings.Left(CBoGjPeriod.Text, 4))
            myCommand.Parameters.AddWithValue("@month", Strings.Right(CBoGjPeriod.Text, 2))
            mread = myCommand.ExecuteReader
            While mread.Read
                cari = True
                Dim nik As String
                Dim total As Integer
                nik = Strings.Right(Space(10) & IIf(IsDBNull(mread.Item("nik")), "", mread.Item("nik")), 10)
                total = IIf(IsDBNull(mread.Item("total")), "", mread.Item("total"))
                Dim newrow1 As DataRow
                ' Only the first grid row with the same padded nik is changed. Its stored total is
                ' added to the amount, and its new-row flag is set to 0 so PSaved updates it
                ' instead of inserting it. Several stored rows for one nik add up, and employees
                ' with no stored row keep amount 0 and flag 1.
                For Each newrow1 In DtGaji.Select("nik='" & nik.Replace("'", "''") & "'", "nik")
                    With newrow1
                        .Item(3) = .Item(3) + total

                        .Item(4) = 0
                    End With
                    Exit For
                Next
            End While
            mread.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        ' Delete is offered only when at least one stored row was found and the user has the
        ' delete right.
        If cari = True And intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If

        Me.Cursor = Cursors.Default
    End Sub

#End Region
#Region "Grid"

    ''' <summary>
    ''' Replaces the grid's own prompt with a per-row confirmation. The database row of each row in
    ''' e.Rows is removed before the grid removes it. If a DELETE fails, a message is shown and the
    ''' grid keeps the rows.
    ''' </summary>
    Private Sub GrdGaji_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdGaji.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        ' Deletion is refused outright without the delete right or when OldStrdst is "006".
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim result As DialogResult
        ' The prompt shows the number cell of the active row, even when several rows are selected.
        result = MessageBox.Show("Hapus baris " & Me.GrdGaji.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = result Then
            e.Cancel = True
        Else
            ' Uses a local connection, so the shared mycn field is not touched here.
            Dim mycn As New MySqlConnection
            Dim nik As String
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Try
                mycn.Open()
                For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                ' The padded nik from the grid is trimmed before it is compared with the stored
                ' nik.
                nik = delRow.Cells(1).Value.ToString.Trim
                mySQL = "DELETE FROM `krwn_sal_byr_pjk` WHERE `branch`=@branch and `year`=@year and `month`=@month and `cd_kom`=@kom and `nik`=@nik"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@year", Strings.Left(CBoGjPeriod.Text, 4))
                myCommand.Parameters.AddWithValue("@month", Strings.Right(CBoGjPeriod.Text, 2))
                myCommand.Parameters.AddWithValue("@nik", nik)
                myCommand.Parameters.AddWithValue("@kom", CBoGjKd.ActiveRow.Cells(1).Text.Trim)
                myCommand.ExecuteNonQuery()
                Next
            Catch ex As Exception
                MessageBox.Show("Error Code " & ex.Message)
                ' Cancelling keeps the rows in the grid; DELETEs that ran before the failing one
                ' are not undone here.
                e.Cancel = True
            End Try
            mycn.Close()

        End If

    End Sub
    Private Sub GrdGaji_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdGaji.CellChange
        ' Only a real change marks the row: its update flag is set to 1 and Save is enabled,
        ' provided the user may create or edit and OldStrdst is not "006".
        If e.Cell.DataChanged = True Then
            If (intCreate = 1 Or intEdit = 1) And Not OldStrdst = "006" Then
                GrdGaji.ActiveRow.Cells(5).Value = 1 ' upd=1
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    Private Sub GrdGaji_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdGaji.InitializeRow
        ' Odd-indexed rows get a beige second background color, so rows alternate in shading.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor2 = Drawing.Color.Beige
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

    Private Sub GrdGaji_KeyUp(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles GrdGaji.KeyUp
        ' Delete and Backspace are left to the grid, and nothing happens when there is no active
        ' cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdGaji.ActiveCell) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                ' Columns are matched by lowercased name; Enter or Right from the number, nik or
                ' name column jumps to the amount column (index 3), and F2 puts it into edit mode.
                Select Case GrdGaji.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        GrdGaji.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "nik"
                        GrdGaji.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdGaji.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "jumlah"
                        Dim ActiveColumn1 As Integer
                        ActiveColumn1 = GrdGaji.ActiveCell.Column.Index
                        ' From the amount column, Enter or Right moves to the amount of the next
                        ' row; on the last row nothing happens.
                        If GrdGaji.ActiveRow.Index < GrdGaji.Rows.Count - 1 Then
                            GrdGaji.Rows(GrdGaji.ActiveRow.Index + 1).Activate()
                            GrdGaji.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                            SendKeys.Send("{F2}")
                        End If
                End Select
            Case Keys.Down
                Dim ActiveColumn1 As Integer
                ' Up and Down keep the same column index while moving one row, and stop at the
                ' first or last row.
                ActiveColumn1 = GrdGaji.ActiveCell.Column.Index
                If GrdGaji.ActiveRow.Index < GrdGaji.Rows.Count - 1 Then
                    GrdGaji.Rows(GrdGaji.ActiveRow.Index + 1).Activate()
                    GrdGaji.ActiveRow.Cells(ActiveColumn1).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Up
                Dim ActiveColumn1 As Integer
                ActiveColumn1 = GrdGaji.ActiveCell.Column.Index
                If GrdGaji.ActiveRow.Index > 0 Then
                    GrdGaji.Rows(GrdGaji.ActiveRow.Index - 1).Activate()
                    GrdGaji.ActiveRow.Cells(ActiveColumn1).Activate()
                    SendKeys.Send("{F2}")
                End If

            Case Keys.Left
                ' Left from the number column goes to the amount of the previous row; from any
                ' other column it goes back to the number column.
                Select Case GrdGaji.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GrdGaji.ActiveRow.Index > 0 Then
                            GrdGaji.Rows(GrdGaji.ActiveRow.Index - 1).Activate()
                            GrdGaji.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "nik"
                        GrdGaji.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "nama"
                        GrdGaji.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "jumlah"
                        GrdGaji.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                End Select
        End Select
    End Sub

#End Region
    Private Sub PSaved(ByVal strstat As String)
        ' A strstat of "D" skips every check and deletes; any other value saves the grid.
        Me.Cursor = Cursors.WaitCursor
        Dim tdkbaik As Boolean = False
        ' Commits the cell being edited into DtGaji so that the amount and flags read below are
        ' current.
        Me.GrdGaji.UpdateData()
        Dim ObteNiaTra As New ObteNiaTra

        Dim str, newrecord As String
        Dim akunbaru As Boolean
        If Not strstat = "D" Then
            ' An empty component or period stops the save without a message.
            If CBoGjKd.Text = "" Or CBoGjPeriod.Text = "" Then
                tdkbaik = True
            End If
            If DtGaji.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data ")
                tdkbaik = True
            Else
                akunbaru = True
                ' At least one row must carry update flag 1, or the save is cancelled with a
                ' message.
                For i As Integer = 0 To Me.GrdGaji.Rows.Count - 1
                    If GrdGaji.Rows(i).Cells(5).Value = 1 Then
                        akunbaru = False
                        Exit For
                    End If
                Next
                If akunbaru = True Then
                    MessageBox.Show("Tidak ada data yang di edit", "Proses Simpan Dibatalkan")
                    tdkbaik = True
                End If
            End If
        End If
        If tdkbaik = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""
        Try
            mycn.Open()
            mySQL = ""
            If strstat = "D" Then
                ' Removes every stored row for the branch, period and selected component, not just
                ' the rows shown.
                mySQL = "DELETE FROM `krwn_sal_byr_pjk` WHERE `branch`=@branch and `year`=@year and `month`=@month and `cd_kom`=@kom"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@year", Strings.Left(CBoGjPeriod.Text, 4))
                myCommand.Parameters.AddWithValue("@month", Strings.Right(CBoGjPeriod.Text, 2))
                myCommand.Parameters.AddWithValue("@kom", CBoGjKd.ActiveRow.Cells(1).Text.Trim)
                myCommand.ExecuteNonQuery()
            Else
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim nik, sqlupd As String
                Dim typedata, upd As Integer
                Dim rowparams As New List(Of MySqlParameter)
                Dim pn As Integer = 0
                sqlupd = ""
                newrecord = ""
                upd = 0
                typedata = 0
                ' Rows with a blank nik are skipped. A new row with an amount above 0 becomes one
                ' VALUES tuple; a stored row with update flag 1 becomes one UPDATE; new rows left
                ' at 0 and unchanged stored rows produce nothing.
                For Each row In GrdGaji.Rows
                    nik = row.Cells(1).Value.ToString.Trim
                    typedata = row.Cells(4).Value
                    upd = row.Cells(5).Value
                    mySQL = ""
                    If nik.Trim = "" Then

                    Else
                        If typedata = 1 And row.Cells(3).Value > 0 Then
                            If newrecord = "" Then
                                ' pn makes the per-row parameter names unique, while the shared
                                ' parameters appear once. For example, two new rows and one edited
                                ' row give tuples using @nik0/@total0 and @nik1/@total1 plus an
                                ' UPDATE using @nik2/@total2, with six entries in rowparams.
                                newrecord = " VALUES (@usr,@grp,@branch,@year,@month,@nik" & pn & ",@kom,@faktor,@total" & pn & ") "
                            Else
                                newrecord = newrecord & " ,(@usr,@grp,@branch,@year,@month,@nik" & pn & ",@kom,@faktor,@total" & pn & ") "
                            End If
                            rowparams.Add(New MySqlParameter("@nik" & pn, nik))
                            rowparams.Add(New MySqlParameter("@total" & pn, row.Cells(3).Value))
                            pn = pn + 1
                        ElseIf upd = 1 Then
                            ' A stored row whose amount was changed to 0 is still updated, to 0,
                            ' not deleted.
                            mySQL = "`user_update`=@usr,`grpu`=@grp,`total`=@total" & pn
                            mySQL = "UPDATE `krwn_sal_byr_pjk` SET " & mySQL & " WHERE `branch`=@branch and `year`=@year and `month`=@month and `cd_kom`=@kom and `nik`=@nik" & pn & "; "
                            If sqlupd = "" Then
                                sqlupd = mySQL
                            Else
                                sqlupd = sqlupd & mySQL
                            End If
                            rowparams.Add(New MySqlParameter("@nik" & pn, nik))
                            rowparams.Add(New MySqlParameter("@total" & pn, row.Cells(3).Value))
                            pn = pn + 1
                        End If
                    End If
                Next

                If newrecord <> "" Then
                    ' The INSERT header is put in front only when tuples exist, and the UPDATE
                    ' statements follow after a line break; the whole text runs as one
                    ' multi-statement command.
                    newrecord = " INSERT INTO `krwn_sal_byr_pjk`(`user_edit`,`grpe`,`branch`,`year`,`month`,`nik`,`cd_kom`,`kom_faktor`,`total`) " + newrecord + "; "
                End If
                If sqlupd <> "" Then
                    newrecord = newrecord + vbCrLf + sqlupd
                End If
                If newrecord <> "" Then
                    myCommand = New MySqlCommand(newrecord, mycn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@year", Strings.Left(CBoGjPeriod.Text, 4))
                    myCommand.Parameters.AddWithValue("@month", Strings.Right(CBoGjPeriod.Text, 2))
                    myCommand.Parameters.AddWithValue("@kom", CBoGjKd.ActiveRow.Cells(1).Text.Trim)
                    ' The factor stored with each new row comes from the Faktor cell of the
                    ' selected component.
                    myCommand.Parameters.AddWithValue("@faktor", CBoGjKd.ActiveRow.Cells(2).Text.Trim)
                    myCommand.Parameters.AddRange(rowparams.ToArray)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            str = ""
            If strstat = "D" Then
                MessageBox.Show("Data telah dihapus ")
            Else
                MessageBox.Show("Data telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        ' The form is cleared after both a successful save and a failed one, so unsaved edits are
        ' dropped.
        mycn.Close()
        Me.Cursor = Cursors.Default
        PClear()

    End Sub

    Private Sub CBoGjPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoGjPeriod.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter reloads the grid only when both choices are filled, then moves to the
                ' component combo.
                If Not CBoGjKd.Text = "" And Not CBoGjPeriod.Text = "" Then
                    PTampil()
                    PTampil1()
                End If
                CBoGjKd.Focus()
        End Select
    End Sub

    Private Sub CBoGjKd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoGjKd.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Same reload as the period combo, then focus moves to the grid for entry.
                If Not CBoGjKd.Text = "" And Not CBoGjPeriod.Text = "" Then
                    PTampil()
                    PTampil1()
                End If
                GrdGaji.Focus()
        End Select
    End Sub



    Private Sub CBoGjKd_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CBoGjKd.RowSelected
        ' Choosing a component reloads the grid at once; PTampil must run before PTampil1 because
        ' PTampil1 only fills rows that PTampil created.
        If Not CBoGjKd.Text = "" And Not CBoGjPeriod.Text = "" Then
            PTampil()
            PTampil1()
        End If
    End Sub

    Private Sub CBoGjPeriod_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoGjPeriod.SelectedValueChanged
        ' Changing the period reloads the same way, so every change of choice discards unsaved
        ' grid edits.
        If Not CBoGjKd.Text = "" And Not CBoGjPeriod.Text = "" Then
            PTampil()
            PTampil1()
        End If
    End Sub

End Class
