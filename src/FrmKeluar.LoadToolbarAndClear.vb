' Runs a data-entry form whose lookup tables, combos and grid are set up on load and reset by
' PClear, with the toolbar dispatching by tool index to clear, save, print, close or open another
' form. Load fills the supplier, customer and branch tables from MySQL for the current branch
' (strgbra), builds a fixed three-row table for CboKe, and sets boobaru to True and strformcode to
' "WKB". PClear and FormClosing share one cleanup: while boobaru is True and TBoxNo holds an
' integer, they delete the matching trdserfa rows for that branch, form code and number. Both use
' the shared mySQL and myCommand fields.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmKeluar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each time the form becomes active, the cursor goes back to the number box.
    ''' </summary>
    Private Sub FrmKeluar_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Rights and toolbar state are applied again here the same way Load applies them, so they are
    ''' refreshed whenever the form regains focus.
    ''' </summary>
    Private Sub FrmKeluar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        EMCorpuser1.F_frmrights(strgrp, "sin")
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Tool 3 opens FrmKeluarPrint in TbarM_ToolClick, so it is enabled when intPreview or
        ' intPrint is 1. Tool 2, which saves with "D", is always turned off here.
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False

    End Sub

    Private Sub FrmKeluar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The cast needs the form to be shown as an MDI child of FrmMain; otherwise FMain is
        ' Nothing and the next line fails.
        Dim FMain As FrmMain = Me.MdiParent
        Dim EMcorptra1 As ObteNiaTra
        Dim id0 As Integer

        FMain.StBar.Panels(0).Text = ""
        ' A new, unsaved entry (boobaru True) with a number in TBoxNo can leave draft detail rows
        ' in trdserfa, so they are removed before the form goes away. A number past the Integer
        ' range has no rows.
        If boobaru = True And Int32.TryParse(TBoxNo.Text, id0) Then
            EMcorptra1 = New ObteNiaTra
            Dim mycon As New MySqlConnection
            mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                ' The parsed value is sent back as text, so the number is normalised. For example,
                ' " 0042" in TBoxNo parses to 42 and matches trno "42".
                myCommand.Parameters.AddWithValue("@trno", CStr(id0))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                ' The error is only shown; e.Cancel is never set, so the form still closes and the
                ' rows stay.
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            ' Close runs outside the Try, so the connection is closed whether or not the delete
            ' succeeded.
            mycon.Close()

        End If
    End Sub

    Private Sub FrmKeluar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objcol As DataColumn
        Dim IdKol1, IdKol2 As DataColumn
        Dim IdKol3 As DataColumn
        Dim IdKol7, IdKol8 As DataColumn
        Dim IdKol9, IdKol10 As DataColumn
        Dim IdKol11, IdKol12 As DataColumn
        Dim IdKol13, IdKol14 As DataColumn
        Dim IdKol15, IdKol16 As DataColumn
        Dim IdKol33, IdKol34 As DataColumn
        Dim IdKol17, IdKol18 As DataColumn
        Dim IdKol19, IdKol20 As DataColumn
        Dim IdKol21, IdKol22 As DataColumn
        Dim IdKol23, IdKol24 As DataColumn
        Dim IdKol25, IdKol26 As DataColumn
        Dim IdKol27, IdKol28 As DataColumn

        ' The same rights and tool 2/3 rules as in GotFocus apply from the first display.
        EMCorpuser1.F_frmrights(strgrp, "sin")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then TBarM.Tools(3).SharedProps.Enabled = True Else TBarM.Tools(3).SharedProps.Enabled = False

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf &
            "<INPUT NO. Keluar> untuk panggil No. Keluar yang sudah ada" & vbCrLf &
            "<RightMouse> OR <F1> Daftar No. Keluar ")

        TTips.SetToolTip(CboTipe, "Pilih Tipe transaksi")
        TTips.SetToolTip(CboCons, "Pilih Jenis Referensi")
        TTips.SetToolTip(CboKe, "Pilih Jenis Sumber Pemasukkan")
        TTips.SetToolTip(CboKe1, "Pilih Nama Sumber Pemasukkan")

        ' boobaru True marks the entry as new. This lets PClear and FormClosing delete draft
        ' trdserfa rows for the number in TBoxNo.
        boobaru = True
        ' The form code must be set before any delete runs, because both delete statements filter
        ' on strformcode.
        strformcode = "WKB"
        Dim NorneMexTra1 As New ObteNiaTra
        ' TBoxCons gets the value F_formcode returns for "WKB". The print tool later passes it to
        ' FrmKeluarPrint as strcons.
        TBoxCons.Text = NorneMexTra1.F_formcode(strformcode)

        'dtTipe
        objcol = New DataColumn
        IdKol1 = New DataColumn
        'dtSupplier
        IdKol2 = New DataColumn
        IdKol3 = New DataColumn
        '5 - dtcon
        IdKol7 = New DataColumn
        IdKol8 = New DataColumn
        IdKol9 = New DataColumn
        '6 - dtbranch
        IdKol10 = New DataColumn
        IdKol11 = New DataColumn
        '7 - dtlocation
        IdKol12 = New DataColumn
        IdKol13 = New DataColumn
        '9 - dtke
        IdKol14 = New DataColumn
        '15 - dtcustomer
        IdKol33 = New DataColumn
        IdKol34 = New DataColumn

        'dsCust
        '10 - dtTLD
        IdKol15 = New DataColumn
        IdKol16 = New DataColumn
        '11 - dtsde
        IdKol17 = New DataColumn
        IdKol18 = New DataColumn
        IdKol19 = New DataColumn
        '12 - dtrse
        IdKol20 = New DataColumn
        IdKol21 = New DataColumn
        IdKol22 = New DataColumn
        '13 - dtsdc
        IdKol23 = New DataColumn
        IdKol24 = New DataColumn
        IdKol25 = New DataColumn
        '14 - dtrsc
        IdKol26 = New DataColumn
        IdKol27 = New DataColumn
        IdKol28 = New DataColumn


        'dtTipe
        objcol.Caption = "Kode"
        IdKol1.Caption = "Tipe"
        'dtSupplier
        IdKol2.Caption = "Kode"
        IdKol3.Caption = "Nama"

        'dtCon
        IdKol7.Caption = "Constanta"
        IdKol8.Caption = "Nama"
        IdKol9.Caption = "Code"
        'dtbranch
        IdKol10.Caption = "Kode"
        IdKol11.Caption = "Nama"
        'dtlocation
        IdKol12.Caption = "Kode"
        IdKol13.Caption = "Nama"
        '9 - dtke
        IdKol14.Caption = "Kode"
        '15 - dtcustomer
        IdKol33.Caption = "Kode"
        IdKol34.Caption = "Nama"

        'dt tld
        IdKol15.Caption = "TLD"
        IdKol16.Caption = "Nama"
        'dt sde
        IdKol17.Caption = "SDe"
        IdKol18.Caption = "Nama"
        IdKol19.Caption = "TLD"
        'dt rse
        IdKol20.Caption = "RS"
        IdKol21.Caption = "Nama"
        IdKol22.Caption = "SD"
        'dt sdc
        IdKol23.Caption = "SDc"
        IdKol24.Caption = "Nama"
        IdKol25.Caption = "TLD"
        'dt rsc
        IdKol26.Caption = "RSc"
        IdKol27.Caption = "Nama"
        IdKol28.Caption = "SD"

        ' The order of Columns.Add sets the column index. DtTipe ends up with Tipe at 0 and Kode
        ' at 1, which is why CboTipe gets 250 then 40 for widths. DtSup, DtCust and DtBra put name
        ' at 0 and code at 1, matching rowsel(0) and rowsel(1) below.
        DtTipe.Columns.Add(IdKol1)
        DtTipe.Columns.Add(objcol)

        DtSup.Columns.Add(IdKol3)
        DtSup.Columns.Add(IdKol2)

        DtCust.Columns.Add(IdKol34)
        DtCust.Columns.Add(IdKol33)

        DtCons.Columns.Add(IdKol7)
        DtCons.Columns.Add(IdKol8)
        DtCons.Columns.Add(IdKol9)

        DtBra.Columns.Add(IdKol11)
        DtBra.Columns.Add(IdKol10)

        DtLoc.Columns.Add(IdKol12)
        DtLoc.Columns.Add(IdKol13)
        '9 - dtke
        DtKe.Columns.Add(IdKol14)

        '1 - dsmst
        DsKBrg.Tables.Add(DtTipe)
        DsKBrg.Tables.Add(DtSup)
        DsKBrg.Tables.Add(DtCons)
        DsKBrg.Tables.Add(DtBra)
        DsKBrg.Tables.Add(DtLoc)
        DsKBrg.Tables.Add(DtKe)

        'dsCust
        DtTLD.Columns.Add(IdKol15)
        DtTLD.Columns.Add(IdKol16)
        '11 - dtsde
        DtSde.Columns.Add(IdKol17)
        DtSde.Columns.Add(IdKol18)
        DtSde.Columns.Add(IdKol19)
        '12 - dtrse
        DtRse.Columns.Add(IdKol20)
        DtRse.Columns.Add(IdKol21)
        DtRse.Columns.Add(IdKol22)
        '13 - dtsdc
        DtSdc.Columns.Add(IdKol23)
        DtSdc.Columns.Add(IdKol24)
        DtSdc.Columns.Add(IdKol25)
        '14 - dtrsc
        DtRsc.Columns.Add(IdKol26)
        DtRsc.Columns.Add(IdKol27)
        DtRsc.Columns.Add(IdKol28)

        Dim ireturn As Integer
        Dim rowsel1 As DataRow
        'inisiate dtKe
        ireturn = 0
        ' The post-tested loop runs for ireturn 0, 1 and 2, giving DtKe exactly three rows in the
        ' order Cabang, Supplier, Pelanggan.
        Do
            rowsel1 = DtKe.NewRow()
            Select Case ireturn
                Case 0
                    rowsel1(0) = "Cabang"
                Case 1
                    rowsel1(0) = "Supplier"
                Case 2
                    rowsel1(0) = "Pelanggan"
            End Select
            DtKe.Rows.Add(rowsel1)
            ireturn = ireturn + 1
        Loop While ireturn <= 2

        Dim rowsel As DataRow
        Dim mycon As New MySqlConnection
        Dim myreader As MySqlDataReader

        ' All three queries share one connection. Each reader is closed before the next command
        ' runs, because a MySQL connection allows only one open reader at a time.
        mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycon.Open()

            'fill dtsupplier
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                rowsel = DtSup.NewRow()
                ' NULL columns become empty strings. Both IIf branches are evaluated, which is
                ' harmless here because reading the column twice has no side effect.
                rowsel(0) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                rowsel(1) = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                DtSup.Rows.Add(rowsel)
            End While
            myreader.Close()

            'fill dtcustomer
            mySQL = "select name, code from `master_customer` where (`category`=1 or `category`=2 or `category`=3) and `branch`=@branch " & _
                    " order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                rowsel = DtCust.NewRow()
                rowsel(0) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                rowsel(1) = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                DtCust.Rows.Add(rowsel)
            End While
            myreader.Close()

            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            While myreader.Read
                rowsel = DtBra.NewRow()
                rowsel(0) = IIf(IsDBNull(myreader("name")), "", myreader("name"))
                rowsel(1) = IIf(IsDBNull(myreader("code")), "", myreader("code"))
                DtBra.Rows.Add(rowsel)
            End While
            myreader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycon.Close()

        ' The combos are bound only after the tables have their columns and rows, so the band
        ' column indexes used for widths exist.
        CboTipe.DataSource = DtTipe
        CboTipe.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboTipe.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboKe.DataSource = DtKe
        CboKe.DisplayLayout.Bands(0).Columns(0).Width = 100

        ' These Old values and StrTipe start from the same baseline PClear restores: the current
        ' time, empty strings, and OldStrTipeSin "1", matching RBtnJnsSin1 being checked.
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrTipe = ""
        OldStrCons = ""
        OldStrRefno = ""
        OldStrke = ""
        OldStrkenm = ""
        OldStrKet = ""
        StrTipe = ""
        OldStrTipeSin = "1"
        OldStrfrmsisdn = ""
        OldStrtomsisdn = ""

        '--- Agar anggotanya di Hide / ditampilin lagi :
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(2).Hidden = False
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(3).Hidden = False

        GridKeluar.DisplayLayout.Bands(0).Columns.Item(19).Hidden = True
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(20).Hidden = True

        ' The CboDrM and CboKeM pair and their labels start hidden, both here and in PClear.
        Label2.Visible = False
        Label5.Visible = False
        CboDrM.Visible = False
        CboKeM.Visible = False
        ' p_tipe runs last, after the grid layout and control visibility are reset.
        p_tipe()

    End Sub


    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Actions are chosen by tool position, not by key, so reordering the toolbar tools changes
        ' what each click does.
        Select Case e.Tool.Index
            Case 0 : PClear()
            Case 1 : PSaved("")
            Case 2 : PSaved("D")
            Case 3
                Dim BSKCR1 As New FrmKeluarPrint
                Dim FMain As FrmMain = Me.MdiParent
                BSKCR1.strcons = TBoxCons.Text
                ' The print form gets the current intPrint value as intfprint.
                BSKCR1.intfprint = intPrint
                BSKCR1.MdiParent = FMain
                BSKCR1.Show()
            Case 4 : Me.Close()
            Case 5
                Dim BSC1 As New FrmKeluarTSev
                Dim FMain As FrmMain = Me.MdiParent
                BSC1.MdiParent = FMain
                BSC1.Show()
        End Select
    End Sub

    ''' <summary>
    ''' PClear discards the current entry. It deletes the draft trdserfa rows, as FormClosing does,
    ''' then resets the controls, Old values and grid layout to the state Load leaves.
    ''' </summary>
    Public Sub PClear()
        Dim EMcorptra1 As ObteNiaTra
        Dim id0 As Integer
        ' Tools 1 and 2, which save with "" and "D", are disabled after clearing.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()

        If boobaru = True And Int32.TryParse(TBoxNo.Text, id0) Then
            EMcorptra1 = New ObteNiaTra
            Dim mycon As New MySqlConnection
            mycon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                mycon.Open()
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                myCommand.Parameters.AddWithValue("@trno", CStr(id0))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            mycon.Close()

        End If
        ' boobaru is set back to True so that the next number placed in TBoxNo is again treated as
        ' a new draft.
        boobaru = True
        CboTipe.Enabled = True
        TboxRef.Enabled = True
        ' The grid's detail rows in DTKeluar are dropped locally. Only trdserfa rows were deleted
        ' in the database.
        DTKeluar.Rows.Clear()
        RBtnJnsSin1.Checked = True
        ' Emptying TBoxNo makes TryParse fail on the next PClear or close, so a second call
        ' deletes nothing until a new number is entered.
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        CboTipe.Text = ""
        CboCons.Text = ""
        TboxRef.Text = ""
        CboKe.Text = ""
        CboKe1.Text = ""
        CboDrM.Text = ""
        CboKeM.Text = ""
        TBoxKet.Text = ""

        OldDTPTgl = Now
        OldStrTipe = ""
        OldStrCons = ""
        OldStrRefno = ""
        OldStrke = ""
        OldStrkenm = ""
        OldStrKet = ""
        OldStrNo = ""
        StrTipe = ""
        OldStrTipeSin = "1"
        OldStrfrmsisdn = ""
        OldStrtomsisdn = ""


        '--- Agar anggotanya di Hide / ditampilin lagi :
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(2).Hidden = False
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(3).Hidden = False

        GridKeluar.DisplayLayout.Bands(0).Columns.Item(19).Hidden = True
        GridKeluar.DisplayLayout.Bands(0).Columns.Item(20).Hidden = True

        Label2.Visible = False
        Label5.Visible = False
        CboDrM.Visible = False
        CboKeM.Visible = False

        ' Row selectors are switched on again, in case other code turned them off while an entry
        ' was open.
        GridKeluar.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

        p_tipe()

        ' Focus returns to the number box, where Enter on an empty value starts a new entry, as
        ' the tooltip says.
        TBoxNo.Focus()
    End Sub

End Class
