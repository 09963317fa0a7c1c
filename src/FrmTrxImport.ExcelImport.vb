' Loads journal rows from Sheet1 of a user-chosen .xls workbook through the Jet OLE DB provider
' into two form-level tables: Dttrx holds one header row per NOBUKTI and DtTrxd holds every detail
' line, linked to its header by a running number. The save button passes both tables to PSaveBank
' or PSaveUMUM, chosen by the combo text, and then clears them. The import fills these shared
' tables and the save consumes them, so an import must succeed before a save does anything, and
' each new import replaces the previous one.
Imports System.Data.OleDb
Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    Private Sub BtnExell_Click(sender As Object, e As EventArgs) Handles BtnExell.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Dim MyConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection
            ' The Excel 8.0 property targets the .xls format, and the query's backquoted column
            ' names work because the first row of the sheet is read as column headers.
            MyConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;"""
            Dim RwsTrx As DataRow, RwsTrxd As DataRow
            Dim IsiNoBukti As String
            Dim IsiAcc As String
            ' Running header number: each new NOBUKTI gets the next value (1, 2, 3) in order of
            ' first appearance, stored in header column 0 and in column 6 of its details.
            Dim CounterNoBukti As Integer = 0
            DtTrxd.Rows.Clear()
            Dttrx.Rows.Clear()

            Try
                MyConnection.Open()
                Dim strExcel As String
                Dim myCommand As OleDbCommand
                strExcel = "SELECT `NOBUKTI`,`JENIS`,`TGL`,`ACC`,`NAMA`,`DEBET`,`KREDIT`,`KETERANGANH`,`KETERANGAND`,`BANK`,`NOREF` FROM [Sheet1$]"
                myCommand = New OleDbCommand(strExcel, MyConnection)
                myCommand.CommandTimeout = 10000
                Dim myReader As OleDbDataReader = myCommand.ExecuteReader
                While myReader.Read
                    ' Null cells become empty strings, NOBUKTI is trimmed and ACC loses its
                    ' dashes, so 1-10-200 is stored as 110200.
                    IsiNoBukti = IIf(IsDBNull(myReader.Item("NOBUKTI")) = True, "", myReader.Item("NOBUKTI")).ToString.Trim
                    IsiAcc = IIf(IsDBNull(myReader.Item("ACC")) = True, "", myReader.Item("ACC")).ToString.Replace("-", "")

                    Dim FoundTrx As Boolean = False, CNoBukti As Integer

                    ' A row with an empty NOBUKTI or ACC is skipped entirely and adds neither a
                    ' header nor a detail.
                    If IsiNoBukti <> "" And IsiAcc <> "" Then
                        ' Quotes are doubled so a number containing an apostrophe stays a valid
                        ' filter literal; at most one header per number exists, and its column 0
                        ' value becomes the link for this detail.
                        For Each RwsTrx2 As DataRow In Dttrx.Select("nobukti='" & IsiNoBukti.Trim.Replace("'", "''") & "'", "nobukti")
                            CNoBukti = RwsTrx2.Item(0)
                            FoundTrx = True
                            Exit For
                        Next
                    End If

                    If IsiNoBukti <> "" And IsiAcc <> "" Then

                        ' Only the first row of a voucher creates its header, so TGL, KETERANGANH,
                        ' JENIS and BANK come from that row; for sheet rows A, A, B the headers
                        ' are 1 and 2 and the details link to 1, 1, 2.
                        If FoundTrx = False Then

                            CounterNoBukti = CounterNoBukti + 1
                            CNoBukti = CounterNoBukti

                            Try
                                RwsTrx = Dttrx.NewRow
                                RwsTrx.Item(0) = CounterNoBukti
                                RwsTrx.Item(1) = 0
                                RwsTrx.Item(2) = myReader.Item("TGL")
                                RwsTrx.Item(3) = IsiNoBukti
                                RwsTrx.Item(4) = ""
                                RwsTrx.Item(5) = IIf(IsDBNull(myReader.Item("KETERANGANH")) = True, "", myReader.Item("KETERANGANH"))
                                RwsTrx.Item(7) = IIf(IsDBNull(myReader.Item("JENIS")) = True, "", myReader.Item("JENIS"))
                                RwsTrx.Item(9) = IIf(IsDBNull(myReader.Item("BANK")) = True, "", myReader.Item("BANK")).ToString.Replace("-", "")
                                Dttrx.Rows.Add(RwsTrx)
                            Catch ex As Exception
                                Throw
                            End Try

                        End If

                        Try
                            RwsTrxd = DtTrxd.NewRow
                            RwsTrxd.Item(0) = IsiAcc
                            RwsTrxd.Item(1) = IIf(IsDBNull(myReader.Item("NAMA")) = True, "", myReader.Item("NAMA"))
                            ' Empty DEBET or KREDIT cells are stored as 0, so a line may carry
                            ' only one side.
                            RwsTrxd.Item(2) = IIf(IsDBNull(myReader.Item("DEBET")) = True, 0, myReader.Item("DEBET"))
                            RwsTrxd.Item(3) = IIf(IsDBNull(myReader.Item("KREDIT")) = True, 0, myReader.Item("KREDIT"))
                            RwsTrxd.Item(4) = IIf(IsDBNull(myReader.Item("KETERANGAND")) = True, "", myReader.Item("KETERANGAND"))
                            RwsTrxd.Item(5) = 0
                            RwsTrxd.Item(6) = CNoBukti
                            RwsTrxd.Item(7) = IIf(IsDBNull(myReader.Item("NOREF")) = True, "", myReader.Item("NOREF"))
                            DtTrxd.Rows.Add(RwsTrxd)

                        Catch ex As Exception
                            Throw
                        End Try

                    End If

                End While

                myReader.Close()

            Catch ex As Exception
                ' Any failure, including a rethrown row error, stops reading here; rows added
                ' before it remain in both tables.
                MessageBox.Show("Error Code " & ex.Message)
            End Try

            MyConnection.Close()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub BtnESave_Click(sender As Object, e As EventArgs) Handles BtnESave.Click

        If Dttrx.Rows.Count > 0 Then
            If MessageBox.Show("Data akan di Posting ke GL, Lanjutkan???", "Posting Data GL", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Matching ignores case and surrounding spaces; any other text leaves the loaded
                ' tables untouched, so the user can pick a type and save again.
                Dim JenisTrx As String = CBoxEJenis.Text.Trim.ToLower
                If JenisTrx = "bank" Then
                    ''''''''''''''''''''''''''''''''''''''''''''''BANK''''''''''''''''''''''''''''''''''''''''''''''''''
                    PSaveBank()
                ElseIf JenisTrx = "umum" Then

                    PSaveUMUM()
                Else
                    MessageBox.Show("Pilih Jenis Transaksi: Bank atau Umum")
                    Exit Sub
                End If

                ' Tables are cleared only after the chosen save routine returns.
                DtTrxd.Rows.Clear()
                Dttrx.Rows.Clear()
                MessageBox.Show("Data telah selesai di Posting")
            End If
        End If

    End Sub

    Private Sub BtnEExit_Click(sender As Object, e As EventArgs) Handles BtnEExit.Click
        Me.Close()
    End Sub

    Private Sub LinkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHelp.LinkClicked
        Dim TeksTxt As String
        TeksTxt = "Ketentuan Format Excel (.xls) :" & vbCrLf
        TeksTxt = TeksTxt & "- kolom/judul : NOBUKTI | JENIS | TGL | ACC | NAMA | DEBET | KREDIT | KETERANGANH | KETERANGAND | BANK | NOREF" & vbCrLf
        TeksTxt = TeksTxt & "- Nama Sheet = Sheet1" & vbCrLf
        TeksTxt = TeksTxt & "- Jenis = Jenis transaksi, kode ikutin program di GL" & vbCrLf
        TeksTxt = TeksTxt & "- KETERANGANH = keterangan untuk Header" & vbCrLf
        TeksTxt = TeksTxt & "- KETERANGAND = keterangan untuk Detail" & vbCrLf
        MessageBox.Show(TeksTxt)
    End Sub

End Class
