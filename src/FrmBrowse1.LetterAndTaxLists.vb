' Four list views for the browse form, each loading one kind of record from MySQL into the shared
' DtGrid and formatting it for reading. Every method takes the same path: get a connection from
' NorneMex1.F_con, fill a DataSet table named MyTable, rename its columns to display headers, bind
' the grid to that table, then restyle rows and columns by position. The three letter lists filter
' on the branch in strgbra and the date range in DtpFrom and DtpTo, while the tax invoice list
' reads every row of its table. Because formatting addresses columns by index after binding, each
' select list and its index-based formatting must keep the same column order. Each call replaces
' whatever the grid showed before.
Imports Infragistics.Win
Imports MySql.Data.MySqlClient

Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the SM letters (type codes 1 to 3 shown as Mutasi, Promosi, Demosi) for the current
    ''' branch and date range, with the employee name joined in from apk_pribadi on both branch and
    ''' nik.
    ''' </summary>
    Public Sub PViewSM()
        Dim YRow As UltraWinGrid.UltraGridRow
        Dim Field0 As String, Field1 As String
        Dim J As Short
        Dim Dr As DataColumn
        Dim Cn As MySqlConnection
        Dim Da As MySqlDataAdapter
        Dim Ds As DataSet
        Dim AX As String
        Dim x7 As Integer
        Dim tName As String
        Try
            Ds = New DataSet
            Cn = New MySqlConnection
            ' This list and the two other letter lists read from the personalia database; the tax
            ' list uses StrdbMain instead.
            Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            ' Dates are passed as yyyy-MM-dd strings, and BETWEEN includes both ends; if DtpFrom
            ' is later than DtpTo the query returns no rows and the grid is bound to an empty
            ' table.
            Field0 = DtpFrom.Value.ToString("yyyy-MM-dd")
            Field1 = DtpTo.Value.ToString("yyyy-MM-dd")
            AX = "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`nstatus` from `trhsmfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            Da = New MySqlDataAdapter(AX, Cn)
            Da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            Da.SelectCommand.Parameters.AddWithValue("@dtfrom", Field0)
            Da.SelectCommand.Parameters.AddWithValue("@dtto", Field1)
            Dr = New DataColumn
            ' Fill opens the connection itself if it is closed and returns it to that state
            ' afterwards, so no explicit Open or Close is needed here.
            Da.Fill(Ds, "MyTable")
            ' J is a local Short that starts at 0 and advances once per column, so Columns(J) is
            ' always the same column as Dr; a column with no matching Case keeps its database
            ' name.
            For Each Dr In Ds.Tables("MyTable").Columns
                tName = Dr.ColumnName
                Select Case Dr.ColumnName
                    Case "trno"
                        tName = "No. SM"
                    Case "trdate"
                        tName = "Tgl SM"
                    Case "jenis"
                        tName = "Surat"
                    Case "nik"
                        tName = "N I K"
                    Case "namek"
                        tName = "Nama Karyawan"
                    Case "nstatus"
                        tName = "Status Karyawan Baru"
                End Select
                ' Renaming only changes display headers; the row loop below still finds cells by
                ' position, so the order in the select list is what matters.
                Ds.Tables("MyTable").Columns(J).ColumnName = tName
                J = J + 1
            Next

            DtGrid.Text = "Daftar Surat Mutasi / Promosi / Demosi"
            ' Binding to the DataSet with DataMember MyTable is what creates DtGrid.Rows, so the
            ' row formatting must come after these two lines.
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            For Each YRow In DtGrid.Rows
                x7 = x7 + 1
                ' Pads the trimmed nik to exactly 10 characters, right-aligned: "12345" becomes
                ' five spaces then "12345", and a value longer than 10 keeps only its last 10
                ' characters.
                YRow.Cells(3).Value = Strings.Right(Space(10) + YRow.Cells(3).Value.ToString.Trim, 10)
                ' Cell 2 holds jenis; codes 1 to 3 become their letter names and any other value
                ' is left as stored.
                Select Case YRow.Cells(2).Value
                    Case "1"
                        YRow.Cells(2).Value = "Mutasi"
                    Case "2"
                        YRow.Cells(2).Value = "Promosi"
                    Case "3"
                        YRow.Cells(2).Value = "Demosi"
                End Select
                ' Cell 5 holds nstatus; 1 shows as Tetap, 2 as Harian Lepas, and anything else is
                ' left unchanged.
                Select Case YRow.Cells(5).Value
                    Case "2"
                        YRow.Cells(5).Value = "Harian Lepas"
                    Case "1"
                        YRow.Cells(5).Value = "Tetap"
                End Select
                ' x7 is incremented before the test, so the first row has x7 = 1 and is shaded;
                ' rows 1, 3, 5 and so on get the Thistle to GhostWhite background, and even rows
                ' keep the default.
                If x7 Mod 2 = 1 Then
                    YRow.CellAppearance.BackColor = Color.Thistle
                    YRow.CellAppearance.BackColor2 = Color.GhostWhite
                    YRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next
            ' Column 0 is the letter number, shown bold and dark green as the key column.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            ' This later width of 80 is the one that takes effect for the nik column, replacing
            ' the 150 set just above.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 80
            ' The mask shows the 10-digit nik as six digits, a hyphen and four digits, and
            ' IncludeLiterals keeps that hyphen in the displayed text.
            DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "999999-9999"
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists tax invoices from trhfakfa across all branches and dates, ordered by invoice serial
    ''' number, with no parameters and no row-by-row changes.
    ''' </summary>
    Public Sub PViewPajak()
        Dim J As Short
        Dim Dr As DataColumn
        Dim Cn As MySqlConnection
        Dim Da As MySqlDataAdapter
        Dim Ds As DataSet
        Dim AX, tName As String
        Try
            Ds = New DataSet
            Cn = New MySqlConnection
            Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            ' Select list order fixes the column indexes used below: 1 is branch, 2 noseri, 3
            ' customer, 4 address and 5 to 8 the four amounts.
            AX = "select distinct `trno`,`branch`,`noseri`,`pbkp_name`,`pbkp_addr`,`pay_sp`,`pay_fsk`,`pay_sev`,`pay_total` from `trhfakfa` order by `noseri`"

            Da = New MySqlDataAdapter(AX, Cn)
            Dr = New DataColumn
            Da.Fill(Ds, "MyTable")
            For Each Dr In Ds.Tables("MyTable").Columns
                tName = Dr.ColumnName
                Select Case Dr.ColumnName
                    Case "trno"
                        tName = "No."
                    Case "branch"
                        tName = "Branch"
                    Case "noseri"
                        tName = "No. Faktur Pajak"
                    Case "pbkp_name"
                        tName = "Customer"
                    Case "pbkp_addr"
                        tName = "Alamat"
                    Case "pay_sp"
                        tName = "Starter Pack"
                    Case "pay_fsk"
                        tName = "Voucher Fisik"
                    Case "pay_sev"
                        tName = "Voucher Electric"
                    Case "pay_total"
                        tName = "Total"
                End Select
                Ds.Tables("MyTable").Columns(J).ColumnName = tName
                J = J + 1
            Next

            DtGrid.Text = "Daftar Faktur Pajak"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            ' Here the highlighted key column is branch at index 1, not the first column as in the
            ' letter lists.
            DtGrid.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(1).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 150
            ' Columns 5 to 8 (starter pack, physical voucher, electric voucher, total) all get the
            ' same currency mask with two decimals, width 150 and IncludeLiterals so the prefix
            ' and separators are shown.
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(6).MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
            DtGrid.DisplayLayout.Bands(0).Columns(7).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(7).MaskInput = "{LOC}RP. nnn,nnn,nnn,nnn.nn"
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists loan and loan-deferral letters for the current branch and date range, with the same
    ''' nik padding, shading and key-column styling as PViewSM.
    ''' </summary>
    Public Sub PViewSPP()
        Dim YRow As UltraWinGrid.UltraGridRow
        Dim Field0 As String, Field1 As String
        Dim J As Short
        Dim Dr As DataColumn
        Dim Cn As MySqlConnection
        Dim Da As MySqlDataAdapter
        Dim Ds As DataSet
        Dim AX As String
        Dim x7 As Integer
        Dim tName As String
        Try
            Ds = New DataSet
            Cn = New MySqlConnection
            Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Field0 = DtpFrom.Value.ToString("yyyy-MM-dd")
            Field1 = DtpTo.Value.ToString("yyyy-MM-dd")
            ' Cell indexes below follow this select list: 2 jenis, 3 nik, 4 namek, 5 loan amount,
            ' 6 payment or deferral date, 7 lunas.
            AX = "select distinct a.`trno`,a.`trdate`,a.`jenis`,a.`nik`,b.`namek`,a.`jlh_pinjaman`,a.`dt_byr_tunda`,a.`lunas` from `trhsppfa` a, `apk_pribadi` b where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            Da = New MySqlDataAdapter(AX, Cn)
            Da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            Da.SelectCommand.Parameters.AddWithValue("@dtfrom", Field0)
            Da.SelectCommand.Parameters.AddWithValue("@dtto", Field1)
            Dr = New DataColumn
            Da.Fill(Ds, "MyTable")
            For Each Dr In Ds.Tables("MyTable").Columns
                tName = Dr.ColumnName
                Select Case Dr.ColumnName
                    Case "trno"
                        tName = "No. SPP"
                    Case "trdate"
                        tName = "Tgl SPP"
                    Case "jenis"
                        tName = "Surat"
                    Case "nik"
                        tName = "N I K"
                    Case "namek"
                        tName = "Nama Karyawan"
                    Case "jlh_pinjaman"
                        tName = "Jumlah Pinjaman"
                    Case "dt_byr_tunda"
                        ' lunas has no Case, so its header stays the database name lunas.
                        tName = "Tgl Bayar / Tunda s/d"
                End Select
                Ds.Tables("MyTable").Columns(J).ColumnName = tName
                J = J + 1
            Next

            DtGrid.Text = "Daftar Surat Pinjaman Dan Penundaan Pinjaman"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            For Each YRow In DtGrid.Rows
                x7 = x7 + 1
                YRow.Cells(3).Value = Strings.Right(Space(10) + YRow.Cells(3).Value.ToString.Trim, 10)
                ' Cell 2 code 1 shows as Pinjaman and 2 as Penundaan Pinjaman; other codes stay as
                ' stored.
                Select Case YRow.Cells(2).Value
                    Case "1"
                        YRow.Cells(2).Value = "Pinjaman"
                    Case "2"
                        YRow.Cells(2).Value = "Penundaan Pinjaman"
                End Select
                ' Only a value equal to 1 shows as Ya; every other value, including an empty one,
                ' shows as Belum.
                If YRow.Cells(7).Value = "1" Then
                    YRow.Cells(7).Value = "Ya"
                Else
                    YRow.Cells(7).Value = "Belum"
                End If
                If x7 Mod 2 = 1 Then
                    YRow.CellAppearance.BackColor = Color.Thistle
                    YRow.CellAppearance.BackColor2 = Color.GhostWhite
                    YRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(3).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            ' As in PViewSM, the final nik width is 80, replacing the 150 above.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(3).MaskInput = "999999-9999"
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 120
            ' The loan amount mask has no decimal places, unlike the two-decimal masks used in the
            ' tax list.
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}Rp.  nnn,nnn,nnn,nnn"
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists staff-addition requests for the current branch and date range with their department
    ''' name and remarks; rows are shaded but cell values are not rewritten.
    ''' </summary>
    Public Sub PViewSPPK()
        Dim YRow As UltraWinGrid.UltraGridRow
        Dim Field0 As String, Field1 As String
        Dim J As Short
        Dim Dr As DataColumn
        Dim Cn As MySqlConnection
        Dim Da As MySqlDataAdapter
        Dim Ds As DataSet
        Dim AX As String
        Dim x7 As Integer
        Dim tName As String

        Try
            Ds = New DataSet
            Cn = New MySqlConnection
            Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Field0 = DtpFrom.Value.ToString("yyyy-MM-dd")
            Field1 = DtpTo.Value.ToString("yyyy-MM-dd")
            ' The department table is named with its schema, so it is read from nornemex whatever
            ' database this connection defaults to. The join is on code only, and a request whose
            ' cd_dep has no matching department is not listed.
            AX = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`remarks` from `trhsppkfa` a,nornemex.`master_department` b where a.`cd_dep`=b.`code` and a.`branch`=@branch AND (a.`trdate` BETWEEN @dtfrom AND @dtto) order by a.`trno`"
            Da = New MySqlDataAdapter(AX, Cn)
            Da.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
            Da.SelectCommand.Parameters.AddWithValue("@dtfrom", Field0)
            Da.SelectCommand.Parameters.AddWithValue("@dtto", Field1)
            Dr = New DataColumn
            Da.Fill(Ds, "MyTable")
            For Each Dr In Ds.Tables("MyTable").Columns
                tName = Dr.ColumnName
                Select Case Dr.ColumnName
                    Case "trno"
                        tName = "No. SPPK"
                    Case "trdate"
                        tName = "Tgl SPPK"
                    Case "name"
                        tName = "Departemen"
                    Case "remarks"
                        tName = "Keterangan"
                End Select
                Ds.Tables("MyTable").Columns(J).ColumnName = tName
                J = J + 1
            Next

            DtGrid.Text = "Daftar Surat Permintaan Penambahan Karyawan"
            DtGrid.DataSource = Ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"
            ' Same odd-row shading as the other lists: the first, third and fifth rows and so on
            ' get the gradient background.
            For Each YRow In DtGrid.Rows
                x7 = x7 + 1
                If x7 Mod 2 = 1 Then
                    YRow.CellAppearance.BackColor = Color.Thistle
                    YRow.CellAppearance.BackColor2 = Color.GhostWhite
                    YRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Column 2 is the department name and column 3 the remarks, matching the select list
            ' order.
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
    End Sub
End Class
