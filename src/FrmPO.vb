' Runs the purchase-order entry form. Load fills the supplier and delivery-address lookup tables
' from MySQL for the current branch. FTampil1 takes a transaction number and fills the header
' controls, the Old* baseline fields and the DTPO detail rows, then recomputes the totals. The
' toolbar sends Clear, Save, Delete, Print and Close to PClear, PSaved and a print form. The
' shared flags strgrp, strgbra, intPreview, intPrint, intEdit and intDelete are read here but
' never assigned, so they must be set before the form opens.
#Region "Imports"
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
#End Region


Partial Public Class FrmPO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set up in FrmPO_Load with the usage hints for the PO number, supplier, address and
    ''' payment-type controls.
    ''' </summary>
    Friend WithEvents TTips As System.Windows.Forms.ToolTip
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RBtnJnsPO1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnJnsPO2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Shown only when intEdit is 1 at load time, and never toggled again while the form is open.
    ''' </summary>
    Friend WithEvents BtnEdit As System.Windows.Forms.Button

#Region "Toolbar M Click"
    ''' <summary>
    ''' Chooses the action by tool position, not by key, so reordering the TbarM tools changes what
    ''' each button does. Tools 1 and 2 both call PSaved, with "" and "D" as the argument.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TbarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' The print form takes the value shown in TBoxCons and the print permission flag,
                ' and opens as a sibling MDI child under the same FrmMain parent.
                Dim F1 As New FrmPOPrint
                ' CType throws if the MDI parent is some form other than FrmMain.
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

    Private Sub FrmPO_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so the cursor returns to the PO number box each time the user
        ' switches back to this form.
        MTBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Repeats the rights check from Load on each focus gain. Tool 2 is disabled every time, so
    ''' Delete, once FTampil1 enables it, stays enabled only until the form next regains focus.
    ''' </summary>
    Private Sub FrmPO_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Call EMCorpuser1.F_frmrights(strgrp, "pof")
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        ' Print is offered when either the preview flag or the print flag is 1.
        If intPreview = 1 Or intPrint = 1 Then
            TbarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TbarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call EMCorpuser1.F_frmrights(strgrp, "pof")
        ' Save and Delete start disabled, and only later code turns them on.
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TbarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TbarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(MTBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbNewLine & "<INPUT NO. PO> untuk panggil PO yang sudah ada" & vbNewLine & "<RightMouse> OR <F1> Daftar No. PO ")
        TTips.SetToolTip(TBoxPO, "Masukkan No. PO dari supplier")
        TTips.SetToolTip(CboSup, "<Klik Anak Panah> untuk pilih supplier yang telah ada")
        TTips.SetToolTip(CboAlm, "<Klik Anak Panah> untuk pilih Alamat Pengiriman yang telah ada")
        TTips.SetToolTip(CBoJenis, "<Klik Anak Panah> untuk pilih Jenis Pembayaran")

        boobaru = True
        ' The form code "POF" is resolved into the text kept in TBoxCons, which the Print tool
        ' later passes on.
        strformcode = "POF"
        Dim ClsCor1 As New ObteNiaTra
        TBoxCons.Text = ClsCor1.F_formcode(strformcode)

        ' Name is added as column 0 and code as column 1. FTampil1 depends on this order, because
        ' it matches dtr(1) against the stored code and shows dtr(0).
        Dim CboS As New DataColumn, CboSSa As New DataColumn
        Dim CboC As New DataColumn, CboCSa As New DataColumn
        CboS.Caption = "Kode" : CboSSa.Caption = "Nama"
        CboC.Caption = "Kode" : CboCSa.Caption = "Nama"
        DtSup.Columns.Add(CboSSa) : DtSup.Columns.Add(CboS)
        DtCab.Columns.Add(CboCSa) : DtCab.Columns.Add(CboC)
        DsSup.Tables.Add(DtSup) : DsCab.Tables.Add(DtCab)
        ' Both lookups below filter on strgbra, so the combos list only rows belonging to the
        ' current branch.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim myreader As MySqlDataReader
        Try
            mycn.Open()
            'SuPlier
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read = True
                ' NULL code or name becomes "", so a row is still added, possibly with blank text.
                Dim strkode As String = IIf(IsDBNull(myreader.Item("code")) = True, "", myreader.Item("code"))
                Dim strNama As String = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))
                Dim rowdt As DataRow = DtSup.NewRow
                rowdt(0) = strNama
                rowdt(1) = strkode
                DtSup.Rows.Add(rowdt)
            End While
            myreader.Close()
            'Cabang
            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read = True
                Dim strkode As String = IIf(IsDBNull(myreader.Item("code")) = True, "", myreader.Item("code"))
                Dim strNama As String = IIf(IsDBNull(myreader.Item("name")) = True, "", myreader.Item("name"))
                Dim rowdt As DataRow = DtCab.NewRow
                rowdt(0) = strNama
                rowdt(1) = strkode
                DtCab.Rows.Add(rowdt)
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()
        CboSup.DataSource = DsSup
        ' Band 0 column 0 is the name (200 wide) and column 1 is the code (60 wide), following the
        ' column order set above.
        CboSup.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboSup.DisplayLayout.Bands(0).Columns(1).Width = 60
        CboAlm.DataSource = DsCab
        CboAlm.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboAlm.DisplayLayout.Bands(0).Columns(1).Width = 60
        Call ErrProv.Clear()
        ' These baseline values match what PClear puts into the controls: PPN type "2" matches
        ' RBtn2 and PO type "1" matches RBtnJnsPO1.
        OldstrPO = ""
        OldstrSup = ""
        OldstrAlm = ""
        OldstrKet = ""
        OldStrPPNTipe = "2"
        OldstrJenis = ""
        OldStrNo = ""
        OldDTPTgl = Now()
        OldDTPDel = Now()
        OldDecDis = 0
        OldDecDisA = 0
        OldStrdst = ""
        Oldintlama = 0
        OldDecByr = 0
        OldStrJnsPO = "1"
        If intEdit = 1 Then
            BtnEdit.Visible = True
        Else
            BtnEdit.Visible = False
        End If
    End Sub

