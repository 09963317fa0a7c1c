' Fills the shared browse grid with one of four lists read from MySQL: receipts, opening
' receivable balances, stock counts, and invoices still owing money. Every Sub follows the same
' path. It gets a connection from NorneMex1.F_con using the module-level server settings and
' builds a parameterised SELECT filtered by the branch in strgbra, plus, where used, the
' DtpFrom–DtpTo range and the salesperson picked in CboSales. It then fills a DataSet table named
' MyTable, renames its columns to display headers, binds it to DtGrid, and shades rows and sets
' column widths and masks. Later steps address grid columns by position, so the SELECT column
' order and the layout indices must change together.
Imports MySql.Data.MySqlClient
Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists receipt headers from trharfa for the current branch and date range, optionally
    ''' narrowed to one salesperson.
    ''' </summary>
    Sub PViewAR()
        Try
            Dim MyDataset As New DataSet
            Dim conn As New MySqlConnection

            ' The connection is not opened here; MySqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again afterwards.
            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' Dates are passed as yyyy-MM-dd strings so MySQL compares them as dates; BETWEEN
            ' includes both ends, so picking the same day in both pickers returns that single day.
            Dim f1 As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim f2 As String = DtpTo.Value.ToString("yyyy-MM-dd")

            Dim vsales As String
            vsales = ""
            ' A blank combo means no salesperson filter. If the combo has text but no ActiveRow,
            ' the next line throws, and the Catch below reports it instead of loading the grid.
            If CboSales.Text <> "" Then
                vsales = Me.CboSales.ActiveRow.Cells(1).Value
            End If
            Dim MySql As String
            MySql = "select distinct a.`trno`,a.`trdate`,a.`cd_sales`,a.`penerimaan`,a.`remarks` from `trharfa` a where a.`branch`=@branch AND (a.`trdate` BETWEEN @f1 AND @f2) "
            ' The sales condition is only appended when a code was chosen, so the same adapter
            ' serves both the filtered and unfiltered case.
            If vsales.Trim <> "" Then
                MySql = MySql & " and a.`cd_sales`=@sales"
            End If
            MySql = MySql & " order by `trno`"

            Dim MyDatacomd As New MySqlDataAdapter(MySql, conn)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f1", f1)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f2", f2)
            ' @sales is always added; when the condition above was not appended, the query text
            ' simply has no placeholder for it.
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@sales", vsales)
            Dim column As New DataColumn
            Dim i As Short
            Dim msHead As String
            MyDatacomd.Fill(MyDataset, "MyTable")
            ' Column i is renamed in step with the For Each, so i always points at the current
            ' column. Names not listed in the Select Case keep their database name as the header.
            For Each column In MyDataset.Tables("MyTable").Columns
                msHead = column.ColumnName
                Select Case column.ColumnName
                    Case "trno"
                        msHead = "No. Terima"
                    Case "trdate"
                        msHead = "Tgl Terima"
                    Case "cd_sales"
                        msHead = "Salesmen"
                    Case "penerimaan"
                        msHead = "Jumlah Penerimaan"
                    Case "remarks"
                        msHead = "Keterangan"
                End Select
                MyDataset.Tables("MyTable").Columns(i).ColumnName = msHead
                i += 1
            Next
            ' The grid caption tells the user which of the four lists is on screen, since every
            ' view reuses the same DtGrid.
            Me.DtGrid.Text = "Daftar Penerimaan (A/R)"
            ' Binding must come before the row loop below, because DtGrid.Rows only exists once
            ' the grid has a data source.
            Me.DtGrid.DataSource = MyDataset
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Dr As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim atm As Integer
            Dim ibil As Integer
            For Each Dr In Me.DtGrid.Rows
                ' ibil is incremented before the test, so the first, third and fifth rows get the
                ' khaki shading, and even rows keep the default look.
                ibil = ibil + 1
                If ibil Mod 2 = 1 Then
                    Dr.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    Dr.CellAppearance.BackColor2 = System.Drawing.Color.White
                    Dr.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
                ' Replaces the sales code in cell 2 with column 0 of the first DtSales row whose
                ' column 1 matches it after trimming. For example, a cell holding " S01 " becomes
                ' the display value of the DtSales row whose code is "S01"; unmatched codes stay
                ' as they are. This only changes the grid cell, not the database.
                For atm = 0 To DtSales.Rows.Count - 1
                    If Dr.Cells(2).Text.Trim = DtSales.Rows(atm).Item(1).ToString.Trim Then
                        Dr.Cells(2).Value = DtSales.Rows(atm).Item(0)
                        Exit For
                    End If
                Next
            Next

            ' Column 0 is the transaction number; it is shown bold green so the key column stands
            ' out.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            Me.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 120
            Me.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            Me.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            ' Unlike the other masks in this file, this one allows a leading minus sign, so
            ' negative receipt amounts display with their sign.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            Me.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 250
        Catch ex As Exception
            ' Any failure in query, binding or layout ends the Sub here with only a message box,
            ' leaving the grid as far as it got.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists opening receivable balance headers from trharsafa with the same branch, date and
    ''' salesperson filters as PViewAR, but with a type column and two amount columns.
    ''' </summary>
    Sub PViewSaAR()
        Try
            Dim MyDataset As New DataSet
            Dim conn As New MySqlConnection

            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim f1 As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim f2 As String = DtpTo.Value.ToString("yyyy-MM-dd")


            Dim vsales As String
            vsales = ""
            If CboSales.Text <> "" Then
                vsales = Me.CboSales.ActiveRow.Cells(1).Value
            End If
            Dim MySql As String
            ' Column order here is trno, trdate, jenis, cd_sales, tagihan, penerimaan, remarks;
            ' the row loop and layout below rely on jenis at index 2 and cd_sales at index 3.
            MySql = "select distinct `trno`,`trdate`,`jenis`,`cd_sales`,`tagihan`,`penerimaan`,`remarks` from `trharsafa` where `branch`=@branch AND (`trdate` BETWEEN @f1 AND @f2) "
            If vsales.Trim <> "" Then
                MySql = MySql & " and `cd_sales`=@sales"
            End If
            MySql = MySql & " order by `trno`"

            Dim MyDatacomd As New MySqlDataAdapter(MySql, conn)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f1", f1)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f2", f2)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@sales", vsales)
            Dim column As New DataColumn
            Dim i As Short
            Dim msHead As String
            MyDatacomd.Fill(MyDataset, "MyTable")
            For Each column In MyDataset.Tables("MyTable").Columns
                msHead = column.ColumnName
                Select Case column.ColumnName
                    Case "trno"
                        msHead = "No. AR"
                    Case "trdate"
                        msHead = "Tgl AR"
                    Case "jenis"
                        msHead = "Jenis"
                    Case "cd_sales"
                        msHead = "Admin\Sales"
                    Case "tagihan"
                        msHead = "Jumlah Tagihan"
                    Case "penerimaan"
                        msHead = "Jumlah Penerimaan"
                    Case "remarks"
                        msHead = "Keterangan"
                End Select
                ' Renaming happens before binding, so the grid columns take these headers
                ' directly.
                MyDataset.Tables("MyTable").Columns(i).ColumnName = msHead
                i += 1
            Next
            Me.DtGrid.Text = "Daftar Saldo Awal (A/R)"
            Me.DtGrid.DataSource = MyDataset
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Dr As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim atm As Integer
            Dim ibil As Integer
            For Each Dr In Me.DtGrid.Rows
                ibil = ibil + 1
                If ibil Mod 2 = 1 Then
                    Dr.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    Dr.CellAppearance.BackColor2 = System.Drawing.Color.White
                    Dr.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
                ' The type code in cell 2 is turned into a readable label: "1" and "2" get their
                ' own text, and any other value is left unchanged.
                Select Case Dr.Cells(2).Text.Trim
                    Case "1"
                        Dr.Cells(2).Value = "Saldo Awal (A\R)"
                    Case "2"
                        Dr.Cells(2).Value = "(A\R) Admin"
                End Select
                ' Sales codes sit in cell 3 in this list because the type column comes before
                ' them.
                For atm = 0 To DtSales.Rows.Count - 1
                    If Dr.Cells(3).Text.Trim = DtSales.Rows(atm).Item(1).ToString.Trim Then
                        Dr.Cells(3).Value = DtSales.Rows(atm).Item(0)
                        Exit For
                    End If
                Next
            Next

            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            Me.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 180

            ' Both amount columns, index 4 for billed and index 5 for received, get the same
            ' currency mask and width so they line up for comparison.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            Me.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
            Me.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            Me.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            Me.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            Me.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            ' Column 6 is the remarks column and gets the widest setting of this view.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 300
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists stock count headers from trhsopfa for the branch and date range; there is no
    ''' salesperson filter and no code lookup, only shading and layout.
    ''' </summary>
    Sub PViewSOP()
        Try
            Dim MyDataset As New DataSet
            Dim conn As New MySqlConnection

            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim f1 As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim f2 As String = DtpTo.Value.ToString("yyyy-MM-dd")

            Dim MySql As String
            ' The query is fixed, so only the branch and the two dates are bound as parameters.
            MySql = "select distinct `trno`,`trdate`,`remarks` from `trhsopfa` where `branch`=@branch AND (`trdate` BETWEEN @f1 AND @f2) order by `trno`"
            Dim MyDatacomd As New MySqlDataAdapter(MySql, conn)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f1", f1)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@f2", f2)
            Dim column As New DataColumn
            Dim i As Short
            Dim msHead As String
            MyDatacomd.Fill(MyDataset, "MyTable")
            For Each column In MyDataset.Tables("MyTable").Columns
                msHead = column.ColumnName
                Select Case column.ColumnName
                    Case "trno"
                        msHead = "No. SOP"
                    Case "trdate"
                        msHead = "Tgl SOP"
                    Case "remarks"
                        msHead = "Keterangan"
                End Select
                MyDataset.Tables("MyTable").Columns(i).ColumnName = msHead
                i += 1
            Next
            Me.DtGrid.Text = "Daftar Stok Opname"
            Me.DtGrid.DataSource = MyDataset
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Dr As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ibil As Integer
            ' Only the alternating shading is applied here, since this list has no sales code
            ' column to translate.
            For Each Dr In Me.DtGrid.Rows
                ibil = ibil + 1
                If ibil Mod 2 = 1 Then
                    Dr.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    Dr.CellAppearance.BackColor2 = System.Drawing.Color.White
                    Dr.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next

            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Index 1 is the date and index 2 the remarks, matching the three-column SELECT above.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 120
            Me.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists invoices from trhinvfa whose billed amount minus received amount is above zero, for
    ''' the branch and optionally one salesperson. The query has no date condition, so the whole
    ''' outstanding balance is shown whatever the pickers hold.
    ''' </summary>
    Sub PViewRefInv()
        Try
            Dim MyDataset As New DataSet
            Dim conn As New MySqlConnection

            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim f1 As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim f2 As String = DtpTo.Value.ToString("yyyy-MM-dd")

            Dim vsales As String
            vsales = ""
            If CboSales.Text <> "" Then
                vsales = Me.CboSales.ActiveRow.Cells(1).Value
            End If
            Dim MySql As String
            ' First branch of the UNION: invoices with type_cust '1' take their name from
            ' master_branch, joined on branch and code. Outstanding is computed as tagihan minus
            ' penerimaan; for example, 1,000,000 billed with 400,000 received gives 600,000, and
            ' that row is kept because it is above zero.
            MySql = "select distinct a.`trno`,a.`trdate`,a.`cd_sales`,b.`name`,a.`ref_cons`,a.`ref_no`,a.`tagihan`-a.`penerimaan` as `tagihan`,a.`dt_due_pay`,a.`type_cust` from `trhinvfa` a, `master_branch` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and a.`type_cust`='1' AND a.`branch`=@branch and a.`tagihan`-a.`penerimaan`>0 "
            If vsales.Trim <> "" Then
                MySql = MySql & " and a.`cd_sales`=@sales"
            End If
            ' Second branch: type_cust '2' looks the name up in master_supplier. The sales filter
            ' must be appended to each branch separately, or it would only narrow the last SELECT.
            MySql = MySql & " UNION select distinct c.`trno`,c.`trdate`,c.`cd_sales`,d.`name`,c.`ref_cons`,c.`ref_no`,c.`tagihan`-c.`penerimaan` as `tagihan`,c.`dt_due_pay`,c.`type_cust` from `trhinvfa` c, `master_supplier` d where c.`branch`=d.`branch` and c.`cd_cust`=d.`code` and c.`type_cust`='2' AND c.`branch`=@branch and c.`tagihan`-c.`penerimaan`>0 "
            If vsales.Trim <> "" Then
                MySql = MySql & " and c.`cd_sales`=@sales"
            End If
            ' Third branch: type_cust '3' uses master_customer. UNION without ALL drops rows that
            ' are identical across branches, and column names come from the first SELECT.
            MySql = MySql & " UNION select distinct e.`trno`,e.`trdate`,e.`cd_sales`,f.`name`,e.`ref_cons`,e.`ref_no`,e.`tagihan`-e.`penerimaan` as `tagihan`,e.`dt_due_pay`,e.`type_cust` from `trhinvfa` e, `master_customer` f where e.`branch`=f.`branch` and e.`cd_cust`=f.`code` and e.`type_cust`='3' AND e.`branch`=@branch and e.`tagihan`-e.`penerimaan`>0 "
            If vsales.Trim <> "" Then
                MySql = MySql & " and e.`cd_sales`=@sales"
            End If

            Dim MyDatacomd As New MySqlDataAdapter(MySql, conn)
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            ' Only @branch and @sales are bound, because these are the only placeholders the union
            ' uses.
            MyDatacomd.SelectCommand.Parameters.AddWithValue("@sales", vsales)
            Dim column As New DataColumn
            Dim i As Short
            Dim msHead As String
            ' Resulting column order: trno, trdate, cd_sales, name, ref_cons, ref_no, tagihan,
            ' dt_due_pay, type_cust; the layout below depends on these positions.
            MyDatacomd.Fill(MyDataset, "MyTable")
            For Each column In MyDataset.Tables("MyTable").Columns
                msHead = column.ColumnName
                ' type_cust has no case here, so it keeps its database name, which does not matter
                ' because that column is hidden below.
                Select Case column.ColumnName
                    Case "trno"
                        msHead = "No. INV"
                    Case "trdate"
                        msHead = "Tgl INV"
                    Case "cd_sales"
                        msHead = "Salesmen"
                    Case "name"
                        msHead = "Nama Pelanggan"
                    Case "ref_cons"
                        msHead = "Jenis Referensi"
                    Case "ref_no"
                        msHead = "No. Referensi"
                    Case "dt_due_pay"
                        msHead = "Tgl Jatuh Tempo"
                    Case "tagihan"
                        msHead = "Jlh Tagihan"
                End Select
                MyDataset.Tables("MyTable").Columns(i).ColumnName = msHead
                i += 1
            Next
            Me.DtGrid.Text = "Daftar Invoice"
            Me.DtGrid.DataSource = MyDataset
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Dr As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim atm As Integer
            Dim ibil As Integer
            For Each Dr In Me.DtGrid.Rows
                ibil = ibil + 1
                If ibil Mod 2 = 1 Then
                    Dr.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    Dr.CellAppearance.BackColor2 = System.Drawing.Color.White
                    Dr.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
                ' As in PViewAR, cell 2 holds the sales code and is replaced with its DtSales
                ' display value.
                For atm = 0 To DtSales.Rows.Count - 1
                    If Dr.Cells(2).Text.Trim = DtSales.Rows(atm).Item(1).ToString.Trim Then
                        Dr.Cells(2).Value = DtSales.Rows(atm).Item(0)
                        Exit For
                    End If
                Next
            Next

            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            Me.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 70
            Me.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
            Me.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 40
            ' Index 6 is the computed outstanding amount, shown with the currency mask and no
            ' minus sign, which fits because the query only returns positive balances.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            Me.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 150
            Me.DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            Me.DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 70
            ' type_cust was only needed to pick the master table in the query, so it is hidden
            ' from the user.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(8).Hidden = True
            ' Due date and invoice number are both marked as ascending sort columns, because the
            ' SQL has no ORDER BY.
            Me.DtGrid.DisplayLayout.Bands(0).Columns(7).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
            Me.DtGrid.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)

        End Try
    End Sub
End Class
