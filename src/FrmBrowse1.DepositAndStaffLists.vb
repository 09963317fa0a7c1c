' Loads five browse lists into DtGrid: bank deposits, open voucher and STP requests, absence
' permits, duty-travel letters and employee evaluations. Each public sub follows the same path. It
' gets a connection from NorneMex1.F_con and fills a new DataSet table "MyTable" with a
' parameterised query, limited by the branch in strgbra and/or the DtpFrom–DtpTo range. It then
' renames the columns by position to display captions, binds the table to DtGrid, and walks the
' grid rows to shade odd rows and swap stored codes for names from DtSales, DtBank or DtBra. Those
' lookup tables, the branch and the connection settings are shared form state and must be loaded
' before a sub runs. Each call replaces what DtGrid showed, and any error ends in a message box.
Imports MySql.Data.MySqlClient

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

#Region "Declaratiom & Function"
#End Region


    ''' <summary>
    ''' Lists bank deposits from trhsbkfa for the branch whose trdate falls in the picked range.
    ''' Columns arrive as trno, trdate, penyetor, tgl_setor, bank, no_rek, setoran, remarks,
    ''' cd_bank. Every later step addresses them by that index, so the select list order must not
    ''' change.
    ''' </summary>
    Public Sub PViewSB()
        Try
            Dim DaPv As DataSet = New DataSet()
            Dim mysqlconn As MySqlConnection
            Dim dapv1 As MySqlDataAdapter
            Dim Str, sqlstr, Trnow, Trnow1 As String
            Dim successr As Short
            Dim dcPc As DataColumn = New DataColumn()
            'inisiasi koneksi
            mysqlconn = New MySqlConnection
            'koneksi pada Formmain
            mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' Dates reach the query as yyyy-MM-dd strings. BETWEEN includes both ends, so picking
            ' the same day in both pickers lists that single day.
            Trnow = DtpFrom.Value.ToString("yyyy-MM-dd")
            Trnow1 = DtpTo.Value.ToString("yyyy-MM-dd")
            '=================================================
            Str = "select distinct `trno`,`trdate`,`penyetor`,`tgl_setor`,`no_rek` as `bank`,`no_rek`,`setoran`,`remarks`,`cd_bank` from `trhsbkfa` where `branch`=@branch AND (`trdate` BETWEEN @dtfrom AND @dtto) order by `trno`"
            ' bank is a copy of no_rek that the row loop below overwrites with a bank name.
            ' cd_bank is fetched only as the lookup key and is hidden at the end.
            dapv1 = New MySqlDataAdapter(Str, mysqlconn)
            dapv1.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtfrom", Trnow)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtto", Trnow1)
            dcPc = New DataColumn()
            ' Fill adds MyTable to the DataSet created at the top of the sub, so each call starts
            ' from an empty set and earlier results never mix in.
            dapv1.Fill(DaPv, "MyTable")
            'header grid
            For Each dcPc In DaPv.Tables("MyTable").Columns
                sqlstr = dcPc.ColumnName
                Select Case dcPc.ColumnName
                    Case "trno"
                        sqlstr = "No. Setor"
                    Case "trdate"
                        sqlstr = "Tanggal"
                    Case "penyetor"
                        sqlstr = "Nama Penyetor"
                    Case "bank"
                        sqlstr = "Nama Bank"
                    Case "no_rek"
                        sqlstr = "No. Rekening Bank"
                    Case "tgl_setor"
                        sqlstr = "Tgl Setoran"
                    Case "setoran"
                        sqlstr = "Jumlah Setoran"
                    Case "remarks"
                        sqlstr = "Keterangan"
                End Select
                ' successr starts at 0 and advances with the loop, so each caption replaces the
                ' column at the same position. Columns not named in the Select Case, here cd_bank,
                ' keep their database name.
                DaPv.Tables("MyTable").Columns(successr).ColumnName = sqlstr
                successr += 1
            Next
            '------------------------------------------------------------------------------------
            DtGrid.Text = "Daftar Setoran Ke Bank "
            DtGrid.DataSource = DaPv
            DtGrid.DataMember = "MyTable"
            Name = "frmBrowse"
            Dim row As UltraGridRow
            Dim rowCount As Integer
            ' rowCount starts at 0, so the first, third, fifth and later odd rows get the
            ' khaki-to-white gradient, while even rows keep the default look.
            For Each row In DtGrid.Rows
                rowCount = rowCount + 1
                If rowCount Mod 2 = 1 Then
                    row.CellAppearance.BackColor = Color.Khaki
                    row.CellAppearance.BackColor2 = Color.White
                    row.CellAppearance.BackGradientStyle = GradientStyle.Vertical
                End If
                Dim a As Integer
                For a = 0 To DtSales.Rows.Count - 1
                    ' Matches the depositor code against DtSales column 1 and shows column 0
                    ' instead. Only the first match is used, and with no match the code stays as
                    ' stored.
                    If row.Cells(2).Text.Trim = DtSales.Rows(a).Item(1).ToString.Trim Then
                        row.Cells(2).Value = DtSales.Rows(a).Item(0)
                        Exit For
                    End If
                Next
                ' The bank cell still holds the account number copied by the query. Clearing it
                ' first means a cd_bank with no entry in DtBank shows an empty bank name instead
                ' of the number.
                row.Cells(4).Value = ""
                Dim b As Integer
                For b = 0 To DtBank.Rows.Count - 1
                    ' The hidden column 8 (cd_bank) is matched against DtBank column 0, and the
                    ' first match's column 1 is written into column 4.
                    If row.Cells(8).Text.Trim = DtBank.Rows(b).Item(0).ToString.Trim Then
                        row.Cells(4).Value = DtBank.Rows(b).Item(1)
                        Exit For
                    End If
                Next

            Next
            ' Styling goes by index after renaming: 0 is the deposit number, 2 the depositor, 6
            ' the amount, 7 the remarks and 8 cd_bank.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
            ' IncludeLiterals keeps the mask's literal characters, so the amount shows with its
            ' RP. prefix, digit grouping and two decimals.
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 300
            DtGrid.DisplayLayout.Bands(0).Columns(8).Hidden = True
        Catch ex As Exception
            ' Any failure, from connecting through styling, stops the sub here. The grid keeps
            ' whatever had been bound or styled before the error.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists request headers from trhppjfa for the branch that still have an unsettled detail line
    ''' in trdppjfa. There is no date filter, and the sub disables both date pickers and CboSales;
    ''' no sub in this file enables them again.
    ''' </summary>
    Public Sub PViewINP_nolunas()
        Try
            Dim DaPv As DataSet = New DataSet()
            Dim mysqlconn As MySqlConnection
            Dim dapv1 As MySqlDataAdapter
            Dim Str, sqlstr, Trnow, Trnow1 As String
            Dim successr As Short
            Dim dcPc As DataColumn = New DataColumn()
            'inisiasi koneksi
            mysqlconn = New MySqlConnection
            'koneksi pada Formmain
            mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Trnow = DtpFrom.Value.ToString("yyyy-MM-dd")
            Trnow1 = DtpTo.Value.ToString("yyyy-MM-dd")
            DtpFrom.Enabled = False
            DtpTo.Enabled = False
            CboSales.Enabled = False

            '=================================================
            Str = "select distinct a.`trno`,a.`trdate`,a.`type_sales`,a.`sales` from trhppjfa a,trdppjfa b where a.branch=b.branch and a.trno=b.trno and (b.saldo_awal+b.minta1+b.minta2)-(b.tarik+b.jual+b.sisa) and a.`branch`=@branch group by a.trno"
            ' The bare arithmetic in the WHERE works as a truth test in MySQL: a detail line
            ' passes when (saldo_awal+minta1+minta2) minus (tarik+jual+sisa) is not zero. For
            ' example, 10+5+0 against 3+7+5 gives 0 and is left out, while 10+5+0 against 3+7+2
            ' gives 3 and keeps the header. A NULL in any of the six columns makes the result
            ' NULL, which also drops the line. GROUP BY a.trno then keeps one row per request.
            dapv1 = New MySqlDataAdapter(Str, mysqlconn)
            dapv1.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            dcPc = New DataColumn()
            dapv1.Fill(DaPv, "MyTable")
            'header grid
            For Each dcPc In DaPv.Tables("MyTable").Columns
                sqlstr = dcPc.ColumnName
                Select Case dcPc.ColumnName
                    Case "trno"
                        sqlstr = "No. Permintaan"
                    Case "trdate"
                        sqlstr = "Tgl Permintaan"
                    Case "sales"
                        sqlstr = "Sales / Outlet"
                End Select
                ' Only trno, trdate and sales get captions. type_sales keeps its name and stays at
                ' index 2, which the row loop reads.
                DaPv.Tables("MyTable").Columns(successr).ColumnName = sqlstr
                successr += 1
            Next
            '------------------------------------------------------------------------------------
            DtGrid.Text = "Daftar Permintaan \ Penjualan Voucher Dan STP Harian yang Belum Ditarik "
            DtGrid.DataSource = DaPv
            DtGrid.DataMember = "MyTable"
            Name = "frmBrowse"
            Dim row As UltraGridRow
            Dim rowCount As Integer
            For Each row In DtGrid.Rows
                rowCount = rowCount + 1
                If rowCount Mod 2 = 1 Then
                    row.CellAppearance.BackColor = Color.Khaki
                    row.CellAppearance.BackColor2 = Color.White
                    row.CellAppearance.BackGradientStyle = GradientStyle.Vertical
                End If
                ' type_sales 4 looks the sales column up in DtSales and 1 looks it up in DtBra.
                ' Any other type shows the stored value. Both lookups match on the code column
                ' (1 in DtSales, 0 in DtBra) and display the name column.
                Select Case row.Cells(2).Text
                    ' The type is compared as exact text without trimming, so a value with
                    ' surrounding spaces matches no case and the sales code stays as stored.
                    Case "4"
                        Dim a As Integer
                        For a = 0 To DtSales.Rows.Count - 1
                            If row.Cells(3).Text.Trim = DtSales.Rows(a).Item(1).ToString.Trim Then
                                row.Cells(3).Value = DtSales.Rows(a).Item(0)
                                Exit For
                            End If
                        Next
                    Case "1"
                        Dim a As Integer
                        For a = 0 To DtBra.Rows.Count - 1
                            If row.Cells(3).Text.Trim = DtBra.Rows(a).Item(0).ToString.Trim Then
                                row.Cells(3).Value = DtBra.Rows(a).Item(1)
                                Exit For
                            End If
                        Next
                End Select
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
            ' Hiding column 2 keeps type_sales available to the row loop above but out of view.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists absence permits from trhspikfa in the personnel database for the branch and date
    ''' range, with the employee name joined from apk_pribadi.
    ''' </summary>
    Public Sub PViewSPIK()
        Try
            Dim DaPv As DataSet = New DataSet()
            Dim mysqlconn As MySqlConnection
            Dim dapv1 As MySqlDataAdapter
            Dim Str, sqlstr, Trnow, Trnow1 As String
            Dim successr As Short
            Dim dcPc As DataColumn = New DataColumn()
            'inisiasi koneksi
            mysqlconn = New MySqlConnection
            'koneksi pada Formmain
            mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Trnow = DtpFrom.Value.ToString("yyyy-MM-dd")
            Trnow1 = DtpTo.Value.ToString("yyyy-MM-dd")
            '=================================================
            Str = "select distinct a.`trno`,a.`trdate`,a.`nik`,b.`namek` from `trhspikfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            ' The inner join on branch and nik leaves out any permit whose nik has no apk_pribadi
            ' row in the same branch.
            dapv1 = New MySqlDataAdapter(Str, mysqlconn)
            dapv1.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtfrom", Trnow)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtto", Trnow1)
            dcPc = New DataColumn()
            dapv1.Fill(DaPv, "MyTable")
            'header grid
            For Each dcPc In DaPv.Tables("MyTable").Columns
                sqlstr = dcPc.ColumnName
                Select Case dcPc.ColumnName
                    Case "trno"
                        sqlstr = "No. SPITK"
                    Case "trdate"
                        sqlstr = "Tgl SPITK"
                    Case "nik"
                        sqlstr = "N I K"
                    Case "namek"
                        sqlstr = "Nama Karyawan"
                End Select
                DaPv.Tables("MyTable").Columns(successr).ColumnName = sqlstr
                successr += 1
            Next
            '------------------------------------------------------------------------------------
            DtGrid.Text = "Daftar Surat Permohonan Ijin Tidak Hadir Kerja "
            DtGrid.DataSource = DaPv
            DtGrid.DataMember = "MyTable"
            Name = "frmBrowse"
            Dim row As UltraGridRow
            Dim rowCount As Integer
            For Each row In DtGrid.Rows
                rowCount = rowCount + 1
                ' The NIK is trimmed and left-padded with spaces to exactly ten characters, so
                ' "12345" becomes five spaces followed by "12345". A longer value keeps only its
                ' last ten characters. Ten matches the digit positions of the 999999-9999 mask set
                ' below.
                row.Cells(2).Value = Strings.Right(Space(10) & row.Cells(2).Value.ToString.Trim, 10)
                If rowCount Mod 2 = 1 Then
                    row.CellAppearance.BackColor = Color.Thistle
                    row.CellAppearance.BackColor2 = Color.GhostWhite
                    row.CellAppearance.BackGradientStyle = GradientStyle.Vertical
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            ' This width replaces the 150 set two lines earlier, so the column ends up 100 wide.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "999999-9999"
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 300
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists duty-travel letters from trhspdfa joined to apk_pribadi in the same way as PViewSPIK.
    ''' It adds to_branch as column 4, which is shown as a branch name.
    ''' </summary>
    Public Sub PViewSPD()
        Try
            Dim DaPv As DataSet = New DataSet()
            Dim mysqlconn As MySqlConnection
            Dim dapv1 As MySqlDataAdapter
            Dim Str, sqlstr, Trnow, Trnow1 As String
            Dim successr As Short
            Dim dcPc As DataColumn = New DataColumn()
            'inisiasi koneksi
            mysqlconn = New MySqlConnection
            'koneksi pada Formmain
            mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Trnow = DtpFrom.Value.ToString("yyyy-MM-dd")
            Trnow1 = DtpTo.Value.ToString("yyyy-MM-dd")
            '=================================================
            Str = "select distinct a.`trno`,a.`trdate`,a.`nik`,b.`namek`,a.`to_branch` from `trhspdfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            dapv1 = New MySqlDataAdapter(Str, mysqlconn)
            dapv1.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtfrom", Trnow)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtto", Trnow1)
            dcPc = New DataColumn()
            dapv1.Fill(DaPv, "MyTable")
            'header grid
            For Each dcPc In DaPv.Tables("MyTable").Columns
                sqlstr = dcPc.ColumnName
                Select Case dcPc.ColumnName
                    Case "trno"
                        sqlstr = "No. SPD"
                    Case "trdate"
                        sqlstr = "Tgl SPD"
                    Case "nik"
                        sqlstr = "N I K"
                    Case "namek"
                        sqlstr = "Nama Karyawan"
                    Case "to_branch"
                        sqlstr = "Dinas Ke "


                End Select
                DaPv.Tables("MyTable").Columns(successr).ColumnName = sqlstr
                successr += 1
            Next
            '------------------------------------------------------------------------------------
            DtGrid.Text = "Daftar Surat Perjalanan Dinas"
            DtGrid.DataSource = DaPv
            DtGrid.DataMember = "MyTable"
            Name = "frmBrowse"
            Dim row As UltraGridRow
            Dim rowCount As Integer
            For Each row In DtGrid.Rows
                rowCount = rowCount + 1
                row.Cells(2).Value = Strings.Right(Space(10) & row.Cells(2).Value.ToString.Trim, 10)
                ' DtBra.Select filters on kode equal to the destination code and sorts by kode.
                ' Only the first hit's column 1 is copied, and with no hit the code stays. The
                ' cell text is placed inside the quoted filter expression, so it must not itself
                ' contain a single quote.
                For Each ItemData As DataRow In DtBra.Select("kode='" & row.Cells(4).Text & "'", "kode")
                    row.Cells(4).Value = ItemData.Item(1)
                    Exit For
                Next
                If rowCount Mod 2 = 1 Then
                    row.CellAppearance.BackColor = Color.Thistle
                    row.CellAppearance.BackColor2 = Color.GhostWhite
                    row.CellAppearance.BackGradientStyle = GradientStyle.Vertical
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            ' The later width of 80 replaces the 150 above.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "999999-9999"
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 300
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists employee evaluations from trhsekfa whose dt_evaluasi lies in the range, sorted by date
    ''' and then name. It takes no branch parameter, so evaluations from every branch joined to
    ''' apk_pribadi appear.
    ''' </summary>
    Public Sub PViewSEK()
        Try
            Dim DaPv As DataSet = New DataSet()
            Dim mysqlconn As MySqlConnection
            Dim dapv1 As MySqlDataAdapter
            Dim Str, sqlstr, Trnow, Trnow1 As String
            Dim successr As Short
            Dim dcPc As DataColumn = New DataColumn()
            'inisiasi koneksi
            mysqlconn = New MySqlConnection
            'koneksi pada Formmain
            mysqlconn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Trnow = DtpFrom.Value.ToString("yyyy-MM-dd")
            Trnow1 = DtpTo.Value.ToString("yyyy-MM-dd")
            '=================================================
            Str = "select distinct a.`dt_evaluasi`,b.`namek`,a.`nik`,a.`penyelia`,a.`type`,a.`alasan`,a.`nik` as `nika` from `trhsekfa` a,`apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` AND (a.`dt_evaluasi` BETWEEN @dtfrom AND @dtto) order by a.`dt_evaluasi`,b.`namek`"
            ' nik is selected twice. The copy aliased nika matches no caption case, is never
            ' padded, and is hidden as column 6, so an unformatted NIK stays in each row. The
            ' order is dt_evaluasi, namek, nik, penyelia, type, alasan, nika.
            dapv1 = New MySqlDataAdapter(Str, mysqlconn)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtfrom", Trnow)
            dapv1.SelectCommand.Parameters.AddWithValue("@dtto", Trnow1)
            dcPc = New DataColumn()
            dapv1.Fill(DaPv, "MyTable")
            'header grid
            For Each dcPc In DaPv.Tables("MyTable").Columns
                sqlstr = dcPc.ColumnName
                Select Case dcPc.ColumnName
                    Case "dt_evaluasi"
                        sqlstr = "Tgl Evaluasi"
                    Case "nik"
                        sqlstr = "NIK"
                    Case "namek"
                        sqlstr = "Nama Karyawan"
                    Case "penyelia"
                        sqlstr = "Penyelia"
                    Case "type"
                        sqlstr = "Jenis"
                    Case "alasan"
                        sqlstr = "Alasan Evaluasi"
                End Select
                DaPv.Tables("MyTable").Columns(successr).ColumnName = sqlstr
                successr += 1
            Next
            '------------------------------------------------------------------------------------
            DtGrid.Text = "Daftar Evaluasi Karyawan"
            DtGrid.DataSource = DaPv
            DtGrid.DataMember = "MyTable"
            Name = "frmBrowse"
            Dim row As UltraGridRow
            Dim rowCount As Integer
            For Each row In DtGrid.Rows
                rowCount = rowCount + 1
                ' Same ten-character padding as in PViewSPIK. The NIK is again column 2 here,
                ' because namek comes before it in the select list.
                row.Cells(2).Value = Strings.Right(Space(10) & row.Cells(2).Value.ToString.Trim, 10)
                If rowCount Mod 2 = 1 Then
                    row.CellAppearance.BackColor = Color.Thistle
                    row.CellAppearance.BackColor2 = Color.GhostWhite
                    row.CellAppearance.BackGradientStyle = GradientStyle.Vertical
                End If
            Next

            ' Column 0 here is the evaluation date. This list sets explicit widths for all six
            ' visible columns and gives column 0 no bold green styling.
            DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(2).MaskInput = "999999-9999"
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(6).Hidden = True
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub

End Class
