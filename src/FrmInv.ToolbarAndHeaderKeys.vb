Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Private Sub FrmInv_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmInv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Rights are applied again on every focus, with the same tool rules as FrmInv_Load.
        Call F_frmrights(strgrp, "inv")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' The customer list is the largest lookup, so it is read once the form is on screen. DtCust
    ''' feeds CboPelanggan and the search list, DtBCus the invoice browse.
    ''' </summary>
    Private Sub FrmInv_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        Dim MysqlConn As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MysqlConn.Open()
            mySQL = "select a.`name`,a.`code`,a.`sales`,a.`wilayah`,(select group_concat(b.`msisdn2`) from `master_customer_sev` b where b.`branch`=a.`branch` and b.`cd_cust`=a.`code`) as `msisdn`" & _
                " from `master_customer` a where a.`branch`=@branch and a.`status`=1 order by a.`name`"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim READER As MySqlDataReader = myCommand.ExecuteReader
            DtCust.Rows.Clear()
            DtBCus.Rows.Clear()
            Do While READER.Read
                Dim R1 As DataRow = DtCust.NewRow
                R1(0) = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                R1(1) = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                R1(2) = IIf(IsDBNull(READER.Item("sales")), "", READER.Item("sales"))
                R1(3) = IIf(IsDBNull(READER.Item("wilayah")), "", READER.Item("wilayah"))
                R1(4) = IIf(IsDBNull(READER.Item("msisdn")), "", READER.Item("msisdn"))
                DtCust.Rows.Add(R1)
                Dim R2 As DataRow = DtBCus.NewRow
                R2(0) = R1(1)
                R2(1) = R1(0)
                DtBCus.Rows.Add(R2)
            Loop
            READER.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MysqlConn.Close()
        Me.Cursor = Cursors.Default
        TBoxNo.Focus()
    End Sub

    Private Sub FrmInv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.MdiParent IsNot Nothing Then CType(Me.MdiParent, FrmMain).StBar.Panels(0).Text = ""
        PHapusSeri()
    End Sub

    ''' <summary>
    ''' A new, unsaved invoice can leave serial numbers entered through FrmNoSeri in trdserfa, so
    ''' they are removed when the entry is dropped.
    ''' </summary>
    Private Sub PHapusSeri()
        If boobaru = True And IsNumeric(TBoxNo.Text.Trim) Then
            Dim mycon As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                myCommand = New MySqlCommand("DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno", mycon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                myCommand.Parameters.AddWithValue("@trno", CStr(Int32.Parse(TBoxNo.Text.Trim)))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            mycon.Close()
        End If
    End Sub

    ''' <summary>
    ''' The tool indexes are the ones the rights code and PClear enable and disable.
    ''' </summary>
    Private Sub TBarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 : PClear()
            Case 1 : PSaved("")
            Case 2 : PSaved("D")
            Case 3
                Dim FrmP As New FrmInvPrint
                FrmP.strcons = TboxCons.Text
                FrmP.intfprint = intPrint
                FrmP.MdiParent = Me.MdiParent
                FrmP.Show()
            Case 4 : Me.Close()
            Case 5
                Dim FrmT As New FrmInvTSev
                FrmT.MdiParent = Me.MdiParent
                FrmT.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Empties the screen for a new invoice and resets the remembered values the same way
    ''' FrmInv_Load does.
    ''' </summary>
    Public Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        PHapusSeri()
        boobaru = True
        CboTipe.Enabled = True
        CboSales.Enabled = True
        TboxRef.Enabled = False
        DTINV.Rows.Clear()
        DTSEV.Rows.Clear()
        DTINV1.Rows.Clear()
        TBoxNo.Text = ""
        DTpTgl.Value = Now
        CboTipe.Text = ""
        CboCons.Text = ""
        TboxRef.Text = ""
        CboPelanggan.Text = ""
        CboSales.Text = ""
        CBoWilayah.Text = ""
        NUDLama.Value = 0
        TBoxKet.Text = ""
        TBoxKet1.Text = ""
        TBoxKet2.Text = ""
        TBoxNoFaktur.Text = ""
        TBoxNoFaktur1.Text = Trim(strkdcbg)
        CBoxLunas.Checked = False
        CEdtTotal.Value = 0
        CEdtDisc.Value = 0
        CEdtDiscA.Value = 0
        CEdtGTotal.Value = 0
        CEdtCash.Value = 0
        CEdtEBank.Value = 0
        CEdtCek.Value = 0
        CEdtCredit.Value = 0
        For i As Integer = 0 To ChkLBoxJenis.Items.Count - 1
            ChkLBoxJenis.SetItemChecked(i, i = 0)
        Next

        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrTipe = ""
        OldStrCons = ""
        OldStrRefno = ""
        OldStrpelanggan = ""
        OldStrsales = ""
        OldStrJenis = ""
        OldIntTop = 0
        OldStrwil = ""
        OldStrKet = ""
        OldStrKet1 = ""
        OldStrKet2 = ""
        OldStrNoFak = ""
        OldStrNoFak1 = Trim(strkdcbg)
        StrTipe = ""
        OldStrtypepelanggan = "3"
        OldDecDis = 0
        OldDecDisA = 0
        OldDecCash = 0
        OldDecEbank = 0
        OldDecCredit = 0
        OldDecCek = 0
        OldDecGtotal = 0
        OldDecGtotalSEV = 0
        OldDecNtotalSEV = 0
        OldStrJnsSales = "4"
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Save is offered for a new invoice with the create right, or for a stored one with the edit
    ''' right that is not yet closed (dst 006).
    ''' </summary>
    Private Sub PEnaSave()
        If (intCreate = 1 And boobaru = True) Or (intEdit = 1 And boobaru = False And OldStrdst <> "006") Then
            TBarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub TBoxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        ' Enter with a number loads that invoice; Enter on an empty box starts a new one.
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNo, "No. Invoice tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            ElseIf intCreate = 1 And boobaru = True Then
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            DTpTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    Private Sub TBoxNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBoxNo.GotFocus
        TBoxNo.SelectAll()
    End Sub

    Private Sub DTpTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl.KeyUp
        If e.KeyCode = Keys.Enter Then
            If CboTipe.Enabled Then CboTipe.Focus() Else CboPelanggan.Focus()
        ElseIf DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
            PEnaSave()
        End If
    End Sub

    ''' <summary>
    ''' Takes the type code of the name in CboTipe. Types 001 to 004 have no reference number,
    ''' 005 sells to a branch and 001 to 004 and 006 to a customer, as PSaved stores them.
    ''' </summary>
    Private Sub PTipe()
        For Each DRow As DataRow In DtTipe.Rows
            If CboTipe.Text = DRow.Item(0).ToString Then
                If StrTipe <> DRow.Item(1).ToString Then
                    StrTipe = DRow.Item(1).ToString
                    Select Case StrTipe
                        Case "001", "002", "003", "004"
                            TboxRef.Enabled = False
                            CboPelanggan.DataSource = DtCust
                        Case "005"
                            TboxRef.Enabled = True
                            CboPelanggan.DataSource = DtBra
                        Case "006"
                            TboxRef.Enabled = True
                            CboPelanggan.DataSource = DtCust
                        Case Else
                            TboxRef.Enabled = True
                    End Select
                    ' Goods issues (types 007 to 011 and 013) refer to a WKB document, the rest to
                    ' an invoice.
                    Select Case StrTipe
                        Case "007" To "011", "013"
                            P_cons("WKB")
                        Case Else
                            P_cons("INV")
                    End Select
                End If
                If StrTipe <> OldStrTipe Then PEnaSave()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the document constants of form strcode in CboCons and takes the first.
    ''' </summary>
    Private Sub P_cons(ByVal strcode As String)
        Dim Conn As MySqlConnection = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        DtCons.Rows.Clear()
        Try
            Conn.Open()
            myCommand = New MySqlCommand("select `constanta`,`name`,`code` from `master_transaction` where `code`=@code order by `constanta`", Conn)
            myCommand.Parameters.AddWithValue("@code", strcode)
            Dim reader As MySqlDataReader = myCommand.ExecuteReader
            Do While reader.Read
                DtCons.Rows.Add(IIf(IsDBNull(reader("constanta")), "", reader("constanta")), IIf(IsDBNull(reader("name")), "", reader("name")), IIf(IsDBNull(reader("code")), "", reader("code")))
            Loop
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Conn.Close()
        CboCons.DataSource = DtCons
        If DtCons.Rows.Count > 0 Then CboCons.Text = DtCons.Rows(0).Item(0)
    End Sub

    Private Sub CboTipe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboTipe.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TboxRef.Enabled Then TboxRef.Focus() Else CboPelanggan.Focus()
        Else
            PTipe()
        End If
    End Sub

    Private Sub CboTipe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboTipe.RowSelected
        PTipe()
    End Sub

    ''' <summary>
    ''' Type 006 refers to a stock request (inp), types 007 to 011 and 013 to a goods issue (sin);
    ''' other types have no list.
    ''' </summary>
    Private Sub PBrwRef()
        Select Case StrTipe
            Case "006"
                TboxRef.Text = FBrw("inp", TboxRef.Text)
            Case "007" To "011", "013"
                TboxRef.Text = FBrw("sin", TboxRef.Text)
        End Select
    End Sub

    Private Sub TboxRef_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxRef.KeyUp
        If e.KeyCode = Keys.F1 Then
            PBrwRef()
        ElseIf TboxRef.Text <> OldStrRefno Then
            PEnaSave()
        End If
        If e.KeyCode = Keys.Enter Then
            If TboxRef.Text.Trim = "" Then
                ErrProv.SetError(TboxRef, "No. Referensi tidak boleh kosong")
                TboxRef.Focus()
                Exit Sub
            End If
            ErrProv.SetError(TboxRef, "")
            CboPelanggan.Focus()
        End If
    End Sub

    Private Sub TboxRef_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TboxRef.MouseDown
        If e.Button = MouseButtons.Right Then PBrwRef()
    End Sub

    ''' <summary>
    ''' A customer from DtCust brings its own salesman and region along (columns 2 and 3 hold
    ''' their codes).
    ''' </summary>
    Private Sub PPelanggan()
        For Each row As UltraGridRow In CboPelanggan.Rows
            If CboPelanggan.Text.Trim = row.Cells(0).Text.Trim Then
                If OldStrpelanggan <> row.Cells(1).Text Then PEnaSave()
                If CboPelanggan.DataSource Is DtCust Then
                    For Each DRow As DataRow In DtSales.Rows
                        If DRow.Item(1).ToString.Trim = row.Cells(2).Text.Trim And CboSales.Enabled Then CboSales.Text = DRow.Item(0) : Exit For
                    Next
                    For Each DRow As DataRow In DtWil.Rows
                        If DRow.Item(1).ToString.Trim = row.Cells(3).Text.Trim Then CBoWilayah.Text = DRow.Item(0) : Exit For
                    Next
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub CboPelanggan_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboPelanggan.KeyUp
        If e.KeyCode = Keys.Enter Then
            PPelanggan()
            If CboSales.Enabled Then CboSales.Focus() Else ChkLBoxJenis.Focus()
        ElseIf e.KeyCode = Keys.F1 Then
            BtnSearch.PerformClick()
        End If
    End Sub

    Private Sub CboPelanggan_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPelanggan.RowSelected
        PPelanggan()
    End Sub

    Private Sub CboSales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboSales.KeyUp
        If e.KeyCode = Keys.Enter Then
            ChkLBoxJenis.Focus()
        Else
            PSalesWil(CboSales, OldStrsales)
        End If
    End Sub

    Private Sub CboSales_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboSales.RowSelected
        PSalesWil(CboSales, OldStrsales)
    End Sub

    Private Sub CBoWilayah_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoWilayah.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxKet.Focus()
        ElseIf e.KeyCode = Keys.F1 Then
            BtnSearchW.PerformClick()
        Else
            PSalesWil(CBoWilayah, OldStrwil)
        End If
    End Sub

    Private Sub CBoWilayah_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CBoWilayah.RowSelected
        PSalesWil(CBoWilayah, OldStrwil)
    End Sub

    ''' <summary>
    ''' Offers Save when the code (column 1) of the name picked in the combo differs from the
    ''' stored one.
    ''' </summary>
    Private Sub PSalesWil(ByVal Cbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal strold As String)
        For Each row As UltraGridRow In Cbo.Rows
            If Cbo.Text.Trim = row.Cells(0).Text.Trim Then
                If strold <> row.Cells(1).Text Then PEnaSave()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each payment kind unlocks its amount, as FTampil1 sets them. Index 0 cash, 1 e-banking, 2
    ''' cheque, 3 credit, in the order FrmInv_Load adds them.
    ''' </summary>
    Private Sub ChkLBoxJenis_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ChkLBoxJenis.ItemCheck
        Dim CEdt As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor = Nothing
        Select Case e.Index
            Case 0 : CEdt = CEdtCash
            Case 1 : CEdt = CEdtEBank
            Case 2 : CEdt = CEdtCek
            Case 3 : CEdt = CEdtCredit
        End Select
        If CEdt Is Nothing Then Exit Sub
        CEdt.Enabled = (e.NewValue = CheckState.Checked)
        If e.NewValue <> e.CurrentValue And ChkLBoxJenis.Focused Then PEnaSave()
    End Sub

    Private Sub ChkLBoxJenis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkLBoxJenis.KeyUp
        If e.KeyCode = Keys.Enter Then NUDLama.Focus()
    End Sub

    Private Sub NUDLama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUDLama.KeyUp
        If e.KeyCode = Keys.Enter Then
            CBoWilayah.Focus()
        ElseIf NUDLama.Value <> OldIntTop Then
            PEnaSave()
        End If
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Tab
                ' Goes on to the goods grid, seeding its first line when it is empty.
                TabCtl.Tabs(0).Selected = True
                GridInv.Focus()
                GridInv_MouseClick(GridInv, Nothing)
            Case Else
                If TBoxKet.Text <> OldStrKet Then PEnaSave()
        End Select
    End Sub

    Private Sub TBoxNoFaktur_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNoFaktur.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxNoFaktur1.Focus()
        ElseIf TBoxNoFaktur.Text <> OldStrNoFak Then
            PEnaSave()
        End If
    End Sub

    Private Sub TBoxNoFaktur1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNoFaktur1.KeyUp
        If e.KeyCode = Keys.Enter Then
            TBoxKet.Focus()
        ElseIf TBoxNoFaktur1.Text <> OldStrNoFak1 Then
            PEnaSave()
        End If
    End Sub

    ''' <summary>
    ''' Adds a goods line after the last one, numbered on, with the defaults GridInv_MouseClick
    ''' gives the first line, and activates column intcol of it.
    ''' </summary>
    Private Sub PBarisInv(ByVal intcol As Integer)
        Dim srow As DataRow = DTINV.NewRow
        srow(0) = GridInv.Rows.Count + 1
        For Each i As Integer In New Integer() {4, 5, 7, 8, 9, 11, 12, 18, 22, 23, 24}
            srow(i) = 0
        Next
        srow(13) = 1
        DTINV.Rows.Add(srow)
        GridInv.Refresh()
        GridInv.Rows(GridInv.Rows.Count - 1).Activate()
        GridInv.ActiveRow.Cells(intcol).Activate()
        SendKeys.Send("{F2}")
    End Sub

    ''' <summary>
    ''' Moves through a goods line in entry order (product, batch, location, quantity, price,
    ''' discounts) and recalculates it; F1 opens the same lists as the context menu, F3 the stock
    ''' list.
    ''' </summary>
    Private Sub GridInv_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridInv.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GridInv.ActiveCell) = True Then
            If IsNothing(GridInv.ActiveCell) And GridInv.Rows.Count = 0 Then GridInv_MouseClick(GridInv, Nothing)
            Exit Sub
        End If
        Dim booBaru As Boolean = GridInv.ActiveRow.Cells(13).Value = 1 Or GridInv.ActiveRow.Cells(14).Value = 1
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                Select Case GridInv.ActiveCell.Column.Index
                    Case 0
                        GridInv.ActiveRow.Cells(1).Activate()
                    Case 1
                        If GridInv.ActiveCell.Text.Trim = "" Then Exit Sub
                        Dim StrProduk As String = FTampilProduk(GridInv.ActiveCell.Text)
                        If StrProduk.Trim = "" Then
                            MessageBox.Show("Produk ini belum terdaftar di database")
                            GridInv.ActiveCell.Value = "" : GridInv.ActiveRow.Cells(10).Value = ""
                            Exit Sub
                        End If
                        GridInv.ActiveRow.Cells(10).Value = StrProduk
                        If StrTipe = "005" Then
                            GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(StrProduk, CDec(Integer.Parse(DTpTgl.Value.ToString("yyyyMMdd"))), "fisikmodal")
                        Else
                            GridInv.ActiveRow.Cells(4).Value = ObteNiaTra1.F_Harga(StrProduk, CDec(GridInv.ActiveRow.Cells(5).Value), "fisik")
                        End If
                        GridInv.ActiveRow.Cells(11).Value = GridInv.ActiveRow.Cells(4).Value
                        ' Stock types take batch and location; the others go straight to quantity.
                        Select Case StrTipe
                            Case "001" To "005"
                                GridInv.ActiveRow.Cells(2).Activate()
                            Case Else
                                GridInv.ActiveRow.Cells(5).Activate()
                        End Select
                    Case 2
                        GridInv.ActiveRow.Cells(3).Activate()
                    Case 3
                        GridInv.ActiveRow.Cells(5).Activate()
                    Case 5
                        GridInv.ActiveRow.Cells(4).Activate()
                        If booBaru Then phitung1("qty")
                    Case 4
                        GridInv.ActiveRow.Cells(7).Activate()
                        If booBaru Then phitung1("harga")
                    Case 7
                        GridInv.ActiveRow.Cells(8).Activate()
                        If booBaru Then phitung1("discp")
                    Case 8
                        If booBaru Then phitung1("disct")
                        If GridInv.ActiveRow.Index < GridInv.Rows.Count - 1 Then
                            GridInv.Rows(GridInv.ActiveRow.Index + 1).Activate()
                            GridInv.ActiveRow.Cells(1).Activate()
                        Else
                            PBarisInv(1)
                            Exit Sub
                        End If
                    Case Else
                        Exit Sub
                End Select
                SendKeys.Send("{F2}")
            Case Keys.Down
                Dim col As Integer = GridInv.ActiveCell.Column.Index
                If GridInv.ActiveRow.Index = GridInv.Rows.Count - 1 Then
                    PBarisInv(col)
                Else
                    GridInv.Rows(GridInv.ActiveRow.Index + 1).Activate()
                    GridInv.ActiveRow.Cells(col).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.Up
                Dim col As Integer = GridInv.ActiveCell.Column.Index
                If GridInv.ActiveRow.Index > 0 Then
                    GridInv.Rows(GridInv.ActiveRow.Index - 1).Activate()
                    GridInv.ActiveRow.Cells(col).Activate()
                    SendKeys.Send("{F2}")
                End If
            Case Keys.F1
                CMnProduk_Opening(CMnProduk, New System.ComponentModel.CancelEventArgs)
            Case Keys.F3
                If GridInv.ActiveCell.Column.Index = 1 Then FBrw("stok", GridInv.ActiveCell.Text)
        End Select
    End Sub

    ''' <summary>
    ''' The button in the seri1 column opens serial entry for a line whose product carries serial
    ''' numbers (seri = 1); the count entered becomes the line's quantity.
    ''' </summary>
    Private Sub GridInv_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInv.ClickCellButton
        If IsNothing(GridInv.ActiveRow) Or GridInv.Rows.Count = 0 Then Exit Sub
        If GridInv.ActiveRow.Cells(15).Text.Trim <> "1" Then Exit Sub
        If GridInv.ActiveRow.Cells(3).Text.Trim = "" Then
            MessageBox.Show("Lokasi tidak boleh kosong")
            Exit Sub
        End If
        ' A number is generated only while the box is empty, so every line shares it.
        If TBoxNo.Text.Trim = "" Then
            Dim myTra As New ObteNiaTra
            TBoxNo.Text = myTra.F_Generate(strgbra, strformcode)
        End If
        Dim mysubs As New FrmNoSeri
        mysubs.inttrno = Integer.Parse(TBoxNo.Text.Trim)
        mysubs.strformcode = strformcode
        mysubs.strcol = GridInv.ActiveRow.Cells(2).Text
        mysubs.strprod = GridInv.ActiveRow.Cells(10).Text
        mysubs.strloc = GridInv.ActiveRow.Cells(3).Text
        mysubs.strtipe = StrTipe
        mysubs.strpo = ""
        mysubs.stroformcode = strformcode
        mysubs.strocol = GridInv.ActiveRow.Cells(2).Text
        mysubs.stroprod = GridInv.ActiveRow.Cells(10).Text
        mysubs.stroloc = GridInv.ActiveRow.Cells(3).Text
        mysubs.LblTot3.Text = GridInv.ActiveRow.Cells(5).Value
        mybrw1 = "0"
        mysubs.ShowDialog()
        Try
            If Integer.Parse(mybrw1) > 0 Then
                GridInv.ActiveRow.Cells(5).Value = Integer.Parse(mybrw1)
                GridInv.ActiveRow.Cells(28).Value = Integer.Parse(TBoxNo.Text.Trim)
                phitung1("qty")
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
