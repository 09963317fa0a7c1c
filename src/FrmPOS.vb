#Region "Imports"
Imports MySql.Data.MySqlClient
#End Region

''' <summary>
''' The electric purchase order (form code POS, table trhposfa): one amount of electric stock
''' ordered from a supplier for a top-up date, priced per unit with a discount and PPN like the goods
''' order FrmPO. The receipt FrmMasukSEV later draws qty_del from it, and payments draw pembayaran.
''' </summary>
Partial Public Class FrmPOS
    Inherits System.Windows.Forms.Form

    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    Private boobaru As Boolean
    Dim strformcode As String
    Dim DtSup As New DataTable, DtCab As New DataTable
    Dim DsSup As New DataSet, DsCab As New DataSet
    Dim OldStrNo, OldstrPO, OldstrSup, OldstrAlm, OldstrKet, OldStrPPNTipe, OldStrdst As String
    Dim OldDTPTgl, OldDTPTopup, OldDTPDue As Date
    Dim OldDecQty, OldDecPrice, OldDecDis, OldDecDisA, OldDecByr As Decimal

#Region "Toolbar M Click"
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TbarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                Dim F1 As New FrmPOSPrint
                Dim FMain As FrmMain = CType(Me.MdiParent, FrmMain)
                F1.strcons = TBoxCons.Text
                F1.intfprint = intPrint
                F1.MdiParent = FMain
                F1.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
#End Region

    Private Sub FrmPOS_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        MTBoxNo.Select()
    End Sub

    Private Sub FrmPOS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Call EMCorpuser1.F_frmrights(strgrp, "pos")
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        TbarM.Tools.Item(3).SharedProps.Enabled = (intPreview = 1 Or intPrint = 1)
    End Sub

    Private Sub FrmPOS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call EMCorpuser1.F_frmrights(strgrp, "pos")
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        TbarM.Tools.Item(3).SharedProps.Enabled = (intPreview = 1 Or intPrint = 1)
        TTips.SetToolTip(MTBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbNewLine & "<INPUT NO. POS> untuk panggil POS yang sudah ada" & vbNewLine & "<RightMouse> OR <F1> Daftar No. POS ")
        TTips.SetToolTip(TBoxPO, "Masukkan No. PO dari supplier")
        TTips.SetToolTip(CboSup, "<Klik Anak Panah> untuk pilih supplier yang telah ada")
        TTips.SetToolTip(CboAlm, "<Klik Anak Panah> untuk pilih Alamat Pengiriman yang telah ada")

        boobaru = True
        strformcode = "POS"
        Dim ClsCor1 As New ObteNiaTra
        TBoxCons.Text = ClsCor1.F_formcode(strformcode)

        ' As in FrmPO, the name is column 0 and the code column 1.
        DtSup.Columns.Add("Nama") : DtSup.Columns.Add("Kode")
        DtCab.Columns.Add("Nama") : DtCab.Columns.Add("Kode")
        DsSup.Tables.Add(DtSup) : DsCab.Tables.Add(DtCab)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader
        Try
            mycn.Open()
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read = True
                DtSup.Rows.Add(IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name")), IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code")))
            End While
            myreader.Close()
            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read = True
                DtCab.Rows.Add(IIf(IsDBNull(myreader.Item("name")), "", myreader.Item("name")), IIf(IsDBNull(myreader.Item("code")), "", myreader.Item("code")))
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        CboSup.DataSource = DsSup
        CboAlm.DataSource = DsCab
        PClear()
    End Sub

#Region "rutin"
    Sub PClear()
        ErrProv.Clear()
        boobaru = True
        RBtn2.Checked = True
        MTBoxNo.Text = ""
        DTPTgl.Value = Now()
        DTPTopup.Value = Now()
        DTPDue.Value = Now()
        TBoxPO.Text = ""
        CboSup.Text = ""
        CboAlm.Text = ""
        TBoxKet.Text = ""
        CEdtQty.Value = 0
        CEdtPrice.Value = 0
        CEdtDisc.Value = 0
        CEdtDiscA.Value = 0
        phitung("total")
        OldStrNo = "" : OldstrPO = "" : OldstrSup = "" : OldstrAlm = "" : OldstrKet = "" : OldStrPPNTipe = "2" : OldStrdst = ""
        OldDTPTgl = Now() : OldDTPTopup = Now() : OldDTPDue = Now()
        OldDecQty = 0 : OldDecPrice = 0 : OldDecDis = 0 : OldDecDisA = 0 : OldDecByr = 0
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        MTBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Loads electric order strtrno of the branch; False when there is none. An order already
    ''' received (qty_del above 0) or paid is shown but can no longer be changed or deleted.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String) As Boolean
        Dim vld As Boolean = False
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select `trdate`,`po_no`,`cd_sup`,`cd_addr`,`Remarks`,`ppn_type`,`qty`,`price`,`disc`,`disca`,`tagihan`,`dt_topup`,`dt_due_pay`,`qty_del`,`pembayaran` from `trhposfa` where `trno`=@trno and `branch`=@branch"
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim myreader As MySqlDataReader = myCommand.ExecuteReader
            While myreader.Read = True
                vld = True
                boobaru = False
                OldStrNo = strtrno
                OldDTPTgl = IIf(IsDBNull(myreader.Item("trdate")), Now(), myreader.Item("trdate"))
                OldDTPTopup = IIf(IsDBNull(myreader.Item("dt_topup")), Now(), myreader.Item("dt_topup"))
                OldDTPDue = IIf(IsDBNull(myreader.Item("dt_due_pay")), Now(), myreader.Item("dt_due_pay"))
                OldstrPO = IIf(IsDBNull(myreader.Item("po_no")), "", myreader.Item("po_no"))
                OldstrSup = IIf(IsDBNull(myreader.Item("cd_sup")), "", myreader.Item("cd_sup"))
                OldstrAlm = IIf(IsDBNull(myreader.Item("cd_addr")), "", myreader.Item("cd_addr"))
                OldstrKet = IIf(IsDBNull(myreader.Item("Remarks")), "", myreader.Item("Remarks"))
                OldStrPPNTipe = IIf(IsDBNull(myreader.Item("ppn_type")), "", myreader.Item("ppn_type"))
                OldDecQty = IIf(IsDBNull(myreader.Item("qty")), 0, myreader.Item("qty"))
                OldDecPrice = IIf(IsDBNull(myreader.Item("price")), 0, myreader.Item("price"))
                OldDecDis = IIf(IsDBNull(myreader.Item("disc")), 0, myreader.Item("disc"))
                OldDecDisA = IIf(IsDBNull(myreader.Item("disca")), 0, myreader.Item("disca"))
                OldDecByr = IIf(IsDBNull(myreader.Item("tagihan")), 0, myreader.Item("tagihan"))
                OldStrdst = ""
                If IIf(IsDBNull(myreader.Item("qty_del")), 0, myreader.Item("qty_del")) > 0 Or IIf(IsDBNull(myreader.Item("pembayaran")), 0, myreader.Item("pembayaran")) > 0 Then OldStrdst = "006"
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        If vld Then
            Select Case OldStrPPNTipe
                Case "1" : RBtn1.Checked = True
                Case "3" : RBtn3.Checked = True
                Case Else : RBtn2.Checked = True
            End Select
            DTPTgl.Value = OldDTPTgl
            DTPTopup.Value = OldDTPTopup
            DTPDue.Value = OldDTPDue
            TBoxPO.Text = OldstrPO
            TBoxKet.Text = OldstrKet
            CboSup.Text = ""
            For Each dtr As DataRow In DtSup.Rows
                If dtr(1).ToString.Trim = OldstrSup.Trim Then CboSup.Text = dtr(0) : Exit For
            Next
            CboAlm.Text = ""
            For Each dtr As DataRow In DtCab.Rows
                If dtr(1).ToString.Trim = OldstrAlm.Trim Then CboAlm.Text = dtr(0) : Exit For
            Next
            CEdtQty.Value = OldDecQty
            CEdtPrice.Value = OldDecPrice
            CEdtDisc.Value = OldDecDis
            CEdtDiscA.Value = OldDecDisA
            phitung("")
            TbarM.Tools.Item(1).SharedProps.Enabled = False
            If OldStrdst <> "006" And intDelete = 1 Then TbarM.Tools.Item(2).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        Return vld
    End Function

    ''' <summary>
    ''' Total is qty times price; the discount is kept both as percent and amount, and PPN type 3
    ''' adds 10% on top, as in FrmPO. The bill (tagihan) is what payments are set against.
    ''' </summary>
    Sub phitung(ByVal strbaris As String)
        CEdtTotal.Value = CEdtQty.Value * CEdtPrice.Value
        Select Case strbaris
            Case "total", "dis"
                CEdtDiscA.Value = CEdtTotal.Value * (CEdtDisc.Value / 100)
            Case "disa"
                If CEdtTotal.Value > 0 Then CEdtDisc.Value = (CEdtDiscA.Value / CEdtTotal.Value) * 100 Else CEdtDisc.Value = 0
        End Select
        CEdtGTotal.Value = CEdtTotal.Value - CEdtDiscA.Value
        CEdtPPN.Value = 0
        If RBtn3.Checked = True Then CEdtPPN.Value = CDbl(CEdtGTotal.Value) * 0.1
        CEdtBayar.Value = CEdtGTotal.Value + CEdtPPN.Value
    End Sub

    ''' <summary>
    ''' Marks the order changed: Save turns on for a new order with the create right, or for a
    ''' loaded, still open order with the edit right.
    ''' </summary>
    Sub PChanged()
        If boobaru = True Then
            If intCreate = 1 Then TbarM.Tools(1).SharedProps.Enabled = True
        ElseIf intEdit = 1 And Not OldStrdst = "006" Then
            TbarM.Tools(1).SharedProps.Enabled = True
        End If
    End Sub

    Private Sub PSaved(ByVal strstat As String)
        Dim blferror As Boolean = False
        Dim NorneMexX As New ObteNiaTra
        Dim intnomor As Integer
        Dim strnocust As String = "", stralm_kode As String = "", strppn As String = "2"

        If NorneMexX.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Exit Sub
        End If
        ErrProv.Clear()
        If CboAlm.Text.Trim = "" Then ErrProv.SetError(CboAlm, "Alamat Pengiriman tidak boleh kosong") : blferror = True
        If CboSup.Text.Trim = "" Then ErrProv.SetError(CboSup, "Supplier tidak boleh kosong") : blferror = True
        If boobaru = False And Not MTBoxNo.Text.Trim = OldStrNo.Trim Then ErrProv.SetError(MTBoxNo, "NO. POS tidak boleh diganti") : blferror = True
        If strstat <> "D" And CEdtQty.Value <= 0 Then ErrProv.SetError(CEdtQty, "Jumlah tidak boleh kosong") : blferror = True
        If strstat = "D" And boobaru = True Then blferror = True
        If blferror = True Then Exit Sub

        If RBtn1.Checked = True Then strppn = "1"
        If RBtn3.Checked = True Then strppn = "3"
        For Each myRow As DataRow In DtSup.Rows
            If myRow(0).ToString.Trim = CboSup.Text.Trim Then strnocust = myRow(1) : Exit For
        Next
        For Each myRow As DataRow In DtCab.Rows
            If myRow(0).ToString.Trim = CboAlm.Text.Trim Then stralm_kode = myRow(1) : Exit For
        Next
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            If boobaru = True Then
                intnomor = NorneMexX.F_Generate(strgbra, strformcode)
                If intnomor = 0 Then MessageBox.Show("Master Running Number belum dikonfiguransi") : mycn.Close() : Me.Cursor = Cursors.Default : Exit Sub
            Else
                intnomor = Integer.Parse(MTBoxNo.Text)
            End If
            myCommand = New MySqlCommand("", mycn)
            If strstat = "D" Then
                mySQL = "DELETE FROM trhposfa WHERE `branch`=@branch AND `trno`=@trno"
            ElseIf boobaru = True Then
                mySQL = "INSERT INTO trhposfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`po_no`,`cd_sup`,`cd_addr`,`Remarks`,`ppn_type`,`qty`,`price`,`disc`,`disca`,`tagihan`,`dt_topup`,`dt_due_pay`)"
                mySQL += " VALUES(@user,@grp,@branch,@trno,@trdate,@po_no,@cd_sup,@cd_addr,@remarks,@ppn_type,@qty,@price,@disc,@disca,@tagihan,@dt_topup,@dt_due_pay)"
            Else
                mySQL = "UPDATE `trhposfa` SET `user_update`=@user,`grpu`=@grp,`trdate`=@trdate,`po_no`=@po_no,`cd_sup`=@cd_sup,`cd_addr`=@cd_addr,`Remarks`=@remarks,`ppn_type`=@ppn_type," & _
                    "`qty`=@qty,`price`=@price,`disc`=@disc,`disca`=@disca,`tagihan`=@tagihan,`dt_topup`=@dt_topup,`dt_due_pay`=@dt_due_pay WHERE `branch`=@branch AND `trno`=@trno"
            End If
            myCommand.CommandText = mySQL
            myCommand.Parameters.AddWithValue("@user", strusr)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", intnomor)
            myCommand.Parameters.AddWithValue("@trdate", DTPTgl.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@po_no", TBoxPO.Text)
            myCommand.Parameters.AddWithValue("@cd_sup", strnocust)
            myCommand.Parameters.AddWithValue("@cd_addr", stralm_kode)
            myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
            myCommand.Parameters.AddWithValue("@ppn_type", strppn)
            myCommand.Parameters.AddWithValue("@qty", CEdtQty.Value)
            myCommand.Parameters.AddWithValue("@price", CEdtPrice.Value)
            myCommand.Parameters.AddWithValue("@disc", CEdtDisc.Value)
            myCommand.Parameters.AddWithValue("@disca", CEdtDiscA.Value)
            myCommand.Parameters.AddWithValue("@tagihan", CEdtBayar.Value)
            myCommand.Parameters.AddWithValue("@dt_topup", DTPTopup.Value.ToString("yyyyMMdd"))
            myCommand.Parameters.AddWithValue("@dt_due_pay", DTPDue.Value.ToString("yyyyMMdd"))
            myCommand.ExecuteNonQuery()
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnomor & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intnomor & " telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        PClear()
    End Sub

    ''' <summary>
    ''' "trno" opens the list of the branch's electric orders (FrmBrowse1 "pos") and returns the
    ''' number picked, or myvar2 when nothing was picked.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        Select Case LCase(myvar1)
            Case "trno"
                Dim form As New FrmBrowse1
                form.strtransaksi = "pos"
                form.ShowDialog()
                form.Dispose()
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function
#End Region

#Region "Control events"
    Private Sub MTBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)
        If e.KeyCode = Keys.Enter Then
            If MTBoxNo.Text.Trim <> "" Then
                If FTampil1(MTBoxNo.Text) = False Then
                    PClear() : ErrProv.SetError(MTBoxNo, "No. POS tidak ketemu") : MTBoxNo.Focus() : Exit Sub
                End If
            ElseIf intCreate = 1 And boobaru Then
                TbarM.Tools(1).SharedProps.Enabled = True
            End If
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub MTBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MTBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)
    End Sub

    Private Sub Fields_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged, DTPTopup.ValueChanged, DTPDue.ValueChanged, TBoxPO.TextChanged, TBoxKet.TextChanged, CboSup.ValueChanged, CboAlm.ValueChanged
        PChanged()
    End Sub

    Private Sub Amount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CEdtQty.ValueChanged, CEdtPrice.ValueChanged, RBtn1.CheckedChanged, RBtn2.CheckedChanged, RBtn3.CheckedChanged
        phitung("total")
        PChanged()
    End Sub

    Private Sub CEdtDisc_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CEdtDisc.KeyUp
        If e.KeyCode = Keys.Enter Then CEdtDiscA.Focus() Else phitung("dis") : PChanged()
    End Sub

    Private Sub CEdtDiscA_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CEdtDiscA.KeyUp
        If e.KeyCode = Keys.Enter Then TBoxKet.Focus() Else phitung("disa") : PChanged()
    End Sub
#End Region

End Class
