' Fills the browse form's grid with one of several date-filtered lists, and routes date-picker
' keys and changes to the loader that matches the current transaction code. Each loader gets a
' connection from NorneMex1.F_con and runs a parameterised query limited to the current branch and
' the DtpFrom–DtpTo range. It then swaps the raw column names for display headings, binds the
' DataSet table to DtGrid and formats grid columns by position. The key and value-change handlers
' share strtransaksi to pick a loader, so it must be set before the dates are touched. After the
' loader runs, the handlers activate the first row when any rows came back.
Imports MySql.Data.MySqlClient

Partial Public Class FrmBrowse1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads rows from trhspfa for the branch and date range, renames the nine columns, stripes
    ''' alternate rows and formats the first four columns.
    ''' </summary>
    Sub PviewSP()

        ' Counts rows for striping; it starts at zero, so the first row sees i = 1 and is striped.
        Dim i As Integer
        Try
            Dim MyData As New DataSet
            Dim conn As New MySqlConnection
            ' Uses the personalia database, while the two journal loaders below use the GL
            ' database.
            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Dim MyDA As MySqlDataAdapter
            Dim ColTitle As String
            Dim x As Int16

            Dim sTr As String
            Dim dtp1, dtp2 As String
            ' Formatting as yyyy-MM-dd drops the time part of the picker values, so the BETWEEN
            ' compares whole days, and both ends of the range are included.
            dtp1 = DtpFrom.Value.ToString("yyyy-MM-dd")
            dtp2 = DtpTo.Value.ToString("yyyy-MM-dd")

            ' DISTINCT drops only rows that are identical in all nine selected columns. The column
            ' order here fixes the indexes used by the renaming loop and the width settings below.
            sTr = "select distinct trno,trdate,NoSP,nik,nama,isip,tgl_kesalahan,tglmulai,tglakhir  " & _
                "from trhspfa  where `branch`=@branch" & _
                " AND (`trdate` BETWEEN @dtp1 AND @dtp2)order by trno"

            MyDA = New MySqlDataAdapter(sTr, conn)
            ' A branch of Nothing is sent as an empty string, so the parameter always has a value;
            ' in that case only rows whose branch is empty match.
            MyDA.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, String.Empty))
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp1", dtp1)
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp2", dtp2)

            Dim DCol As New DataColumn

            ' Fill creates "MyTable" with one column per selected field, in select order. An empty
            ' result still gives the columns, so the formatting below still finds them.
            MyDA.Fill(MyData, "MyTable")
            ' DCol and x move together, so Columns(x) is always the column being looked at. A name
            ' not listed in the cases keeps its original name, because ColTitle starts as that
            ' name.
            For Each DCol In MyData.Tables("MyTable").Columns
                ColTitle = DCol.ColumnName
                Select Case DCol.ColumnName
                    Case "trno"
                        ColTitle = "No. Surat Peringatan"
                    Case "trdate"
                        ColTitle = "Tanggal Surat Peringatan"
                    Case "NoSP"
                        ColTitle = "Nomor Surat Peringatan"
                    Case "nik"
                        ColTitle = "NIK"
                    Case "nama"
                        ColTitle = "Nama Karyawan"
                    Case "isip"
                        ColTitle = "Isi Peringatan"
                    Case "tgl_kesalahan"
                        ColTitle = " Tanggal Melakukan Kesalahan"
                    Case "tglmulai"
                        ColTitle = " Tanggal Mulai Pemberlakuan "
                    Case "tglakhir"
                        ColTitle = "Tanggal Akhir Pemberlakuan"
                End Select
                ' Renaming needs each heading to be unique within the table; a duplicate name
                ' makes the column collection throw, and the Catch below reports it.
                MyData.Tables("MyTable").Columns(x).ColumnName = ColTitle
                x = x + 1
            Next

            DtGrid.Text = "Daftar No. Surat Peringatan"
            ' The grid headings come from the renamed column names, so renaming has to finish
            ' before binding.
            DtGrid.DataSource = MyData
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            ' Only odd positions get the Khaki-to-White fill: with five rows, rows 1, 3 and 5 are
            ' coloured and rows 2 and 4 keep the default look. Rows follow the trno order of the
            ' query.
            For Each ugr As Infragistics.Win.UltraWinGrid.UltraGridRow In DtGrid.Rows
                i = i + 1
                If i Mod 2 = 1 Then
                    ugr.CellAppearance.BackColor = Color.Khaki
                    ugr.CellAppearance.BackColor2 = Color.White
                    ugr.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                End If
            Next

            ' Column 0 is trno; columns 1 to 3 are trdate, NoSP and nik, in the order the query
            ' selects them.
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 250

        Catch myerror As Exception
            ' A failure before binding leaves the grid showing its previous data. A failure after
            ' binding leaves the new data with only part of the formatting applied.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads journal headers from trhjvfa in the GL database for the branch and date range, turns
    ''' journal-type codes into words and puts a money mask on the debit and credit columns.
    ''' </summary>
    Sub Pviewjv()

        Try
            Dim MyData As New DataSet
            Dim conn As New MySqlConnection
            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
            Dim MyDA As MySqlDataAdapter
            Dim ColTitle As String
            Dim x As Int16

            Dim sTr As String
            Dim dtp1, dtp2 As String
            dtp1 = DtpFrom.Value.ToString("yyyy-MM-dd")
            dtp2 = DtpTo.Value.ToString("yyyy-MM-dd")

            sTr = "select distinct `trno`,`trdate`,`jenis_jurnal`,`no_bukti`," & _
                "`debet`,`kredit`,`kd_jurnal`,`Remarks` from `trhjvfa` where `branch`=@branch" & _
                " AND (`trdate` BETWEEN @dtp1 AND @dtp2" & _
                ")order by trno"

            MyDA = New MySqlDataAdapter(sTr, conn)
            MyDA.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, String.Empty))
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp1", dtp1)
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp2", dtp2)

            Dim DCol As New DataColumn

            MyDA.Fill(MyData, "MyTable")
            For Each DCol In MyData.Tables("MyTable").Columns
                ColTitle = DCol.ColumnName
                Select Case DCol.ColumnName
                    Case "trno"
                        ColTitle = "No. JU"
                    Case "trdate"
                        ColTitle = "Tanggal"
                    Case "jenis_jurnal"
                        ColTitle = "Jenis"
                    Case "no_bukti"
                        ColTitle = "No. Bukti"
                    Case "kd_jurnal"
                        ColTitle = "Kode Jurnal"
                    Case "debet"
                        ColTitle = "Debet"
                    Case "kredit"
                        ColTitle = "Kredit"
                    Case "Remarks"
                        ColTitle = "Keterangan"
                End Select
                MyData.Tables("MyTable").Columns(x).ColumnName = ColTitle
                x = x + 1
            Next

            ' Index 2 is jenis_jurnal by select order. Trim lets a padded " 1" still match, and
            ' codes other than 1, 2 and 3 stay as stored. The column has to hold text for the word
            ' to be assigned; otherwise the Catch reports the error.
            For Each DR As DataRow In MyData.Tables("MyTable").Rows
                Select Case DR.Item(2).ToString.Trim
                    Case "1"
                        DR(2) = "Pembelian"
                    Case "2"
                        DR(2) = "Penyesuaian"
                    Case "3"
                        DR(2) = "Penjualan"
                End Select
            Next

            DtGrid.Text = "Daftar No. Jurnal Umum"
            DtGrid.DataSource = MyData
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 60
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 150

            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
            ' {LOC} takes the separators from the current locale, and the mask allows a leading
            ' minus and two decimals. For example, 1234567.5 shows as 1,234,567.50 where the comma
            ' is the group separator. IncludeLiterals keeps the separators in copied text.
            DtGrid.DisplayLayout.Bands(0).Columns(4).MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"

            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"

            ' Column 7 is Remarks; column 6, kd_jurnal, keeps the grid's default width.
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 250

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads bank journal headers from trhjbfa in the GL database, maps direction codes 1 and 2 to
    ''' words and masks the total column as money.
    ''' </summary>
    Sub Pviewjbk()

        Try
            Dim MyData As New DataSet
            Dim conn As New MySqlConnection
            conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
            Dim MyDA As MySqlDataAdapter
            Dim ColTitle As String
            Dim x As Int16

            Dim sTr As String
            Dim dtp1, dtp2 As String
            dtp1 = DtpFrom.Value.ToString("yyyy-MM-dd")
            dtp2 = DtpTo.Value.ToString("yyyy-MM-dd")

            sTr = "select distinct `trno`,`trdate`,`jenis_jurnal`,`no_bukti`, `norek`,`total`,`Remarks`, `nocek`, `nocek_siapa` " & _
                "from `trhjbfa` where `branch`=@branch" & _
                " AND (`trdate` BETWEEN @dtp1 AND @dtp2)order by trno"

            MyDA = New MySqlDataAdapter(sTr, conn)
            MyDA.SelectCommand.Parameters.AddWithValue("@branch", If(strgbra, String.Empty))
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp1", dtp1)
            MyDA.SelectCommand.Parameters.AddWithValue("@dtp2", dtp2)

            Dim DCol As New DataColumn

            MyDA.Fill(MyData, "MyTable")
            For Each DCol In MyData.Tables("MyTable").Columns
                ColTitle = DCol.ColumnName
                Select Case DCol.ColumnName
                    Case "trno"
                        ColTitle = "No. JB"
                    Case "trdate"
                        ColTitle = "Tanggal"
                    Case "jenis_jurnal"
                        ColTitle = "Jenis"
                    Case "no_bukti"
                        ColTitle = "No. Bukti"
                    Case "norek"
                        ColTitle = "Rekening (Dari/Ke)"
                    Case "total"
                        ColTitle = "Total"
                    Case "Remarks"
                        ColTitle = "Keterangan"
                    Case "nocek"
                        ColTitle = "No. Cek"
                    Case "nocek_siapa"
                        ColTitle = "Atas Nama"
                End Select
                MyData.Tables("MyTable").Columns(x).ColumnName = ColTitle
                x = x + 1
            Next

            ' Again index 2 is jenis_jurnal; only codes 1 and 2 are replaced, and any other value
            ' is shown as stored.
            For Each DR As DataRow In MyData.Tables("MyTable").Rows
                Select Case DR.Item(2).ToString.Trim
                    Case "1"
                        DR(2) = "Masuk"
                    Case "2"
                        DR(2) = "Keluar"
                End Select
            Next

            DtGrid.Text = "Daftar No. Jurnal Bank"
            DtGrid.DataSource = MyData
            DtGrid.DataMember = "MyTable"
            Me.Name = "frmBrowse"

            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

            DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 80
            DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 60
            DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 100
            DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150

            ' Column 5 is total, masked the same way as the debit and credit columns of the
            ' general journal list.
            DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
            DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC} -n,nnn,nnn,nnn,nnn.nn"

            DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(7).Width = 150
            DtGrid.DisplayLayout.Bands(0).Columns(8).Width = 150

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter copies the start date into DtpTo only when the two differ. That assignment raises
    ''' DtpTo.ValueChanged, which reloads the grid, and then focus moves on. When the dates are
    ''' already equal, nothing happens and focus stays here. Escape closes the form.
    ''' </summary>
    Private Sub DtpFrom_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DtpFrom.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If DtpTo.Value <> DtpFrom.Value Then
                    DtpTo.Value = DtpFrom.Value
                    DtpTo.Focus()
                End If
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Enter reloads explicitly because keeping the same date raises no ValueChanged. So pressing
    ''' Enter here always reruns the query, even when the range is unchanged. A strtransaksi code
    ''' matching no case leaves the grid as it was.
    ''' </summary>
    Private Sub Dtpto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DtpTo.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case strtransaksi
                    Case "inv"
                        Call Pviewinv()
                    Case "pajak"
                        Call PViewPajak()
                    Case "faktur"
                        Call PviewFaktur()
                    Case "sinjual"
                        Call PviewSTP()
                    Case "pof"
                        Call PviewPOF()
                    Case "pos"
                        Call PviewPOS()
                    Case "dpst"
                        Call PviewDpst()
                    Case "WPB"
                        Call PviewSRN()
                    Case "WPS"
                        Call PViewSRNE()
                    Case "WKB"
                        Call PViewSIN()
                    Case "WKS"
                        Call PViewSINE()
                    Case "WKR"
                        Call PViewSINERp()
                    Case "WOS"
                        Call PViewKOm()
                    Case "APB"
                        Call PViewAP()
                    Case "APN"
                        Call PViewAR()
                    Case "APN2"
                        Call PViewRefInv()
                    Case "APA"
                        Call PViewSaAR()
                    Case "APK"
                        Call PViewSB()
                    Case "WSO"
                        Call PViewSOP()
                    Case "spitk"
                        Call PViewSPIK()
                    Case "spd"
                        Call PViewSPD()
                    Case "sek"
                        Call PViewSEK()
                    Case "sm"
                        Call PViewSM()
                    Case "spp"
                        Call PViewSPP()
                    Case "sppk"
                        Call PViewSPPK()
                    Case "sp"
                        Call PviewSP()
                    Case "jvc"
                        Call Pviewjv()
                    Case "jbk"
                        Call Pviewjbk()
                End Select
                ' The Rows(0) access is only safe with at least one row. Activating it and
                ' focusing the grid lets the user move through the results by keyboard right away.
                ' The count reflects whatever is bound, which can be the previous list if the
                ' loader failed before binding.
                If DtGrid.Rows.Count > 0 Then
                    DtGrid.Rows(0).Activated = True
                    DtGrid.Focus()
                End If
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every change to DtpTo, including the copy made by DtpFrom's Enter handler, so each
    ''' change reruns the query. Changing DtpFrom alone never reloads.
    ''' </summary>
    Private Sub DtpTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DtpTo.ValueChanged
        Select Case strtransaksi
            Case "inv"
                Call Pviewinv()
            Case "pajak"
                Call PViewPajak()
            Case "faktur"
                Call PviewFaktur()
            Case "sinjual"
                Call PviewSTP()
            Case "pof"
                Call PviewPOF()
            Case "pos"
                Call PviewPOS()
            Case "dpst"
                Call PviewDpst()
            Case "WPB"
                Call PviewSRN()
            Case "WPS"
                Call PViewSRNE()
            Case "WKB"
                Call PViewSIN()
            Case "WKS"
                Call PViewSINE()
            Case "WKR"
                Call PViewSINERp()
            Case "WOS"
                Call PViewKOm()
            Case "APB"
                Call PViewAP()
            Case "APN"
                Call PViewAR()
            Case "APN2"
                Call PViewRefInv()
            Case "APA"
                Call PViewSaAR()
            Case "APK"
                Call PViewSB()
            Case "WSO"
                Call PViewSOP()
            Case "spitk"
                Call PViewSPIK()
            Case "spd"
                Call PViewSPD()
            Case "sek"
                Call PViewSEK()
            Case "sm"
                Call PViewSM()
            Case "spp"
                Call PViewSPP()
            Case "sppk"
                Call PViewSPPK()
            Case "sp"
                Call PviewSP()
            Case "jvc"
                Call Pviewjv()
            Case "jbk"
                Call Pviewjbk()
        End Select
        ' Same first-row activation as the Enter path, so a date change also leaves the keyboard
        ' in the grid when there are results.
        If DtGrid.Rows.Count > 0 Then
            DtGrid.Rows(0).Activated = True
            DtGrid.Focus()
        End If
    End Sub

End Class
