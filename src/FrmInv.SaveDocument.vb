Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Partial Public Class FrmInv
    Inherits Form

    Private Sub PSaved(ByVal strstat As String)
        Me.GridInv.UpdateData()
        Me.GridInvS.UpdateData()
        Me.GridInvSU.UpdateData()
        Dim Boocek As Boolean = False
        Dim MyTra As New ObteNiaTra
        Dim Trd, intSNo, Trd2 As Integer
        Dim MyCon As MySqlConnection
        Dim MyRd As MySqlDataReader
        Dim Strdate, strProd, strMessage, strjamMasuk As String
        Dim StrCNo, strProdName, StrCol, StrLoc, StrUser, strTypeTopup, StrFrm, StrTo, strnoref, StrHour, strTopupType, strTypeDisc, strstgl As String
        Dim DecQty, DecPrice, DecDis, DecDisA, decTot, DecP1, decDisc, decDiscA, decQtyS, decPriceS, decTotS As Decimal
        Dim intRow, intTopUp, ShrTable, ShrTable1 As Short
        Dim dtTgl As Date
        Dim RB As RichTextBox
        Dim strdept As String = ""
        If MyTra.F_Period(DTpTgl.Value) = "O" Then
        Else
            MessageBox.Show("Periode tgl " & DTpTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If
        If BooPOSPass = True And intspecial = 0 Then
            Dim intClose As Integer = MyTra.F_edit(DTpTgl.Value)
            If BooPOSEdit = False And intClose = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            BooPOSEdit = False
        End If
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If strstat = "D" Then
            Dim BooDeltertular As Boolean = False
            For Each row As UltraGridRow In Me.GridInvSU.Rows
                If row.Cells(26).Text = "PENDING" Then
                    BooDeltertular = True
                End If
            Next
            If BooDeltertular = True Then
                If MessageBox.Show("SOP berikut sudah dijalankan? (tolong ditanyakan,jika belum masuk baru boleh dihapus) : " & vbCrLf & _
                                   "1. Cek Saldo TLD/SD (berkurang atau tidak)" & vbCrLf & _
                                   "2. Cek ke 202 " & vbCrLf & _
                                   "3. Cek ke Dep SEV HO " & vbCrLf & _
                                   "4. Cek ke Outlet (jika belum masuk maka bikin perjanjian kalau masuk maka harus bayar)" & vbCrLf & _
                                   "Ingin melanjutkan Hapus ?", "SOP yang harus dijalankan", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        Else
            If CboTipe.Text.Trim = "" Then
                ErrProv.SetError(CboTipe, "Tipe tidak boleh kosong")
                Boocek = True
            End If
            If boobaru = True And TBoxNoFaktur.Text.Trim = "" Then
                ErrProv.SetError(TBoxNoFaktur, "No Faktur tidak boleh kosong")
                Boocek = True
            End If
            If boobaru = True And TBoxNoFaktur1.Text.Trim = "" Then
                ErrProv.SetError(TBoxNoFaktur1, "Kode Faktur Cabang tidak boleh kosong")
                Boocek = True
            End If
            For intNoRow = 0 To Me.DtTipe.Rows.Count - 1
                If CboTipe.Text = Me.DtTipe.Rows(intNoRow).Item(0) Then
                    StrTipe = Me.DtTipe.Rows(intNoRow).Item(1)
                    Exit For
                End If
            Next
            If CboCons.Text.Trim = "" Then
                ErrProv.SetError(CboCons, "Jenis Referensi tidak boleh kosong")
                Boocek = True
            End If
            If (TboxRef.Text.Trim = "" Or TboxRef.Text.Trim = "0") And StrTipe <> "001" And StrTipe <> "002" And StrTipe <> "003" And StrTipe <> "004" Then
                ErrProv.SetError(TboxRef, "No. Referensi tidak boleh kosong")
                Boocek = True
            End If
            If TboxRef.Text.Trim = "" Then
                TboxRef.Text = 0
            End If
            If CboPelanggan.Text.Trim = "" Then
                ErrProv.SetError(CboPelanggan, "Pelanggan tidak boleh kosong")
                Boocek = True
            End If
            If CboSales.Text.Trim = "" Then
                ErrProv.SetError(CboSales, "Sales tidak boleh kosong")
                Boocek = True
            End If
            If CBoWilayah.Text.Trim = "" Then
                ErrProv.SetError(CBoWilayah, "Wilayah tidak boleh kosong")
                Boocek = True
            End If
            Dim decTotInv As Decimal = 0
            Dim decTotInvS As Decimal = 0
            Dim decTotInvSU As Decimal = 0
            For Each Row As UltraGridRow In Me.GridInv.Rows
                If Row.Cells(10).Value <> "" Then
                    If Row.Cells(9).Value = 0 And (Row.Cells(4).Value * Row.Cells(5).Value) > 0 Then
                        Row.Cells(9).Value = Row.Cells(4).Value * Row.Cells(5).Value
                    End If
                    decTotInv = decTotInv + Row.Cells(9).Value
                End If
            Next
            For Each Row As UltraGridRow In Me.GridInvS.Rows
                If Row.Cells(1).Value <> "" And Row.Cells(2).Value <> "" And Row.Cells(3).Value <> "" Then
                    decTotInvS = decTotInvS + Row.Cells(10).Value
                End If
            Next
            For Each Row As UltraGridRow In Me.GridInvSU.Rows
                If StrTipe = "014" Then
                    If Row.Cells(1).Text <> "" And Row.Cells(2).Text <> "" And Row.Cells(3).Text <> "" And Row.Cells(4).Text <> "" Then
                        decTotInvSU = decTotInvSU + Row.Cells(10).Value
                    End If
                Else
                    If Row.Cells(1).Text <> "" And Row.Cells(2).Text <> "" And Row.Cells(3).Text <> "" And Row.Cells(4).Text <> "" And Row.Cells(6).Value > 0 Then
                        decTotInvSU = decTotInvSU + Row.Cells(10).Value
                    End If
                End If
            Next
            If Me.CEdtTotal.Value <> decTotInv + decTotInvS + decTotInvSU Then
                MessageBox.Show("Grand Total tidak sama dengan penjualan, Tolong dicek lagi")
                Boocek = True
            End If
            If Me.CEdtGTotal.Value <> Me.CEdtCash.Value + Me.CEdtEBank.Value + Me.CEdtCek.Value + Me.CEdtCredit.Value Then
                ErrProv.SetError(Me.CEdtGTotal, "Nilai Grand Total harus sama dengan Nilai Cash + Cek + e-Banking + Kredit (A/R)")
                Boocek = True
            End If
        End If
        If boobaru = False Then
            If TBoxNo.Text.Trim = OldStrNo.Trim Then
            Else
                ErrProv.SetError(TBoxNo, "NO. Invoice tidak boleh diganti")
                Boocek = True
            End If
        End If
        If Me.CEdtCredit.Value > 0 And Me.NUDLama.Value = 0 Then
            Me.NUDLama.Value = 1
        End If
        Dim strPel As String = ""
        Dim StrSal As String = ""
        Dim StrwIL As String = ""
        Dim strTypePel As String = ""
        Dim strnikSales As String = ""

        For intI = 0 To CboPelanggan.Rows.Count - 1
            If CboPelanggan.Text.Trim = CboPelanggan.Rows(intI).Cells(0).Value.ToString.Trim Then
                strPel = CboPelanggan.Rows(intI).Cells(1).Value
                Exit For
            End If
        Next
        For intI = 0 To CboSales.Rows.Count - 1
            If CboSales.Text.Trim = CboSales.Rows(intI).Cells(0).Value.ToString.Trim Then
                StrSal = CboSales.Rows(intI).Cells(1).Value
                strnikSales = CboSales.Rows(intI).Cells(2).Value.ToString.Trim
                strdept = CboSales.Rows(intI).Cells(3).Value.ToString.Trim
                Exit For
            End If
        Next
        For intI = 0 To CBoWilayah.Rows.Count - 1
            If CBoWilayah.Text.Trim = CBoWilayah.Rows(intI).Cells(0).Value.ToString.Trim Then
                StrwIL = CBoWilayah.Rows(intI).Cells(1).Value
                Exit For
            End If
        Next
        If strstat <> "D" Then
            If strPel.Trim = "" Then
                ErrProv.SetError(CboPelanggan, "Kode Pelanggan tidak ketemu, tolong cek lagi")
                Exit Sub
            ElseIf StrSal.Trim = "" Then
                ErrProv.SetError(CboSales, "Kode Sales tidak ketemu, tolong cek lagi")
                Exit Sub
            ElseIf StrwIL.Trim = "" Then
                ErrProv.SetError(CBoWilayah, "Kode Wilayah tidak ketemu, tolong cek lagi")
                Exit Sub
            ElseIf DTINV.Rows.Count <= 0 And DTSEV.Rows.Count <= 0 And DTINV1.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                Boocek = True
            Else
                Dim boopass As Boolean = True
                For intrd = 0 To Me.GridInv.Rows.Count - 1
                    If GridInv.Rows(intrd).Cells(10).Value <> "" Then
                        boopass = False
                        Exit For
                    End If
                Next
                If boopass = True Then
                    For intrd = 0 To Me.GridInvS.Rows.Count - 1
                        If GridInvS.Rows(intrd).Cells(10).Value > 0 Then
                            boopass = False
                            Exit For
                        End If
                    Next
                End If
                If boopass = True Then
                    For intrd = 0 To Me.GridInvSU.Rows.Count - 1
                        If StrTipe = "014" Then
                            If GridInvSU.Rows(intrd).Cells(10).Value <> 0 Then
                                boopass = False
                                Exit For
                            End If
                        Else
                            If GridInvSU.Rows(intrd).Cells(10).Value > 0 Then
                                boopass = False
                                Exit For
                            End If
                        End If
                    Next
                End If
                If boopass = True Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    Boocek = True
                End If
            End If
        End If
        If Boocek = True Then
            Exit Sub
        End If
        If boobaru = True And strdept.Trim.ToUpper = "SDB" Then
            Dim strpass As Boolean = False

            For intrd = 0 To Me.GridInvS.Rows.Count - 1
                If GridInvS.Rows(intrd).Cells(10).Value <> 0 Then
                    strpass = True
                    Exit For
                End If
            Next
            For intrd = 0 To Me.GridInvSU.Rows.Count - 1
                If GridInvSU.Rows(intrd).Cells(10).Value <> 0 Then
                    strpass = True
                    Exit For
                End If
            Next
            If strpass = True Then
                MessageBox.Show("Untuk Canvasser SDB tidak boleh bikin Invoice Electrik Manual")
                Exit Sub
            End If
        End If
        MyCon = New MySqlConnection
        RB = New RichTextBox
        myCommand = New MySqlCommand(mySQL, MyCon)
        mySQL = ""
        Strdate = DTpTgl.Value.ToString("yyyyMMdd")
        Select Case StrTipe
            Case "001", "002", "003", "004", "006"
                strTypePel = "3"
            Case "005"
                strTypePel = "1"
            Case Else
                strTypePel = OldStrtypepelanggan
        End Select
        If OldStrJnsSales = "4" And strnikSales <> OldnikKacab And strnikSales.Trim <> "" And strstat <> "D" Then
            MyCon = F_con(Strsvr, strusr, strpass, StrdbPersonalia)
            strjamMasuk = ""
            Try
                MyCon.Open()
                mySQL = "select distinct `jam_msk` from `absensi` where `branch`=@branch and `trdate`=@trdate and `nik`=@nik limit 1"
                myCommand = New MySqlCommand(mySQL, MyCon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trdate", DTpTgl.Value.ToString("yyyyMMdd"))
                myCommand.Parameters.AddWithValue("@nik", strnikSales)
                MyRd = myCommand.ExecuteReader
                While MyRd.Read
                    strjamMasuk = IIf(IsDBNull(MyRd.Item("jam_msk")) = True, "", MyRd.Item("jam_msk"))
                End While
                MyRd.Close()
            Catch ex As Exception
                MessageBox.Show("Error code: " & ex.Message)
                MyCon.Close()
                Exit Sub
            End Try
            MyCon.Close()
            If strjamMasuk = "" Then
                ErrProv.SetError(CboSales, "Sales ini tidak masuk, Penjualan harus masuk ke penjualan Team Leader")
                Exit Sub
            ElseIf Integer.Parse(strjamMasuk) = 0 Then
                ErrProv.SetError(CboSales, "Sales ini tidak masuk, Penjualan harus masuk ke penjualan Team Leader")
                Exit Sub
            End If

        End If
        Me.Cursor = Cursors.WaitCursor
        MyCon = F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyCon.Open()
            RB.Text = ""
            If strstat <> "D" Then
                mySQL = "select distinct count(`trno`) as jlh from `trhinvfa` where `kd_cbg`=@kdcbg and `no_faktur`=@nofaktur and `branch`=@branch"
                If boobaru = False Then
                    Trd = Integer.Parse(Me.TBoxNo.Text)
                    mySQL = mySQL & " and trno<>" & Trd
                End If
                mySQL = mySQL & " order by `no_faktur`"
                myCommand = New MySqlCommand(mySQL, MyCon)
                myCommand.Parameters.AddWithValue("@kdcbg", Me.TBoxNoFaktur1.Text.Trim)
                myCommand.Parameters.AddWithValue("@nofaktur", Me.TBoxNoFaktur.Text.Trim)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                MyRd = myCommand.ExecuteReader
                intSNo = 0
                While MyRd.Read
                    intSNo = IIf(IsDBNull(MyRd.Item("jlh")) = True, 0, MyRd.Item("jlh"))
                End While
                MyRd.Close()
                If intSNo > 0 Then
                    ErrProv.SetError(TBoxNoFaktur, "No Faktur ini sudah di input, silahkan input yang lain")
                    MyCon.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            If boobaru = True And TBoxNo.Text.Trim = "" Then
                Trd = MyTra.F_Generate(strgbra, strformcode)
                If Trd = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    MyCon.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                Trd = Integer.Parse(TBoxNo.Text)
            End If
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM trhinvfa WHERE `branch`='" & strgbra & "' AND `trno`='" & Trd & "'"
                myCommand = New MySqlCommand(mySQL, MyCon)
                myCommand.ExecuteNonQuery()
                If strformcode = "INV" And (StrTipe = "006" Or StrTipe = "007" Or StrTipe = "008" Or StrTipe = "009" Or StrTipe = "010" Or StrTipe = "011" Or StrTipe = "013") Then
                    Dim RB2 As New RichTextBox
                    mySQL = "SELECT sn FROM `trdserfa` WHERE `branch`='" & strgbra & "' AND `form_code`='" & strformcode & "' AND `trno`=" & Trd
                    myCommand = New MySqlCommand(mySQL, MyCon)
                    MyRd = myCommand.ExecuteReader
                    RB2.Text = ""
                    While MyRd.Read
                        Dim strsn As String = MySqlHelper.EscapeString(IIf(IsDBNull(MyRd.Item("sn")) = True, "", MyRd.Item("sn")))
                        If RB2.Text = "" Then
                            RB2.AppendText("`sn`='" & strsn & "'")
                        Else
                            RB2.AppendText(" OR `sn`='" & strsn & "'")
                        End If
                    End While
                    MyRd.Close()
                    If RB2.Text <> "" Then
                        Dim RB3 As New RichTextBox
                        RB3.AppendText("UPDATE `trdserfa` SET flag='N' WHERE `branch`='" & strgbra & "'")
                        Select Case StrTipe.Trim
                            Case "006"
                                RB3.AppendText(" AND `form_code`='INP' and type<>'002' ")
                            Case "007" To "011", "013"
                                RB3.AppendText(" AND `form_code`='WKB'")
                            Case Else
                                RB3.AppendText(" AND `form_code`='INV'")
                        End Select
                        RB3.AppendText(" AND `trno`='" & MySqlHelper.EscapeString(TboxRef.Text) & "' AND (" & RB2.Text.Trim & ")")
                        myCommand = New MySqlCommand(RB3.Text, MyCon)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`='" & strgbra & "' AND `form_code`='" & strformcode & "' AND `trno`='" & Trd & "'"
                myCommand = New MySqlCommand(mySQL, MyCon)
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    mySQL = "INSERT INTO trhinvfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`kd_cbg`,`no_faktur`,`Remarks`,`Remarks1`,`Remarks2`,`type_cust`,`cd_cust`,`type_sales`,`cd_sales`,`cd_wil`,`top`,`disc`,`disca`,`pay_cash`,`pay_ebank`,`pay_cek`," & _
                            "`pay_credit`,`tagihan`,`tagihan_sev`)"
                    mySQL = mySQL & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & Strdate & "','" & StrTipe & "','" & MySqlHelper.EscapeString(CboCons.Text) & "','" & MySqlHelper.EscapeString(TboxRef.Text) & "','" & MySqlHelper.EscapeString(TBoxNoFaktur1.Text) & "','" & MySqlHelper.EscapeString(TBoxNoFaktur.Text) & "','" & MySqlHelper.EscapeString(TBoxKet.Text) & "','" & MySqlHelper.EscapeString(TBoxKet1.Text) & "','" & MySqlHelper.EscapeString(TBoxKet2.Text) & _
                                    "','" & strTypePel & "','" & strPel & "','" & OldStrJnsSales & "','" & StrSal & "','" & StrwIL & "'," & Me.NUDLama.Value & "," & Me.CEdtDisc.Value & "," & Me.CEdtDiscA.Value & "," & Me.CEdtCash.Value & "," & Me.CEdtEBank.Value & "," & Me.CEdtCek.Value & _
                                    "," & Me.CEdtCredit.Value & "," & Me.CEdtGTotal.Value & "," & Me.OldDecNtotalSEV & ");" & vbCrLf
                Else
                    If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`='" & Strdate & "'"
                        Else
                            mySQL = mySQL & ",`trdate`='" & Strdate & "'"
                        End If
                    End If
                    If StrTipe <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type`='" & StrTipe & "'"
                        Else
                            mySQL = mySQL & ",`type`='" & StrTipe & "'"
                        End If
                    End If
                    If CboCons.Text <> OldStrCons Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_cons`='" & MySqlHelper.EscapeString(CboCons.Text) & "'"
                        Else
                            mySQL = mySQL & ",`ref_cons`='" & MySqlHelper.EscapeString(CboCons.Text) & "'"
                        End If
                    End If
                    If TboxRef.Text <> OldStrRefno Then
                        If mySQL.Trim = "" Then
                            mySQL = "`ref_no`='" & MySqlHelper.EscapeString(TboxRef.Text) & "'"
                        Else
                            mySQL = mySQL & ",`ref_no`='" & MySqlHelper.EscapeString(TboxRef.Text) & "'"
                        End If
                    End If
                    If TBoxNoFaktur1.Text <> OldStrNoFak1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`kd_cbg`='" & MySqlHelper.EscapeString(Me.TBoxNoFaktur1.Text) & "'"
                        Else
                            mySQL = mySQL & ",`kd_cbg`='" & MySqlHelper.EscapeString(Me.TBoxNoFaktur1.Text) & "'"
                        End If
                    End If
                    If TBoxNoFaktur.Text <> OldStrNoFak Then
                        If mySQL.Trim = "" Then
                            mySQL = "`no_faktur`='" & MySqlHelper.EscapeString(Me.TBoxNoFaktur.Text) & "'"
                        Else
                            mySQL = mySQL & ",`no_faktur`='" & MySqlHelper.EscapeString(Me.TBoxNoFaktur.Text) & "'"
                        End If
                    End If
                    If TBoxKet.Text <> OldStrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`='" & MySqlHelper.EscapeString(TBoxKet.Text) & "'"
                        Else
                            mySQL = mySQL & ",`remarks`='" & MySqlHelper.EscapeString(TBoxKet.Text) & "'"
                        End If
                    End If
                    If TBoxKet1.Text <> OldStrKet1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks1`='" & MySqlHelper.EscapeString(TBoxKet1.Text) & "'"
                        Else
                            mySQL = mySQL & ",`remarks1`='" & MySqlHelper.EscapeString(TBoxKet1.Text) & "'"
                        End If
                    End If
                    If TBoxKet2.Text <> OldStrKet2 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks2`='" & MySqlHelper.EscapeString(TBoxKet2.Text) & "'"
                        Else
                            mySQL = mySQL & ",`remarks2`='" & MySqlHelper.EscapeString(TBoxKet2.Text) & "'"
                        End If
                    End If
                    If strTypePel <> OldStrtypepelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`type_cust`='" & strTypePel & "'"
                        Else
                            mySQL = mySQL & ",`type_cust`='" & strTypePel & "'"
                        End If
                    End If
                    If strPel <> OldStrpelanggan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_cust`='" & strPel & "'"
                        Else
                            mySQL = mySQL & ",`cd_cust`='" & strPel & "'"
                        End If
                    End If
                    If StrSal <> OldStrsales Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_Sales`='" & StrSal & "'"
                        Else
                            mySQL = mySQL & ",`cd_Sales`='" & StrSal & "'"
                        End If
                    End If
                    If StrwIL <> OldStrwil Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_wil`='" & StrwIL & "'"
                        Else
                            mySQL = mySQL & ",`cd_wil`='" & StrwIL & "'"
                        End If
                    End If
                    If Me.NUDLama.Value <> OldIntTop Then
                        If mySQL.Trim = "" Then
                            mySQL = "`top`=" & Me.NUDLama.Value
                        Else
                            mySQL = mySQL & ",`top`=" & Me.NUDLama.Value
                        End If
                    End If
                    If Me.CEdtDisc.Value <> OldDecDis Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disc`=" & Me.CEdtDisc.Value
                        Else
                            mySQL = mySQL & ",`disc`=" & Me.CEdtDisc.Value
                        End If
                    End If
                    If Me.CEdtDiscA.Value <> OldDecDisA Then
                        If mySQL.Trim = "" Then
                            mySQL = "`disca`=" & Me.CEdtDiscA.Value
                        Else
                            mySQL = mySQL & ",`disca`=" & Me.CEdtDiscA.Value
                        End If
                    End If
                    If Me.CEdtCash.Value <> OldDecCash Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cash`=" & Me.CEdtCash.Value
                        Else
                            mySQL = mySQL & ",`pay_cash`=" & Me.CEdtCash.Value
                        End If
                    End If
                    If Me.CEdtEBank.Value <> OldDecEbank Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_ebank`=" & Me.CEdtEBank.Value
                        Else
                            mySQL = mySQL & ",`pay_ebank`=" & Me.CEdtEBank.Value
                        End If
                    End If
                    If Me.CEdtCek.Value <> OldDecCek Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_cek`=" & Me.CEdtCek.Value
                        Else
                            mySQL = mySQL & ",`pay_cek`=" & Me.CEdtCek.Value
                        End If
                    End If
                    If Me.CEdtCredit.Value <> OldDecCredit Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pay_credit`=" & Me.CEdtCredit.Value
                        Else
                            mySQL = mySQL & ",`pay_credit`=" & Me.CEdtCredit.Value
                        End If
                    End If
                    If Me.CEdtGTotal.Value <> OldDecGtotal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tagihan`=" & Me.CEdtGTotal.Value
                        Else
                            mySQL = mySQL & ",`tagihan`=" & Me.CEdtGTotal.Value
                        End If
                    End If
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`tagihan_sev`=" & OldDecNtotalSEV & "," & mySQL
                        mySQL = "UPDATE `trhinvfa` SET " & mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`=" & Trd & ";" & vbCrLf
                    End If
                End If
                If mySQL <> "" Then
                    RB.Text = mySQL
                End If
                strProd = ""
                strMessage = ""
                For Each row As UltraGridRow In Me.GridInv.Rows
                    StrCNo = MySqlHelper.EscapeString(row.Cells(10).Text)
                    strProdName = row.Cells(1).Text
                    StrCol = MySqlHelper.EscapeString(row.Cells(2).Text)
                    StrLoc = MySqlHelper.EscapeString(row.Cells(3).Text)
                    DecQty = row.Cells(5).Value
                    DecPrice = row.Cells(4).Value
                    DecDis = row.Cells(7).Value
                    DecDisA = row.Cells(8).Value
                    decTot = row.Cells(11).Value
                    DecP1 = row.Cells(12).Value
                    StrUser = row.Cells(15).Value
                    intRow = row.Cells(13).Value
                    intTopUp = row.Cells(14).Value
                    ShrTable = row.Cells(17).Value
                    ShrTable1 = row.Cells(25).Value
                    strTypeTopup = MySqlHelper.EscapeString(row.Cells(26).Text)
                    If (StrCNo.Trim <> "" And StrLoc.Trim <> "" And DecQty > 0) Or (StrCNo.Trim <> "" And StrTipe.Trim = "012" And DecQty > 0) Or (StrCNo.Trim <> "" And StrTipe.Trim = "014") Then
                        mySQL = ""
                        If intRow = 1 Then
                            If strProd = "" Then
                                strProd = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & StrCNo & "','" & StrCol & "','" & StrLoc & "'," & DecQty & "," & DecPrice & "," & DecDis & "," & DecDisA & "," & ShrTable1 & "," & decTot & "," & DecP1 & ",'" & strTypeTopup & "')"
                            Else
                                strProd = strProd & " ,('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & StrCNo & "','" & StrCol & "','" & StrLoc & "'," & DecQty & "," & DecPrice & "," & DecDis & "," & DecDisA & "," & ShrTable1 & "," & decTot & "," & DecP1 & ",'" & strTypeTopup & "')"
                            End If
                        ElseIf intTopUp = 1 Then
                            If DecPrice <> decTot Then
                                Me.mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`product`='" & StrCNo & "',`qty`=" & DecQty & _
                                                    ",`colli`='" & StrCol & "',`location`='" & StrLoc & "',`price`=" & DecPrice & ",`disc`=" & DecDis & ",`disca`=" & DecDisA & ",`user`='" & strTypeTopup & "'"
                                mySQL = "UPDATE `trdinvfa` SET " & Me.mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`=" & Trd & " AND `line`=" & ShrTable & " AND `line_ref`=" & ShrTable1 & "; "
                                If strMessage = "" Then
                                    strMessage = mySQL
                                Else
                                    strMessage = strMessage + " " + mySQL
                                End If
                            Else
                                Me.mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`product`='" & StrCNo & "',`qty`=" & DecQty & _
                                                    ",`colli`='" & StrCol & "',`location`='" & StrLoc & "',`disc`=" & DecDis & ",`disca`=" & DecDisA & ",`user`='" & strTypeTopup & "'"
                                mySQL = "UPDATE `trdinvfa` SET " & Me.mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`=" & Trd & " AND `line`=" & ShrTable & " AND `line_ref`=" & ShrTable1 & "; "
                                If strMessage = "" Then
                                    strMessage = mySQL
                                Else
                                    strMessage = strMessage + " " + mySQL
                                End If
                            End If
                        End If
                    End If
                Next
                If strProd <> "" Then
                    strProd = "INSERT INTO `trdinvfa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`colli`,`location`,`qty`,`price`,`disc`,`disca`,`line_ref`,`original_price`,`original_disc`,`user`) " & strProd & ";"
                End If
                If strProd <> "" Or strMessage <> "" Then
                    strProd = strMessage & " " & strProd
                    RB.Text &= strProd & vbCrLf
                End If
                strProd = ""
                strMessage = ""
                For Each row As UltraGridRow In Me.GridInvS.Rows
                    StrFrm = MySqlHelper.EscapeString(row.Cells(2).Text)
                    StrTo = MySqlHelper.EscapeString(row.Cells(3).Text)
                    strnoref = MySqlHelper.EscapeString(row.Cells(4).Text)
                    StrHour = MySqlHelper.EscapeString(row.Cells(6).Text)
                    decDisc = row.Cells(8).Value
                    decDiscA = row.Cells(11).Value
                    decQtyS = row.Cells(9).Value
                    decPriceS = row.Cells(10).Value
                    decTotS = row.Cells(7).Value
                    strTopupType = ""
                    strTypeDisc = ""
                    For intI = 0 To DtSJenis.Rows.Count - 1
                        If row.Cells(1).Text = DtSJenis.Rows(intI).Item(0) Then
                            strTopupType = DtSJenis.Rows(intI).Item(1)
                            Exit For
                        End If
                    Next
                    For intI = 0 To DtSJenisD.Rows.Count - 1
                        If row.Cells(12).Text = DtSJenisD.Rows(intI).Item(0) Then
                            strTypeDisc = DtSJenisD.Rows(intI).Item(1)
                            Exit For
                        End If
                    Next
                    strstgl = ""
                    Try
                        If Not IsDBNull(row.Cells(5).Value) Then
                            dtTgl = row.Cells(5).Value
                            strstgl = dtTgl.ToString("yyyyMMdd")
                        End If
                    Catch ex As Exception
                        strstgl = DTpTgl.Value.ToString("yyyyMMdd")
                    End Try

                    intRow = row.Cells(13).Value
                    intTopUp = row.Cells(14).Value
                    ShrTable = row.Cells(15).Value
                    If StrFrm.Trim <> "" And StrTo.Trim <> "" And strstgl.Trim <> "" And decTotS > 0 And decPriceS > 0 Then
                        mySQL = ""
                        If intRow = 1 Then
                            If strProd = "" Then
                                strProd = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & strTopupType & "','" & strTypeDisc & "','" & StrFrm & "','" & StrTo & "','" & strstgl & "','" & StrHour & "'," & decDisc & "," & decQtyS & "," & decTotS & ",'" & strnoref & "'," & decDiscA & "," & decPriceS & ")"
                            Else
                                strProd = strProd & ",('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & strTopupType & "','" & strTypeDisc & "','" & StrFrm & "','" & StrTo & "','" & strstgl & "','" & StrHour & "'," & decDisc & "," & decQtyS & "," & decTotS & ",'" & strnoref & "'," & decDiscA & "," & decPriceS & ")"
                            End If
                        ElseIf intTopUp = 1 Then
                            mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`topup_type`='" & strTopupType & "',`disc_type`='" & strTypeDisc & "',`from_MSISDN`='" & StrFrm & "',`to_MSISDN`='" & StrTo & "',`disc`=" & DecDis & ",`disca`=" & DecDisA & ",`dt_topup`='" & strstgl & "',`hour_topup`='" & StrHour & "',`disc`=" & decDisc & ",`disca`=" & decQtyS & ",`Qty`=" & decTotS & ",`noref`='" & strnoref & "',`bayar`=" & decPriceS
                            mySQL = "UPDATE `trdinvfb` SET " & mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`=" & Trd & " AND `line`=" & ShrTable & ";"
                            If strMessage = "" Then
                                strMessage = mySQL
                            Else
                                strMessage = strMessage + " " + mySQL
                            End If
                        End If
                    End If
                Next
                If strProd <> "" Then
                    strProd = "INSERT INTO `trdinvfb`(`user_edit`,`grpe`,`branch`,`trno`,`topup_type`,`disc_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`disc`,`disca`,`Qty`,`noref`,`original_disc`,`Bayar`) " & strProd & ";"
                End If
                If strProd <> "" Or strMessage <> "" Then
                    strProd = strMessage & " " & strProd
                    RB.Text &= strProd & vbCrLf
                End If
                strProd = ""
                strMessage = ""
                For Each row As UltraGridRow In Me.GridInvSU.Rows
                    StrFrm = MySqlHelper.EscapeString(row.Cells(2).Text)
                    StrTo = MySqlHelper.EscapeString(row.Cells(3).Text)
                    strnoref = MySqlHelper.EscapeString(row.Cells(20).Text)
                    StrHour = MySqlHelper.EscapeString(row.Cells(22).Value)
                    StrCNo = MySqlHelper.EscapeString(row.Cells(11).Text)
                    DecPrice = row.Cells(5).Value
                    DecQty = row.Cells(6).Value
                    DecDis = row.Cells(8).Value
                    DecDisA = row.Cells(9).Value
                    decTot = row.Cells(12).Value
                    DecP1 = row.Cells(13).Value
                    intRow = row.Cells(14).Value
                    intTopUp = row.Cells(15).Value
                    ShrTable = row.Cells(16).Value
                    strTypeTopup = MySqlHelper.EscapeString(row.Cells(25).Text)
                    strTopupType = ""
                    For intI = 0 To DtSJenis.Rows.Count - 1
                        If row.Cells(1).Text = DtSJenis.Rows(intI).Item(0) Then
                            strTopupType = DtSJenis.Rows(intI).Item(1)
                            Exit For
                        End If
                    Next
                    strstgl = Strdate
                    Try
                        If Not IsDBNull(row.Cells(21).Value) Then
                            dtTgl = row.Cells(21).Value
                            strstgl = dtTgl.ToString("yyyyMMdd")
                        End If
                    Catch ex As Exception
                        strstgl = DTpTgl.Value.ToString("yyyyMMdd")
                    End Try
                    If StrFrm.Trim <> "" And StrTo.Trim <> "" And StrCNo <> "" And DecPrice > 0 And DecQty > 0 Or StrFrm.Trim <> "" And StrTo.Trim <> "" And StrCNo <> "" And StrTipe.Trim = "014" And (DecPrice <> 0 Or DecQty <> 0) Then
                        mySQL = ""
                        If intRow = 1 Then
                            If strProd = "" Then
                                strProd = " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & strTopupType & "','" & StrFrm & "','" & StrTo & "','" & strstgl & "','" & StrHour & "','" & StrCNo & "'," & DecQty & "," & DecPrice & "," & DecDis & "," & DecDisA & "," & decTot & "," & DecP1 & ",'" & strTypeTopup & "','" & strnoref & "')"
                            Else
                                strProd = strProd & ",('" & strusr & "','" & strgrp & "','" & strgbra & "','" & Trd & "','" & strTopupType & "','" & StrFrm & "','" & StrTo & "','" & strstgl & "','" & StrHour & "','" & StrCNo & "'," & DecQty & "," & DecPrice & "," & DecDis & "," & DecDisA & "," & decTot & "," & DecP1 & ",'" & strTypeTopup & "','" & strnoref & "')"
                            End If
                        ElseIf intTopUp = 1 Then
                            mySQL = "`user_update`='" & strusr & "',`grpu`='" & strgrp & "',`topup_type`='" & strTopupType & "',`from_MSISDN`='" & StrFrm & "',`to_MSISDN`='" & StrTo & "',`dt_topup`='" & strstgl & "',`hour_topup`='" & StrHour & "',`product`='" & StrCNo & "',`qty`=" & DecQty & ",`price`=" & DecPrice & ",`disc`=" & DecDis & ",`disca`=" & DecDisA & ",`noref`='" & strnoref & "'"
                            mySQL = "UPDATE `trdinvfc` SET " & mySQL & " WHERE `branch`='" & strgbra & "' AND `trno`=" & Trd & " AND `line`=" & ShrTable & ";"
                            If strMessage = "" Then
                                strMessage = mySQL
                            Else
                                strMessage = strMessage + " " + mySQL
                            End If
                        End If
                    End If
                Next
                If strProd <> "" Then
                    strProd = "INSERT INTO `trdinvfc`(`user_edit`,`grpe`,`branch`,`trno`,`topup_type`,`from_MSISDN`,`to_MSISDN`,`dt_topup`,`hour_topup`,`product`,`qty`,`price`,`disc`,`disca`,`original_price`,`original_disc`,`user`,`noref`) " & strProd & ";"
                End If
                If strProd <> "" Or strMessage <> "" Then
                    strProd = strMessage & " " & strProd
                    RB.Text &= strProd & vbCrLf
                End If
                If Me.CBoxLunas.Checked = True Then
                    Trd2 = MyTra.F_Generate(strgbra, "APN")
                    If Trd2 = 0 Then
                        MessageBox.Show("Master Running Number belum dikonfiguransi")
                        MyCon.Close()
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
                If RB.Text.Trim <> "" Then
                    myCommand = New MySqlCommand(RB.Text, MyCon)
                    myCommand.ExecuteNonQuery()
                End If
                If Me.CBoxLunas.Checked = True Then
                    Dim strTglDue As String = DTpTgl.Value.ToString("yyyyMMdd")
                    If Me.NUDLama.Value > 0 Then
                        strTglDue = DTpTgl.Value.AddDays(Convert.ToDouble(Me.NUDLama.Value)).ToString("yyyyMMdd")
                    End If
                    mySQL = "INSERT INTO trharfa(`user_edit`,`grpe`, `branch`,`trno`,`trdate`,`cash`,`ebank`,`penerimaan`,`cd_sales`)"
                    mySQL = mySQL & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "'," & Trd2 & ",'" & Strdate & "'," & Me.CEdtCash.Value & "," & Me.CEdtEBank.Value & "," & Me.CEdtGTotal.Value & ",'" & StrSal & "'); "
                    mySQL = mySQL & " INSERT INTO `trdarfa`(`user_edit`,`grpe`,`branch`,`trno`,`noref`,`cash`,`ebank`,`pembayaran`,`inv_cons`,`inv_no`,`type_cust`,`cd_cust`,`dt_due_pay`) "
                    mySQL = mySQL & " VALUES('" & strusr & "','" & strgrp & "','" & strgbra & "'," & Trd2 & ",'" & MySqlHelper.EscapeString(Me.TBoxNoFaktur.Text) & "'," & Me.CEdtCash.Value & "," & Me.CEdtEBank.Value & "," & Me.CEdtGTotal.Value & ",'" & MySqlHelper.EscapeString(Me.TboxCons.Text) & "'," & Trd & ",'" & strTypePel & "','" & strPel & "','" & strTglDue & "'); "
                    myCommand = New MySqlCommand(mySQL, MyCon)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim Strmsg As String = ""
            If strstat = "D" Then
                MessageBox.Show(Me.TboxCons.Text.Trim & "." & Trd & " telah dihapus ")
            Else
                If Trd2 > 0 Then
                    MessageBox.Show(Me.TboxCons.Text.Trim & "." & Trd & " dan No. Penerimaan Pembayaran " & Trd2 & " telah disimpan ")
                Else
                    MessageBox.Show(Me.TboxCons.Text.Trim & "." & Trd & " telah disimpan ")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
            MyCon.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        MyCon.Close()
        Me.Cursor = Cursors.Default
        boobaru = False
        PClear()
    End Sub
End Class
