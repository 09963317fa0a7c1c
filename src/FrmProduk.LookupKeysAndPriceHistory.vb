' Event handlers and loaders for the product form's lookup and price-history tabs. The category,
' brand, type and kind combo boxes and the four name boxes share one rule: Enter moves focus to
' the next input, and any other change compared against its OldStr* snapshot enables toolbar tool
' 1 when the boobaru, intCreate and intEdit flags allow it. Changing the active tab first disables
' tools 1 and 2, then sends control to the loader for that tab. The history loaders clear a
' DataTable, fill it from a parameterized MySQL query filtered by branch strgbra and product, and
' then shade alternate rows of the matching grid.
Imports MySql.Data.MySqlClient


Partial Public Class FrmProduk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves focus to CBoxMerk. Any other key compares only the last 10 characters of the
    ''' trimmed text with OldStrKat, so edits before those characters do not enable tool 1. Text
    ''' shorter than 10 characters is compared whole. A match never disables the tool. It only fails
    ''' to enable it.
    ''' </summary>
    Private Sub CBoxKat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxKat.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                CBoxMerk.Focus()
            Case Else
                If Microsoft.VisualBasic.Strings.Right(CBoxKat.Text, 10).Trim <> OldStrKat Then
                    ' When boobaru is True, the intCreate flag decides. Otherwise intEdit decides.
                    ' Either flag must equal exactly 1 to enable tool 1.
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same last-10-character test as the KeyUp handler, so choosing a list item counts as
    ''' a change in the same way as typing does.
    ''' </summary>
    Private Sub CBoxMerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxMerk.SelectedIndexChanged
        If Microsoft.VisualBasic.Strings.Right(CBoxMerk.Text, 10).Trim <> OldStrMerk Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Part of the Enter focus chain: category, then brand, then kind, then type, then RBtn1.
    ''' </summary>
    Private Sub CBoxMerk_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxMerk.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                CBoxJenis.Focus()
            Case Else
                If Microsoft.VisualBasic.Strings.Right(CBoxMerk.Text, 10).Trim <> OldStrMerk Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Compares the tail of the kind selection with OldStrJenis. The flag rules are the same as in
    ''' the other combo handlers.
    ''' </summary>
    Private Sub CBoxJenis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxJenis.SelectedIndexChanged
        If Microsoft.VisualBasic.Strings.Right(CBoxJenis.Text, 10).Trim <> OldStrJenis Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to CBoxTipe. Other keys repeat the change test against OldStrJenis.
    ''' </summary>
    Private Sub CBoxJenis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxJenis.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                CBoxTipe.Focus()
            Case Else
                If Microsoft.VisualBasic.Strings.Right(CBoxJenis.Text, 10).Trim <> OldStrJenis Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Compares the tail of the type selection with OldStrTipe. The flag rules are the same as in
    ''' the other combo handlers.
    ''' </summary>
    Private Sub CBoxTipe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxTipe.SelectedIndexChanged
        If Microsoft.VisualBasic.Strings.Right(CBoxTipe.Text, 10).Trim <> OldStrTipe Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last combo in the Enter chain passes focus to RBtn1.
    ''' </summary>
    Private Sub CBoxTipe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoxTipe.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                RBtn1.Focus()
            Case Else
                If Microsoft.VisualBasic.Strings.Right(CBoxTipe.Text, 10).Trim <> OldStrTipe Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The name boxes compare their full text, not a 10-character tail, with their OldStr* value.
    ''' Enter moves focus to the matching BtnKNew button.
    ''' </summary>
    Private Sub TBoxKNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKNama.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                BtnKNew.Focus()
            Case Else
                If TBoxKNama.Text <> OldStrKNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to BtnMNew. Other keys compare the whole text with OldStrMNama.
    ''' </summary>
    Private Sub TBoxMNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxMNama.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                BtnMNew.Focus()
            Case Else
                If TBoxMNama.Text <> OldStrMNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to BtnJNew. Other keys compare the whole text with OldStrJNama.
    ''' </summary>
    Private Sub TBoxJNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxJNama.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                BtnJNew.Focus()
            Case Else
                If TBoxJNama.Text <> OldStrJNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to BtnTNew. Other keys compare the whole text with OldStrTNama.
    ''' </summary>
    Private Sub TBoxTNama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxTNama.KeyUp
        Select Case (e.KeyCode)
            Case Keys.Enter
                BtnTNew.Focus()
            Case Else
                If TBoxTNama.Text <> OldStrTNama Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Tools 1 and 2 start disabled on every tab switch. Only later key or selection changes turn
    ''' tool 1 back on.
    ''' </summary>
    Private Sub TabCtrl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabCtrl.ActiveTabChanged
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ' The tab key is compared with numeric Case values, so tab keys are expected to be numeric
        ' text. For example, a key of "5" selects the PtampilHis branch.
        Dim strkey = e.Tab.Key
        Select Case strkey
            Case 0
                ' The row-count guard keeps ActiveRow from being read when the product grid is
                ' empty.
                If GrdProduk.Rows.Count > 0 Then
                    Call ptampil2(GrdProduk.ActiveRow.Cells(1).Text)
                End If
            Case 5
                If GrdProduk.Rows.Count > 0 Then
                    Call PtampilHis(GrdProduk.ActiveRow.Cells(1).Text)
                End If
            Case 6
                If GrdProduk.Rows.Count > 0 Then
                    Call PtampilJual(GrdProduk.ActiveRow.Cells(1).Text)
                End If
            Case 7
                ' The settings tab loads without a product and then places the cursor in
                ' TBoxSIKelompok.
                Call PTampilSetting()
                TBoxSIKelompok.Select()
            Case 8
                Call Ptampilsa()
            Case 9
                If GrdProduk.Rows.Count > 0 Then
                    Call PtampilHis1(GrdProduk.ActiveRow.Cells(1).Text)
                End If
            Case Else
                ' Any tab key not listed above, such as 1 to 4, falls through to Ptampilx.
                Call Ptampilx()
        End Select

    End Sub

    ''' <summary>
    ''' Loads the cost-price entries of the active product into DTHarga, one row per entry in date
    ''' order. The product code is read from cell 1 of GrdProduk's active row.
    ''' </summary>
    Sub PtampilHis(ByVal strkey As String)
        Dim koneks As New MySqlConnection
        koneks = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Dim a, x As Integer
        Dim rows As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim codebrg, stra As String
        codebrg = GrdProduk.ActiveRow.Cells(1).Text
        ' An empty code shows an error on TBoxkode and returns before the database is touched. The
        ' cursor is restored first so it does not stay on the wait cursor.
        If codebrg = "" Then
            ErrProv.SetError(TBoxkode, "Tidak Ada Produk yang dipilih ")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim dtm As Date
        Dim hrgm As Decimal
        ' Clearing happens before the query, so a failed query leaves the table empty instead of
        ' holding the previous product's rows.
        DTHarga.Rows.Clear()
        Try
            koneks.Open()
            ' RBtn1 is checked every time this history loads.
            RBtn1.Checked = True
            stra = "SELECT `date`,`hrg_modal` FROM" & " `master_product_modal_detail`" & _
                " WHERE `branch`=@branch" & _
                " and `product`=@product ORDER By `date`"
            Dim cmd4 As New MySqlCommand(stra, koneks)
            cmd4.Parameters.AddWithValue("@branch", strgbra)
            cmd4.Parameters.AddWithValue("@product", codebrg)
            Dim baca4 As MySqlDataReader = cmd4.ExecuteReader
            Dim r As DataRow
            Dim x1x As Integer

            While baca4.Read
                ' A NULL cost price becomes 0, so the row is still added with a zero amount.
                hrgm = IIf(IsDBNull(baca4("hrg_modal")) = True, 0, baca4("hrg_modal"))
                dtm = baca4.GetDateTime("date")
                r = DTHarga.NewRow
                ' x1x starts at 0, so the first row is numbered 1, the next 2, and so on in date
                ' order.
                x1x = x1x + 1
                r.Item(0) = x1x
                r.Item(1) = dtm
                r.Item(2) = hrgm
                DTHarga.Rows.Add(r)
            End While
            baca4.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        koneks.Close()
        ' x is incremented before the test, so the 1st, 3rd, 5th and later odd rows get a flat
        ' khaki background. Even rows keep their default look.
        For Each rows In GrdHarga.Rows
            x = x + 1
            If x Mod 2 = 1 Then
                rows.CellAppearance.BackColor = Color.Khaki
                rows.CellAppearance.BackColor2 = Color.White
                rows.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    'History Product Modal
    Sub PtampilHis1(ByVal strkey As String)
        Dim koneks As New MySqlConnection
        koneks = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Dim a, x As Integer
        Dim rows As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim codebrg, stra As String
        codebrg = GrdProduk.ActiveRow.Cells(1).Text
        If codebrg = "" Then
            ErrProv.SetError(TBoxkode, "Tidak Ada Produk yang dipilih ")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim dtm As Date
        ' Cleared before the query, for the same reason as DTHarga in PtampilHis.
        DtHistHargaMod.Rows.Clear()
        Try
            koneks.Open()
            RBtn1.Checked = True
            stra = "SELECT `user_edit`,`user_update`,`tgl_transaksi`,`date`,`hrg_modal`,`status_transaksi` FROM" & " `backup_master_product_modal_detail`" & _
                " WHERE `branch`=@branch" & _
                " and `product`=@product ORDER By `date`"
            Dim cmd4 As New MySqlCommand(stra, koneks)
            cmd4.Parameters.AddWithValue("@branch", strgbra)
            cmd4.Parameters.AddWithValue("@product", codebrg)
            Dim baca4 As MySqlDataReader = cmd4.ExecuteReader
            Dim r As DataRow
            Dim x1x As Integer

            While baca4.Read
                dtm = baca4.GetDateTime("date")
                r = DtHistHargaMod.NewRow

                x1x = x1x + 1
                r.Item(0) = x1x
                ' NULL text fields become empty strings and a NULL price becomes 0, so every
                ' column of each row is filled.
                r.Item(1) = IIf(IsDBNull(baca4("user_edit")) = True, "", baca4("user_edit"))
                r.Item(2) = IIf(IsDBNull(baca4("user_update")) = True, "", baca4("user_update"))
                r.Item(3) = IIf(IsDBNull(baca4("tgl_transaksi")) = True, "", baca4("tgl_transaksi"))
                ' Only the date part is stored. For example, 14:30 on a given day becomes midnight
                ' of that day.
                r.Item(4) = dtm.Date
                r.Item(5) = IIf(IsDBNull(baca4("hrg_modal")) = True, 0, baca4("hrg_modal"))
                r.Item(6) = IIf(IsDBNull(baca4("status_transaksi")) = True, "", baca4("status_transaksi"))
                DtHistHargaMod.Rows.Add(r)
            End While
            baca4.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        koneks.Close()
        ' Shading is applied to GrdHisHarga, the grid for this table. The odd-row rule is the same
        ' as in PtampilHis.
        For Each rows In GrdHisHarga.Rows
            x = x + 1
            If x Mod 2 = 1 Then
                rows.CellAppearance.BackColor = Color.Khaki
                rows.CellAppearance.BackColor2 = Color.White
                rows.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the price log for the product key passed in as strkey, not the active grid row. The
    ''' log is joined to master_branch so each row shows the branch name. Each row carries cost and
    ''' sale prices plus two quantities. This method writes eight columns into DTHarga, so that
    ''' table must have at least indexes 0 to 7.
    ''' </summary>
    Sub PtampilHisBackup(ByVal strkey As String)
        Dim koneks As New MySqlConnection
        koneks = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Dim a, x As Integer
        Dim rows As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim codebrg, stra As String

        Dim dtm As Date
        Dim hrgm As Decimal
        Dim hrgj As Decimal
        DTHarga.Rows.Clear()
        Dim dtp As DateTimePicker
        Dim h As Integer
        Dim strcabang As String
        Dim stock1 As Integer
        Dim stock2 As Integer
        Try
            koneks.Open()
            RBtn1.Checked = True
            ' The join on branch code drops log rows whose branch has no master_branch entry. Rows
            ' are ordered by branch and then by date.
            stra = "SELECT b.`name`,a.`date`,a.`jumlah1`,a.`jumlah2`,a.`hrg_modal`,a.`hrg_jual`" & _
                " FROM `master_product_price_log` a, `master_branch` b" & _
                " WHERE a.`branch`=b.`code` and a.`branch`=@branch" & _
                "  AND a.`product`=@product ORDER By a.`branch`,a.`date`"
            Dim cmd4 As New MySqlCommand(stra, koneks)
            cmd4.Parameters.AddWithValue("@branch", strgbra)
            cmd4.Parameters.AddWithValue("@product", strkey)
            Dim baca4 As MySqlDataReader = cmd4.ExecuteReader
            Dim r As DataRow
            ' The DateTimePicker only holds each row's timestamp so its date and time parts can be
            ' read. A NULL date becomes the current time.
            dtp = New DateTimePicker
            While baca4.Read
                strcabang = IIf(IsDBNull(baca4("name")) = True, "", baca4("name"))
                dtp.Value = IIf(IsDBNull(baca4("date")) = True, Now, baca4("date"))
                ' jumlah1 goes into stock2 and jumlah2 into stock1. As a result, column 6 receives
                ' jumlah1 and column 7 receives jumlah2.
                stock2 = IIf(IsDBNull(baca4("jumlah1")) = True, 0, baca4("jumlah1"))
                stock1 = IIf(IsDBNull(baca4("jumlah2")) = True, 0, baca4("jumlah2"))
                hrgm = IIf(IsDBNull(baca4.GetDecimal("hrg_modal")) = True, 0, baca4.GetDecimal("hrg_modal"))
                hrgj = IIf(IsDBNull(baca4.GetDecimal("hrg_jual")) = True, 0, baca4.GetDecimal("hrg_jual"))
                r = DTHarga.NewRow
                h = h + 1
                r.Item(0) = h
                r.Item(1) = dtp.Value.Date
                ' The time text is built from unpadded numbers. For example, 09:05:03 is stored as
                ' "9:5:3".
                r.Item(2) = dtp.Value.Hour & ":" & dtp.Value.Minute & ":" & dtp.Value.Second
                r.Item(3) = hrgm
                r.Item(4) = hrgj
                r.Item(5) = strcabang
                r.Item(6) = stock2
                r.Item(7) = stock1
                DTHarga.Rows.Add(r)
            End While
            baca4.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        koneks.Close()
        ' Alternate shading of GrdHarga uses the same odd-row rule as PtampilHis.
        For Each rows In GrdHarga.Rows
            x = x + 1
            If x Mod 2 = 1 Then
                rows.CellAppearance.BackColor = Color.Khaki
                rows.CellAppearance.BackColor2 = Color.White
                rows.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

End Class
