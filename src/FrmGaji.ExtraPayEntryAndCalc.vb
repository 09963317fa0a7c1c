' Handles the extra-pay tab and the salary and THR calculation controls of FrmGaji, plus row
' shading and arrow-key moves in GrdFormal. Picking a TreeGjTbh node loads that entry into the
' code, period, amount and note fields and saves the amount and note in OldIntGjTbhJlh and
' OldStrGjTbhKet. The KeyUp handlers compare the fields against those saved values to decide
' whether Save is enabled, with boobaru choosing between the intCreate and intEdit flags. The
' calculation buttons depend on the active row of CBoHitGjPeriod, whose cells 5 and 6 hold the
' calculation start date and the processed stamp. LblRemoveFlag_Click clears that stamp in the
' database and rebuilds DtPeriodeHitung, so those cells show the change.
Imports System.Data.DataTable
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data
Imports MySql.Data.MySqlClient
Partial Public Class FrmGaji
    Inherits System.Windows.Forms.Form

    Private Sub GrdFormal_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdFormal.InitializeRow
        ' Rows with an odd index get a beige background and rows with an even index keep the
        ' default, so the grid is striped; BackGradientStyle 0 turns off any gradient on the
        ' shaded rows.
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Beige
            e.Row.CellAppearance.BackGradientStyle = 0
        End If
    End Sub

    'event pada grid
    Private Sub GrdFormal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdFormal.KeyUp
        ' Delete and Backspace return at once, so those keys keep their normal effect on the text
        ' inside the cell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Then Exit Sub
        If IsNothing(GrdFormal.ActiveCell) Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Down
                Dim i As Integer
                i = GrdFormal.ActiveCell.Column.Index
                ' Moves only if the active row is not the last one; on the last row the key does
                ' nothing.
                If GrdFormal.ActiveRow.Index <> GrdFormal.Rows.Count - 1 Then
                    If GrdFormal.ActiveRow.Index < GrdFormal.Rows.Count - 1 Then
                        GrdFormal.Rows(GrdFormal.ActiveRow.Index + 1).Activate()
                        ' Activates the cell in the same column index on the new row, so the
                        ' cursor goes straight down, and F2 puts that cell into edit mode.
                        GrdFormal.ActiveRow.Cells(i).Activate()
                        SendKeys.Send("{F2}")

                    End If
                End If
                Exit Sub
            Case Keys.Up
                Dim i As Integer
                i = GrdFormal.ActiveCell.Column.Index
                ' Row 0 has no row above it, so Up does nothing there.
                If GrdFormal.ActiveRow.Index > 0 Then
                    GrdFormal.Rows(GrdFormal.ActiveRow.Index - 1).Activate()
                    GrdFormal.ActiveRow.Cells(i).Activate()
                    SendKeys.Send("{F2}")
                End If
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    'Gaji Tambahan
    '===============================


    ' posisi pada gaji tambahan pada saat kursor berubah pada treeview----------------------------------------------------------
    Private Sub TreeGjTbh_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TreeGjTbh.AfterSelect
        ' In VB a string compared with Nothing is treated as an empty string, so nodes with an
        ' empty or missing key are skipped.
        If TreeGjTbh.ActiveNode.Key <> Nothing Then
            BtnGjTbhSimpan.Enabled = False
            ' False marks an edit of an existing entry, so later changes enable Save through
            ' intEdit instead of intCreate.
            boobaru = False

            CBoGjTbhKd.Enabled = False
            CBoGjTbhPeriod.Enabled = False
            ' The node key starts with the six-character period, followed by up to ten characters
            ' of component code; for example, key "ABCDEF25" gives period "ABCDEF" and code "25".
            CBoGjTbhKd.Text = Mid(TreeGjTbh.ActiveNode.Key, 7, 10)
            CBoGjTbhPeriod.Text = Microsoft.VisualBasic.Left(TreeGjTbh.ActiveNode.Key, 6)
            ' tampilkan jumlah dan keterangan
            Dim s As String = TreeGjTbh.ActiveNode.Text
            Dim separators As Char() = New [Char]() {"|"c}
            ' The node text holds fixed-width columns before the first "|" and an optional
            ' payment-date part after it; the amount is read from characters 41 to 50 and the note
            ' from character 53 onward.
            Dim words As String() = s.Split(separators)
            'tampilkan jumlah
            TBoxGjTbhJlh.Value = Mid(words(0), 41, 10)
            ' tampilkan keterangan
            TBoxGjTbhKet.Text = Mid(words(0), 53, 100)
            ' tampilkan tgl bayar thr
            If words.Length > 1 Then
                ' If the date text cannot be parsed, the error is swallowed and the picker keeps
                ' its previous value.
                Try
                    'Tgl Byr:
                    DtpGjTbhTHR.Value = CDate(words(1).Replace("Tgl Byr:", "").Trim)
                Catch ex As Exception
                End Try

            End If
            Try
                DtpGjTbhTHR.Visible = False
                Label18.Visible = False
                ' Only component code "25" shows the payment date picker and its label; every
                ' other code hides them.
                If CBoGjTbhKd.Text.Trim = "25" Then
                    DtpGjTbhTHR.Visible = True
                    Label18.Visible = True
                End If

            Catch ex As Exception

            End Try

            ' Snapshot of the loaded values; the KeyUp handlers enable Save only when a field
            ' differs from it.
            OldIntGjTbhJlh = System.Convert.ToInt32(TBoxGjTbhJlh.Value)
            OldStrGjTbhKet = TBoxGjTbhKet.Text
            TBoxGjTbhJlh.Focus()
        End If

    End Sub
    'posisi pada gaji tambahan --------------------------------------------------------------------------------
    Private Sub TreeGjTbh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeGjTbh.KeyUp
        ' Keys pressed on parent or unkeyed nodes are ignored.
        If TreeGjTbh.ActiveNode IsNot Nothing AndAlso TreeGjTbh.ActiveNode.Key <> Nothing Then
            If e.KeyCode = Keys.Delete Then
                Dim stitle As String = "Konfirmasi Hapus"
                Dim smsg As String = "Ingin menghapus data ini "
                Dim buttons = MessageBoxButtons.YesNo
                Dim ssumber As DialogResult
                ssumber = MessageBox.Show(smsg, stitle, buttons)
                If ssumber = Windows.Forms.DialogResult.Yes Then
                    ' "D" is the mode passed for a delete; the Save button passes an empty string.
                    PsavedGajiKarTambahan("D")
                End If
            End If
        End If
    End Sub
    'pada buton gaji tambahan baru ditekan ----------------------------------------------------------------------------
    Private Sub BtnGjTbhBaru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGjTbhBaru.Click
        ' Puts the form in new-entry mode and unlocks the code and period fields, which stay
        ' locked while an existing node is shown.
        boobaru = True

        CBoGjTbhKd.Enabled = True
        CBoGjTbhPeriod.Enabled = True
        CBoGjTbhKd.Text = ""
        CBoGjTbhPeriod.Text = ""
        TBoxGjTbhJlh.Value = 0
        TBoxGjTbhKet.Text = ""
        ' Save becomes available right away only when intCreate is "1"; otherwise it stays in
        ' whatever state the previous selection left it.
        If intCreate = "1" Then
            BtnGjTbhSimpan.Enabled = True
        End If
        CBoGjTbhKd.Focus()
    End Sub

    'pada buton gaji tambahan di simpan ----------------------------------------------------------------------------
    Private Sub BtnGjTbhSimpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGjTbhSimpan.Click

        ' The checks run in order and stop at the first failure, so only one error marker is set
        ' per click.
        If CBoGjTbhKd.Text.Trim = "" Then
            ErrProv.SetError(CBoGjTbhKd, "Kode Komponen Gaji tidak boleh kosong")
            CBoGjTbhKd.Focus()
            Exit Sub
        End If
        If CBoGjTbhPeriod.Text.Trim = "" Then
            ErrProv.SetError(CBoGjTbhPeriod, "Periode Gaji tidak boleh kosong")
            CBoGjTbhPeriod.Focus()
            Exit Sub
        End If
        ' A zero amount is rejected, because zero is what a new entry starts with.
        If TBoxGjTbhJlh.Value = 0 Then
            ErrProv.SetError(TBoxGjTbhJlh, "Jumlah tidak boleh kosong")
            TBoxGjTbhJlh.Focus()
            Exit Sub
        End If

        PsavedGajiKarTambahan("")
    End Sub

    Private Sub CBoGjTbhKd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoGjTbhKd.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBoGjTbhPeriod.Focus()
        End Select
    End Sub
    Private Sub CBoGjTbhKd_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CBoGjTbhKd.RowSelected
        Try
            ' tampilkan tgl bayar thr
            DtpGjTbhTHR.Visible = False
            Label18.Visible = False
            ' Same visibility rule as in TreeGjTbh_AfterSelect, applied when the code is picked
            ' from the drop-down list instead of the tree.
            If CBoGjTbhKd.Text.Trim = "25" Then
                DtpGjTbhTHR.Visible = True
                Label18.Visible = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    ' pada periode gaji tambahan
    Private Sub CBoGjTbhPeriod_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxGjGjJlh.Focus()
        End Select
    End Sub

    ' pada text jumlah gaji tambahan
    Private Sub TBoxGjTbhJlh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGjTbhJlh.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxGjTbhKet.Focus()
            Case Else
                ' Any key other than Enter compares the amount with the saved snapshot, so Save
                ' turns on after the first real change and nothing here turns it off again.
                If TBoxGjTbhJlh.Value <> OldIntGjTbhJlh Then

                    If boobaru = True Then
                        If intCreate = 1 Then
                            BtnGjTbhSimpan.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            BtnGjTbhSimpan.Enabled = True
                        End If

                    End If
                End If
        End Select
    End Sub
    'pada text keterangan gaji tambahan
    Private Sub TBoxGjTbhKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxGjTbhKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                BtnGjTbhSimpan.Focus()
            Case Else
                ' Same rule as the amount field, using the saved note text.
                If TBoxGjTbhKet.Text <> OldStrGjTbhKet Then

                    If boobaru = True Then
                        If intCreate = 1 Then
                            BtnGjTbhSimpan.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            BtnGjTbhSimpan.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub RBtnHitGj2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnHitGj2.Click
        CBoHitGjKar.Enabled = True
    End Sub

    Private Sub RBtnHitGj1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnHitGj1.Click
        ' Choosing all employees disables the employee picker and checks again whether the period
        ' allows a calculation.
        CBoHitGjKar.Enabled = False
        BtnHitGjHitung.Enabled = False
        If CBoHitGjPeriod.Text = Nothing Then Exit Sub
        ' Calculation is allowed once the period's start date (cell 5) is today or earlier and the
        ' period has no processed stamp (cell 6).
        If CBoHitGjPeriod.ActiveRow.Cells(5).Value <= Now.Date And CBoHitGjPeriod.ActiveRow.Cells(6).Text.Trim = "" Then
            BtnHitGjHitung.Enabled = True
        End If
    End Sub
    Private Sub CBoHitGjPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoHitGjPeriod.ValueChanged
        ' The button and the flag label are reset first, so a blank period leaves both off.
        BtnHitGjHitung.Enabled = False
        LblRemoveFlag.Visible = False
        If CBoHitGjPeriod.Text = Nothing Then Exit Sub
        If CBoHitGjPeriod.ActiveRow.Cells(5).Value <= Now.Date And CBoHitGjPeriod.ActiveRow.Cells(6).Text.Trim = "" Then
            BtnHitGjHitung.Enabled = True
        End If
        ' A processed stamp shows the label that clears it. Because the button needs an empty
        ' stamp, the button and the label are never both turned on here.
        If CBoHitGjPeriod.ActiveRow.Cells(6).Text.Trim <> "" Then
            LblRemoveFlag.Visible = True
        End If
    End Sub
    Private Sub BtnHitGjHitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHitGjHitung.Click
        ' Calculating for one employee needs an employee to be chosen first.
        If RBtnHitGj2.Checked = True And CBoHitGjKar.Text.Trim = "" Then
            ErrProv.SetError(CBoHitGjKar, "Hanya Karyawan tidak boleh Kosong jika ingin menghitung gaji karyawan tertentu")
            CBoHitGjKar.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Proses Hitung Gaji mau diproses?", "Konfirmasi Hitung Gaji", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            ' The attendance check runs before the salary calculation, and both run only after the
            ' user confirms.
            PCekRekapAbsensi()
            PHitungGaji()
            MessageBox.Show("Perhitungan Gaji Selesai")
        End If
    End Sub
    Private Sub RBtnTHR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnTHR2.Click
        CBoHitTHRKar.Enabled = True
    End Sub
    Private Sub RBtnTHR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnTHR1.Click
        ' Disables the THR employee picker and applies the salary-period check to BtnHitGjHitung.
        CBoHitTHRKar.Enabled = False
        BtnHitGjHitung.Enabled = False
        If CBoHitGjPeriod.Text = Nothing Then Exit Sub
        If CBoHitGjPeriod.ActiveRow.Cells(5).Value <= Now.Date And CBoHitGjPeriod.ActiveRow.Cells(6).Text.Trim = "" Then
            BtnHitGjHitung.Enabled = True
        End If
    End Sub
    Private Sub CBoHitGjKar_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoHitGjKar.SelectedValueChanged
        ' Picking an employee enables calculation only under the same period rule, and only when a
        ' period is also chosen.
        If CBoHitGjKar.Text <> "" AndAlso CBoHitGjPeriod.Text <> "" AndAlso CBoHitGjPeriod.ActiveRow.Cells(5).Value <= Now.Date AndAlso CBoHitGjPeriod.ActiveRow.Cells(6).Text.Trim = "" Then
            BtnHitGjHitung.Enabled = True
        End If
    End Sub
    Private Sub BtnTHRHitGjHitung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTHRHitGjHitung.Click
        If RBtnTHR2.Checked = True And CBoHitTHRKar.Text.Trim = "" Then
            ErrProv.SetError(CBoHitTHRKar, "Hanya Karyawan tidak boleh Kosong jika ingin menghitung THR karyawan tertentu")
            CBoHitTHRKar.Focus()
            Exit Sub
        End If
        ' THR calculation needs a THR type in addition to the employee rule above.
        If CBoxTHR.Text = "" Then
            ErrProv.SetError(CBoxTHR, "Jenis THR tidak boleh kosong")
            CBoxTHR.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Proses Hitung THR mau diproses?", "Konfirmasi Hitung THR", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            PHitungTHR()
            ' After the calculation, the THR inputs go back to their defaults: no employee,
            ' current date, no type and all employees.
            CBoHitTHRKar.Text = ""
            DtpHitThr.Value = Now
            CBoxTHR.Text = ""
            RBtnTHR1.Checked = True
            MessageBox.Show("Perhitungan THR Selesai")
        End If
    End Sub

    Private Sub ChkBoxHResign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxHResign.CheckedChanged
        ' Toggling the resign filter reloads the displayed data.
        PTampil()
    End Sub


    Private Sub LblRemoveFlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblRemoveFlag.Click
        ' The label hides as soon as it is clicked, even if the user then cancels.
        LblRemoveFlag.Visible = False
        If CBoHitGjPeriod.Text = "" Then Exit Sub
        Dim stitle As String
        Dim smsg As String
        Dim buttons As MessageBoxButtons
        Dim ssumber As DialogResult
        Dim Bra As String = ""
        Dim thn As Integer = 0
        Dim bln As Integer = 0
        Try
            ' If no branch row is active, the error is swallowed and Bra stays empty, so the
            ' queries below use an empty branch.
            Bra = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        Try
            ' If a cell cannot be parsed, thn and bln stay 0; the update is then skipped, but the
            ' period list is still rebuilt.
            thn = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(1).Value)
            bln = Integer.Parse(CBoHitGjPeriod.ActiveRow.Cells(2).Value)
        Catch ex As Exception

        End Try

        stitle = "Konfirmasi Hapus Flag"
        smsg = "Hapus Flag Perhitungan Gaji untuk Periode " & bln & " - " & thn & " ?"

        buttons = MessageBoxButtons.OKCancel
        ssumber = MessageBox.Show(smsg, stitle, buttons, MessageBoxIcon.Question)
        If ssumber = Windows.Forms.DialogResult.OK Then
            mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            Dim d_from As DateTime
            Dim d_to As DateTime
            Dim d_proses_hitung_gaji As DateTime
            Dim d_tgl_hitung_gaji As DateTime
            Dim mydr As MySqlDataReader
            Dim tgproses As String
            Dim mythn As String
            Dim mybln As String
            Dim myuser As String
            Try
                mycn.Open()
                If thn > 0 And bln > 0 Then
                    ' Setting tgl_proses_hitung_gaji to null removes the processed stamp, which
                    ' lets the period pass the calculation check again after the reload.
                    mySQL = "Update master_periode_salary set `tgl_proses_hitung_gaji`=null where branch=@branch and `year`=" & thn & " AND `month`=" & bln

                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", Bra)
                    myCommand.ExecuteNonQuery()
                    MessageBox.Show("Flag perhitungan gaji untuk period " & bln & " - " & thn & " telah dihapus, Anda bisa melakukan perhitungan gaji ulang")
                End If

                ' The list behind CBoHitGjPeriod is rebuilt so that cell 6 reflects the cleared
                ' flag. The column order 0 to 9 must match the cell indexes used by the period
                ' checks and by this handler.
                DtPeriodeHitung.Clear()
                ' Sorted by year and then month, so the rebuilt list keeps periods in time order.
                mySQL = "select `year`,`month`,`date_from`,`date_to`,`tgl_hitung_gaji`,`tgl_proses_hitung_gaji`,`user_proses_hitung_gaji` from master_periode_salary where branch=@branch order by `year`,`month`"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", Bra)
                mydr = myCommand.ExecuteReader

                mythn = ""
                mybln = ""
                tgproses = ""

                While mydr.Read
                    ' Null year, month or user values become empty strings.
                    mythn = IIf(IsDBNull(mydr("year")), "", mydr("year"))
                    mybln = IIf(IsDBNull(mydr("month")), "", mydr("month"))
                    myuser = IIf(IsDBNull(mydr("user_proses_hitung_gaji")), "", mydr("user_proses_hitung_gaji"))
                    d_from = mydr.GetDateTime("date_from")
                    d_to = mydr.GetDateTime("date_to")
                    d_tgl_hitung_gaji = mydr.GetDateTime("tgl_hitung_gaji")
                    tgproses = ""
                    Try
                        ' GetDateTime throws on a null processed date; the Catch leaves tgproses
                        ' empty, which means the period has not been processed.
                        d_proses_hitung_gaji = mydr.GetDateTime("tgl_proses_hitung_gaji")
                        tgproses = d_proses_hitung_gaji.ToString
                    Catch ex As Exception

                    End Try
                    Dim newrow As DataRow = DtPeriodeHitung.NewRow()
                    ' The month is padded to two digits by taking the last two characters of "00"
                    ' plus the month; for example, month 7 gives "007", which becomes "07".
                    newrow(0) = mythn & "" & Microsoft.VisualBasic.Right("00" & mybln, 2) & "  (" & d_from & " s/d " & d_to & ")" & "   Mulai Hitung(" & d_tgl_hitung_gaji & ")"
                    ' The processing note is added to the display text only for processed periods.
                    If tgproses <> "" Then
                        newrow(0) &= "  Proses Hitung (tgl : " & tgproses & " oleh: " & myuser & " )"
                    End If
                    newrow(1) = mythn
                    newrow(2) = mybln
                    newrow(3) = d_from
                    newrow(4) = d_to
                    newrow(5) = d_tgl_hitung_gaji
                    newrow(6) = tgproses
                    newrow(7) = myuser
                    ' Cells 8 and 9 hold the range bounds as yyyyMMdd strings, separate from the
                    ' DateTime values in cells 3 and 4.
                    newrow(8) = d_from.ToString("yyyyMMdd")
                    newrow(9) = d_to.ToString("yyyyMMdd")
                    DtPeriodeHitung.Rows.Add(newrow)

                End While
                mydr.Close()

            Catch ex As Exception
                ' Any database error is shown to the user, and the list may then be left partly
                ' rebuilt.
                MessageBox.Show(ex.Message)
            End Try
            ' Reached even when the update or reload failed, after the Catch above reports the
            ' error.
            mycn.Close()

        End If
    End Sub


End Class
