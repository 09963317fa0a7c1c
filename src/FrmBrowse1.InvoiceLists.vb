' Fills the form's grid DtGrid with one of three browse lists read from MySQL: invoices or faktur
' numbers from trhinvfa, or requests from trhppjfa. Each list is limited to the branch in strgbra
' and to the inclusive date range of DtpFrom and DtpTo. Each method builds a UNION query and binds
' its parameters, then fills a DataSet table named "MyTable" and renames its columns to display
' captions. It then binds the table to the grid, walks the grid rows to shade alternate rows, and
' formats columns by position. Because the layout steps address columns by index, they depend on
' the exact order of the select list. Any exception in a method is caught and shown in a message
' box, so formatting after the failing step is skipped.
Imports MySql.Data.MySqlClient
Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists invoices together with the counterpart name, the salesman name and the billed and
    ''' received amounts, optionally filtered to the salesman chosen in CboSales.
    ''' </summary>
    Public Sub Pviewinv()
        Try
            Dim MyDtSet As New DataSet
            Dim MyCon As New MySqlConnection
            ' The connection is passed to the adapter without being opened here, because
            ' DataAdapter.Fill opens a closed connection itself and closes it again afterwards.
            MyCon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)


            Dim MyAdapter As MySqlDataAdapter
            Dim iItem As Int16
            Dim Str1, strFrom, strTo As String
            Dim sql As String
            Dim Rw As Integer
            Dim MyDString, MyDString1 As String
            Dim ix As Integer
            ' Dates are sent as yyyy-MM-dd strings, so BETWEEN includes both end days; if trdate
            ' holds a time of day, rows later than midnight on the To day fall outside the range.
            strFrom = (DtpFrom.Value).ToString("yyyy-MM-dd")
            strTo = (DtpTo.Value).ToString("yyyy-MM-dd")

            Str1 = ""
            ' A non-empty combo text means a salesman is chosen, and the sales code is read from
            ' the second cell of the active row; text with no active row raises an error that the
            ' Catch reports.
            If CboSales.Text <> "" Then
                Str1 = (Me.CboSales.ActiveRow.Cells(1).Value)
            End If


            ' The first UNION part takes type_cust '1' and resolves cd_cust against master_branch;
            ' the supplier part takes '2' and the customer part takes '3'. A row with any other
            ' type_cust, or one with no match in its name table, is not listed. The counterpart
            ' name is aliased namex so it does not clash with the salesman's `name`.
            sql = "select distinct a.`trno`,a.`trdate`,a.`type`,a.`type_cust`,a.`kd_cbg`,a.`no_faktur`,c.`name` as namex,b.`name`,a.`Remarks`,a.`tagihan`,a.`penerimaan` " & _
                  " from `trhinvfa` a, `master_sales` b,`master_branch` c" & _
                  " where a.`cd_sales`=b.`code` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_cust`=c.`code` and a.`type_cust`='1' and" & _
                  " a.`branch`=@branch AND (a.`trdate` BETWEEN @dateFrom AND @dateTo) "

            ' Each SELECT in a UNION has its own WHERE, so the salesman condition must be appended
            ' to all three parts, and all of them share the single @sales parameter.
            If Str1.Trim <> "" Then
                sql = sql & " and a.`cd_sales`=@sales"
            End If
            sql = sql & " UNION select distinct ab.`trno`,ab.`trdate`,ab.`type`,ab.`type_cust`,ab.`kd_cbg`,ab.`no_faktur`,cb.`name` as namex,bb.`name`,ab.`Remarks`,ab.`tagihan`,ab.`penerimaan` " & _
                      " from `trhinvfa` ab, `master_sales` bb,`master_supplier` cb" & _
                      " where ab.`cd_sales`=bb.`code` and ab.`branch`=bb.`branch` and ab.`branch`=cb.`branch` and ab.`cd_cust`=cb.`code` and ab.`type_cust`='2' and" & _
                      " ab.`branch`=@branch AND (ab.`trdate` BETWEEN @dateFrom AND @dateTo) "

            If Str1.Trim <> "" Then
                sql = sql & " and ab.`cd_sales`=@sales"
            End If
            sql = sql & " UNION select distinct ac.`trno`,ac.`trdate`,ac.`type`,ac.`type_cust`,ac.`kd_cbg`,ac.`no_faktur`,cc.`name` as namex,bc.`name`,ac.`Remarks`,ac.`tagihan`,ac.`penerimaan` " & _
                      " from `trhinvfa` ac, `master_sales` bc,`master_customer` cc" & _
                      " where ac.`cd_sales`=bc.`code` and ac.`branch`=bc.`branch` and ac.`branch`=cc.`branch` and ac.`cd_cust`=cc.`code` and ac.`type_cust`='3' and" & _
                      " ac.`branch`=@branch AND (ac.`trdate` BETWEEN @dateFrom AND @dateTo) "

            If Str1.Trim <> "" Then
                sql = sql & " and ac.`cd_sales`=@sales"
            End If

            MyAdapter = New MySqlDataAdapter(sql, MyCon)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateFrom", strFrom)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateTo", strTo)
            ' This is the same test that added "@sales" to the SQL, which keeps the placeholder
            ' and its parameter in step; either one without the other makes the query fail.
            If Str1.Trim <> "" Then
                MyAdapter.SelectCommand.Parameters.AddWithValue("@sales", Str1)
            End If
            Dim MyDCol As New DataColumn

            ' UNION without ALL drops rows that are identical in every selected field, so a row
            ' appears once even if the joins produce it several times.
            MyAdapter.Fill(MyDtSet, "MyTable")
            ' Columns are renamed through the running position iItem, which advances in step with
            ' the For Each order. Names without a Case, such as type_cust, keep their database
            ' name.
            For Each MyDCol In MyDtSet.Tables("MyTable").Columns
                MyDString = MyDCol.ColumnName

                Select Case MyDCol.ColumnName
                    Case "trno"
                        MyDString = "No. Invoice"
                    Case "trdate"
                        MyDString = "Tgl Invoice"
                    Case "type"
                        MyDString = "Tipe Invoice"
                    Case "kd_cbg"
                        MyDString = "Kode Cabang"
                    Case "no_faktur"
                        MyDString = "No. Faktur"
                    Case "name"
                        MyDString = "Salesman"
                    Case "namex"
                        MyDString = "Pelanggan"
                    Case "Remarks"
                        MyDString = "Keterangan"
                    Case "tagihan"
                        MyDString = "Jlh Tagihan"
                    Case "penerimaan"
                        MyDString = "Jlh Penerimaan Pembayaran"

                End Select
                MyDtSet.Tables("MyTable").Columns(iItem).ColumnName = MyDString
                iItem = iItem + 1
            Next
            ' The primary key is set after renaming, so it must use the caption "No. Invoice"; if
            ' two rows share a trno, setting the key throws and the grid is left unbound.
            Dim MyDcol1(1) As DataColumn
            MyDcol1(0) = MyDtSet.Tables("MyTable").Columns("No. Invoice")
            MyDtSet.Tables("MyTable").PrimaryKey = MyDcol1
            Me.DtGrid.Text = "Daftar No. Invoice"
            Me.DtGrid.DataSource = MyDtSet
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse1"

            ' For each grid row, column 2 (type) is replaced by the label in DtTipe column 1 whose
            ' code in column 0 matches after trimming. The first match wins, and codes with no
            ' match stay as they are.
            For Each URow In DtGrid.Rows
                For ix = 0 To DtTipe.Rows.Count - 1
                    If URow.Cells(2).Text.Trim = DtTipe.Rows(ix).Item(0).ToString.Trim Then
                        URow.Cells(2).Value = DtTipe.Rows(ix).Item(1)
                        Exit For
                    End If
                Next
                MyDString1 = URow.Cells(3).Text.Trim

                ' Rw counts rows from 1, so rows 1, 3, 5 and so on get the Khaki background,
                ' giving alternate shading.
                Rw = Rw + 1
                If Rw Mod 2 = 1 Then
                    URow.CellAppearance.BackColor = Color.Khaki
                    URow.CellAppearance.BackColor2 = Color.White
                    URow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next
            ' The indexes follow the select order: 0 trno, 3 type_cust (hidden), 6 namex, 7
            ' salesman name, 8 Remarks, 9 tagihan and 10 penerimaan. Adding a field before any of
            ' them shifts every later index.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(3).Hidden = True


            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 200

            ' IncludeBoth shows the mask's literals and prompt characters. The mask formats the
            ' amount as Rupiah with group separators, a leading minus slot and two decimals.
            DtGrid.DisplayLayout.Bands(0).Columns(9).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(9).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(9).MaskInput = "{LOC}Rp. -n,nnn,nnn,nnn,nnn,nnn.nn"

            DtGrid.DisplayLayout.Bands(0).Columns(10).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(10).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(10).MaskInput = "{LOC}Rp. -n,nnn,nnn,nnn,nnn,nnn.nn"

            ' This marks column 0 as sorted ascending, so the grid orders rows by invoice number.
            DtGrid.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists faktur numbers through the same query, rename and format steps as Pviewinv, but with
    ''' no_faktur as the first field and no amounts, remarks or branch code. No primary key is set,
    ''' so one trno can appear on several rows.
    ''' </summary>
    Public Sub PviewFaktur()
        Try
            Dim MyDtSet As New DataSet
            Dim MyCon As New MySqlConnection
            MyCon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)


            Dim MyAdapter As MySqlDataAdapter
            Dim iItem As Int16
            Dim Str1, strFrom, strTo As String
            Dim sql As String
            Dim Rw As Integer
            Dim MyDString, MyDString1 As String
            Dim ix As Integer
            strFrom = (DtpFrom.Value).ToString("yyyy-MM-dd")
            strTo = (DtpTo.Value).ToString("yyyy-MM-dd")

            Str1 = ""
            If CboSales.Text <> "" Then
                Str1 = (Me.CboSales.ActiveRow.Cells(1).Value)
            End If


            ' The select order here is no_faktur, trno, trdate, type, type_cust, namex, name, and
            ' all the column indexes below depend on it.
            sql = "select distinct a.`no_faktur`,a.`trno`,a.`trdate`,a.`type`,a.`type_cust`,c.`name` as namex,b.`name`" & _
                  " from `trhinvfa` a, `master_sales` b,`master_branch` c" & _
                  " where a.`cd_sales`=b.`code` and a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_cust`=c.`code` and a.`type_cust`='1' and" & _
                  " a.`branch`=@branch AND (a.`trdate` BETWEEN @dateFrom AND @dateTo) "

            If Str1.Trim <> "" Then
                sql = sql & " and a.`cd_sales`=@sales"
            End If
            sql = sql & " UNION select distinct ab.`no_faktur`,ab.`trno`,ab.`trdate`,ab.`type`,ab.`type_cust`,cb.`name` as namex,bb.`name`" & _
                      " from `trhinvfa` ab, `master_sales` bb,`master_supplier` cb" & _
                      " where ab.`cd_sales`=bb.`code` and ab.`branch`=bb.`branch` and ab.`branch`=cb.`branch` and ab.`cd_cust`=cb.`code` and ab.`type_cust`='2' and" & _
                      " ab.`branch`=@branch AND (ab.`trdate` BETWEEN @dateFrom AND @dateTo) "

            If Str1.Trim <> "" Then
                sql = sql & " and ab.`cd_sales`=@sales"
            End If
            sql = sql & " UNION select distinct ac.`no_faktur`,ac.`trno`,ac.`trdate`,ac.`type`,ac.`type_cust`,cc.`name` as namex,bc.`name`" & _
                      " from `trhinvfa` ac, `master_sales` bc,`master_customer` cc" & _
                      " where ac.`cd_sales`=bc.`code` and ac.`branch`=bc.`branch` and ac.`branch`=cc.`branch` and ac.`cd_cust`=cc.`code` and ac.`type_cust`='3' and" & _
                      " ac.`branch`=@branch AND (ac.`trdate` BETWEEN @dateFrom AND @dateTo) "

            If Str1.Trim <> "" Then
                sql = sql & " and ac.`cd_sales`=@sales"
            End If

            MyAdapter = New MySqlDataAdapter(sql, MyCon)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateFrom", strFrom)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateTo", strTo)
            If Str1.Trim <> "" Then
                MyAdapter.SelectCommand.Parameters.AddWithValue("@sales", Str1)
            End If
            Dim MyDCol As New DataColumn

            MyAdapter.Fill(MyDtSet, "MyTable")
            For Each MyDCol In MyDtSet.Tables("MyTable").Columns
                MyDString = MyDCol.ColumnName

                ' Only the captions of fields in this shorter select list are handled; type_cust
                ' keeps its database name.
                Select Case MyDCol.ColumnName
                    Case "trno"
                        MyDString = "No. Invoice"
                    Case "trdate"
                        MyDString = "Tgl Invoice"
                    Case "type"
                        MyDString = "Tipe Invoice"
                    Case "no_faktur"
                        MyDString = "No. Faktur"
                    Case "name"
                        MyDString = "Salesman"
                    Case "namex"
                        MyDString = "Pelanggan"
                End Select
                MyDtSet.Tables("MyTable").Columns(iItem).ColumnName = MyDString
                iItem = iItem + 1
            Next

            Me.DtGrid.Text = "Daftar No. Faktur"
            Me.DtGrid.DataSource = MyDtSet
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse1"

            For Each URow In DtGrid.Rows
                For ix = 0 To DtTipe.Rows.Count - 1
                    ' The type code is in column 3 here, one place later than in Pviewinv, because
                    ' no_faktur comes first.
                    If URow.Cells(3).Text.Trim = DtTipe.Rows(ix).Item(0).ToString.Trim Then
                        URow.Cells(3).Value = DtTipe.Rows(ix).Item(1)
                        Exit For
                    End If
                Next
                MyDString1 = URow.Cells(3).Text.Trim

                Rw = Rw + 1
                If Rw Mod 2 = 1 Then
                    URow.CellAppearance.BackColor = Color.Khaki
                    URow.CellAppearance.BackColor2 = Color.White
                    URow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next

            ' Column 1 is trno, which is shown bold and green, and column 4 (type_cust) is hidden.
            ' Columns 5 and 6 are the counterpart and salesman names.
            DtGrid.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(1).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True


            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 150

            ' The ascending indicator goes on column 0, so the list is ordered by faktur number.
            DtGrid.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists requests from trhppjfa with their electric and physical sales totals, with no salesman
    ''' filter. Rows with type_sales '1' take the name from master_branch and rows with '4' take it
    ''' from master_sales. Other type_sales values are not listed.
    ''' </summary>
    Public Sub PviewSTP()
        Try
            Dim MyDtSet As New DataSet
            Dim MyCon As New MySqlConnection
            MyCon = NorneMex1.F_con(strsvr, strusr, strpass, StrdbMain)

            Dim MyAdapter As MySqlDataAdapter
            Dim iItem As Int16
            Dim strFrom, strTo As String
            Dim sql As String
            Dim Rw As Integer
            Dim MyDString As String

            strFrom = (Me.DtpFrom.Value).ToString("yyyy-MM-dd")
            strTo = (Me.DtpTo.Value).ToString("yyyy-MM-dd")

            ' Both UNION parts select the same seven fields in the same order, which UNION
            ' requires. Both alias the name as `name`, which becomes the "Salesman/Outlet"
            ' caption.
            sql = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`Remarks`,a.`type_sales`,a.`total_jual_sev`,a.`total_jual_fisik` from `trhppjfa` a, `master_branch` b where a.`branch`=b.`branch` and" & _
                  " a.`sales`=b.`code` and a.`type_sales`='1' and a.`branch`=@branch AND (a.`trdate` BETWEEN @dateFrom AND @dateTo)"

            sql = sql & " UNION select distinct c.`trno`,c.`trdate`,d.`name`,c.`Remarks`,c.`type_sales`,c.`total_jual_sev`,c.`total_jual_fisik` from `trhppjfa` c, `master_sales` d where c.`branch`=d.`branch` and" & _
                      " c.`sales`=d.`code` and c.`type_sales`='4' and c.`branch`=@branch AND (c.`trdate` BETWEEN @dateFrom AND @dateTo)"

            MyAdapter = New MySqlDataAdapter(sql, MyCon)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateFrom", strFrom)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@dateTo", strTo)
            Dim MyDCol As New DataColumn

            MyAdapter.Fill(MyDtSet, "MyTable")
            ' The captions here describe requests rather than invoices; type_sales has no Case and
            ' keeps its database name.
            For Each MyDCol In MyDtSet.Tables("MyTable").Columns
                MyDString = MyDCol.ColumnName

                Select Case MyDCol.ColumnName
                    Case "trno"
                        MyDString = "No. Permintaan"
                    Case "trdate"
                        MyDString = "Tgl Permintaan"
                    Case "name"
                        MyDString = "Salesman/Outlet"
                    Case "Remarks"
                        MyDString = "Keterangan"
                    Case "total_jual_sev"
                        MyDString = "Total Penjualan Electric"
                    Case "total_jual_fisik"
                        MyDString = "Total Penjualan Fisik"
                End Select
                MyDtSet.Tables("MyTable").Columns(iItem).ColumnName = MyDString
                iItem = iItem + 1
            Next

            Me.DtGrid.Text = "Daftar No. Permintaan"
            Me.DtGrid.DataSource = MyDtSet
            Me.DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            ' Rows are only shaded here, because this list has no type code to translate through
            ' DtTipe.
            For Each URow In DtGrid.Rows

                Rw = Rw + 1
                If Rw Mod 2 = 1 Then
                    URow.CellAppearance.BackColor = Color.Khaki
                    URow.CellAppearance.BackColor2 = Color.White
                    URow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            ' The indexes follow the select order: 2 name, 3 Remarks, 4 type_sales (hidden), 5
            ' electric total and 6 physical total.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
            DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True

            ' The amount masks here have no leading minus slot, unlike the invoice amounts in
            ' Pviewinv.
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"

            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"

            ' Column 0 is trno, so the request list is ordered by request number.
            DtGrid.DisplayLayout.Bands(0).Columns(0).SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending


        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

End Class
