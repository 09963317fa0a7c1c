' Loads and edits a salesperson's journey plan. Picking a salesperson in CboSales looks up its
' code in DtSls and calls Ptampil. Ptampil reads the salesperson's cluster and area fields, team
' leader name and active customers from MySQL into the text boxes and the shared DtJP table. The
' loaded text values are kept in the OldStr fields so the KeyUp handlers can tell when the user
' changes them. Switching tabs copies one day's DtJP rows into a fresh table bound to that day's
' grid, or reloads DtServer through Pserver. Edits in the text boxes or GrdAll enable toolbar tool
' 1 only while intEdit is 1.
Imports MySql.Data.MySqlClient
Partial Public Class FrmSalesJP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header boxes and DtJP for sales code strsls. It runs four queries on one
    ''' connection, all filtered by the branch in strgbra. Each reader is closed before the next
    ''' command runs, because a MySQL connection allows only one open reader at a time. Any failure
    ''' shows the message and skips the remaining queries, leaving DtJP with the rows added so far;
    ''' the connection is still closed afterwards.
    ''' </summary>
    Sub Ptampil(ByVal strsls As String)
        Dim sqlstr As String
        Dim conn As New Mysqlconnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' DtJP is emptied before the Try, so a failed load shows an empty or partial plan rather
        ' than the previous salesperson's.
        DtJP.Rows.Clear()
        Try
            Dim currentRow As DataRow
            Dim Dr As MySqlDataReader
            Dim Dr2 As DataRow
            Dim command As MySqlcommand
            Dim i As Integer

            ' team stays 0 when no master_sales row matches, so the leader query then looks up
            ' team code 0.
            Dim team As Integer
            conn.Open()

            sqlstr = "SELECT cluster,subcluster,co,team,area,sales_area FROM `master_sales` where branch=@branch and code=@code"
            command = New MySqlcommand(sqlstr, conn)
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@code", strsls)
            Dr = command.executeReader
            ' If several rows match, the last one wins; if none match, the boxes and OldStr fields
            ' keep the previous salesperson's values.
            Do While Dr.Read = True
                TBoxCluster.Text = IIf(IsDBNull(Dr!cluster), "", Dr!cluster)
                TBoxSCluster.Text = IIf(IsDBNull(Dr!subcluster), "", Dr!subcluster)
                TBoxCO.Text = IIf(IsDBNull(Dr!co), "", Dr!co)
                TBoxArea.Text = IIf(IsDBNull(Dr!area), "", Dr!area)
                TBoxSArea.Text = IIf(IsDBNull(Dr!sales_area), "", Dr!sales_area)
                ' These copies are the baseline the KeyUp handlers compare against to decide
                ' whether the header was edited.
                OldStrCluster = TBoxCluster.Text
                OldStrSCluster = TBoxSCluster.Text
                OldStrCO = TBoxCO.Text
                OldStrArea = TBoxArea.Text
                OldStrSArea = TBoxSArea.Text
                team = IIf(IsDBNull(Dr!team), 0, Dr!team)
            Loop : Dr.Close()
            sqlstr = "select a.leader,b.`name` from `master_sales_team` a,master_sales b " &
            "where a.branch=b.branch and a.leader=b.code " &
            "and a.branch=@branch and a.code=@team"
            command = New MySqlcommand(sqlstr, conn)
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@team", team)
            Dr = command.executeReader
            ' Only the first leader row is used. A null name is shown as 0, and with no row TBoxTL
            ' keeps its earlier text.
            Do While Dr.Read = True
                TBoxTL.Text = IIf(IsDBNull(Dr!name), 0, Dr!name)
                Exit Do
            Loop : Dr.Close()

            sqlstr = "SELECT `code`,`name`,`addr`,`category`,`zip`,`Operator_Id`,`owner_name`,`owner_dateB`,`hp`,`owner_mother`,`owner_religion`,`owner_sex`,`jp_hari` FROM `master_customer` " &
            "where status='1' and branch=@branch and sales=@sales ORDER BY `code`"
            command = New MySqlcommand(sqlstr, conn)
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@sales", strsls)
            Dr = command.executeReader
            ' Customers arrive ordered by code and are numbered from 1 in column 0, so the third
            ' customer gets 3. Columns 4 and 6 start empty, and column 4 is filled by the phone
            ' query below; column 15 is not set here.
            Do While Dr.Read = True
                i = i + 1
                currentRow = DtJP.NewRow
                currentRow(0) = i
                currentRow(1) = IIf(IsDBNull(Dr!name), "", Dr!name)
                currentRow(2) = IIf(IsDBNull(Dr!addr), "", Dr!addr)
                currentRow(3) = IIf(IsDBNull(Dr!zip), "", Dr!zip)
                currentRow(4) = ""
                currentRow(5) = IIf(IsDBNull(Dr!operator_id), "", Dr!operator_id)
                currentRow(6) = ""
                currentRow(7) = IIf(IsDBNull(Dr!owner_name), "", Dr!owner_name)
                ' A missing birth date is replaced by the current date and time rather than left
                ' empty.
                currentRow(8) = IIf(IsDBNull(Dr!owner_dateB), Now(), Dr!owner_dateB)
                currentRow(9) = IIf(IsDBNull(Dr!hp), "", Dr!hp)
                currentRow(10) = IIf(IsDBNull(Dr!owner_mother), "", Dr!owner_mother)
                currentRow(11) = IIf(IsDBNull(Dr!owner_sex), "", Dr!owner_sex)
                currentRow(12) = IIf(IsDBNull(Dr!owner_religion), "", Dr!owner_religion)
                currentRow(13) = IIf(IsDBNull(Dr!jp_hari), "", Dr!jp_hari)
                currentRow(14) = IIf(IsDBNull(Dr!code), "", Dr!code)
                currentRow(16) = IIf(IsDBNull(Dr!category), 0, Dr!category)

                ' A category code above zero is swapped for column 1 of the first DtCat row whose
                ' kode matches. For example, category 3 becomes that row's column 1 value; with no
                ' match, or with category 0, the numeric code stays.
                If currentRow(16) > 0 Then
                    Dim CatRow() As DataRow
                    CatRow = DtCat.Select("kode='" & currentRow(16).ToString.Trim & "'", "kode")
                    For Each Dr2 In CatRow
                        currentRow(16) = Dr2(1)
                        Exit For
                    Next
                End If

                DtJP.Rows.Add(currentRow)
            Loop : Dr.Close()

            ' This is a second pass over the same customers, joined to master_customer_sev; a
            ' customer with several rows there gets one number added per row.
            sqlstr = "SELECT a.code,b.msisdn2 FROM `master_customer` a,`master_customer_sev` b where a.branch=b.branch and a.code=b.cd_cust and a.status='1' and a.branch=@branch and a.sales=@sales"
            command = New MySqlcommand(sqlstr, conn)
            command.Parameters.AddWithValue("@branch", strgbra)
            command.Parameters.AddWithValue("@sales", strsls)
            Dr = command.executeReader
            Dim cd_cust As String
            Do While Dr.Read = True
                cd_cust = IIf(IsDBNull(Dr!code), "", Dr!code)
                Dim empRows2() As DataRow
                Dim empRow As DataRow
                ' Rows are matched on DtJP's cd_cust column against the customer code. Customers
                ' with no service rows keep an empty column 4.
                empRows2 = DtJP.Select("cd_cust='" & cd_cust & "'", "cd_cust")
                For Each empRow In empRows2
                    ' Numbers accumulate as a comma list, so a first value A followed by B gives
                    ' "A, B".
                    If empRow(4).ToString.Trim = "" Then
                        empRow(4) = IIf(IsDBNull(Dr!msisdn2), "", Dr!msisdn2)
                    Else
                        empRow(4) = empRow(4).ToString.Trim & ", " & IIf(IsDBNull(Dr!msisdn2), "", Dr!msisdn2)
                    End If
                Next
            Loop : Dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message())
        End Try
        conn.Close()
        ' Tab 6 is selected whether or not the load succeeded.
        TabC.Tabs(6).Selected = True
    End Sub
    ''' <summary>
    ''' Reloads DtServer with the rs and sd_bayangan values of every master_server row in the
    ''' current branch, turning nulls into empty strings. It is called when tab 8 becomes active and
    ''' reports errors the same way Ptampil does.
    ''' </summary>
    Sub Pserver()
        Dim sqlstr As String
        Dim conn As New Mysqlconnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Clearing first keeps repeated tab switches from appending duplicate rows.
        DtServer.Rows.Clear()
        Try
            Dim currentRow As DataRow
            Dim Dr As MySqlDataReader
            Dim command As MySqlcommand
            conn.Open()

            sqlstr = "SELECT rs,sd_bayangan FROM `master_server` where branch=@branch"

            command = New MySqlcommand(sqlstr, conn)
            command.Parameters.AddWithValue("@branch", strgbra)
            Dr = command.executeReader
            Do While Dr.Read = True
                currentRow = DtServer.NewRow
                currentRow(0) = IIf(IsDBNull(Dr!rs), "", Dr!rs)
                currentRow(1) = IIf(IsDBNull(Dr!sd_bayangan), "", Dr!sd_bayangan)

                DtServer.Rows.Add(currentRow)
            Loop : Dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message())
        End Try
        conn.Close()
    End Sub
    ''' <summary>
    ''' Enter in the salesperson combo moves focus to the first header box, starting the Enter chain
    ''' Cluster, SCluster, CO, Area, SArea.
    ''' </summary>
    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxCluster.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Resolves the displayed salesperson into a code. The first DtSls row whose Sales column
    ''' equals the trimmed combo text supplies column 1 as the code, and Ptampil runs only when that
    ''' code is non-blank. Exceptions here are discarded without a message.
    ''' </summary>
    Private Sub CboSales_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSales.ValueChanged
        Dim strsales As String
        Dim empRow As DataRow
        Try
            strsales = ""
            Dim empRows() As DataRow
            ' Single quotes are doubled so a name containing an apostrophe still forms a valid
            ' DataTable filter literal.
            empRows = DtSls.Select("Sales='" & CboSales.Text.Trim.Replace("'", "''") & "'", "Sales")
            For Each empRow In empRows
                strsales = empRow(1)
                Exit For
            Next
            If strsales.Trim <> "" Then
                Ptampil(strsales)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves to the next box. Any other key compares the text with the value loaded by
    ''' Ptampil, and enables toolbar tool 1 when they differ and intEdit is 1. Typing the original
    ''' text back does not disable the tool again. The handlers below follow the same pattern.
    ''' </summary>
    Private Sub TBoxCluster_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCluster.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSCluster.Focus()
            Case Else
                If Not TBoxCluster.Text = OldStrCluster Then
                    Select Case intEdit
                        Case 1
                            TBarM.Tools(1).SharedProps.Enabled = True
                    End Select
                End If
        End Select
    End Sub
    Private Sub TBoxSCluster_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSCluster.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxCO.Focus()
            Case Else
                If Not TBoxSCluster.Text = OldStrSCluster Then
                    Select Case intEdit
                        Case 1
                            TBarM.Tools(1).SharedProps.Enabled = True
                    End Select
                End If
        End Select
    End Sub

    Private Sub TBoxCO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxCO.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxArea.Focus()
            Case Else
                If Not TBoxCO.Text = OldStrCO Then
                    Select Case intEdit
                        Case 1
                            TBarM.Tools(1).SharedProps.Enabled = True
                    End Select
                End If
        End Select
    End Sub
    Private Sub TBoxArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxArea.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxSArea.Focus()
            Case Else
                If Not TBoxArea.Text = OldStrArea Then
                    Select Case intEdit
                        Case 1
                            TBarM.Tools(1).SharedProps.Enabled = True
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' This is the last box in the chain, so Enter does nothing here.
    ''' </summary>
    Private Sub TBoxSArea_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxSArea.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If Not TBoxSArea.Text = OldStrSArea Then
                    Select Case intEdit
                        Case 1
                            TBarM.Tools(1).SharedProps.Enabled = True
                    End Select
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds one day view each time the active tab changes. All six day grids are unbound first.
    ''' DtRef, an empty copy of DtJP's schema, is then bound to the grid for tabs 0 to 5 and filled
    ''' with that day's rows. Because DtRef is a separate table, edits in a day grid do not reach
    ''' DtJP.
    ''' </summary>
    Private Sub TabC_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabC.ActiveTabChanged
        Grd1.DataSource = ""
        Grd2.DataSource = ""
        Grd3.DataSource = ""
        Grd4.DataSource = ""
        Grd5.DataSource = ""
        Grd6.DataSource = ""
        Dim strHari As String = ""
        Dim DtRef As New DataTable

        Dim empRow, currentRow As DataRow
        DtRef = DtJP.Clone
        ' The string case labels are converted to match the integer Index. Tabs 0 to 5 pick the
        ' day name stored in the hari column, tab 8 reloads the server list, and any other tab
        ' leaves strHari empty.
        Select Case e.Tab.Index
            Case "0"
                strHari = "SENIN"
                Grd1.DataSource = DtRef
                ' Column 0 holds the running number, so it is kept narrow; columns 13 and 15 are
                ' hidden in every day grid.
                Grd1.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd1.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd1.DisplayLayout.Bands(0).Columns(15).Hidden = True
            Case "1"
                strHari = "SELASA"
                Grd2.DataSource = DtRef
                Grd2.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd2.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd2.DisplayLayout.Bands(0).Columns(15).Hidden = True
            Case "2"
                strHari = "RABU"
                Grd3.DataSource = DtRef
                Grd3.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd3.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd3.DisplayLayout.Bands(0).Columns(15).Hidden = True
            Case "3"
                strHari = "KAMIS"
                Grd4.DataSource = DtRef
                Grd4.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd4.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd4.DisplayLayout.Bands(0).Columns(15).Hidden = True
            Case "4"
                strHari = "JUMAT"
                Grd5.DataSource = DtRef
                Grd5.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd5.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd5.DisplayLayout.Bands(0).Columns(15).Hidden = True
            Case "5"
                strHari = "SABTU"
                Grd6.DataSource = DtRef
                Grd6.DisplayLayout.Bands(0).Columns(0).Width = 50
                Grd6.DisplayLayout.Bands(0).Columns(13).Hidden = True
                Grd6.DisplayLayout.Bands(0).Columns(15).Hidden = True
            ' For tab 8 and any other unlisted tab, strHari stays empty, so the copy below puts
            ' rows with an empty hari into a DtRef that no grid shows.
            Case "8"
                Pserver()
        End Select
        Dim i As Integer = 0
        Dim CatRow() As DataRow
        ' For example, on tab 2 the filter is hari='RABU', and matching rows are copied in DtJP
        ' order and renumbered 1, 2, 3 in column 0.
        CatRow = DtJP.Select("hari='" & strHari & "'", "hari")
        For Each empRow In CatRow
            i = i + 1
            currentRow = DtRef.NewRow
            currentRow(0) = i
            currentRow(1) = empRow(1)
            currentRow(2) = empRow(2)
            currentRow(3) = empRow(3)
            currentRow(4) = empRow(4)
            currentRow(5) = empRow(5)
            currentRow(6) = empRow(6)
            currentRow(7) = empRow(7)
            currentRow(8) = empRow(8)
            currentRow(9) = empRow(9)
            currentRow(10) = empRow(10)
            currentRow(11) = empRow(11)
            currentRow(12) = empRow(12)
            currentRow(13) = empRow(13)
            currentRow(14) = empRow(14)
            ' Column 15 is left unset in the copy.
            currentRow(16) = empRow(16)
            DtRef.Rows.Add(currentRow)
        Next
    End Sub


    ''' <summary>
    ''' Only an actual data change while intEdit is 1 counts. The active row's column 15 is then set
    ''' to 1 to mark it changed, and toolbar tool 1 is enabled.
    ''' </summary>
    Private Sub GrdAll_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdAll.CellChange
        If e.Cell.DataChanged Then
            Select Case intEdit
                Case 1
                    GrdAll.ActiveRow.Cells(15).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
            End Select
        End If
    End Sub

    Private Sub GrdAll_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdAll.InitializeLayout
        ' Lets the user select, copy and paste across several cells at once.
        e.Layout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.All
    End Sub

    ''' <summary>
    ''' Makes Up and Down keep editing in the same column: each moves to the neighbouring row and
    ''' sends F2 to put the new cell in edit mode. Delete, Backspace, or having no active cell ends
    ''' the handler early.
    ''' </summary>
    Private Sub GrdAll_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdAll.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then
            Exit Sub
        End If
        If IsNothing(GrdAll.ActiveCell) Then
            Exit Sub
        End If
        Select Case e.KeyCode
            Case Keys.Down
                Dim iCol As Integer = GrdAll.ActiveCell.Column.Index
                ' On the last row Down does nothing. With 10 rows, an active cell at row index 3,
                ' column 5 moves to row index 4, column 5.
                If GrdAll.ActiveRow.Index = (GrdAll.Rows.Count - 1) Then
                Else
                    If GrdAll.ActiveRow.Index < (GrdAll.Rows.Count - 1) Then
                        GrdAll.Rows(GrdAll.ActiveRow.Index + 1).Activate()
                        GrdAll.ActiveRow.Cells(iCol).Activate()
                        SendKeys.Send("{F2}")
                    End If
                End If
            Case Keys.Up
                Dim iCol As Integer = GrdAll.ActiveCell.Column.Index
                ' On the first row Up does nothing; otherwise it moves to the same column one row
                ' higher.
                If GrdAll.ActiveRow.Index > 0 Then
                    GrdAll.Rows(GrdAll.ActiveRow.Index - 1).Activate()
                    GrdAll.ActiveRow.Cells(iCol).Activate()
                    SendKeys.Send("{F2}")
                End If
        End Select
    End Sub
End Class
