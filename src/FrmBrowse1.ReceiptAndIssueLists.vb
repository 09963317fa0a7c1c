' Fills the form's DtGrid with one of three date-range header lists for branch strgbra: receipts
' from trhsrnfa, electric receipts from trhsrnefa, or issues from trhsinfa. Each method runs a
' UNION query on a connection from NorneMex1.F_con and fills the table "MyTable". It then renames
' the columns to captions by position and binds the grid. Finally it walks the grid rows, turning
' stored codes into text and shading alternate rows. The shared table DtTipe holds type code and
' name pairs, with a form tag in column 2: PviewSRN appends WPS entries, PViewSIN appends WKS
' entries, and PViewSRNE only reads whatever DtTipe already holds.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

#Region "BROWSE"
    ''' <summary>
    ''' Lists receipt headers in the DtpFrom–DtpTo range. It first loads the WPS type names into
    ''' DtTipe, then runs one query whose four UNION arms look up cd_from in a different master
    ''' table chosen by type_from. The "from" name therefore comes from the branch, supplier,
    ''' location or customer table.
    ''' </summary>
    Sub PviewSRN()
        Dim sc As String
        Dim comm1 As MySqlCommand
        Dim MyConn1 As MySqlConnection
        Dim MyRead1 As MySqlDataReader
        Dim ds As DataSet = New DataSet
        MyConn1 = New MySqlConnection
        Try
            Dim z As Short
            Dim X, j As Integer
            ' The connection is obtained inside the Try, so a failure here is reported by the
            ' Catch, and the Close after the Try then acts on the empty connection created above.
            MyConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            MyConn1.Open()
            ' Every row read is appended to DtTipe, so a second call adds the same codes again.
            ' The lookup loop below exits on its first match, so the duplicates do not change the
            ' names shown.
            sc = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            comm1 = New MySqlCommand(sc, MyConn1)
            MyRead1 = comm1.ExecuteReader
            While MyRead1.Read
                Dim iRow As DataRow = DtTipe.NewRow
                ' A NULL code or name is stored as an empty string.
                iRow(0) = IIf(IsDBNull(MyRead1("code")) = True, "", MyRead1("code"))
                iRow(1) = IIf(IsDBNull(MyRead1("name")) = True, "", MyRead1("name"))

                ' Column 2 tags the entry with its form code, and the lookup below requires this
                ' tag to fit the row's jenis value.
                iRow(2) = "WPS"
                DtTipe.Rows.Add(iRow)
            End While
            MyRead1.Close()
            Dim sDateValue, sFrom As String
            ' The dates are passed as yyyy-MM-dd strings to an inclusive BETWEEN. If DtpFrom is
            ' later than DtpTo, nothing matches and the grid is empty.
            sDateValue = DtpFrom.Value.ToString("yyyy-MM-dd")
            sFrom = DtpTo.Value.ToString("yyyy-MM-dd")

            ' Every UNION arm selects the same ten columns in the same order, and the positional
            ' renaming and cell indexes below rely on that. Column 2 is jenis_srn, 3 type, 4
            ' ref_cons, 5 ref_no, 7 type_from and 8 name. UNION also removes rows repeated across
            ' arms.
            sc = "select distinct a.`trno`,a.`trdate`,a.`jenis_srn`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`sjno`,a.`type_from`,b.`name`,a.`Remarks` from `trhsrnfa` a, " & _
                "`master_branch` b where a.`branch`=b.`branch` and a.`cd_from`=b.`code` and a.`type_from`='1' and a.`branch`=@branch AND " &
                "(a.`trdate` BETWEEN @dateFrom AND @dateTo) "
            sc = sc & " UNION select distinct ab.`trno`,ab.`trdate`,ab.`jenis_srn`,ab.`type`,ab.`ref_cons`,ab.`ref_no`,ab.`sjno`,ab.`type_from`,bb.`name`,ab.`Remarks` from `trhsrnfa` ab, " & _
                "`master_supplier` bb where ab.`branch`=bb.`branch` and ab.`cd_from`=bb.`code` and ab.`type_from`='2' and ab.`branch`=@branch AND " &
                "(ab.`trdate` BETWEEN @dateFrom AND @dateTo) "
            sc = sc & " UNION select distinct ac.`trno`,ac.`trdate`,ac.`jenis_srn`,ac.`type`,ac.`ref_cons`,ac.`ref_no`,ac.`sjno`,ac.`type_from`,bc.`name`,ac.`Remarks` from `trhsrnfa` ac, " & _
                "`master_location` bc where ac.`branch`=bc.`branch` and ac.`cd_from`=bc.`code` and ac.`type_from`='3' and ac.`branch`=@branch AND " &
                "(ac.`trdate` BETWEEN @dateFrom AND @dateTo) "
            ' A header whose type_from is not 1–4, or whose cd_from has no match in that master
            ' table for the same branch, falls into no arm and is not listed.
            sc = sc & " UNION select distinct ad.`trno`,ad.`trdate`,ad.`jenis_srn`,ad.`type`,ad.`ref_cons`,ad.`ref_no`,ad.`sjno`,ad.`type_from`,bd.`name`,ad.`Remarks` from `trhsrnfa` ad, " & _
                "`master_customer` bd where ad.`branch`=bd.`branch` and ad.`cd_from`=bd.`code` and ad.`type_from`='4' and ad.`branch`=@branch AND " &
                "(ad.`trdate` BETWEEN @dateFrom AND @dateTo) "

            Dim da As MySqlDataAdapter
            Dim dc As DataColumn
            Dim fld As String
            da = New MySqlDataAdapter(sc, MyConn1)
            ' If strgbra is Nothing, an empty string is sent as the branch instead.
            da.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
            da.SelectCommand.Parameters.AddWithValue("@dateFrom", sDateValue)
            da.SelectCommand.Parameters.AddWithValue("@dateTo", sFrom)
            dc = New DataColumn
            da.Fill(ds, "MyTable")
            ' Columns are renamed by ordinal: z starts at 0 and rises once per column, in step
            ' with the enumeration order. ref_cons has a case that assigns nothing, and ref_no and
            ' type_from have no case, so all three keep their database names.
            For Each dc In ds.Tables("MyTable").Columns
                fld = dc.ColumnName
                Select Case dc.ColumnName
                    Case "trno"
                        fld = "No. Masuk"
                    Case "trdate"
                        fld = "Tgl Masuk"
                    Case "jenis_srn"
                        fld = "Jenis"
                    Case "type"
                        fld = "Tipe"
                    Case "ref_cons"
                    Case "sjno"
                        fld = "No. SJ"
                    Case "name"
                        fld = "Dari"
                    Case "Remarks"
                        fld = "Keterangan"

                End Select
                ds.Tables("MyTable").Columns(z).ColumnName = fld
                z += 1
            Next
            DtGrid.Text = "Daftar No. Masuk"
            DtGrid.DataSource = ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            Dim iRows As Infragistics.Win.UltraWinGrid.UltraGridRow

            For Each iRows In DtGrid.Rows
                ' Column 4 becomes ref_cons "." ref_no, so "PO" and "17" become "PO.17". Column 5
                ' is hidden at the end because its value now shows here.
                iRows.Cells(4).Value = iRows.Cells(4).Value & "." & iRows.Cells(5).Value.ToString
                ' Replaces the type code in column 3 with its name. A match needs the same code
                ' plus a tag that fits the jenis: "1" needs a WPB entry and "2" a WPS entry, and
                ' this method adds only WPS entries. Unmatched codes stay as stored.
                For j = 0 To DtTipe.Rows.Count - 1

                    If (iRows.Cells(3).Text.Trim = DtTipe.Rows(j)(0).ToString.Trim And iRows.Cells(2).Text = "1" And DtTipe.Rows(j)(2).ToString.Trim = "WPB") Or (iRows.Cells(3).Text.Trim = DtTipe.Rows(j)(0).ToString.Trim And iRows.Cells(2).Text = "2" And DtTipe.Rows(j)(2).ToString.Trim = "WPS") Then
                        iRows.Cells(3).Value = DtTipe.Rows(j)(1)
                        Exit For
                    End If

                Next
                ' This translation must come after the type lookup, because the lookup compares
                ' the raw "1"/"2" in column 2. Translating first would make every lookup fail.
                Select Case iRows.Cells(2).Text
                    Case "1"
                        iRows.Cells(2).Value = "Fisik"
                    Case "2"
                        iRows.Cells(2).Value = "Electric Unit"
                End Select
                ' Turns the type_from code into the kind of source. Column 7 is hidden below.
                Select Case iRows.Cells(7).Value
                    Case "1"
                        iRows.Cells(7).Value = "Cabang"
                    Case "2"
                        iRows.Cells(7).Value = "Supplier"
                    Case "3"
                        iRows.Cells(7).Value = "Lokasi"
                    Case "4"
                        iRows.Cells(7).Value = "Pelanggan"

                End Select

                ' X counts rows from 1, so the first, third, fifth… rows get a khaki-to-white
                ' vertical gradient and the others keep the default appearance.
                X = X + 1
                If X Mod 2 = 1 Then
                    iRows.CellAppearance.BackColor = Color.Khaki
                    iRows.CellAppearance.BackColor2 = Color.White
                    iRows.CellAppearance.BackGradientStyle =
                Infragistics.Win.GradientStyle.Vertical
                End If
            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold =
            Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            ' Widens the type-name and source-name columns, and hides ref_no (now merged into
            ' column 4) and type_from.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
            DtGrid.DisplayLayout.Bands(0).Columns(7).Hidden = True
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 250

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn1.Close()
    End Sub
    ''' <summary>
    ''' Lists electric receipt headers from trhsrnefa. Rows with type '001' take their name from
    ''' master_supplier and all other types from master_branch. DtTipe is not loaded here, so type
    ''' names appear only for codes an earlier load added.
    ''' </summary>
    Sub PViewSRNE()
        Try
            Dim iRow As UltraGridRow
            Dim sc As String
            Dim z As Short
            Dim fld As DataColumn
            Dim MyConn1 As MySqlConnection
            Dim da As MySqlDataAdapter
            Dim ds As DataSet
            Dim fl As String
            Dim a, i As Integer
            ' Create new DataSet
            ds = New DataSet
            MyConn1 = New MySqlConnection
            ' There is no Open call because MySqlDataAdapter.Fill opens a closed connection itself
            ' and closes it again afterwards.
            MyConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

            Dim sDateValue, sFrom As String
            sDateValue = DtpFrom.Value.ToString("yyyy-MM-dd")
            sFrom = DtpTo.Value.ToString("yyyy-MM-dd")

            ' Both arms return nine columns in the same order: 2 type, 3 name, 4 Ref_Cons, 5
            ' Refno, 6 dt_topup, 7 hour_topup, 8 qty. The widths and mask below index these
            ' positions.
            sc = "select distinct a.`trno`,a.`trdate`,a.`type`,b.`name`,a.`Ref_Cons`,a.`Refno`,a.`dt_topup`,a.`hour_topup`,a.`qty` from `trhsrnefa` a, " & _
                "`master_supplier` b where a.`branch`=b.`branch` and a.`cd_from`=b.`code` and a.`type`='001' and a.`branch`=@branch AND " &
                "(a.`trdate` BETWEEN @dateFrom AND @dateTo) "

            sc = sc & " UNION select distinct ab.`trno`,ab.`trdate`,ab.`type`,bb.`name`,ab.`Ref_Cons`,ab.`Refno`,ab.`dt_topup`,ab.`hour_topup`,ab.`qty` from `trhsrnefa` ab, " & _
                "`master_branch` bb where ab.`branch`=bb.`branch` and ab.`cd_from`=bb.`code` and ab.`type`<>'001' and ab.`branch`=@branch AND " &
                "(ab.`trdate` BETWEEN @dateFrom AND @dateTo) "

            da = New MySqlDataAdapter(sc, MyConn1)
            da.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
            da.SelectCommand.Parameters.AddWithValue("@dateFrom", sDateValue)
            da.SelectCommand.Parameters.AddWithValue("@dateTo", sFrom)
            fld = New DataColumn
            da.Fill(ds, "MyTable")
            ' Uses the same positional renaming as PviewSRN. Every column has a case here, so all
            ' nine get captions.
            For Each fld In ds.Tables("MyTable").Columns
                fl = fld.ColumnName
                Select Case fld.ColumnName
                    Case "trno"
                        fl = "No. Masuk"
                    Case "trdate"
                        fl = "Tgl Masuk"
                    Case "type"
                        fl = "Tipe"
                    Case "name"
                        fl = "Dari"
                    Case "Ref_Cons"
                        fl = "Jenis Referensi"
                    Case "Refno"
                        fl = "No. Referensi"
                    Case "dt_topup"
                        fl = "Tgl Top Up"
                    Case "hour_topup"
                        fl = "Jam Top Up"
                    Case "qty"
                        fl = "Jumlah Top Up"

                End Select
                ds.Tables("MyTable").Columns(z).ColumnName = fl
                z += 1
            Next
            DtGrid.Text = "Daftar Masuk Electric"
            DtGrid.DataSource = ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"


            ' The match compares the code only and ignores the tag. If a code appears under both
            ' WPS and WKS, the entry added to DtTipe first supplies the name.
            For Each iRow In DtGrid.Rows
                For i = 0 To DtTipe.Rows.Count - 1

                    If DtTipe.Rows(i)(0).ToString.Trim = iRow.Cells(2).Text.Trim Then
                        iRow.Cells(2).Value = DtTipe.Rows(i)(1)
                        Exit For
                    End If
                Next

                ' Shades the first, third, fifth… rows, like the other lists.
                a = a + 1
                If a Mod 2 = 1 Then
                    iRow.CellAppearance.BackColor = Color.Khaki
                    iRow.CellAppearance.BackColor2 = Color.White
                    iRow.CellAppearance.BackGradientStyle =
                Infragistics.Win.GradientStyle.Vertical
                End If

            Next
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold =
                 Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 40
            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 100
            ' Column 8 (qty) shows a currency mask. {LOC} takes separators from the current
            ' culture, the n positions allow up to 19 integer digits and two decimals, and
            ' IncludeBoth displays literals and prompt characters.
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 200
            DtGrid.DisplayLayout.Bands(0).Columns(8).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Lists issue headers from trhsinfa, resolving cd_to by type_to: 1 is branch, 2 supplier and 4
    ''' customer. There is no arm for '3', so such headers never appear. WKS type names are loaded
    ''' into DtTipe first.
    ''' </summary>
    Sub PViewSIN()
        Dim sc As String
        Dim comm1 As MySqlCommand
        Dim MyConn1 As MySqlConnection
        Dim MyRead1 As MySqlDataReader
        Dim ds As DataSet = New DataSet
        MyConn1 = New MySqlConnection
        ' F_con is called before the Try here, so its failure reaches the caller with no message
        ' box and no Close.
        MyConn1 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn1.Open()
            ' Appends WKS entries, with the same duplicate behaviour on repeated calls as in
            ' PviewSRN.
            sc = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WKS' order by `code`"
            comm1 = New MySqlCommand(sc, MyConn1)
            MyRead1 = comm1.ExecuteReader
            Dim X, i As Integer
            While MyRead1.Read
                Dim iRow As DataRow = DtTipe.NewRow
                iRow(0) = IIf(IsDBNull(MyRead1("code")) = True, "", MyRead1("code"))
                iRow(1) = IIf(IsDBNull(MyRead1("name")) = True, "", MyRead1("name"))

                iRow(2) = "WKS"
                DtTipe.Rows.Add(iRow)
            End While
            MyRead1.Close()
            Dim iRows As UltraGridRow
            Dim j As Short
            Dim fld As String
            Dim sDateValue, sFrom As String
            sDateValue = DtpFrom.Value.ToString("yyyy-MM-dd")
            sFrom = DtpTo.Value.ToString("yyyy-MM-dd")

            ' Each arm returns nine columns: 2 jenis_sin, 3 type, 4 ref_cons, 5 ref_no, 6 type_to,
            ' 7 name, 8 Remarks. One column fewer than the receipt list moves type_to and name one
            ' place left.
            sc = "select distinct a.`trno`,a.`trdate`,a.`jenis_sin`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`type_to`,b.`name`,a.`Remarks` from `trhsinfa` a,`master_branch` b where a.`branch`=b.`branch` and a.`cd_to`=b.`code` and a.`type_to`='1' and a.`branch`=@branch AND " & _
                "(a.`trdate` BETWEEN @dateFrom AND @dateTo) "
            sc = sc & " UNION select distinct ab.`trno`,ab.`trdate`,ab.`jenis_sin`,ab.`type`,ab.`ref_cons`,ab.`ref_no`,ab.`type_to`,bb.`name`,ab.`Remarks` from `trhsinfa` ab,`master_supplier` bb where ab.`branch`=bb.`branch` and ab.`cd_to`=bb.`code` and ab.`type_to`='2' and ab.`branch`=@branch AND " & _
                "(ab.`trdate` BETWEEN @dateFrom AND @dateTo) "
            sc = sc & " UNION select distinct ac.`trno`,ac.`trdate`,ac.`jenis_sin`,ac.`type`,ac.`ref_cons`,ac.`ref_no`,ac.`type_to`,bc.`name`,ac.`Remarks` from `trhsinfa` ac,`master_customer` bc where ac.`branch`=bc.`branch` and ac.`cd_to`=bc.`code` and ac.`type_to`='4' and ac.`branch`=@branch AND " & _
                "(ac.`trdate` BETWEEN @dateFrom AND @dateTo) "

            Dim da As MySqlDataAdapter
            Dim dc As DataColumn
            da = New MySqlDataAdapter(sc, MyConn1)
            da.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
            da.SelectCommand.Parameters.AddWithValue("@dateFrom", sDateValue)
            da.SelectCommand.Parameters.AddWithValue("@dateTo", sFrom)
            dc = New DataColumn
            da.Fill(ds, "MyTable")
            ' j plays the role that z plays in PviewSRN. Only ref_no has no case and keeps its
            ' name.
            For Each dc In ds.Tables("MyTable").Columns
                fld = dc.ColumnName
                Select Case dc.ColumnName
                    Case "trno"
                        fld = "No. Keluar"
                    Case "trdate"
                        fld = "Tgl Keluar"
                    Case "jenis_sin"
                        fld = "Jenis"
                    Case "type"
                        fld = "Tipe"
                    Case "ref_cons"
                        fld = "No. Ref."
                    Case "type_to"
                        fld = "Jenis Tujuan"
                    Case "name"
                        fld = "Tujuan"
                    Case "Remarks"
                        fld = "Keterangan"
                End Select
                ds.Tables("MyTable").Columns(j).ColumnName = fld
                j += 1
            Next
            DtGrid.Text = "Daftar No. Keluar"
            DtGrid.DataSource = ds
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            For Each iRows In DtGrid.Rows
                ' Merges ref_cons and ref_no the same way as the receipt list, for example "SO"
                ' and "5" become "SO.5".
                iRows.Cells(4).Value = iRows.Cells(4).Value & "." & iRows.Cells(5).Value.ToString
                ' Jenis "1" needs a WKB-tagged entry and "2" a WKS-tagged one. Only WKS entries
                ' are added here.
                For i = 0 To DtTipe.Rows.Count - 1
                    If (iRows.Cells(3).Text.Trim = DtTipe.Rows(i)(0).ToString.Trim And iRows.Cells(2).Text = "1" And DtTipe.Rows(i)(2).ToString.Trim = "WKB") Or (iRows.Cells(3).Text.Trim = DtTipe.Rows(i)(0).ToString.Trim And iRows.Cells(2).Text = "2" And DtTipe.Rows(i)(2).ToString.Trim = "WKS") Then
                        iRows.Cells(3).Value = DtTipe.Rows(i)(1)
                        Exit For

                    End If

                Next

                ' Runs after the lookup, which depends on the raw jenis code in column 2.
                Select Case iRows.Cells(2).Text
                    Case "1"
                        iRows.Cells(2).Value = "Fisik"
                    Case "2"
                        iRows.Cells(2).Value = "Electric Unit"
                End Select
                ' Reads type_to from the trimmed display text. Code '3' is never returned by the
                ' query, so it has no case.
                Select Case iRows.Cells(6).Text.Trim
                    Case "1"
                        iRows.Cells(6).Value = "Cabang"
                    Case "2"
                        iRows.Cells(6).Value = "Supplier"
                    Case "4"
                        iRows.Cells(6).Value = "Pelanggan"
                End Select

                X = X + 1
                If X Mod 2 = 1 Then
                    iRows.CellAppearance.BackColor = Color.Khaki
                    iRows.CellAppearance.BackColor2 = Color.White
                    iRows.CellAppearance.BackGradientStyle =
                Infragistics.Win.GradientStyle.Vertical
                End If
            Next

            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold =
            Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            ' Widens type and destination name, and hides ref_no and type_to, which shift one
            ' place left compared with the receipt list.
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
            DtGrid.DisplayLayout.Bands(0).Columns(6).Hidden = True
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 250
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn1.Close()
    End Sub
#End Region
End Class
