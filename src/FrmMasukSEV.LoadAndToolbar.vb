' Prepares the form for entering a new transaction and handles its toolbar. On load it checks
' rights and sets the toolbar state. It then builds the lookup DataTables in DsCons and fills them
' from MySQL master tables, most of them filtered by the current branch. Next it binds those
' tables to the combo boxes, picks default selections and resets the Old* baseline fields. The
' toolbar handler dispatches by tool index to PClear, PSaved, a print form or closing the form.
' PClear returns the controls and the same shared fields (boobaru, strkodetipe, Old*, DecJlh) to
' the state Load leaves them in, and both end by calling MSISDN_Isi("tld").
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FrmMasukSEV
    Inherits System.Windows.Forms.Form

    Private Sub FrmMasukSEV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Rights are looked up for the user's group under the key "srnsev"; the intPreview and
        ' intPrint flags tested below are read after this call.
        EMCorpuser1.F_frmrights(strgrp, "srnsev")

        ' Tools 1 and 2 run PSaved("") and PSaved("D") in TbarM_ToolClick; they start disabled
        ' here, as in PClear, while no existing transaction is loaded.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ' The print tool (index 3) is enabled when either the preview or the print flag equals 1;
        ' any other combination leaves it disabled.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf &
                                "<INPUT NO. Masuk> untuk panggil Transaksi Pemasukkan Voucher Elektronik yang sudah ada" & vbCrLf &
                                "<RightMouse> or <F1> Daftar No. Masuk ")
        TTips.SetToolTip(TboxRef, "Masukkan No. Referensi yang sudah dibikin")
        TTips.SetToolTip(CboCons, "Pilih Jenis Referensi")
        TTips.SetToolTip(CboDari, "Pilih Nama Supplier atau Cabang")


        ' boobaru is set True here and in PClear, each time alongside an empty number box.
        boobaru = True
        ' The same "WPS" code filters master_transaction_tipe below; the text put into TBoxCons is
        ' later passed to the print form.
        strformcode = "WPS"
        Dim EMcconsCode As New ObteNiaTra

        TBoxCons.Text = EMcconsCode.F_formcode(strformcode)

        ' A DataColumn can belong to only one DataTable, so every table gets its own column
        ' objects.
        Dim DrTTCons As DataColumn = New DataColumn()
        Dim DCCons As DataColumn = New DataColumn()
        Dim DscodeCons As DataColumn = New DataColumn()

        Dim DrTcode As DataColumn = New DataColumn()
        Dim DrTnama As DataColumn = New DataColumn()

        Dim DCsup As DataColumn = New DataColumn()
        Dim DCsupNm As DataColumn = New DataColumn()

        Dim DrTcodeNo As DataColumn = New DataColumn()
        Dim DrTnamaNo As DataColumn = New DataColumn()

        Dim DrTcodeNoTLD As DataColumn = New DataColumn()
        Dim DrTnamaNoTLD As DataColumn = New DataColumn()

        Dim DrTcodeNoSDe As DataColumn = New DataColumn()
        Dim DrTnamaNoSDe As DataColumn = New DataColumn()
        Dim DrTcodeNoReff As DataColumn = New DataColumn()

        Dim DrTcodeNoRS As DataColumn = New DataColumn()
        Dim DrTnamaNoRS As DataColumn = New DataColumn()
        Dim DrTcodeNoRS1 As DataColumn = New DataColumn()

        Dim DrTcodeNoTLDDari As DataColumn = New DataColumn()
        Dim DrTnamaNoTLDDari As DataColumn = New DataColumn()

        Dim DrTcodeNoSDeDari As DataColumn = New DataColumn()
        Dim DrTnamaNoSDeDari As DataColumn = New DataColumn()


        DrTTCons.Caption = "Constanta"
        DCCons.Caption = "Nama"
        DscodeCons.Caption = "Code"
        DrTcode.Caption = "Code"
        DrTnama.Caption = "Nama"
        DCsup.Caption = "Code"
        DCsupNm.Caption = "Nama"
        DrTcodeNo.Caption = "Code"
        DrTnamaNo.Caption = "Nama"
        DrTcodeNoTLD.Caption = "TLD"
        DrTnamaNoTLD.Caption = "Nama"
        DrTcodeNoSDe.Caption = "SDe"
        DrTnamaNoSDe.Caption = "Nama"
        DrTcodeNoReff.Caption = "TLD"
        DrTcodeNoRS.Caption = "RS"
        DrTnamaNoRS.Caption = "Nama"
        DrTcodeNoRS1.Caption = "SD"
        DrTcodeNoTLDDari.Caption = "TLD"
        DrTnamaNoTLDDari.Caption = "Nama"
        DrTcodeNoSDeDari.Caption = "SDe"
        DrTnamaNoSDeDari.Caption = "Nama"

        ' The order of Columns.Add fixes the indexes that rows are filled by below and that the
        ' combo widths refer to. DtTipe, DtSup and DtBra hold name at 0 and code at 1, while
        ' DtTLD, DtSDe, DtRS and the two Dari tables hold the code or msisdn at 0. DtTLD, DtSDe
        ' and DtRS receive no rows in this method.
        DtCons.Columns.Add(DrTTCons)
        DtCons.Columns.Add(DCCons)
        DtCons.Columns.Add(DscodeCons)
        DsCons.Tables.Add(DtCons)
        DtTipe.Columns.Add(DrTnama)
        DtTipe.Columns.Add(DrTcode)
        DsCons.Tables.Add(DtTipe)
        DtSup.Columns.Add(DCsupNm)
        DtSup.Columns.Add(DCsup)
        DsCons.Tables.Add(DtSup)
        DtBra.Columns.Add(DrTnamaNo)
        DtBra.Columns.Add(DrTcodeNo)
        DsCons.Tables.Add(DtBra)
        DtTLD.Columns.Add(DrTcodeNoTLD)
        DtTLD.Columns.Add(DrTnamaNoTLD)
        DsCons.Tables.Add(DtTLD)
        DtSDe.Columns.Add(DrTcodeNoSDe)
        DtSDe.Columns.Add(DrTnamaNoSDe)
        DtSDe.Columns.Add(DrTcodeNoReff)
        DsCons.Tables.Add(DtSDe)
        DtRS.Columns.Add(DrTcodeNoRS)
        DtRS.Columns.Add(DrTnamaNoRS)
        DtRS.Columns.Add(DrTcodeNoRS1)
        DsCons.Tables.Add(DtRS)

        DtTLDDari.Columns.Add(DrTcodeNoTLDDari)
        DtTLDDari.Columns.Add(DrTnamaNoTLDDari)
        DsCons.Tables.Add(DtTLDDari)
        DtSDeDari.Columns.Add(DrTcodeNoSDeDari)
        DtSDeDari.Columns.Add(DrTnamaNoSDeDari)
        DsCons.Tables.Add(DtSDeDari)

        Dim mycon As New MySqlConnection
        Dim rd As MySqlDataReader
        Dim StrCons, StrNm, StrCode As String

        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        ' A single Try covers all six queries, so an exception shows its message and skips the
        ' remaining queries. The tables filled so far are kept, and the binding below still runs.
        Try
            mycon.Open()

            ' Only transactions whose code is POS or WKS are listed, ordered by constanta, so the
            ' first row becomes CboCons's default.
            mySQL = "select `constanta`, `name`,`code` from `master_transaction` where `code`='POS' or `code`='WKS' order by `constanta`"
            myCommand = New MySqlCommand(mySQL, mycon)
            rd = myCommand.ExecuteReader

            While rd.Read

                ' IIf evaluates both branches, which is harmless here because reading a NULL item
                ' returns DBNull rather than throwing. NULLs become "", so no row holds DBNull.
                StrCons = IIf(IsDBNull(rd.Item("constanta")) = True, "", rd.Item("constanta"))
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                Dim DrCons As DataRow = DtCons.NewRow

                DrCons(0) = StrCons
                DrCons(1) = StrNm
                DrCons(2) = StrCode
                DtCons.Rows.Add(DrCons)
            End While

            rd.Close()

            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            myCommand = New MySqlCommand(mySQL, mycon)
            rd = myCommand.ExecuteReader

            While rd.Read
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                Dim DrTipe As DataRow = DtTipe.NewRow

                DrTipe(0) = StrNm
                DrTipe(1) = StrCode
                DtTipe.Rows.Add(DrTipe)
            End While

            rd.Close()

            ' The branch parameter comes from strgbra; the branch, TLD and SD queries below use
            ' the same filter.
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rd = myCommand.ExecuteReader

            While rd.Read
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                Dim DrSup As DataRow = DtSup.NewRow

                DrSup(0) = StrNm
                DrSup(1) = StrCode
                DtSup.Rows.Add(DrSup)
            End While

            rd.Close()
            ' ini buat Branch 
            mySQL = "select `name`,`code` from `master_branch` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rd = myCommand.ExecuteReader

            While rd.Read
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                Dim Drbra As DataRow = DtBra.NewRow

                Drbra(0) = StrNm
                Drbra(1) = StrCode
                DtBra.Rows.Add(Drbra)
            End While

            rd.Close()

            ' The table is cleared before filling so that running this again does not duplicate
            ' rows. The msisdn goes to column 0 and the name to column 1, the reverse of the
            ' SELECT order.
            DtTLDDari.Rows.Clear()

            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rd = myCommand.ExecuteReader

            While rd.Read
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("msisdn")) = True, "", rd.Item("msisdn"))
                Dim Drtld As DataRow = DtTLDDari.NewRow

                Drtld(0) = StrCode
                Drtld(1) = StrNm
                DtTLDDari.Rows.Add(Drtld)
            End While

            rd.Close()

            DtSDeDari.Rows.Clear()

            ' Only SD entries with jenis '1' are offered as sources.
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            rd = myCommand.ExecuteReader

            While rd.Read
                StrNm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                StrCode = IIf(IsDBNull(rd.Item("msisdn")) = True, "", rd.Item("msisdn"))
                Dim DrSde As DataRow = DtSDeDari.NewRow

                DrSde(0) = StrCode
                DrSde(1) = StrNm
                DtSDeDari.Rows.Add(DrSde)
            End While

            rd.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' The connection is closed after the Try, whether or not a query failed.
        mycon.Close()

        ' Binding happens only after loading. Width indexes follow the column order, so for
        ' CboCons the constanta column is 60 and the name column 200.
        CboCons.DataSource = DtCons
        CboCons.DisplayLayout.Bands(0).Columns(0).Width = 60
        CboCons.DisplayLayout.Bands(0).Columns(1).Width = 200

        CBoTipe.DataSource = DtTipe
        CBoTipe.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoTipe.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' With rows ordered by constanta, the first one becomes the default; an empty table leaves
        ' the combo untouched.
        If DtCons.Rows.Count > 0 Then
            CboCons.Text = DtCons.Rows(0).Item(0)
        End If

        strkodetipe = ""

        ' The first type by code becomes the default: its name is shown and its code kept in
        ' strkodetipe. With no types, strkodetipe stays "" and GBoxDari keeps its current
        ' visibility.
        If DtTipe.Rows.Count > 0 Then

            CBoTipe.Text = DtTipe.Rows(0).Item(0)
            strkodetipe = DtTipe.Rows(0).Item(1)
            GBoxDari.Visible = False

        End If

        ErrProv.Clear()

        ' The Old* fields get the same defaults that PClear assigns.
        OldStrdst = ""
        OldStrNo = ""
        OldstrTipe = ""
        OldstrRef = ""
        OldstrDari = ""
        OldstrKet = ""

        OldDTPTgl = Now
        OldDTPTopUp = Now

        ' Hours and minutes are zero-padded to HHmm. At 9:05, Right("09",2)="09" and
        ' Right("05",2)="05" give "0905"; at 14:30, Right("014",2)="14" and Right("030",2)="30"
        ' give "1430".
        OldJam = Strings.Right("0" & Now.Hour, 2) & Strings.Right("0" & Now.Minute, 2)
        OldDecJlh = 0

        OldStrMSISDNDari = ""
        OldStrMSISDNDariNo = ""

        ' "1" matches RBtnKe1, the option PClear checks by default.
        OldStrMSISDNKe = "1"
        OldStrMSISDNKeNo = ""
        OldTupNoRef = ""

        DecJlh = 0

        MSISDN_Isi("tld")

        ' Suppliers are bound by default; DtBra is loaded above but not bound in this method.
        CboDari.DataSource = DtSup
        CboDari.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboDari.DisplayLayout.Bands(0).Columns(1).Width = 50

        CBOMSIDNDari.DataSource = DtTLDDari
        CBOMSIDNDari.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBOMSIDNDari.DisplayLayout.Bands(0).Columns(1).Width = 220

        ' The Ke combo uses DtTLD, which gets columns here but its rows from outside this method.
        CBOMSIDNKe.DataSource = DtTLD
        CBOMSIDNKe.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBOMSIDNKe.DisplayLayout.Bands(0).Columns(1).Width = 220

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool positions must stay in this order: 0 clear, 1 save, 2 delete (PSaved with "D"), 3
        ' print, 4 close. Any other index does nothing.
        Select Case e.Tool.Index
            Case 0
                'prosedur Clear Information 
                PClear()
            Case 1
                'Prosedur Saved ()
                PSaved("")
            Case 2
                'Prosedur Delete()
                PSaved("D")
            Case 3
                'Prosedur Print()
                Dim FSPPrint As New FrmMasukSEVPrint
                ' The print form opens as another child of the same MDI parent and receives the
                ' TBoxCons text and the print flag.
                Dim Ns As FrmMain = Me.MdiParent
                FSPPrint.strcons = TBoxCons.Text
                FSPPrint.intfprint = intPrint
                FSPPrint.MdiParent = Ns
                FSPPrint.Show()
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets every input control and the shared fields to a blank new transaction and re-applies
    ''' Load's default type, so it can be called after a save or delete as well as from the clear
    ''' tool.
    ''' </summary>
    Public Sub PClear()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()

        boobaru = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TboxRef.Enabled = True
        CBoTipe.Text = ""

        TboxRef.Text = ""
        CboDari.Text = ""
        TboxKet.Text = ""
        ' Unlike Load, the constanta combo is left blank rather than set to the first row.
        CboCons.Text = ""

        ' Both source options are unchecked while RBtnKe1 is checked, matching OldStrMSISDNKe =
        ' "1".
        RBtnDari1.Checked = False
        RBtnDari2.Checked = False

        CBOMSIDNDari.Text = ""
        TboxDariNm.Text = ""

        RBtnKe1.Checked = True
        CBOMSIDNKe.Text = ""
        TboxKeNm.Text = ""
        DtpTopUp.Value = Now
        TBoxJam.Text = ""
        TboxTupNoRef.Text = ""
        CEdtJlh.Value = 0
        CEdtModal.Value = 0

        OldStrdst = ""
        OldStrNo = ""
        OldstrTipe = ""
        OldstrRef = ""
        OldstrDari = ""
        OldstrKet = ""

        OldDTPTgl = Now
        OldDTPTopUp = Now

        OldJam = Strings.Right("0" & Now.Hour, 2) & Strings.Right("0" & Now.Minute, 2)

        OldDecJlh = 0

        OldStrMSISDNDari = ""
        OldStrMSISDNDariNo = ""

        OldStrMSISDNKe = "1"
        OldStrMSISDNKeNo = ""
        ' The modal values are also zeroed here, which Load does not do.
        OldDecModal = 0
        OldTupNoRef = ""

        DecModal = 0
        DecJlh = 0

        strkodetipe = ""

        ' This repeats Load's default type selection, so CBoTipe, strkodetipe and GBoxDari end in
        ' the same state after a clear.
        If DtTipe.Rows.Count > 0 Then

            CBoTipe.Text = DtTipe.Rows(0).Item(0)
            strkodetipe = DtTipe.Rows(0).Item(1)
            GBoxDari.Visible = False

        End If

        MSISDN_Isi("tld")


        ' Focus returns to the number box, where the user either enters an existing number or
        ' starts a new transaction.
        TBoxNo.Focus()
    End Sub

End Class
