' Loads purchase-order and deposit lists for the current branch into the DtGrid browse grid, each
' filtered by the DtpFrom to DtpTo date range. Each of the three routines connects through
' NorneMex1.F_con using the shared server, user, password and main database settings. Each then
' fills a DataSet table named "MyTable" and renames its columns to display captions. After
' binding, it walks the grid rows to turn numeric codes into text, stripes alternate rows, and
' formats columns by position. Those positions depend on the column order of each SELECT
' statement.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists physical purchase orders from trhpofa, joined to master_supplier on both branch and
    ''' supplier code, so an order whose supplier has no matching row in that branch is left out.
    ''' </summary>
    Public Sub PviewPOF()
        Try
            Dim MyTabel As New DataSet
            Dim convert_data As New MySqlConnection
            ' The connection from F_con replaces the one created above, and the adapter uses it
            ' for Fill; Fill opens the connection itself if it is closed.
            convert_data = NorneMex1.F_con(Strsvr, _
                                               strusr, _
                                               strpass, _
                                               StrdbMain)
            ' Both bounds are formatted as date-only strings, so the time of day held by the
            ' pickers plays no part in the filter.
            Dim dtFrom As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim dtTo As String = DtpTo.Value.ToString("yyyy-MM-dd")
            ' BETWEEN includes both bounds, so a range of 2 to 5 returns rows dated on the 2nd and
            ' on the 5th. DISTINCT drops rows only when every selected column matches.
            Dim sqlx As String = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`jenis_po`,a.`ppn_type`,a.`pay_type`,a.`pay_term`,a.`dt_del`,a.`tagihan`,a.`pembayaran` from `trhpofa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtFrom AND @dtTo) order by a.`trno`"
            Dim MyComm As New MySqlDataAdapter(sqlx, convert_data)
            MyComm.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtFrom", dtFrom)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtTo", dtTo)
            Dim dc As New DataColumn
            Dim i As Short
            Dim c_name As String
            ' The column names must be renamed after Fill and before binding, so the grid builds
            ' its headers from the display captions.
            MyComm.Fill(MyTabel, "MyTable")
            ' i starts at 0 and advances with each column, so Columns(i) is the same column as dc.
            ' A name without a Case keeps its database name.
            For Each dc In MyTabel.Tables("MyTable").Columns
                c_name = dc.ColumnName
                Select Case dc.ColumnName
                    Case "trno" : c_name = "No. PO"
                    Case "trdate" : c_name = "Tgl PO"
                    Case "name" : c_name = "Nama Supplier"
                    Case "jenis_po" : c_name = "Jenis PO"
                    Case "po_no" : c_name = "PO Supplier"
                    Case "ppn_type" : c_name = "PPN"
                    Case "pay_type" : c_name = "Jenis Pembayaran"
                    Case "pay_term" : c_name = "Lama Pembayaran"
                    Case "dt_del" : c_name = "Tgl Sampai"
                    Case "tagihan" : c_name = "Jlh Tagihan"
                    Case "pembayaran" : c_name = "Jlh Pembayaran"
                End Select
                MyTabel.Tables("MyTable").Columns(i).ColumnName = c_name
                i = i + 1
            Next
            Me.DtGrid.Text = "Daftar Purchase Order Fisik"
            ' Rows only exist in DtGrid.Rows once DataSource and DataMember are set, so the loops
            ' below must run after this binding.
            DtGrid.DataSource = MyTabel
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim urow As UltraGridRow
            Dim n As Integer
            For Each urow In DtGrid.Rows
                ' Cell 4 is jenis_po in the SELECT order; code 1 becomes "Fisik" and code 2
                ' "Electric Unit", and any other value is left as it came from the database.
                Select Case urow.Cells(4).Value
                    Case 1
                        urow.Cells(4).Value = "Fisik"
                    Case 2
                        urow.Cells(4).Value = "Electric Unit"
                End Select
                ' Cell 5 is ppn_type; code 0 becomes an empty string and codes 1 to 3 become their
                ' PPN labels.
                Select Case urow.Cells(5).Value
                    Case 0
                        urow.Cells(5).Value = ""
                    Case 1
                        urow.Cells(5).Value = "Non PPN"
                    Case 2
                        urow.Cells(5).Value = "PPN Include"
                    Case 3
                        urow.Cells(5).Value = "PPN Non Include"
                End Select
                ' n is incremented before the test, so the first row has n = 1 and is shaded; rows
                ' 1, 3, 5 and so on get the khaki-to-white vertical gradient.
                n = n + 1
                If n Mod 2 = 1 Then
                    urow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    urow.CellAppearance.BackColor2 = System.Drawing.Color.White
                    urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                End If
            Next
            ' Column 0 is the transaction number, shown bold and dark green; column 2 is the
            ' supplier name and gets the widest column.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 300
            ' Columns 9 and 10 are tagihan and pembayaran. {LOC} takes the separators from the
            ' current culture, and IncludeBoth shows both the literals and the prompt characters
            ' of the mask.
            DtGrid.DisplayLayout.Bands(0).Columns(9).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(9).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(9).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(10).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(10).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(10).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists deposit records from trhdpstfa for the branch and date range, with no supplier join,
    ''' so only four columns come back.
    ''' </summary>
    Public Sub PviewDpst()
        Try
            Dim MyTabel As New DataSet
            Dim convert_data As New MySqlConnection
            convert_data = NorneMex1.F_con(Strsvr, _
                                               strusr, _
                                               strpass, _
                                               StrdbMain)
            Dim dtFrom As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim dtTo As String = DtpTo.Value.ToString("yyyy-MM-dd")
            ' The column positions used further down follow this order: 0 trno, 1 trdate, 2 jenis,
            ' 3 remarks.
            Dim sqlx As String = "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`remarks` from `trhdpstfa` a where a.`branch`=@branch AND (a.`trdate` BETWEEN @dtFrom AND @dtTo) order by a.`trno`"
            Dim MyComm As New MySqlDataAdapter(sqlx, convert_data)
            MyComm.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtFrom", dtFrom)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtTo", dtTo)
            Dim dc As New DataColumn
            Dim i As Short
            Dim c_name As String
            MyComm.Fill(MyTabel, "MyTable")
            For Each dc In MyTabel.Tables("MyTable").Columns
                c_name = dc.ColumnName
                Select Case dc.ColumnName
                    Case "trno" : c_name = "No. Deposit"
                    Case "trdate" : c_name = "Tgl Deposit"
                    Case "jenis" : c_name = "Jenis Deposit"
                    Case "remarks" : c_name = "Keterangan"
                End Select
                MyTabel.Tables("MyTable").Columns(i).ColumnName = c_name
                i = i + 1
            Next
            Me.DtGrid.Text = "Daftar Deposit Starter Pack"
            DtGrid.DataSource = MyTabel
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim urow As UltraGridRow
            Dim n As Integer
            For Each urow In DtGrid.Rows
                ' Cell 2 is jenis; code 1 becomes "Saldo Awal" and code 2 "Pembayaran", and other
                ' values stay unchanged.
                Select Case urow.Cells(2).Value
                    Case 1
                        urow.Cells(2).Value = "Saldo Awal"
                    Case 2
                        urow.Cells(2).Value = "Pembayaran"
                End Select
                n = n + 1
                If n Mod 2 = 1 Then
                    urow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    urow.CellAppearance.BackColor2 = System.Drawing.Color.White
                    urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Column 2 is the deposit type and column 3 the remarks, given the wider width for
            ' free text.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 300
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists electric purchase orders from trhposfa, joined to master_supplier the same way as the
    ''' physical purchase order list, with quantity and top-up date columns in place of the order
    ''' type and payment terms.
    ''' </summary>
    Public Sub PviewPOS()
        Try
            Dim MyTabel As New DataSet
            Dim convert_data As New MySqlConnection
            convert_data = NorneMex1.F_con(Strsvr, _
                                               strusr, _
                                               strpass, _
                                               StrdbMain)
            Dim dtFrom As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim dtTo As String = DtpTo.Value.ToString("yyyy-MM-dd")
            ' The positions used below follow this order: 0 trno, 1 trdate, 2 name, 3 po_no, 4
            ' ppn_type, 5 qty, 6 dt_topup, 7 tagihan, 8 pembayaran.
            Dim sqlx As String = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`ppn_type`,a.`qty`,a.`dt_topup`,a.`tagihan`,a.`pembayaran` from `trhposfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtFrom AND @dtTo) order by a.`trno`"
            Dim MyComm As New MySqlDataAdapter(sqlx, convert_data)
            MyComm.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtFrom", dtFrom)
            MyComm.SelectCommand.Parameters.AddWithValue("@dtTo", dtTo)
            Dim dc As New DataColumn
            Dim i As Short
            Dim c_name As String
            MyComm.Fill(MyTabel, "MyTable")
            For Each dc In MyTabel.Tables("MyTable").Columns
                c_name = dc.ColumnName
                Select Case dc.ColumnName
                    Case "trno" : c_name = "No. POS"
                    Case "trdate" : c_name = "Tgl POS"
                    Case "name" : c_name = "Nama Supplier"
                    Case "po_no" : c_name = "PO Supplier"
                    Case "ppn_type" : c_name = "PPN"
                    Case "qty" : c_name = "Jumlah Order"
                    Case "dt_topup" : c_name = "Tgl Top Up"
                    Case "tagihan" : c_name = "Jlh Tagihan"
                    Case "pembayaran" : c_name = "Jlh Pembayaran"
                End Select
                MyTabel.Tables("MyTable").Columns(i).ColumnName = c_name
                i = i + 1
            Next
            Me.DtGrid.Text = "Daftar Purchase Order Electric"
            DtGrid.DataSource = MyTabel
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim urow As UltraGridRow
            Dim n As Integer
            For Each urow In DtGrid.Rows
                ' The PPN code sits at cell 4 here, not cell 5 as in PviewPOF, because this SELECT
                ' has no jenis_po column. Codes 0 to 3 map to the same labels as in PviewPOF.
                Select Case urow.Cells(4).Value
                    Case 0
                        urow.Cells(4).Value = ""
                    Case 1
                        urow.Cells(4).Value = "Non PPN"
                    Case 2
                        urow.Cells(4).Value = "PPN Include"
                    Case 3
                        urow.Cells(4).Value = "PPN Non Include"
                End Select
                n = n + 1
                If n Mod 2 = 1 Then
                    urow.CellAppearance.BackColor = System.Drawing.Color.Khaki
                    urow.CellAppearance.BackColor2 = System.Drawing.Color.White
                    urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 300
            ' Column 5 uses IncludePromptChars, so only the prompt characters of its mask are
            ' shown with the value. Its mask has one more digit group than the two amount columns
            ' below.
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            ' Columns 7 and 8 are tagihan and pembayaran and get the same width and rupiah mask as
            ' the amount columns in PviewPOF.
            DtGrid.DisplayLayout.Bands(0).Columns(7).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(7).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 180
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskInput = "{LOC}Rp. n,nnn,nnn,nnn,nnn,nnn.nn"
        Catch ex As Exception
            MessageBox.Show("Error Code " + ex.Message)
        End Try
    End Sub
End Class