#Region "rutin"

    ''' <summary>
    ''' Resets the form to a blank new entry. It clears the controls, the DTPO detail rows and the
    ''' Old* baselines, and re-enables both PO-type buttons that FTampil1 disables.
    ''' </summary>
    Sub PClear()
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        DTPO.Rows.Clear()
        ' RBtn2 is the default PPN choice, matching OldStrPPNTipe "2" below.
        RBtn2.Checked = True
        MTBoxNo.Text = ""
        DTPTgl.Value = Now()
        TBoxPO.Text = ""
        CboSup.Text = ""
        CboAlm.Text = ""
        TBoxKet.Text = ""
        DTPDel.Value = Now()
        MTBoxLama.Text = "0"
        CBoJenis.Text = ""
        CEdtDisc.Value = 0
        CEdtDiscA.Value = 0
        CEdtTotal.Value = 0
        CEdtPPN.Value = 0
        CEdtBayar.Value = 0
        RBtnJnsPO1.Checked = True
        RBtnJnsPO1.Enabled = True
        RBtnJnsPO2.Enabled = True
        OldstrPO = ""
        OldstrSup = ""
        OldstrAlm = ""
        OldstrKet = ""
        OldStrPPNTipe = "2"
        OldstrJenis = ""
        OldStrNo = ""
        OldDTPTgl = Now()
        OldDTPDel = Now()
        OldDecDis = 0
        OldDecDisA = 0
        OldStrdst = ""
        Oldintlama = 0
        OldStrJnsPO = "1"
        ' Row selectors are restored here because FTampil1 may have hidden them for a loaded PO.
        GrdPO.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        MTBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' Loads one PO by transaction number and branch, and returns True when a header row was found.
    ''' Lookup matching relies on DtSup and DtCab, which Load has already filled.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        ' All three PPN buttons are cleared first, so a ppn_type other than "1", "2" or "3" leaves
        ' none of them checked.
        RBtn1.Checked = False
        RBtn2.Checked = False
        RBtn3.Checked = False
        RBtnJnsPO1.Checked = True
        ' The PO type is locked for an existing PO. PClear unlocks it again.
        RBtnJnsPO1.Enabled = False
        RBtnJnsPO2.Enabled = False

        Dim vld As Boolean
        Dim urutan As Integer
        Dim TotJrh As Decimal
        Dim I As Integer
        Dim myreader As MySqlDataReader
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct `trdate`,`po_no`,`cd_sup`,`cd_addr`,`Remarks`,`jenis_po`,`ppn_type`,`pay_type`,`pay_term`,`disc`,`disca`,`dt_del`,`dst` from `trhpofa` where `trno`=@trno and `branch`=@branch"
        OldStrdst = ""
        vld = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            ' If several header rows match, each one overwrites the previous values, so the last
            ' row read wins.
            While myreader.Read = True
                vld = True
                boobaru = False
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = If(IsDBNull(myreader.Item("trdate")) = True, Now(), myreader.GetDateTime("trdate"))
                OldDTPDel = If(IsDBNull(myreader.Item("dt_del")) = True, Now(), myreader.GetDateTime("dt_del"))
                OldstrPO = IIf(IsDBNull(myreader.Item("po_no")) = True, "", myreader.Item("po_no"))
                OldstrSup = IIf(IsDBNull(myreader.Item("cd_sup")) = True, "", myreader.Item("cd_sup"))
                OldstrAlm = IIf(IsDBNull(myreader.Item("cd_addr")) = True, "", myreader.Item("cd_addr"))
                OldstrKet = IIf(IsDBNull(myreader.Item("remarks")) = True, "", myreader.Item("remarks"))
                OldStrJnsPO = IIf(IsDBNull(myreader.Item("jenis_po")) = True, "", myreader.Item("jenis_po"))
                OldStrPPNTipe = IIf(IsDBNull(myreader.Item("ppn_type")) = True, "", myreader.Item("ppn_type"))
                OldstrJenis = IIf(IsDBNull(myreader.Item("pay_type")) = True, "", myreader.Item("pay_type"))
                ' pay_term is read as a 16-bit integer, so the column must fit that type or
                ' GetInt16 throws.
                Oldintlama = If(IsDBNull(myreader.Item("pay_term")) = True, 0, myreader.GetInt16("pay_term"))
                OldDecDis = If(IsDBNull(myreader.Item("disc")) = True, 0, myreader.GetDecimal("disc"))
                OldDecDisA = If(IsDBNull(myreader.Item("disca")) = True, 0, myreader.GetDecimal("disca"))
                Select Case OldStrPPNTipe
                    Case "1"
                        RBtn1.Checked = True
                    Case "2"
                        RBtn2.Checked = True
                    Case "3"
                        RBtn3.Checked = True
                End Select
                Select Case OldStrJnsPO
                    Case "1"
                        RBtnJnsPO1.Checked = True
                    Case "2"
                        RBtnJnsPO2.Checked = True
                End Select
                DTPTgl.Value = OldDTPTgl
                DTPDel.Value = OldDTPDel
                TBoxPO.Text = OldstrPO
                CboSup.Text = ""
                CboAlm.Text = ""
                TBoxKet.Text = OldstrKet
                DTPDel.Value = OldDTPDel
                CboSup.Text = ""
                CBoJenis.Text = ""
                MTBoxLama.Text = Oldintlama
                ' The supplier name is found by a trimmed comparison against the code column
                ' (index 1). If no code matches, the supplier combo stays blank.
                If OldstrSup.Trim <> "" Then
                    For Each dtr As DataRow In DtSup.Rows
                        If dtr(1).ToString.Trim = OldstrSup.Trim Then
                            CboSup.Text = dtr(0)
                            Exit For
                        End If
                    Next
                End If
                CboAlm.Text = ""
                If OldstrAlm.Trim <> "" Then
                    For Each dtr As DataRow In DtCab.Rows
                        If dtr(1).ToString.Trim = OldstrAlm.Trim Then
                            CboAlm.Text = dtr(0)
                            Exit For
                        End If
                    Next
                End If
                ' Payment type is matched against the combo's existing item text, so it shows only
                ' if an identical trimmed item is already in CBoJenis.
                If OldstrJenis.Trim <> "" And CBoJenis.Items.Count > 0 Then
                    For I = 0 To CBoJenis.Items.Count - 1
                        If CBoJenis.Items.Item(I).ToString.Trim = OldstrJenis.Trim Then
                            CBoJenis.Text = CBoJenis.Items.Item(I)
                            Exit For
                        End If
                    Next
                End If
                OldStrdst = IIf(IsDBNull(myreader.Item("dst")) = True, "", myreader.Item("dst"))
            End While
            myreader.Close()
            If vld = True Then
                'determine dtl 
                mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`price`," _
                & "a.`disc`,a.`disca`,a.`line` from `trdpofa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myreader = myCommand.ExecuteReader
                DTPO.Rows.Clear()
                While myreader.Read = True
                    Dim strkode As String = ""
                    Dim strNama As String = ""
                    strkode = IIf(IsDBNull(myreader.Item("product")) = True, "", myreader.Item("product"))
                    strNama = IIf(IsDBNull(myreader.Item("desc")) = True, "", myreader.Item("desc"))
                    Dim decqty As Decimal = If(IsDBNull(myreader.Item("qty")) = True, 0, myreader.GetDecimal("qty"))
                    Dim decPrice As Decimal = If(IsDBNull(myreader.Item("price")) = True, 0, myreader.GetDecimal("price"))
                    Dim decdis As Decimal = If(IsDBNull(myreader.Item("disc")) = True, 0, myreader.GetDecimal("disc"))
                    Dim decdisr As Decimal = If(IsDBNull(myreader.Item("disca")) = True, 0, myreader.GetDecimal("disca"))
                    Dim intline As Integer = If(IsDBNull(myreader.Item("line")) = True, 0, myreader.GetInt16("line"))
                    urutan = urutan + 1
                    Dim rowdt1 As DataRow = DTPO.NewRow
                    ' urutan numbers the rows 1, 2, 3 in read order. The stored line number is
                    ' kept separately in column 11.
                    rowdt1(0) = urutan
                    rowdt1(1) = strNama
                    rowdt1(2) = decqty
                    rowdt1(3) = decPrice
                    ' Columns 8 and 9 are left unset. Line net is gross minus the amount discount
                    ' disca, while the percent disc is stored but not subtracted. For example, qty
                    ' 5 at 20,000 with disca 1,000 gives gross 100,000 and net 99,000.
                    rowdt1(4) = decqty * decPrice
                    rowdt1(5) = decdis
                    rowdt1(6) = decdisr
                    rowdt1(7) = (decqty * decPrice) - decdisr
                    rowdt1(10) = strkode
                    rowdt1(11) = intline
                    DTPO.Rows.Add(rowdt1)
                    TotJrh = TotJrh + ((decqty * decPrice) - decdisr)
                End While
                CEdtTotal.Value = TotJrh
                CEdtDisc.Value = OldDecDis
                CEdtDiscA.Value = OldDecDisA
                ' The grand total subtracts only the header amount discount, not the header
                ' percent discount.
                CEdtGTotal.Value = TotJrh - OldDecDisA
                CEdtPPN.Value = 0
                ' Only PPN type "3" adds 10% tax on the discounted total. For example, a total of
                ' 1,000,000 less 50,000 gives 950,000, PPN 95,000, and a payable amount of
                ' 1,045,000.
                If OldStrPPNTipe = "3" Then
                    Dim Pjk As Decimal
                    Pjk = CDec(TotJrh - OldDecDisA) * (10 / 100)
                    CEdtPPN.Value = Pjk
                End If
                CEdtBayar.Value = CEdtGTotal.Value + CEdtPPN.Value
                ' The payable amount is kept as a baseline along with the other Old* values.
                OldDecByr = CEdtBayar.Value
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()

        If vld = True Then
            ' Delete is enabled, and row selectors shown, only when the stored dst differs from
            ' "006" and the user has delete rights. A NULL dst becomes "" and so also passes this
            ' check.
            If OldStrdst <> "006" And intDelete = 1 Then
                TbarM.Tools.Item(2).SharedProps.Enabled = True
                GrdPO.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GrdPO.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If
        End If

        'row color--
        Dim aRow As UltraGridRow
        Dim iKtr As Integer
        ' iKtr is incremented before the test, so the 1st, 3rd, 5th and later odd rows get the
        ' khaki shading. Even rows keep their existing appearance.
        For Each aRow In GrdPO.Rows
            iKtr = iKtr + 1
            If iKtr Mod 2 = 1 Then
                aRow.CellAppearance.BackColor = Color.Khaki
                aRow.CellAppearance.BackColor2 = Color.White
                aRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If
        Next
        Me.Cursor = Cursors.Default
        ' The declared return type is Object, so callers receive the Boolean boxed.
        FTampil1 = vld
    End Function
#End Region

End Class
