' Loads four date-filtered lists for the current branch from MySQL and shows each in the shared
' grid DtGrid: outgoing or transfer top-ups, outgoing or transfer amounts in rupiah, commissions,
' and supplier payments (A/P). Each Sub reads the same form state: DtpFrom and DtpTo for the date
' range, strgbra for the branch, and the stored server settings for the connection. Each Sub runs
' the same steps in order: fill a DataSet table named "MyTable", rename its columns to display
' captions, bind it to DtGrid, then style rows and columns. Styling uses column positions, so the
' column order in each SELECT must match the indexes used later. Any exception stops the Sub and
' shows its message in a message box.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists trhsinefa rows for branch strgbra within the date range. The inner join keeps only
    ''' rows whose branch and to_branch match a master_branch entry, whose name is shown as the
    ''' destination branch.
    ''' </summary>
    Sub PViewSINE()
        Try
			Dim Ds As New DataSet
			Dim MyConn As MySql.Data.MySqlClient.MySqlConnection
			Dim MyData As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim MyCommand As String
            MyConn = New MySql.Data.MySqlClient.MySqlConnection
            ' The connection comes from NorneMex1.F_con using the stored server, user, password
            ' and main database names. If it is closed, Fill opens it and closes it again
            ' afterwards.
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' Only the date part of each picker is kept, as yyyy-MM-dd text. BETWEEN includes both
            ' ends, so picking the same day in both pickers lists that single day.
            Dim daritgl As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim tglsampai As String = DtpTo.Value.ToString("yyyy-MM-dd")

            MyCommand = _
            "select distinct a.`trno`,a.`trdate`,a.`jenis`,b.`name`,a.`dt_topup`,a.`hour_topup`,a.`qty` from `trhsinefa` a, `master_branch` b where a.`branch`=b.`branch` and a.`to_branch`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @daritgl AND @tglsampai) order by a.`trno`"
            MyData = New MySql.Data.MySqlClient.MySqlDataAdapter(MyCommand, MyConn)
            ' All three values are bound as named parameters rather than built into the SQL text,
            ' and the two dates are passed as strings.
            MyData.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyData.SelectCommand.Parameters.AddWithValue("@daritgl", daritgl)
            MyData.SelectCommand.Parameters.AddWithValue("@tglsampai", tglsampai)
            Dim myColumn As New DataColumn
            Dim i As Int16
            Dim l_ColumnName As String
            ' Fill creates "MyTable" with one column per selected field, in SELECT order. An empty
            ' result still creates the columns, so the renaming and styling below still run on an
            ' empty grid.
            MyData.Fill(Ds, "MyTable")
            ' i counts in step with the For Each, so Columns(i) is the column currently being
            ' visited. A name that matches no Case keeps its database name.
            For Each myColumn In Ds.Tables("MyTable").Columns
                l_ColumnName = myColumn.ColumnName
                Select Case myColumn.ColumnName
                    Case "trno" : l_ColumnName = "No. Keluar/Mutasi"
                    Case "trdate" : l_ColumnName = "Tgl Keluar/Mutasi"
                    Case "jenis" : l_ColumnName = "Jenis Top Up"
                    Case "name" : l_ColumnName = "Ke Cabang"
                    Case "dt_topup" : l_ColumnName = "Tgl Top Up"
                    Case "hour_topup" : l_ColumnName = "Jam Top Up"
                    Case "qty" : l_ColumnName = "Jumlah Top Up"
                End Select
                ' Renaming happens before binding so the grid headers show the captions. After
                ' this, field names no longer work as keys, which is why the styling below uses
                ' positions.
                Ds.Tables("MyTable").Columns(i).ColumnName = l_ColumnName
                i = i + 1
            Next

            DtGrid.Text = "Daftar Keluar/Mutasi Electric"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            ' Every Sub in this file sets the form name to the same value each time it runs.
            Me.Name = "frmBrowse"
            Dim Row As UltraGridRow
            Dim j As Integer
            For Each Row In DtGrid.Rows
                ' Replaces the jenis code with a label: text "1" becomes "TLD->SDe", value "2"
                ' becomes "SDe-RS", and any other code becomes an empty string. IIf evaluates both
                ' branches before choosing, so the inner comparison runs for every row.
                Row.Cells(2).Value = IIf(Row.Cells(2).Text = "1", "TLD->SDe", IIf(Row.Cells(2).Value = "2", "SDe-RS", ""))
                j = j + 1
                ' j starts at 0 and is incremented before the test, so rows 1, 3, 5 and so on get
                ' the khaki background. For example, the third row has j = 3, and 3 Mod 2 = 1, so
                ' it is khaki; the fourth row keeps the default appearance.
                If j Mod 2 = 1 Then
                    Row.CellAppearance.BackColor = Color.Khaki
                    Row.CellAppearance.BackColor2 = Color.White
                    Row.CellAppearance.BackGradientStyle = GradientStyle.Default
                End If
            Next
            ' Column 0 holds trno in every list here, so the transaction number is shown bold and
            ' dark green.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 70
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 70
            ' Column 6 is qty. Its mask uses the locale's separators and two decimals, and
            ' IncludeBoth keeps both prompt characters and literals in the displayed text.
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists trhsinefb rows for the branch and date range without any join, so every matching row
    ''' appears, with its product and rupiah amount.
    ''' </summary>
    Sub PViewSINERp()
        Try
			Dim Ds As New DataSet
			Dim MyConn As MySql.Data.MySqlClient.MySqlConnection
			Dim MyData As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim MyCommand As String
            MyConn = New MySql.Data.MySqlClient.MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim daritgl As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim tglsampai As String = DtpTo.Value.ToString("yyyy-MM-dd")

            MyCommand = _
            "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`produk`,a.`rp` from `trhsinefb` a where a.`branch`=@branch AND (a.`trdate` BETWEEN @daritgl AND @tglsampai) order by a.`trno`"
            MyData = New MySql.Data.MySqlClient.MySqlDataAdapter(MyCommand, MyConn)
            MyData.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyData.SelectCommand.Parameters.AddWithValue("@daritgl", daritgl)
            MyData.SelectCommand.Parameters.AddWithValue("@tglsampai", tglsampai)
            Dim myColumn As New DataColumn
            Dim i As Int16
            Dim l_ColumnName As String
            MyData.Fill(Ds, "MyTable")
            For Each myColumn In Ds.Tables("MyTable").Columns
                l_ColumnName = myColumn.ColumnName
                Select Case myColumn.ColumnName
                    Case "trno" : l_ColumnName = "No. Keluar/Mutasi"
                    Case "trdate" : l_ColumnName = "Tgl Keluar/Mutasi"
                    Case "jenis" : l_ColumnName = "Jenis Produk"
                    Case "produk" : l_ColumnName = "Produk / MSISDN Electric"
                    Case "rp" : l_ColumnName = "Jumlah Rp"
                End Select
                Ds.Tables("MyTable").Columns(i).ColumnName = l_ColumnName
                i = i + 1
            Next

            DtGrid.Text = "Daftar Keluar/Mutasi Rp."
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Row As UltraGridRow
            Dim j As Integer
            For Each Row In DtGrid.Rows
                ' Codes 1 to 4 are mapped to labels here. Unlike PViewSINE, any other code keeps
                ' its original text instead of being blanked.
                Select Case Row.Cells(2).Text
                    Case "1" : Row.Cells(2).Value = "Produk"
                    Case "2" : Row.Cells(2).Value = "TLD"
                    Case "3" : Row.Cells(2).Value = "SD"
                    Case "4" : Row.Cells(2).Value = "RS"
                End Select
                j = j + 1
                ' Rows are striped the same way as in PViewSINE: odd-numbered rows counted from 1
                ' are khaki.
                If j Mod 2 = 1 Then
                    Row.CellAppearance.BackColor = Color.Khaki
                    Row.CellAppearance.BackColor2 = Color.White
                    Row.CellAppearance.BackGradientStyle = GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
            ' Column 3 is produk, and column 4 holds the rp amount formatted below.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
            ' This mask allows a leading minus sign and has no decimal places, unlike the qty
            ' masks elsewhere in this file.
            DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn"
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists trhsrnefb rows joined to master_supplier through cd_from, so a commission appears only
    ''' when its source code matches a supplier of the same branch. There is no type column here, so
    ''' no code-to-label mapping is done.
    ''' </summary>
    Sub PViewKOm()
        Try
			Dim Ds As New DataSet
			Dim MyConn As MySql.Data.MySqlClient.MySqlConnection
			Dim MyData As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim MyCommand As String
            MyConn = New MySql.Data.MySqlClient.MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim daritgl As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim tglsampai As String = DtpTo.Value.ToString("yyyy-MM-dd")

            MyCommand = _
            "select distinct a.`trno`,a.`trdate`,b.`name`,a.`dt_topup`,a.`hour_topup`,a.`qty` from `trhsrnefb` a, `master_supplier` b where a.`branch`=b.`branch` and a.`cd_from`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @daritgl AND @tglsampai) order by a.`trno`"
            MyData = New MySql.Data.MySqlClient.MySqlDataAdapter(MyCommand, MyConn)
            MyData.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyData.SelectCommand.Parameters.AddWithValue("@daritgl", daritgl)
            MyData.SelectCommand.Parameters.AddWithValue("@tglsampai", tglsampai)
            Dim myColumn As New DataColumn
            Dim i As Int16
            Dim l_ColumnName As String
            MyData.Fill(Ds, "MyTable")
            For Each myColumn In Ds.Tables("MyTable").Columns
                l_ColumnName = myColumn.ColumnName
                Select Case myColumn.ColumnName
                    Case "trno" : l_ColumnName = "No. Komisi"
                    Case "trdate" : l_ColumnName = "Tgl Komisi"
                    Case "name" : l_ColumnName = "Dari"
                    Case "dt_topup" : l_ColumnName = "Tgl Top Up"
                    Case "hour_topup" : l_ColumnName = "Jam Top Up"
                    Case "qty" : l_ColumnName = "Jumlah Top Up"
                End Select
                Ds.Tables("MyTable").Columns(i).ColumnName = l_ColumnName
                i = i + 1
            Next

            DtGrid.Text = "Daftar Komisi Electric"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Row As UltraGridRow
            Dim j As Integer
            For Each Row In DtGrid.Rows
                j = j + 1
                If j Mod 2 = 1 Then
                    Row.CellAppearance.BackColor = Color.Khaki
                    Row.CellAppearance.BackColor2 = Color.White
                    Row.CellAppearance.BackGradientStyle = GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Column 1, the date, keeps its default width in this list. Column 2 is the supplier
            ' name.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 70
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 70
            ' IncludeLiterals shows the mask literals but not prompt characters. The mask also
            ' allows negatives and two decimals.
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. -n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists trhapfa payments joined to master_supplier through cd_sup for the branch and date
    ''' range, showing the PO type and number, the amount paid and the remarks.
    ''' </summary>
    Sub PViewAP()
        Try
			Dim Ds As New DataSet
			Dim MyConn As MySql.Data.MySqlClient.MySqlConnection
			Dim MyData As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim MyCommand As String
            MyConn = New MySql.Data.MySqlClient.MySqlConnection
            MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Dim daritgl As String = DtpFrom.Value.ToString("yyyy-MM-dd")
            Dim tglsampai As String = DtpTo.Value.ToString("yyyy-MM-dd")

            MyCommand = _
            "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_cons`,a.`po_no`,a.`pembayaran`,a.`remarks` from `trhapfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @daritgl AND @tglsampai) order by a.`trno`"
            MyData = New MySql.Data.MySqlClient.MySqlDataAdapter(MyCommand, MyConn)
            MyData.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            MyData.SelectCommand.Parameters.AddWithValue("@daritgl", daritgl)
            MyData.SelectCommand.Parameters.AddWithValue("@tglsampai", tglsampai)
            Dim myColumn As New DataColumn
            Dim i As Int16
            Dim l_ColumnName As String
            MyData.Fill(Ds, "MyTable")
            For Each myColumn In Ds.Tables("MyTable").Columns
                l_ColumnName = myColumn.ColumnName
                Select Case myColumn.ColumnName
                    Case "trno" : l_ColumnName = "No. Bayar"
                    Case "trdate" : l_ColumnName = "Tgl Bayar"
                    Case "name" : l_ColumnName = "Nama Supplier"
                    Case "po_cons" : l_ColumnName = "Jenis PO"
                    Case "po_no" : l_ColumnName = "No. PO"
                    Case "pembayaran" : l_ColumnName = "Jumlah Pembayaran"
                    Case "remarks" : l_ColumnName = "Keterangan"
                End Select
                Ds.Tables("MyTable").Columns(i).ColumnName = l_ColumnName
                i = i + 1
            Next

            DtGrid.Text = "Daftar Pembayaran (A/P)"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            Dim Row As UltraGridRow
            Dim j As Integer
            For Each Row In DtGrid.Rows
                j = j + 1
                If j Mod 2 = 1 Then
                    Row.CellAppearance.BackColor = Color.Khaki
                    Row.CellAppearance.BackColor2 = Color.White
                    Row.CellAppearance.BackGradientStyle = GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
            ' Column 3 is po_cons, a short code, so it gets only 40 pixels. Column 4, po_no, keeps
            ' its default width.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 40
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
            ' Column 5 is pembayaran, shown as rupiah with two decimals and no minus sign in the
            ' mask.
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            ' Column 6 holds the remarks text and gets the widest column.
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 300
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

End Class
