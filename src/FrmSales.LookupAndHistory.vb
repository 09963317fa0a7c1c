' Handles input and lookups for the sales form. Key handlers on three numeric boxes turn on
' toolbar tool 1 once a value differs from its stored old value and the mode flag allows it. FBrw
' and FTampilnik look up an employee by nik in the personalia database, and the two history
' loaders fill DTHistory and DtHP for one sales code in the current branch strgbra. The grid
' handlers either write flag changes straight to master_sales or mark a row as changed. Much of
' the state is shared class-level fields (intEdit, intCreate, boobaru, mySQL, the mybrw fields),
' so a call can overwrite values another method left behind.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmSales
    Inherits System.Windows.Forms.Form

#Region "Control"
    ''' <summary>
    ''' Enter moves focus to TBoxTSevI. Any other key enables tool 1 only when the value differs
    ''' from OldDecTargetB; boobaru True checks intCreate, otherwise intEdit is checked. The check
    ''' runs on each KeyUp and nothing disables the tool here, so typing back to the old value
    ''' leaves it enabled.
    ''' </summary>
    Private Sub TBoxTSevB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTSevB.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxTSevI.Focus()
            Case Else
                If TBoxTSevB.Value = OldDecTargetB Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same rule as TBoxTSevB, with OldDecTargetI as the baseline and Enter moving on to
    ''' TBoxAutoDep.
    ''' </summary>
    Private Sub TBoxTSevi_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTSevI.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxAutoDep.Focus()
            Case Else
                If TBoxTSevI.Value = OldDecTargetI Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Last box in the Enter chain, so Enter does nothing; other keys follow the same enable rule
    ''' against OldDecAutoDep.
    ''' </summary>
    Private Sub TBoxAutoDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxAutoDep.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxAutoDep.Value = OldDecAutoDep Then Exit Sub
                If boobaru = True Then
                    If intCreate = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                Else
                    If intEdit = 1 Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Clears all shared mybrw and mybrwcol fields first, so no earlier browse result can leak into
    ''' this one. Only the "nik" kind (any case) builds a dialog; any other myvar1 returns myvar2
    ''' unchanged. After the dialog closes, a non-empty mybrw1 replaces myvar2 as the result.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = "" : mybrw2 = "" : mybrw3 = "" : mybrw4 = ""
        mybrwcol1 = "" : mybrwcol2 = "" : mybrwcol3 = ""
        Dim mySQL As String = "" : Dim dscmd1 As New DataSet
        Select Case LCase(myvar1)
            Case "nik"
                mybrwcol1 = "2"
                Dim dgrid1 As New FrmBrowse
                Dim mycn1 As New MySqlConnection
                mycn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' nik is selected twice. Column 0 is later padded and masked for display, so the
                ' hidden third copy, nika, keeps the raw value for the prefix search below.
                mySQL = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` order by `namek`"
                Dim myda1 As New MySqlDataAdapter(mySQL, mycn1)
                Dim mydt1 As New DataColumn
                Dim a As Short, i As Integer, hdrname As String
                myda1.Fill(dscmd1, "MyTable")
                ' Renames columns by running position a, which assumes the enumeration order
                ' matches the column index.
                For Each mydt1 In dscmd1.Tables("MyTable").Columns
                    hdrname = mydt1.ColumnName
                    Select Case hdrname
                        Case "nik" : hdrname = "NIK"
                        Case "namek" : hdrname = "Nama Karyawan"
                    End Select
                    dscmd1.Tables("MyTable").Columns.Item(a).ColumnName = hdrname
                    a = a + 1
                Next
                dgrid1.DtGrid.Text = "Daftar Karyawan"
                dgrid1.DtGrid.DataSource = dscmd1 : dgrid1.DtGrid.DataMember = "MyTable"
                dgrid1.Name = "frmBrowse"
                For Each mywkk In dgrid1.DtGrid.Rows
                    ' Right-aligns the nik by padding with ten spaces and keeping the last ten
                    ' characters: "12345" becomes "     12345", and anything longer than ten
                    ' characters loses its leading characters.
                    mywkk.Cells(0).Value = Microsoft.VisualBasic.Right((Space(10) & mywkk.Cells(0).Value.ToString.Trim), 10)
                    i = i + 1
                    ' i starts counting at 1, so the first, third, fifth rows and so on get the
                    ' tinted background.
                    If i Mod 2 = 1 Then
                        mywkk.CellAppearance.BackColor = Color.Thistle : mywkk.CellAppearance.BackColor2 = Color.GhostWhite : mywkk.CellAppearance.BackGradientStyle = 0
                    End If
                Next
                dgrid1.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                dgrid1.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = 1
                dgrid1.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                dgrid1.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                dgrid1.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True

                ' Case-insensitive prefix match against the raw nika column: myvar2 "12" activates
                ' the first row, in name order, whose nik starts with "12". Left returns the whole
                ' text when it is shorter than the prefix.
                If myvar2.Trim <> "" Then
                    For Each mywkk In dgrid1.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(mywkk.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            mywkk.Activated = True : Exit For
                        End If
                    Next
                End If
                dgrid1.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
                dgrid1.Dispose() : dscmd1.Dispose()
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Uses the shared mycn, mySQL and myCommand fields, not locals. Returns True when at least one
    ''' row matches, and only then writes strnik into TBoxNik. On an exception it shows the message
    ''' and returns False; the connection is closed after the Try either way.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct `nik`,`namek` from `apk_pribadi` where `nik`=@nik"
        Dim tampil As Boolean = False

        Try
            mycn.Open()
            Dim myreader As MySqlDataReader

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myreader = myCommand.ExecuteReader()

            Dim name As String = ""
            While myreader.Read()
                TBoxNik.Text = strnik
                tampil = True
            End While
            myreader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return tampil
    End Function
    ''' <summary>
    ''' Clears DTHistory and rebuilds it from master_sales_log for this sales code and branch, in
    ''' date order, numbering rows from 1. Tools 1 and 2 are disabled first, and nothing here turns
    ''' them back on.
    ''' </summary>
    Sub PtampilHis(ByVal strkey As String)
        Dim j As Integer
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        DTHistory.Rows.Clear()
        Try
            mycn.Open()
            Dim sqlstr As String = "SELECT `tgl_level`,`level`,`tgl_masuk_tim`,`tgl_keluar_tim`,`tim` FROM `master_sales_log` WHERE `sales`=@sales AND `branch`=@branch ORDER By `date`"
            Dim Cmd As New MySqlCommand(sqlstr, mycn)
            Cmd.Parameters.AddWithValue("@sales", strkey)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Dim reader As MySqlDataReader = Cmd.ExecuteReader

            Dim a As Integer, c, d As String
            ' The date editors act as converters. Each date cell is written only when the editor's
            ' Value passes IsDate, so a null date leaves the table cell empty.
            Dim tgl_level, tgl_masuk_tim, tgl_keluar_tim As New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
            While reader.Read
                c = IIf(IsDBNull(reader("level")) = True, "", reader("level"))
                d = IIf(IsDBNull(reader("tim")) = True, "", reader("tim"))
                ' A stored "0" counts as no level or no team, the same as a null.
                c = IIf(c = "0", "", c)
                d = IIf(d = "0", "", d)
                tgl_level.Value = IIf(IsDBNull(reader("tgl_level")) = True, "", reader("tgl_level"))
                tgl_masuk_tim.Value = IIf(IsDBNull(reader("tgl_masuk_tim")) = True, "", reader("tgl_masuk_tim"))
                tgl_keluar_tim.Value = IIf(IsDBNull(reader("tgl_keluar_tim")) = True, "", reader("tgl_keluar_tim"))
                ' Replaces the level code with the first combo item whose last ten characters,
                ' trimmed, equal it. For example, code "3" matches an item ending in "3" within
                ' its last ten characters, and the whole item text goes into column 2. With no
                ' match the raw code stays.
                For x As Short = 0 To Me.CBoxLevel.Items.Count - 1
                    If c = Microsoft.VisualBasic.Right(CBoxLevel.Items.Item(x), 10).Trim Then
                        c = CBoxLevel.Items.Item(x) : Exit For
                    End If
                Next
                ' Column layout: 0 running number, 1 level date, 2 level, 3 team entry date, 4
                ' team exit date, 5 team code.
                Dim r As DataRow = DTHistory.NewRow()
                a = a + 1 : r(0) = a
                If IsDate(tgl_level.Value) = True Then r(1) = tgl_level.Value
                r(2) = c ' level
                If IsDate(tgl_masuk_tim.Value) = True Then r(3) = tgl_masuk_tim.Value
                If IsDate(tgl_keluar_tim.Value) = True Then r(4) = tgl_keluar_tim.Value
                r(5) = d ' tim code
                DTHistory.Rows.Add(r)
            End While
            reader.Close()

            'Get Tim Name
            sqlstr = "SELECT `code`,`name` FROM `master_sales_team` WHERE `branch`=@branch ORDER By `code`"
            Cmd = New MySqlCommand(sqlstr, mycn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            reader = Cmd.ExecuteReader

            Dim code, name As String
            While reader.Read
                code = IIf(IsDBNull(reader("code")) = True, "", reader("code"))
                name = IIf(IsDBNull(reader("name")) = True, "", reader("name"))

                For Each mywork As System.Data.DataRow In DTHistory.Rows
                    If mywork(5) = code Then mywork(5) = name
                Next
            End While
            reader.Close()
        Catch exp As Exception
            MessageBox.Show("Error Code " & exp.Message)
        End Try

        mycn.Close()
        ' Stripes the odd rows of GrdHistory. It runs even when the queries failed, in which case
        ' the table was already cleared.
        For Each mywkk In GrdHistory.Rows
            j = j + 1
            If j Mod 2 = 1 Then
                mywkk.CellAppearance.BackColor = Color.Khaki : mywkk.CellAppearance.BackColor2 = Color.White : mywkk.CellAppearance.BackGradientStyle = 0
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same pattern as PtampilHis for phone changes from master_sales_history, ordered by change
    ''' date. Column 0 is a running number, 1 the change date when valid, and 2 the phone, empty on
    ''' null.
    ''' </summary>
    Sub PtampilHishP(ByVal strkey As String)
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        DtHP.Rows.Clear()
        Dim j As Integer
        Try
            mycn.Open()
            Dim sqlstr As String = "SELECT `hp`,`tgl_ganti_hp` FROM `master_sales_history` WHERE `sales`=@sales AND `branch`=@branch ORDER By `tgl_ganti_hp`"
            Dim Cmd As New MySqlCommand(sqlstr, mycn)
            Cmd.Parameters.AddWithValue("@sales", strkey)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Dim reader As MySqlDataReader = Cmd.ExecuteReader

            Dim a As Integer
            Dim tgl_ganti_hp As New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
            While reader.Read
                tgl_ganti_hp.Value = IIf(IsDBNull(reader("tgl_ganti_hp")) = True, "", reader("tgl_ganti_hp"))
                Dim r As DataRow = DtHP.NewRow()
                a = a + 1 : r(0) = a
                If IsDate(tgl_ganti_hp.Value) = True Then r(1) = tgl_ganti_hp.Value
                r(2) = IIf(IsDBNull(reader("hp")) = True, "", reader("hp"))
                DtHP.Rows.Add(r)
            End While
            reader.Close()
        Catch exp As Exception
            MessageBox.Show("Error Code " & exp.Message)
        End Try

        mycn.Close()
        For Each mywkk In GrdHistoryHp.Rows
            j = j + 1
            If j Mod 2 = 1 Then
                mywkk.CellAppearance.BackColor = Color.Khaki : mywkk.CellAppearance.BackColor2 = Color.White : mywkk.CellAppearance.BackGradientStyle = 0
            End If
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' When intEdit is 0 the edit is reverted. Otherwise only the active, ar and dep_unit columns
    ''' write to master_sales, storing 0 when the cell Value is 1 and 1 otherwise. The target row is
    ''' keyed by strgbra and the active row's cell 1 text; other columns change nothing in the
    ''' database.
    ''' </summary>
    Private Sub GrdSales_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSales.CellChange
        If e.Cell.DataChanged Then
            If intEdit = 0 Then
                e.Cell.CancelUpdate() : GrdSales.Refresh()
            Else
                mySQL = ""
                Select Case e.Cell.Column.Key.ToLower
                    Case "active" : mySQL = "UPDATE `master_sales` SET `status`=" & If(e.Cell.Value = 1, 0, 1) & " WHERE `branch`=@branch and `code`=@code"
                    Case "ar" : mySQL = "UPDATE `master_sales` SET `ar`=" & If(e.Cell.Value = 1, 0, 1) & " WHERE `branch`=@branch and `code`=@code"
                    Case "dep_unit" : mySQL = "UPDATE `master_sales` SET `dep_unit`=" & If(e.Cell.Value = 1, 0, 1) & " WHERE `branch`=@branch and `code`=@code"

                End Select

                If mySQL <> "" Then
                    Dim mycn As New MySqlConnection
                    Dim myCommand As New MySqlCommand

                    mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                    Try
                        mycn.Open()
                        myCommand = New MySqlCommand(mySQL, mycn)
                        myCommand.Parameters.AddWithValue("@branch", strgbra)
                        myCommand.Parameters.AddWithValue("@code", GrdSales.ActiveRow.Cells(1).Text)
                        myCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                        ' A failed update also reverts the cell, so the grid does not show a value
                        ' the database lacks.
                        e.Cell.CancelUpdate() : GrdSales.Refresh()
                    End Try
                    mycn.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' In edit mode, any change sets cell 19 of the active row to 1 as a changed marker and enables
    ''' tool 1. Unlike GrdSales, an edit made while intEdit is not 1 is left in place.
    ''' </summary>
    Private Sub GrdNilai_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdNilai.CellChange
        If e.Cell.DataChanged Then
            If intEdit = 1 Then
                GrdNilai.ActiveRow.Cells(19).Value = 1
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

End Class
