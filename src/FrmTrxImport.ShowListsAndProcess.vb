' Builds the import screen's day list and lookup data, then runs the chosen import for each
' checked day. ptampil lists every day of the picker's month, moves the picker to the branch's
' earliest open period, and removes the days already closed for the selected transaction kind. It
' also loads the branch's GL accounts into form-level strings, and per-product accounts and cost
' prices into tables. Changing the kind reruns ptampil, and so does setting the picker inside it.
' BtnProses_Click then passes each checked day, as a yyyyMMdd key, to the import routine that
' matches the kind.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTrxImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads all selection and lookup state. It ends by showing Process, hiding Save and emptying
    ''' both transaction tables, so any earlier processed result is discarded.
    ''' </summary>
    Public Sub ptampil()
        Dim drh As MySqlDataReader
        Dim cmd As MySqlCommand
        Dim sqlsel As String
        Dim bln, thn As Short
        Dim jml As Integer

        Me.Cursor = Cursors.WaitCursor
        ' Month and year are read here for the day list, and again after the period query below
        ' resets the picker, so the closing query reads the open period's closed days.
        bln = Month(DTPPeriod.Value)
        thn = Year(DTPPeriod.Value)
        jml = 0
        ChkLBox.Items.Clear()
        DtProductPrc.Rows.Clear()
        Dim startNumber As Integer = 1
        ' Days are added as Integers from 1 to the month's length, for example 28 in a non-leap
        ' February, so they can later be removed by value.
        Dim jmlhari As Integer = Date.DaysInMonth(thn, bln)
        For i = startNumber To jmlhari
            ChkLBox.Items.Add(i)
        Next
        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbGL)
        sqlsel = ""
        Try
            mycon.Open()

            ' Only open ('O') periods of this branch are read, ordered by year then month, so the
            ' first row is the earliest open period.
            sqlsel = "select `year`,`month`,`date_from`,`date_to`,`status` from `master_periode` where `status`='O' and `branch`=@branch order by `year`,`month`"
            cmd = New MySqlCommand(sqlsel, mycon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            drh = cmd.ExecuteReader
            While drh.Read
                ' Only the first row is used, and a null date_from falls back to today. With no
                ' open period, the picker keeps its value.
                DTPPeriod.Value = IIf(IsDBNull(drh.Item("date_from")) = True, Now, drh.Item("date_from"))
                Exit While
            End While
            drh.Close()
            bln = Month(DTPPeriod.Value)
            thn = Year(DTPPeriod.Value)
            '========================= cari date from master_closing_harian
            Select Case Strings.Left(CBoxJenis.Text.Trim.ToLower, 3)
                Case "pen"
                    ' Columns 4 and 6 are relabelled per kind, as customer or branch and as the
                    ' name of the amount.
                    GrdJ.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Pelanggan"
                    GrdJ.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Tagihan"
                    sqlsel = "select distinct `date` from `master_closing_harian` where jenis_trx='INV' and `branch`=@branch AND YEAR(`date`)='" & thn & "' AND MONTH(`date`)='" & bln & "'"
                Case "per"
                    GrdJ.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Pelanggan"
                    GrdJ.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Perlunasan"
                    sqlsel = "select distinct `date` from `master_closing_harian` where jenis_trx='APN' and `branch`=@branch AND YEAR(`date`)='" & thn & "' AND MONTH(`date`)='" & bln & "'"
                Case "mut"
                    GrdJ.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Cabang"
                    GrdJ.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Total Mutasi"
                    If CBoxJenis.Text.Trim.ToLower = "mutasi masuk" Then
                        sqlsel = "select distinct `date` from `master_closing_harian` where jenis_trx='WPB' and `branch`=@branch AND YEAR(`date`)='" & thn & "' AND MONTH(`date`)='" & bln & "'"
                    End If
                    If CBoxJenis.Text.Trim.ToLower = "mutasi keluar" Then
                        sqlsel = "select distinct `date` from `master_closing_harian` where jenis_trx='WKB' and `branch`=@branch AND YEAR(`date`)='" & thn & "' AND MONTH(`date`)='" & bln & "'"
                    End If
                Case "dep"
                    GrdJ.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Pelanggan"
                    GrdJ.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Deposit"
                    sqlsel = "select distinct `date` from `master_closing_harian` where jenis_trx='DPU' and `branch`=@branch AND YEAR(`date`)='" & thn & "' AND MONTH(`date`)='" & bln & "'"
            End Select
            GrdJ.Refresh()
            cmd = New MySqlCommand(sqlsel, mycon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            drh = cmd.ExecuteReader
            While drh.Read
                ' Each closed day is removed so it cannot be checked. A day that is not in the
                ' list is left alone, and a read error on a row is ignored.
                Try
                    Dim a As DateTime = drh.GetDateTime("date")
                    ChkLBox.Items.Remove(a.Day)
                Catch ex As Exception

                End Try
            End While
            drh.Close()
            ' This clears only the highlight selection. Check marks are a separate state, and none
            ' survive the rebuild anyway.
            ChkLBox.ClearSelected()

            '================================== rekening2 ==================================
            sqlsel = "select distinct replace(a.`rek_ppn_keluaran`,'-','') as `rek_ppn_keluaran`,a2.`name` as `nm_ppn_keluaran`,replace(a.`rek_bank`,'-','') as `rek_bank`,a3.`name` as `nm_bank`,replace(a.rek_cash_in_transit,'-','') as rek_cash_in_transit,a4.`name` as `nm_cit` from master_setup1 a "
            sqlsel = sqlsel & " left join `master_rek_sub2` a2 on (replace(a.`rek_ppn_keluaran`,'-','')=a2.account) left join `master_rek_sub2` a3 on (replace(a.`rek_bank`,'-','')=a3.account) left join `master_rek_sub2` a4 on (replace(a.rek_cash_in_transit,'-','')=a4.account)"
            sqlsel = sqlsel & " WHERE a.`branch`=@branch"
            cmd = New MySqlCommand(sqlsel, mycon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            drh = cmd.ExecuteReader
            ' Each row overwrites the form-level account strings, so with several setup rows the
            ' last one wins. With no rows, the strings keep whatever they held before.
            While drh.Read
                strrekppnk = IIf(IsDBNull(drh.Item("rek_ppn_keluaran")) = True, "", drh.Item("rek_ppn_keluaran"))
                strrekbank = IIf(IsDBNull(drh.Item("rek_bank")) = True, "", drh.Item("rek_bank"))
                strnmppnk = IIf(IsDBNull(drh.Item("nm_ppn_keluaran")) = True, "", drh.Item("nm_ppn_keluaran"))
                strnmbank = IIf(IsDBNull(drh.Item("nm_bank")) = True, "", drh.Item("nm_bank"))
                strrekcit = IIf(IsDBNull(drh.Item("rek_cash_in_transit")) = True, "", drh.Item("rek_cash_in_transit"))
                strnmcit = IIf(IsDBNull(drh.Item("nm_cit")) = True, "", drh.Item("nm_cit"))
            End While
            drh.Close()

            sqlsel = "SELECT DISTINCT a.`product`,replace(a.`rek_persediaan`,'-','') as `rek_persediaan`,a1.`name` as `nm_persediaan`,replace(a.`rek_penjualan`,'-','') as `rek_penjualan`,a2.`name` as `nm_penjualan`,replace(a.`rek_hpp`,'-','') as `rek_hpp`,a3.`name` as `nm_hpp` FROM `product_rekening` a "
            sqlsel = sqlsel & " left join `master_rek_sub2` a1 on (replace(a.`rek_persediaan`,'-','')=a1.account) left join `master_rek_sub2` a2 on (replace(a.`rek_penjualan`,'-','')=a2.account) left join `master_rek_sub2` a3 on (replace(a.`rek_hpp`,'-','')=a3.account) "
            sqlsel = sqlsel & " WHERE a.`branch`=@branch"
            cmd = New MySqlCommand(sqlsel, mycon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            ' Cleared here rather than at the start: setting the picker above reruns this method,
            ' whose rows would otherwise stay beside these.
            DtNorek.Rows.Clear()
            drh = cmd.ExecuteReader
            ' Each product gets one DtNorek row: column 0 is the trimmed product code, 1 to 3 are
            ' the stock, sales and cost-of-sales accounts, and 4 to 6 are their names. Nulls
            ' become empty strings.
            While drh.Read
                Dim a As DataRow = DtNorek.NewRow
                a.Item(0) = IIf(IsDBNull(drh.Item("product")) = True, "", drh.Item("product")).ToString.Trim
                a.Item(1) = IIf(IsDBNull(drh.Item("rek_persediaan")) = True, "", drh.Item("rek_persediaan"))
                a.Item(2) = IIf(IsDBNull(drh.Item("rek_penjualan")) = True, "", drh.Item("rek_penjualan"))
                a.Item(3) = IIf(IsDBNull(drh.Item("rek_hpp")) = True, "", drh.Item("rek_hpp"))

                a.Item(4) = IIf(IsDBNull(drh.Item("nm_persediaan")) = True, "", drh.Item("nm_persediaan"))
                a.Item(5) = IIf(IsDBNull(drh.Item("nm_penjualan")) = True, "", drh.Item("nm_penjualan"))
                a.Item(6) = IIf(IsDBNull(drh.Item("nm_hpp")) = True, "", drh.Item("nm_hpp"))
                DtNorek.Rows.Add(a)
            End While
            drh.Close()
        Catch ex As Exception
            ' The calls that the designer's kind and period raise, before Load gives the tables
            ' their columns, fail here and in the price read below; those are not shown.
            If DtNorek.Columns.Count > 0 Then MessageBox.Show(ex.Message)
        End Try
        mycon.Close()
        ' Cost prices come from the main database rather than the GL one, which is why the
        ' connection is reopened against StrdbMain.
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        sqlsel = ""
        Try
            mycon.Open()
            ' All cost-price entries for the branch are read, ordered by product then date, so
            ' each product's rows sit together in date order.
            sqlsel = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
            cmd = New MySqlCommand(sqlsel, mycon)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            drh = cmd.ExecuteReader
            While drh.Read
                Dim a As Date = drh.GetDateTime("date")
                Dim tgldt As String = ""
                Try
                    ' The date is kept as a yyyyMMdd string, the same shape as the day keys built
                    ' in BtnProses_Click.
                    tgldt = a.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try
                Dim b As DataRow = DtProductPrc.NewRow
                b.Item(0) = IIf(IsDBNull(drh.Item("product")) = True, "", drh.Item("product"))
                b.Item(1) = tgldt
                ' A null cost price is stored as 0.
                b.Item(2) = IIf(IsDBNull(drh.Item("hrg_modal")) = True, 0, drh.Item("hrg_modal"))
                DtProductPrc.Rows.Add(b)
            End While
            drh.Close()
        Catch ex As Exception
            If DtNorek.Columns.Count > 0 Then MessageBox.Show(ex.Message)
        End Try
        mycon.Close()

        Me.Cursor = Cursors.Default
        ' After any reload, Process must run again before Save is offered.
        BtnProses.Visible = True
        BtnSave.Visible = False
        DtTrxd.Rows.Clear()
        Dttrx.Rows.Clear()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' This fires on every text change, including each typed character, so every edit reloads from
    ''' both databases. Errors are swallowed here.
    ''' </summary>
    Private Sub CBoxJenis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBoxJenis.TextChanged
        Try
            Call ptampil()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnProses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProses.Click
        ' Earlier results and the debit and credit totals are cleared before the confirmation, so
        ' answering No still leaves them empty.
        DtTrxd.Rows.Clear()
        Dttrx.Rows.Clear()
        TBoxDebet.Value = 0
        TBoxKredit.Value = 0
        Dim h As Object
        If MessageBox.Show("Proses import mau dilanjutkan ??", "Proses Import Data", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' The buttons are swapped even when no day is checked.
            BtnProses.Visible = False
            BtnSave.Visible = True
            ' Checked days are handled in list order. Each day is padded to two digits: 7 gives
            ' "07", and 15 gives "015", which is cut to "15". The result is appended to the
            ' picker's yyyyMM to form the yyyyMMdd key.
            For Each h In ChkLBox.CheckedItems
                Select Case Strings.Left(CBoxJenis.Text.Trim.ToLower, 3)
                    Case "pen"
                        Me.PInv(DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & h, 2))
                    Case "per"
                        Me.PInvar(DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & h, 2))
                    Case "mut"
                        ' Under "mut", only the exact texts "mutasi masuk" and "mutasi keluar" run
                        ' an import. Any other mutation text processes nothing.
                        If CBoxJenis.Text.Trim.ToLower = "mutasi masuk" Then
                            Me.PMutasiM(DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & h, 2))
                        End If
                        If CBoxJenis.Text.Trim.ToLower = "mutasi keluar" Then
                            Me.PMutasiK(DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & h, 2))
                        End If
                    Case "dep"
                        Me.PDepositSDB(DTPPeriod.Value.ToString("yyyyMM") & Strings.Right("0" & h, 2))
                End Select
            Next
        End If

    End Sub

End Class
